' Designer-built form whose constructor only runs InitializeComponent.
Namespace Report

    Partial Friend Class FdReportViewerForm

        Public Sub New()
            MyBase.New()

            InitializeComponent()
        End Sub

    End Class

End Namespace
