Imports System.ComponentModel
Imports System.ComponentModel.Design

Namespace UI

<ToolboxBitmap(GetType(FdButton))> _
Public Class FdButton

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent

    End Sub

#Region " FdButton "

#Region " Dichiarazioni "

    'variabili aggiuntive per la gestione automatica dell'imagelist
    Friend FdSearchImageIndex As Integer = 0
    Friend FdArchiveImageIndex As Integer = 11

    Public Enum FdTexts
        Add
        Back
        Break
        Browse
        Cancel
        Close
        Confirm
        Copy
        Cut
        Delete
        Duplicate
        Edit
        [Exit]
        Forward
        Generate
        [New]
        OK
        Open
        Overwrite
        Paste
        Print
        Remove
        [Save]
        Search
        SelectAll
        Update
    End Enum

#End Region

#Region " Eventi "

    ''' <summary>
    ''' Each instance owns its verb; the handler is overridable, so derived buttons can change what
    ''' Auto Format does.
    ''' </summary>
    Private _FdDesignerVerbAutoFormat As New DesignerVerb("Auto Format", AddressOf FdDesignerVerbPerformAutoFormat)

    ''' <summary>
    ''' A list assigned before creation, in code or by the designer, is kept and only a missing one
    ''' gets the default; the auto-format verb is registered only at design time.
    ''' </summary>
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        'imposto l'imagelist predefinita se non ce n'è stata impostata alcuna
        If Me.ImageList Is Nothing Then Me.ImageList = Me.imlDefault
        'aggiunta lista verbi automatici
        If Me.DesignMode Then FdDesigner.Verbs.Add(Me._FdDesignerVerbAutoFormat)
    End Sub

#End Region

#Region " Proprietà "

    <Browsable(False)> _
    Protected ReadOnly Property FdDesigner() As System.ComponentModel.Design.IDesigner
        Get
            Return Vellelio.UI.Design.FdDesigner.GetDesigner(Me)
        End Get
    End Property
    Protected Overridable ReadOnly Property FdDesignerVerbAutoFormat() As DesignerVerb
        Get
            Return Me._FdDesignerVerbAutoFormat
        End Get
    End Property
    <Browsable(False)> _
    Public ReadOnly Property FdImageListDefault() As System.Windows.Forms.ImageList
        Get
            Return Me.imlDefault
        End Get
    End Property
    <Editor(GetType(Vellelio.UI.Design.FdEditorButtonImageList), GetType(System.Drawing.Design.UITypeEditor))> _
    Public Shadows Property ImageList() As ImageList
        Get
            Return MyBase.ImageList
        End Get
        Set(ByVal Value As ImageList)
            ' Assigning Nothing falls back to the built-in list, so this setter never leaves the
            ' button without images. Being Shadows, it is bypassed when the button is handled
            ' through a Button reference.
            If Value Is Nothing Then
                MyBase.ImageList = Me.imlDefault
            Else
                MyBase.ImageList = Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Hidden from the property grid; like ImageList, it is reached only through an FdButton-typed
    ''' reference.
    ''' </summary>
    <Browsable(False)> _
    Public Shadows Property ImageIndex() As Integer
        Get
            Return MyBase.ImageIndex
        End Get
        Set(ByVal Value As Integer)
            MyBase.ImageIndex = Value
        End Set
    End Property

#End Region

#Region " Metodi "

    Protected Overridable Sub FdDesignerVerbPerformAutoFormat(ByVal sender As Object, ByVal e As EventArgs)
        Using Wizard As New Vellelio.UI.Design.FdButtonVerbAutoFormatForm
            Wizard.FdButton = Me
            Wizard.ShowDialog()
        End Using
    End Sub
    'metodi statici per il recupero di un testo associato a un valore dell'enum
    Public Shared Function FdGetText(ByVal text As FdTexts) As String
        'tramite dizionario la versione 2008 offre prestazioni migliori; in questo caso potrebbe essere utile dare
        'la possibilità di cambiare i testi runtime, ma dato che non prevediamo la rilocalizzazione
        'dell'applicativo, e ogni ricostruzione dei testi causa un notevole overhead nel caso della maggior parte
        'delle funzioni di decodifica, preferiamo usare più semplicemente lo switch base
        Select Case text
            Case FdTexts.Add : Return "Aggiungi"
            Case FdTexts.Back : Return "Indietro"
            Case FdTexts.Break : Return "Interrompi"
            Case FdTexts.Browse : Return "Sfoglia..."
            Case FdTexts.Cancel : Return "Annulla"
            Case FdTexts.Close : Return "Chiudi"
            Case FdTexts.Confirm : Return "Conferma"
            Case FdTexts.Copy : Return "Copia"
            Case FdTexts.Cut : Return "Taglia"
            Case FdTexts.Delete : Return "Elimina"
            Case FdTexts.Duplicate : Return "Duplica"
            Case FdTexts.Edit : Return "Modifica"
            Case FdTexts.Exit : Return "Esci"
            Case FdTexts.Forward : Return "Avanti"
            Case FdTexts.Generate : Return "Genera"
            Case FdTexts.New : Return "Nuovo"
            Case FdTexts.OK : Return "OK"
            Case FdTexts.Open : Return "Apri"
            Case FdTexts.Overwrite : Return "Sovrascrivi"
            Case FdTexts.Paste : Return "Incolla"
            Case FdTexts.Print : Return "Stampa"
            Case FdTexts.Remove : Return "Rimuovi"
            Case FdTexts.Save : Return "Salva"
            Case FdTexts.Search : Return "Cerca"
            Case FdTexts.SelectAll : Return "Seleziona tutto"
            Case FdTexts.Update : Return "Aggiorna"
            ' Values outside the enum, such as a cast integer, give an empty caption; a new enum
            ' member needs its own Case here.
            Case Else : Return ""
        End Select
    End Function
    ''' <summary>
    ''' An unmapped value clears the caption.
    ''' </summary>
    Public Sub FdSetText(ByVal text As FdTexts)
        Me.Text = FdGetText(text)
    End Sub
    ''' <summary>
    ''' The wait cursor is set before the base call raises Click, so handlers run under it; the
    ''' value returned by SetWait is restored rather than plain False, so an earlier wait state
    ''' survives nested clicks.
    ''' </summary>
    Protected Overrides Sub OnClick(ByVal e As System.EventArgs)
        'imposto il cursore a wait
        Dim OldWait As Boolean = FdCursor.SetWait(True)
        Try
            MyBase.OnClick(e)
        Finally
            'ripristino il cursore allo stato precedente
            FdCursor.SetWait(OldWait)
        End Try
    End Sub

#End Region

#End Region

End Class

End Namespace
