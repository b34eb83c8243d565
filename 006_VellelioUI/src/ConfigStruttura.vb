''' <summary>
''' Holds a row's checkbox state, name and index, and builds the text key that ConfigComparer sorts
''' by.
''' </summary>
Public Class ConfigStruttura
    Public colonnaCheckBox As Integer
    Public colonnaNome As String
    Public colonnaIndice As Integer

    Public Sub New(ByVal colonna_CheckBox As Boolean, ByVal colonna_Nome As String, ByVal colonna_Indice As Integer, ByVal ordinaSelezionati As Boolean)

        ' Checked rows get prefix 0 and unchecked rows get 1, so checked rows come first and each
        ' group sorts by name.
        If ordinaSelezionati Then
            Select Case colonna_CheckBox
                Case True
                    colonnaCheckBox = 0
                Case False
                    colonnaCheckBox = 1
            End Select
        Else
            ' Checked rows keep their index order (index 5 gives 1005), while every unchecked row
            ' shares 9999 and so sorts by name.
            Select Case colonna_CheckBox
                Case True
                    colonnaCheckBox = colonna_Indice + 1000
                Case False
                    colonnaCheckBox = 9999
            End Select
        End If


        colonnaNome = colonna_Nome
        colonnaIndice = colonna_Indice

    End Sub


    Public Function ConvertiInStringa() As String

        ' The prefix digits are joined straight to the name, for example 0 and "Alpha" give
        ' "0Alpha".
        Return colonnaCheckBox.ToString & colonnaNome

    End Function
End Class
