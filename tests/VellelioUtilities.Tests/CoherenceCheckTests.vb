Imports System.Windows.Forms
Imports Vellelio.Data
Imports Vellelio.Utilities
Imports Xunit

''' <summary>
''' The maintenance console's check of the program's data set against the database (SYSOBJECTS,
''' SYSCOLUMNS joined with SYSTYPES) and its creation of the missing rowguid columns, on a database of the
''' SQL Server stand-in.
''' </summary>
Public Class CoherenceCheckTests

    <Fact>
    Public Sub TheCheckReportsWhatDiffersFromTheDataSetAndTheMissingRowguidsAreCreated()
        Dim name = StandIn.NewName("coerenza")
        StandIn.Execute("master", "CREATE DATABASE " & name)
        ' Nota is 30 long here against 20 in the data set below; Ordine, Cliente and Data agree on
        ' both sides.
        StandIn.Execute(name, "CREATE TABLE Ordini (Ordine int NOT NULL PRIMARY KEY, Cliente varchar(10) NOT NULL, Nota varchar(30) NULL, Data datetime NULL)")
        StandIn.Execute(name, "INSERT INTO Ordini (Ordine, Cliente) VALUES (1, 'C1'), (2, 'C2')")
        ' The data set mirrors the table but for Nota's length, and adds TabellaMancante, which
        ' the database lacks.
        Dim dst As New DataSet
        With dst.Tables.Add("Ordini").Columns
            .Add("Ordine", GetType(Integer)).AllowDBNull = False
            With .Add("Cliente", GetType(String))
                .MaxLength = 10
                .AllowDBNull = False
            End With
            .Add("Nota", GetType(String)).MaxLength = 20
            .Add("Data", GetType(Date))
        End With
        ' TabellaMancante has no columns; only its absence from the database is reported.
        dst.Tables.Add("TabellaMancante")
        Dim database As New FdDatabase(StandIn.ConnectionString(name))

        ' Each difference asks whether to stop the program (No goes on), the end whether to go on (Sì).
        Dim questions As New List(Of String)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    ' Exit For after one click: clicking changes OpenForms while it is being
                    ' walked, so at most one box is handled per tick.
                    For Each form As Form In Application.OpenForms
                        If form.GetType.Name = "FdMessageBoxForm" AndAlso form.Visible Then
                            Dim text = form.Controls.Find("lblMessage", True)(0).Text
                            questions.Add(text)
                            ' Only the final summary is answered Sì; each difference is answered
                            ' No, which continues the check.
                            Dim answer = If(text.StartsWith("Il database ed il dataset non sono coerenti"), "Sì", "No")
                            form.Controls.Find("pnlButtons", True)(0).Controls.OfType(Of Button).First(Function(b) b.Text = answer).PerformClick()
                            Exit For
                        End If
                    Next
                End Sub
            timer.Start()
            ' The call blocks in each modal box until the timer answers it.
            DatabaseControlloCaratteristicheClass.FdCheckCoerenzaDatabaseDataset(database, dst)
        End Using

        ' Three questions: Nota's length, the missing table, then the summary; matching columns
        ' raise none.
        Assert.Equal(3, questions.Count)
        Assert.StartsWith("Sulla tabella: Ordini la lunghezza ammessa di una colonna non coincide:", questions(0))
        Assert.Contains("Nota", questions(0))
        ' The message quotes the database's length, 30.
        Assert.Contains("Sul database: 30", questions(0))
        Assert.StartsWith("Sul database manca la tabella: TabellaMancante", questions(1))
        Assert.StartsWith("Il database ed il dataset non sono coerenti", questions(2))

        Using boxes As New MessageBoxes
            DatabaseControlloCaratteristicheClass.FdRowguideCrea(database)
        End Using
        ' Each row got its own rowguid; the default and the unique index carry the names the check looks for.
        Assert.Equal(2, StandIn.Query(name, "SELECT DISTINCT rowguid FROM Ordini WHERE rowguid IS NOT NULL").Rows.Count)
        ' Single means Ordini has exactly one default, and it carries this name as spelled.
        Assert.Equal("VellelioDeafultRowguid_Ordini", StandIn.Query(name, "SELECT name FROM sysobjects WHERE xtype = 'D' AND parent_obj = OBJECT_ID('Ordini')").Rows.Cast(Of DataRow).Single()(0))
        ' The rowguid index is unique, so two rows cannot share a value.
        Assert.Equal(True, StandIn.Query(name, "SELECT is_unique FROM sys.indexes WHERE name = 'VellelioRowguid_Ordini'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub TheMissingUserColumnIsAddedBesideTheDateColumnsAlreadyThere()
        Dim name = StandIn.NewName("coerenza")
        StandIn.Execute("master", "CREATE DATABASE " & name)
        ' UtenteCreazione is the only one of the four columns missing.
        StandIn.Execute(name, "CREATE TABLE Ordini (Ordine int NOT NULL PRIMARY KEY, DataCreazione datetime NULL, UtenteModifica varchar(30) NULL, DataModifica datetime NULL)")
        Dim aggiunte As String
        Using boxes As New MessageBoxes
            aggiunte = DatabaseControlloCaratteristicheClass.FdUtentiEDateCrea(New FdDatabase(StandIn.ConnectionString(name)))
        End Using
        ' The returned text names each altered table; Trim removes the separators around the
        ' single name.
        Assert.Equal("Ordini", aggiunte.Trim())
        ' Only UtenteCreazione is added; the three existing columns are not duplicated.
        Assert.Equal({"DataCreazione", "DataModifica", "Ordine", "UtenteCreazione", "UtenteModifica"},
                     StandIn.Query(name, "SELECT name FROM syscolumns WHERE id = OBJECT_ID('Ordini') ORDER BY name").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
    End Sub

End Class
