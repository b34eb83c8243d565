Partial Public Class FdFieldConfigEditorSchema
End Class
