Namespace Common
    Public Class Structs

        ''' <summary>
        ''' Contiene le informazioni per la memorizzazione delle
        ''' informazioni relativi ai colori in formato RBG.
        ''' </summary>
        Public Structure RGBFormat
            Public Alpha As Int32
            Public Red As Int32
            Public Green As Int32
            Public Blue As Int32

            ''' <summary>
            ''' Values are stored unchecked; -1 in every part marks the empty colour.
            ''' </summary>
            Sub New(ByVal A As Int32, ByVal R As Int32, ByVal G As Int32, ByVal B As Int32)
                Me.Alpha = A
                Me.Red = R
                Me.Green = G
                Me.Blue = B
            End Sub

            Public Function IsEmpty() As Boolean
                ' Only all four at -1 count as empty; a default structure holds zeros, a real
                ' colour.
                If Me.Alpha = -1 And Me.Red = -1 And Me.Green = -1 And Me.Blue = -1 Then
                    Return True
                Else
                    Return False
                End If
            End Function
        End Structure

        ''' <summary>
        ''' Contiene le informazioni relativi a un carattere 
        ''' memorizzato su un database.
        ''' </summary>
        Public Structure FontFormat
            Public Family As String
            Public Size As Single
            Public Style As System.Drawing.FontStyle
            Public Unit As System.Drawing.GraphicsUnit
            Public GdicharSet As Byte
            Public GdiVertical As Boolean

            ''' <summary>
            ''' Restituisce il valore true se la struttura e priva
            ''' di informazioni.
            ''' </summary>
            Public Function IsNull() As Boolean
                ' VB string equality treats Nothing as "", so an empty Family, or a default
                ' structure, counts as null.
                Return Me.Family = Nothing
            End Function

        End Structure

        ''' <summary>
        ''' Contiene le informazioni per identificare gli oggetti.
        ''' </summary>
        Public Structure ObjectInfo
            Public PanelName As String
            Public Obj As Control

            ''' <summary>
            ''' Friend: outside this assembly only the default, with both fields Nothing, can be
            ''' made.
            ''' </summary>
            Friend Sub New(ByVal panel As String, ByVal ctl As Control)
                Me.PanelName = panel
                Me.Obj = ctl
            End Sub
        End Structure

    End Class

End Namespace
