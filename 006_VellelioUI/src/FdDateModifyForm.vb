' Modal date dialog: OK closes it with DialogResult.OK unless the picker text is empty and
' FdAllowNullValue is False.
Imports Vellelio.Enums

Public Class FdDateModifyForm


    Public Property FdAllowNullValue() As Boolean
       Get
            Return Me._AllowNullValue
        End Get
        Set(ByVal Value As Boolean)
            Me._AllowNullValue = Value
        End Set
    End Property

    Private _AllowNullValue As Boolean = False


    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Empty picker text counts as a null date; when nulls are allowed, it falls through to OK.
        If Me.dtpData.Text = String.Empty Then
            If Me._AllowNullValue = False Then
                Vellelio.MsgBox_Fatto.Warning(Me, Vellelio.Shortcut.Traduci("Valori nulli non ammessi"), False)
                Me.dtpData.Focus()
                Exit Sub
            End If

        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
