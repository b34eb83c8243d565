' Shows a DataSet's tables one at a time in a modal grid window and tells the caller whether the
' forward button was pressed. The index overload turns the index into a table name and calls the
' name overload, which fills the Shared fields, shows the window and returns avanti after
' ShowDialog ends. Click handlers reach the DataSet through these Shared fields, and each call
' overwrites them.
Imports System.ComponentModel
Imports System.Data
Imports System.Windows.Forms
Imports Vellelio.UI
Imports Vellelio.UI.Enums

Partial Public Class FdVisualizzaTabelleInDatagridForm

    ''' <summary>
    ''' Set by FdVisualizza before ShowDialog, because the button handlers read them while the
    ''' window is open.
    ''' </summary>
    Private Shared dsInterno As DataSet
    Private Shared frm As FdVisualizzaTabelleInDatagridForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Shared Function FdVisualizza(ByVal ds As DataSet, ByVal nomeTabella As String) As Boolean
        Dim trovato As Boolean = False
        Dim numTabelle As Integer = ds.Tables.Count
        ' Linear scan that stops at the first table whose name equals nomeTabella.
        For i As Integer = 0 To numTabelle - 1
            If ds.Tables(i).TableName = nomeTabella Then
                trovato = True
                Exit For
            End If
        Next
        If trovato = False Then
            MsgBox.Stop(Nothing, "Chiamata della finestra 'Visualizza tabella in datagrid' " _
                & "con NOME di tabella inesistente", True)
        End If
        dsInterno = ds
        avanti = False
        frm = New FdVisualizzaTabelleInDatagridForm
        frm.dgrMain.DataSource = ds.Tables(nomeTabella)
        ' Must follow the creation of frm, since it fills that instance's combo.
        RiempiCombo(ds, nomeTabella)
        frm.ShowDialog()
        frm.Dispose()
        Return avanti
    End Function

    Public Shared Function FdVisualizza(ByVal ds As DataSet, ByVal indiceTabella As Integer) As Boolean
        ' Valid indices run from 0 to Count-1, so with 3 tables both -1 and 3 show the message.
        If indiceTabella < 0 Or indiceTabella > ds.Tables.Count - 1 Then
            MsgBox.Stop(Nothing, "Chiamata della finestra 'Visualizza tabella in datagrid' " _
                & "con INDICE di tabella non valida", True)
        End If
        Return FdVisualizza(ds, ds.Tables(indiceTabella).TableName)
    End Function

    Private Shared Sub RiempiCombo(ByVal ds As DataSet, ByVal tabellaSelezionata As String)
        For i As Integer = 0 To ds.Tables.Count - 1
            frm.cmbNomiTabelle.Items.Add(ds.Tables(i).TableName)
        Next
        ' Shows the starting table's name so the combo matches the grid.
        frm.cmbNomiTabelle.Text = tabellaSelezionata
    End Sub

    Private Sub btnAltraTabella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAltraTabella.Click
        frm.dgrMain.DataSource = Nothing
        ' The lookup uses the combo's text, so a typed name that matches no table gives Nothing.
        frm.dgrMain.DataSource = dsInterno.Tables(cmbNomiTabelle.Text)
    End Sub

    ''' <summary>
    ''' Set only by the two buttons and read after ShowDialog returns. Closing the window any other
    ''' way leaves it False, as it is reset before each showing.
    ''' </summary>
    Shared avanti As Boolean = False

    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click
        ' Close ends ShowDialog, after which FdVisualizza returns this value.
        avanti = True
        Me.Close()
    End Sub

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        avanti = False
        Me.Close()
    End Sub


End Class
