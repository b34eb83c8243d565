''' <summary>
''' Literal names of VellelioDescrizioniRichtext.
''' </summary>
Public Class FdVellelioDescrizioniRichtextSchema

    Public Shared Function GetTableName() As String
        Return "VellelioDescrizioniRichtext"
    End Function

    ''' <summary>
    ''' Each getter returns a fixed literal; Categoria and Nome match the first two parameter names
    ''' of FdVellelioDescrizioniRichtext.Exists.
    ''' </summary>
    Public Shared Function GetCategoriaColumnName() As String
        Return "Categoria"
    End Function

    Public Shared Function GetNomeColumnName() As String
        Return "Nome"
    End Function

End Class
