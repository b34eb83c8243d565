Imports System.Text

Public Class FdFullTextSearchControl

#Region " Private variables"

    ''' <summary>
    ''' Holds the full-text column name, empty until FdColumnName is set. It is written unchanged
    ''' into every CONTAINS clause that FdGetSQLFilter builds.
    ''' </summary>
    Private _columnName As String = String.Empty

#End Region

#Region " Public Prop "

    ''' <summary>
    ''' Set this before calling FdGetSQLFilter. Otherwise each clause comes out as "CONTAINS(, ...)"
    ''' with no column.
    ''' </summary>
    <System.ComponentModel.Description("La colonna indicizzata Full-Text")> _
    <System.ComponentModel.Category("Vellelio")> _
    Public Property FdColumnName() As String
        Get
            Return _columnName
        End Get
        Set(ByVal value As String)
            _columnName = value
        End Set
    End Property

#End Region

#Region " Events "

    ''' <summary>
    ''' Each checkbox enables the panel holding its inputs. The same Checked state also decides
    ''' whether FdGetSQLFilter uses that section.
    ''' </summary>
    Private Sub chkAllWords_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAllWords.CheckedChanged
        Me.pnlAllWords.Enabled = chkAllWords.Checked
    End Sub

    Private Sub chkNotWord_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNotWord.CheckedChanged
        Me.pnlNotWord.Enabled = chkNotWord.Checked
    End Sub

    Private Sub chkOneWord_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOneWord.CheckedChanged
        Me.pnlOneWord.Enabled = chkOneWord.Checked
    End Sub

    Private Sub chkPhrase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPhrase.CheckedChanged
        Me.pnlPhrase.Enabled = chkPhrase.Checked
    End Sub

    Private Sub chkNotPhrase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNotPhrase.CheckedChanged
        Me.pnlNotPhrase.Enabled = chkNotPhrase.Checked
    End Sub

#End Region

