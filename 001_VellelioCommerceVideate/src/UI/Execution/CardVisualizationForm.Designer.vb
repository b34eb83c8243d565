Imports System.ComponentModel
Imports Vellelio.Data
Imports Vellelio.UI.Common.Extension
Imports Vellelio.Commerce.articoli.Components
Imports Vellelio.Commerce.Videate.Common.Enums
Imports Vellelio.Commerce.Videate.Common.Structs
Imports Vellelio.Commerce.Videate.Util

Namespace UI.Execution

    Partial Public Class CardVisualizationForm

        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                Me.InternalDispose()

                If Me.components IsNot Nothing Then
                    Me.components.Dispose()
                End If
            End If

            MyBase.Dispose(disposing)
        End Sub

#Region "Component Designer generated code"

        Private components As System.ComponentModel.IContainer

        Friend WithEvents cntDocumentEditor As EditorControl

        ''' <summary>
        ''' Required method for Designer support - do not modify
        ''' the contents of this method with the code editor.
        ''' </summary>
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.cntDocumentEditor = New EditorControl
            Me.SuspendLayout()
            '
            'cntDocumentEditor
            '
            Me.cntDocumentEditor.AutoScroll = True
            Me.cntDocumentEditor.Dock = System.Windows.Forms.DockStyle.Fill
            Me.cntDocumentEditor.Location = New System.Drawing.Point(0, 0)
            Me.cntDocumentEditor.Name = "cntDocumentEditor"
            Me.cntDocumentEditor.Size = New System.Drawing.Size(632, 541)
            Me.cntDocumentEditor.TabIndex = 0
            '
            'CardVisualizationForm
            '
            Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
            Me.ClientSize = New System.Drawing.Size(632, 541)
            Me.Controls.Add(Me.cntDocumentEditor)
            Me.MinimizeBox = False
            Me.MinimumSize = New System.Drawing.Size(600, 500)
            Me.Name = "CardVisualizationForm"
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
            Me.ResumeLayout(False)

        End Sub

#End Region

    End Class

End Namespace
