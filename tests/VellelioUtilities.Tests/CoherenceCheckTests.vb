Imports System.Windows.Forms
Imports Vellelio.Data
Imports Vellelio.Utilities
Imports Xunit

''' <summary>
''' UT4: the maintenance console's check that the database holds the tables of the program's data
''' set, on SelveLia in the SQL Server stand-in.
''' </summary>
Public Class CoherenceCheckTests

    <Fact>
    Public Sub TheCoherenceCheckReportsADataSetTableTheDatabaseLacks()
        Dim dst As New DataSet
        dst.Tables.Add("vwVellelioFilesBinary")
        dst.Tables.Add("TabellaMancante014")

        ' Each mismatch asks whether to stop the program: the test reads the question and answers No.
        Dim questions As New List(Of String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each form As Form In Application.OpenForms
                    If form.GetType.Name = "FdMessageBoxForm" AndAlso form.Visible Then
                        questions.Add(form.Controls.Find("lblMessage", True)(0).Text)
                        form.Controls.Find("pnlButtons", True)(0).Controls.OfType(Of Button).First(Function(b) b.Text = "No").PerformClick()
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        Try
            DatabaseControlloCaratteristicheClass.FdCheckCoerenzaDatabaseDataset(New FdDatabase(StandIn.ConnectionString("SelveLia")), dst)
        Finally
            timer.Dispose()
        End Try

        Assert.Single(questions)
        Assert.StartsWith("Sul database manca la tabella: TabellaMancante014", questions(0))
    End Sub

End Class
