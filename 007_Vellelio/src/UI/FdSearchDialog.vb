#Region "IMPORT"
Imports System.ComponentModel

Imports System.Drawing.Design
Imports Vellelio.UI.Design
Imports Vellelio.ComponentModel
#End Region

Namespace UI

#Region "ATTRIBUTE"
    <ToolboxBitmap(GetType(FdSearchDialog))> _
    Public Class FdSearchDialog
        Inherits Component

#Region "COMPONENT"
        Private components As System.ComponentModel.IContainer
#End Region

#Region "CTR"
        ''' <summary>
        ''' Designer constructor: registering with the container makes the owning form dispose this
        ''' component along with itself.
        ''' </summary>
        Public Sub New(ByVal Container As System.ComponentModel.IContainer)
            Me.New()
            'Required for Windows.Forms Class Composition Designer support
            Container.Add(Me)

        End Sub

        Public Sub New()
            MyBase.New()

            InitializeComponent()

        End Sub

#End Region

#Region "DISPOSE"
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    ' This also disposes the search form that the FdSerchFormType setter adds to
                    ' this container.
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub
#End Region

#Region "DESIGNER"
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            components = New System.ComponentModel.Container
        End Sub
#End Region

#Region "PROPERTIES"

        Private _FdForm As FdSearchEnvForm

        ''' <summary>
        ''' Ritorna la form associata al componente
        ''' </summary>
        <Browsable(False)> _
        Public ReadOnly Property FdForm() As FdSearchEnvForm
            Get
                Return _FdForm
            End Get
        End Property

        Private _FdSerchFormType As Type
        <Editor(GetType(FdEditorTypeSearchForm), GetType(UITypeEditor))> _
        <Description("Tipo della FormSearch da visualizzare.")> _
        <FdCategory()> _
        Public Property FdSerchFormType() As Type
            Get
                Return _FdSerchFormType
            End Get
            Set(ByVal value As Type)
                _FdSerchFormType = value

                If value Is Nothing Then
                    Throw New NullReferenceException("La proprietà FdSerchFormType del componente FdSearchDialog non accetta valori nulli.")
                End If

                ' At design time only the type is stored and no form is built, so FdForm stays
                ' Nothing in the designer.
                If Not (DesignMode) Then
                    'se la form non è allocata la inizializzo con l'assegnazione del 
                    'tipo
                    If _FdForm Is Nothing Then
                        ' The type must have a public parameterless constructor and be assignable
                        ' to FdSearchEnvForm.
                        _FdForm = Activator.CreateInstance(_FdSerchFormType)
                    End If

                    'se i tipi non coincidono rilascio la form e la inizializzo
                    If (Not (_FdForm.GetType() Is _FdSerchFormType)) Then
                        ' Setting a different type disposes the old form and builds a new one, so
                        ' at most one form, of the current type, is held.
                        _FdForm.Dispose()
                        _FdForm = Activator.CreateInstance(_FdSerchFormType)
                    End If

                    'aggiungo la form nella collection dei componenti
                    components.Add(_FdForm)

                End If


            End Set
        End Property

#End Region

#Region "METHODS"
        ''' <summary>
        ''' Mostra la form come dialog box modale
        ''' </summary>
        ''' <returns>Dialog result</returns>
        Public Function FdShowDialog() As Windows.Forms.DialogResult

            ' At run time FdSerchFormType must be set first, otherwise there is no form to show.
            Return _FdForm.ShowDialog

        End Function

        ''' <summary>
        ''' Mostra la form come dialog box modale
        ''' </summary>
        ''' <param name="owner">owner della form</param>
        ''' <returns>dialogResult</returns>
        Public Function FdShowDialog(ByVal owner As System.Windows.Forms.IWin32Window) As Windows.Forms.DialogResult

            ' The dialog opens modal over the given owner window.
            Return _FdForm.ShowDialog(owner)

        End Function
#End Region

    End Class
#End Region

End Namespace
