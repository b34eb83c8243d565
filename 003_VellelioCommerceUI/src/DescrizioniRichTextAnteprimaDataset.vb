''' <summary>
''' Data of the preview report of DescrizioniRichTextForm: 002's preview dataset of the rich-text editor (one
''' row, Tabella, with the edited description as RTF).
''' </summary>
Public Class DescrizioniRichTextAnteprimaDataset
    Inherits Vellelio.Commerce.Sistema.VellelioDescrizioniRichTextAnteprimaDataset
End Class
