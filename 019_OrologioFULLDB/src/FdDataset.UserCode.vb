Partial Class FdDataset
End Class
