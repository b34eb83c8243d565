' Treats a DateTimePicker with ShowCheckBox as nullable: an unchecked box reads as Nothing or as
' empty text, and setting a value or text ticks the box first. A picker without the checkbox never
' reads as null.
Imports System.Windows.Forms
Namespace UI

    Public MustInherit Class FdDateTimePicker

#Region " Value "
        Public Shared Function GetValue(ByVal dateTimePicker As DateTimePicker) As Object
            If IsNull(dateTimePicker) Then Return Nothing
            Return dateTimePicker.Value
        End Function

        Public Shared Sub SetValue(ByVal dateTimePicker As DateTimePicker, ByVal value As DateTime)
            If dateTimePicker.ShowCheckBox Then
                dateTimePicker.Checked = True
                dateTimePicker.Value = value
            Else
                dateTimePicker.Value = value
            End If
        End Sub

#End Region

#Region " Text "
        Public Shared Function GetText(ByVal dateTimePicker As DateTimePicker) As String
            If IsNull(dateTimePicker) Then Return String.Empty
            Return dateTimePicker.Text
        End Function

        Public Shared Sub SetText(ByVal dateTimePicker As DateTimePicker, ByVal text As String)
            If dateTimePicker.ShowCheckBox Then
                dateTimePicker.Checked = True

                dateTimePicker.Text = text
                ' If the text reads back empty after the assignment, the box is unchecked again,
                ' so the picker reads as null.
                If dateTimePicker.Text = String.Empty Then
                    dateTimePicker.Checked = False
                End If
            Else
                dateTimePicker.Text = text
            End If
        End Sub
#End Region

        ''' <summary>
        ''' GetValue and GetText both use this test.
        ''' </summary>
        Public Shared Function IsNull(ByVal dateTimePicker As DateTimePicker) As Boolean
            If dateTimePicker.ShowCheckBox Then Return Not dateTimePicker.Checked
            Return False
        End Function

    End Class
End Namespace
