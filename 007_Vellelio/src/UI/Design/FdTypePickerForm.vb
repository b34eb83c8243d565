Imports Vellelio.ComponentModel
Imports System.Reflection
Imports System.Windows.Forms

Namespace UI.Design
''' <summary>
''' Dialog listing the classes of a chosen program file that derive from FdSubclassOf; after OK,
''' FdType holds the chosen class.
''' </summary>
Public Class FdTypePickerForm
    Inherits Form

#Region " Costruttori "

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'Aggiungere le eventuali istruzioni di inizializzazione aggiuntive dopo la chiamata a InitializeComponent

    End Sub

#End Region

#Region " Properties "

  ''' <summary>
  ''' Defaults to Object. The match is strict, so the base class itself is never listed.
  ''' </summary>
  Private _FdSubclassOf As Type = GetType(Object)
  Public Property FdSubclassOf() As Type
    Get
      Return _FdSubclassOf
    End Get
    Set(ByVal Value As Type)
      _FdSubclassOf = Value
    End Set
  End Property

  Private _FdType As Type
  Public ReadOnly Property FdType() As Type
    Get
      Return _FdType
    End Get
  End Property

#End Region

#Region " Event Handlers "

  ''' <summary>
  ''' OK stays off until a row is selected.
  ''' </summary>
  Private Sub FdFormTypePicker_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Disabilito il b. OK se nessun elemento è selezionato.
    btnOK.Enabled = False
  End Sub


  Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
    If ofdAssemlyFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
      txtAssemblyFile.Text = ofdAssemlyFile.FileName

      ' Creo un dominio applicativo e carico l'assembly.
      Dim ad As System.AppDomain = AppDomain.CreateDomain("Type Picker")

      Try
      Dim an As AssemblyName = AssemblyName.GetAssemblyName(ofdAssemlyFile.FileName)
      Dim a As Assembly = ad.Load(an)

      ' Pulisco la vista.
      lsvTypes.Items.Clear()

      ' Visualizzo i tipi.
      Dim t As Type
      Dim item As ListViewItem
      For Each t In a.GetTypes()
        ' IsSubclassOf excludes FdSubclassOf itself and interfaces.
        If t.IsSubclassOf(_FdSubclassOf) Then
          item = lsvTypes.Items.Add(t.Name)
          item.SubItems.Add(t.Namespace)
          item.Tag = t
        End If
      Next t
      Catch ex As Exception
        FdMsgBox.ErrorWarning(ex.Message, False)
      Finally
      ' Elimino il dominio applicativo.
      AppDomain.Unload(ad)
      End Try

      ' Disabilito il b. OK.
      btnOK.Enabled = False
      ' The list was rebuilt, so any earlier choice is dropped and OK waits for a new selection.
      _FdType = Nothing
    End If
  End Sub

  Private Sub lsvTypes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvTypes.SelectedIndexChanged
    ' MultiSelect is off, so index 0 is the only selected row.
    btnOK.Enabled = (lsvTypes.SelectedIndices.Count <> 0)
    If lsvTypes.SelectedIndices.Count <> 0 Then
      ' Takes the class stored with the row when the list was built from the chosen file.
      _FdType = CType(lsvTypes.SelectedItems(0).Tag, Type)
    End If
  End Sub

  Private Sub lsvTypes_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvTypes.DoubleClick
    ' A double-click acts as OK. PerformClick does nothing while OK is disabled.
    btnOK.PerformClick()
  End Sub

#End Region

End Class

End Namespace
