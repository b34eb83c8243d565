''' <summary>
''' Colours of the search list (background of the list and of the control, alternate row back and
''' fore colours) and the row height. Each colour is picked with a colour dialog.
''' </summary>
Public Class FdSetColorsForm
    Inherits Form

    ''' <summary>
    ''' The six colour fields are read and written by name through reflection, so each name must
    ''' match the first string of a Voci entry. The caller sets them before showing the form and
    ''' reads them back afterwards.
    ''' </summary>
    Public backgroundListView As Color
    Public backgroundControl As Color
    Public background1 As Color
    Public background2 As Color
    Public foreground1 As Color
    Public foreground2 As Color

    Public WithEvents txtAltezzaRighe As FdIntegerBoxExt
    Public WithEvents lblAltezzaRighe As FdLabelExt
    Public WithEvents btnOK As FdButtonExt
    Public WithEvents btnCancel As FdButtonExt
    ''' <summary>
    ''' Links each colour button to the name of the field it edits. It is filled once in the
    ''' constructor.
    ''' </summary>
    Private _colorButtons As New Dictionary(Of Button, String)

    ''' <summary>
    ''' Each entry holds a field name and a button caption, and the entries appear as buttons from
    ''' top to bottom in this order.
    ''' </summary>
    Private Shared ReadOnly Voci()() As String = { _
        New String() {"backgroundListView", "Sfondo elenco"}, _
        New String() {"backgroundControl", "Sfondo controllo"}, _
        New String() {"background1", "Sfondo righe dispari"}, _
        New String() {"background2", "Sfondo righe pari"}, _
        New String() {"foreground1", "Testo righe dispari"}, _
        New String() {"foreground2", "Testo righe pari"}}

    Public Sub New()
        MyBase.New()
        Dim y As Integer = 12
        ' The buttons are 28 px apart starting from 12, so after six entries y is 180. That puts
        ' the row-height line at 184, OK and Annulla at 216, and a client height of 252.
        For Each voce As String() In Voci
            Dim btn As New FdButtonExt With {.Text = voce(1), .Location = New Point(12, y), .Size = New Size(220, 24)}
            AddHandler btn.Click, AddressOf btnColor_Click
            _colorButtons.Add(btn, voce(0))
            Me.Controls.Add(btn)
            y += 28
        Next
        lblAltezzaRighe = New FdLabelExt With {.Text = "Altezza righe", .Location = New Point(12, y + 4), .Size = New Size(120, 18)}
        txtAltezzaRighe = New FdIntegerBoxExt With {.Location = New Point(140, y + 2), .Size = New Size(60, 20)}
        btnOK = New FdButtonExt With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(76, y + 36), .Size = New Size(75, 23)}
        btnCancel = New FdButtonExt With {.Text = "Annulla", .DialogResult = DialogResult.Cancel, .Location = New Point(157, y + 36), .Size = New Size(75, 23)}
        Me.Controls.AddRange(New Control() {lblAltezzaRighe, txtAltezzaRighe, btnOK, btnCancel})
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(244, y + 72)
        Me.Text = "Colori"
        Me.AcceptButton = btnOK
        Me.CancelButton = btnCancel
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        For Each pair As KeyValuePair(Of Button, String) In _colorButtons
            ' Each button shows the colour its field holds when the form opens.
            pair.Key.BackColor = GetColor(pair.Value)
        Next
    End Sub

    Private Function GetColor(ByVal name As String) As Color
        ' GetField(name) finds only public fields, so a Voci name with no public field of that
        ' name gives Nothing and this call throws.
        Return CType(Me.GetType.GetField(name).GetValue(Me), Color)
    End Function

    Private Sub btnColor_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim btn As Button = CType(sender, Button)
        Using dialog As New ColorDialog
            dialog.Color = GetColor(_colorButtons(btn))
            ' The field and the button colour change only when the dialog ends with OK; cancelling
            ' the colour dialog leaves both as they were.
            If dialog.ShowDialog(Me) = DialogResult.OK Then
                Me.GetType.GetField(_colorButtons(btn)).SetValue(Me, dialog.Color)
                btn.BackColor = dialog.Color
            End If
        End Using
    End Sub

End Class