#Region " Public Methods "

    ''' <summary>
    ''' Builds a full-text predicate from up to five checked sections, in fixed order: all words,
    ''' not word, one word, phrase, not phrase. It returns an empty string when no checked section
    ''' has text. Sections are joined left to right with no parentheses, so SQL's usual precedence
    ''' (AND before OR) decides the grouping of mixed connectors.
    ''' </summary>
    Public Function FdGetSQLFilter() As String
        Dim sql As New StringBuilder
        Dim parole As String()
        Dim i As Integer

        If (Me.chkAllWords.Checked AndAlso Me.txtAllWords.Text <> String.Empty) Then
            'Elabora All Words

            parole = Me.txtAllWords.Text.Trim.Replace("""", """""").Replace("  ", " ").Split( _
                New Char() {" "c}, System.StringSplitOptions.RemoveEmptyEntries)

            ' Double quotes in the input were doubled above so they stay literal inside each
            ' quoted term. Example: "red car" produces CONTAINS(Col, ' "red" AND "car" ').
            sql.Append("CONTAINS(" + Me.FdColumnName + ", ' ")

            For i = 0 To parole.Length - 1
                ' Single quotes are doubled per word because the whole search condition sits
                ' inside a SQL string literal.
                sql.Append("""" + parole(i).Replace("'", "''") + """")
                ' The separator goes only between words, never after the last one.
                If i < parole.Length - 1 Then sql.Append(" AND ")
            Next

            sql.Append(" ')")

        End If

        ' The excluded words are OR-ed inside one NOT CONTAINS, so a row containing any of them
        ' fails. Example: "a b" produces NOT CONTAINS(Col, ' "a" OR "b" ').
        If (Me.chkNotWord.Checked AndAlso Me.txtNotWord.Text <> String.Empty) Then
            'Elabora Not One Word
            parole = Me.txtNotWord.Text.Trim.Replace("""", """""").Replace("  ", " ").Split( _
                New Char() {" "c}, System.StringSplitOptions.RemoveEmptyEntries)

            ' A connector is added only when an earlier clause exists. Combo index 0 gives AND and
            ' index 1 gives OR; any other index appends nothing.
            If sql.Length > 0 Then
                If Me.cmbNotWord.SelectedIndex = 0 Then
                    sql.Append(" AND ")
                ElseIf Me.cmbNotWord.SelectedIndex = 1 Then
                    sql.Append(" OR ")
                End If
            End If

            sql.Append("NOT CONTAINS(" + Me.FdColumnName + ", ' ")

            For i = 0 To parole.Length - 1
                sql.Append("""" + parole(i).Replace("'", "''") + """")
                If i < parole.Length - 1 Then sql.Append(" OR ")
            Next

            sql.Append(" ')")
        End If

        ' These words are OR-ed, so a row matching any single one satisfies this clause.
        If (Me.chkOneWord.Checked AndAlso Me.txtOneWord.Text <> String.Empty) Then
            'Elabora One Word
            parole = Me.txtOneWord.Text.Trim.Replace("""", """""").Replace("  ", " ").Split( _
                New Char() {" "c}, System.StringSplitOptions.RemoveEmptyEntries)

            If sql.Length > 0 Then
                If Me.cmbOneWord.SelectedIndex = 0 Then
                    sql.Append(" AND ")
                ElseIf Me.cmbOneWord.SelectedIndex = 1 Then
                    sql.Append(" OR ")
                End If
            End If

            sql.Append("CONTAINS(" + Me.FdColumnName + ", ' ")

            For i = 0 To parole.Length - 1
                sql.Append("""" + parole(i).Replace("'", "''") + """")
                If i < parole.Length - 1 Then sql.Append(" OR ")
            Next

            sql.Append(" ')")
        End If

        ' The phrase section does not split the text into words. The whole trimmed text becomes
        ' one quoted phrase.
        If (Me.chkPhrase.Checked AndAlso Me.txtPhrase.Text <> String.Empty) Then
            'Elabora Phrase

            If sql.Length > 0 Then
                If Me.cmbPhrase.SelectedIndex = 0 Then
                    sql.Append(" AND ")
                ElseIf Me.cmbPhrase.SelectedIndex = 1 Then
                    sql.Append(" OR ")
                End If
            End If

            ' Single quotes are doubled for the SQL literal and double quotes for the phrase
            ' delimiters. The two replacements do not interact, so their order does not matter.
            Dim frase As String = Me.txtPhrase.Text.Trim.Replace("'", "''").Replace("""", """""")

            sql.Append("CONTAINS(" + Me.FdColumnName + ", ' """ + frase + """ ')")

        End If

        If (Me.chkNotPhrase.Checked AndAlso Me.txtNotPhrase.Text <> String.Empty) Then
            'Elabora Not Phrase

            If sql.Length > 0 Then
                If Me.cmbNotPhrase.SelectedIndex = 0 Then
                    sql.Append(" AND ")
                ElseIf Me.cmbNotPhrase.SelectedIndex = 1 Then
                    sql.Append(" OR ")
                End If
            End If

            Dim frase As String = Me.txtNotPhrase.Text.Trim.Replace("'", "''").Replace("""", """""")

            ' This mirrors the phrase branch, but negated, so rows containing the exact phrase are
            ' excluded.
            sql.Append("NOT CONTAINS(" + Me.FdColumnName + ", ' """ + frase + """ ')")

        End If


        Return sql.ToString()
    End Function

    ''' <summary>
    ''' Clears only the text boxes by default. Passing True also unchecks every section, which fires
    ''' the handlers above and disables the matching panels.
    ''' </summary>
    Public Sub FdClearFields(Optional ByVal alsoCheck As Boolean = False)
        Me.txtAllWords.Text = ""
        Me.txtNotPhrase.Text = ""
        Me.txtNotWord.Text = ""
        Me.txtOneWord.Text = ""
        Me.txtPhrase.Text = ""
        If alsoCheck Then
            Me.chkAllWords.Checked = False
            Me.chkNotPhrase.Checked = False
            Me.chkNotWord.Checked = False
            Me.chkOneWord.Checked = False
            Me.chkPhrase.Checked = False
        End If
    End Sub

#Region " Overrides"

    ''' <summary>
    ''' Sets every connector combo to index 0 (AND) before the base class raises Load.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        Me.cmbNotWord.SelectedIndex = 0
        Me.cmbNotPhrase.SelectedIndex = 0

        Me.cmbOneWord.SelectedIndex = 0
        Me.cmbPhrase.SelectedIndex = 0

        MyBase.OnLoad(e)
    End Sub

#End Region


#End Region

#Region " Private Methods "

#End Region

End Class
