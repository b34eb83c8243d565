Imports Vellelio.Data

''' <summary>
''' The images of one article (its ArticoliDettaglio records of type Immagine) in an
''' ArticoloImmaginiControl, opened from the catalogue's context menu. The caller sets produttore,
''' articolo and database before ShowDialog.
''' </summary>
Public Class ArticolIImmaginiForm
    Inherits Vellelio.UI.FdExtensionBaseForm

    Public produttore As String = ""
    Public articolo As String = ""
    Public database As FdDatabase

    Friend WithEvents cntImmagini As ArticoloImmaginiControl

    Public Sub New()
        MyBase.New()
        Me.cntImmagini = New ArticoloImmaginiControl
        Me.SuspendLayout()
        Me.cntImmagini.Dock = DockStyle.Fill
        Me.cntImmagini.Name = "cntImmagini"
        Me.Controls.Add(Me.cntImmagini)
        Me.cntImmagini.BringToFront()
        Me.ClientSize = New System.Drawing.Size(922, 680)
        Me.Name = "ArticolIImmaginiForm"
        Me.Text = "Immagini dell'articolo"
        Me.ResumeLayout(False)
    End Sub

    Private Sub ArticolIImmaginiForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If Me.DesignMode OrElse database Is Nothing Then Exit Sub
        Me.Text &= " " & produttore & " - " & articolo
        cntImmagini.Attivazione(database, produttore, articolo)
    End Sub

    Private Sub ArticolIImmaginiForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If database IsNot Nothing Then cntImmagini.Disattivazione()
    End Sub

End Class
