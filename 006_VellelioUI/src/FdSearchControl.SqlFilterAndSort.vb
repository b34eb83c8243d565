' Builds the SQL text that drives the search: a WHERE filter assembled from the search field
' controls in pnlFields, and an ORDER BY list merged from the configured sort columns and the
' sorts set in code. It also refreshes the toolbar buttons, creates a typed search field control
' for each column, checks whether a table exists through the OLE DB schema, and fills the visible
' column list once on first display. FdAddSearchControl puts the controls into pnlFields, and
' FdGetSQLFilter later reads them back in panel order, so fields must be added before a filter is
' requested. Both filter and sort rewrite column names listed in _ambiguousDBColumns. FdGetSQLSort
' also stores its result in _getSortColumns.
Option Explicit On 
Option Strict On

Imports System.ComponentModel
Imports System.Data.Common
Imports System.Data.OleDb

Imports DB.SelveLia

Imports Vellelio
Imports Vellelio.UI.Common.Base

Partial Public Class FdSearchControl
    Inherits System.Windows.Forms.UserControl


#Region "Varie"



#End Region


#Region "Variabili private"


#End Region


#Region "Proprietà"



    ''' <summary>
    ''' Only holds the flag in its backing field; nothing else in this file reads or changes it.
    ''' </summary>
    <Browsable(False)> _
    Public Property FdQueryCommandTextStopMessageWithNoWhere1Equals1() As Boolean
        Get
            Return _queryCommandTextStopMessageWithNoWhere1Equals1
        End Get
        Set(value As Boolean)
            _queryCommandTextStopMessageWithNoWhere1Equals1 = value
        End Set
    End Property

    ''' <summary>
    ''' Hidden from the property grid. Like the property above, it only stores the value in its
    ''' backing field.
    ''' </summary>
    <Category("Vellelio"), _
     Browsable(False), _
     Description("Non eseguire il sort sulla tabella in memoria a causa della presenza, nella clausola ORDER BY, di colonne complesse")> _
    Public Property FdNonEseguireIlSortSullaTabellaInMemoriaACausaDellaPresenzaNellaClausolaORDERBYDiColonneComplesse() As Boolean
        Get
            Return _nonEseguireIlSortSullaTabellaInMemoriaACausaDellaPresenzaNellaClausolaORDERBYDiColonneComplesse
        End Get
        Set(value As Boolean)
            _nonEseguireIlSortSullaTabellaInMemoriaACausaDellaPresenzaNellaClausolaORDERBYDiColonneComplesse = value
        End Set
    End Property

#End Region


#Region "Funzioni e procedure private di servizio comune"

    Private Sub FdUpdateUI()
        ' Toolbar state is refreshed only while no record editor is open. A disposed editor counts
        ' as closed, so the buttons are rebuilt after the editor window has been shut.
        If _recordEditorForm Is Nothing OrElse _recordEditorForm.IsDisposed Then
            ' Delete works on any non-empty selection, including several rows, unlike Duplicate,
            ' Modify and Visualize below, which need exactly one selected row.
            If Me.lsvSearchResults.SelectedItems.Count > 0 Then
                tbbDelete.Enabled = True
            Else
                tbbDelete.Enabled = False
            End If
            tbbNew.Enabled = Me.FdAllowNew
            tbbNew.Visible = Me.FdAllowNew
            tbbDelete.Visible = Me.FdAllowDelete
            tbbModify.Visible = Me.FdAllowModify
            ' When visualizing is done without the tool button, the button is hidden here and also
            ' disabled further down, whatever FdAllowVisualize says.
            If Me._allowVisualizeWithoutToolButton Then
                tbbVisualize.Visible = False
            Else
                tbbVisualize.Visible = Me.FdAllowVisualize
            End If
            tbbDuplicate.Visible = Me.FdAllowDuplicate
            If Me.FdAllowDuplicate Then
                If Me.lsvSearchResults.SelectedItems.Count = 0 Then
                    tbbDuplicate.Enabled = False
                ElseIf Me.lsvSearchResults.SelectedItems.Count = 1 Then
                    tbbDuplicate.Enabled = True
                Else
                    tbbDuplicate.Enabled = False
                End If
            Else
                tbbDuplicate.Enabled = False
            End If
            If Me.FdAllowModify Then
                If Me.lsvSearchResults.SelectedItems.Count = 0 Then
                    tbbModify.Enabled = False
                ElseIf Me.lsvSearchResults.SelectedItems.Count = 1 Then
                    tbbModify.Enabled = True
                Else
                    tbbModify.Enabled = False
                End If
            Else
                tbbModify.Enabled = False
            End If
            If Me.FdAllowVisualize Then
                If Me.lsvSearchResults.SelectedItems.Count = 0 Then
                    tbbVisualize.Enabled = False
                ElseIf Me.lsvSearchResults.SelectedItems.Count = 1 Then
                    If Me._allowVisualizeWithoutToolButton Then
                        tbbVisualize.Enabled = False
                    Else
                        tbbVisualize.Enabled = True
                    End If
                Else
                    tbbVisualize.Enabled = False
                End If
            Else
                tbbVisualize.Enabled = False
            End If
            tbbClearFields.Visible = Me.FdShowClearFieldsButton
            pnlInfo.Visible = Me.FdShowInfoPanel
            tbbExport.Visible = Me.FdShowExportButton
            ' The info label shows only the fixed filter from FdSQLFilter, not the conditions
            ' typed into the search fields.
            Me.lblInfo.Text = "Impostato filtro di selezione: '" & Me.FdSQLFilter & "'"
        End If
    End Sub

    ''' <summary>
    ''' Returns the conditions joined by the separator. Order: the fixed FdSQLFilter first, then one
    ''' condition per search field in pnlFields order. prefisso is put in front of each field's
    ''' column name. withoutBoolean leaves out boolean fields. onlyColumnsAbsentOnDB keeps only the
    ''' fields whose column is in _absentOnDBColumns and drops the fixed filter.
    ''' </summary>
    Public Function FdGetSQLFilter(Optional prefisso As String = "", Optional withoutBoolean As Boolean = False, Optional onlyColumnsAbsentOnDB As Boolean = False) As String
        Dim retVal As New System.Text.StringBuilder
        Dim searchControlBase As FdSearchControlBase
        Dim indice As Integer
        Dim nuovoFiltroIndice As String
        Dim colonnaAssente As Boolean
        Dim indiceColonnaAssente As Integer
        Dim indiceColonnaAmbiguo As Integer
        Dim strSeparatore As String
        Dim retValIndice As System.Text.StringBuilder

        ' Gestione dei campi da non considerare durante la composizione del filtro SQL
        If _fieldsOnFilterCreationIgnore Then
            ' While field contents are to be ignored, only the fixed filter is returned, with no
            ' prefix or ambiguous-name rewriting.
            Return FdSQLFilter
        End If

        ' Every condition is followed by this separator, and the final one is cut off at the end
        ' of the method.
        strSeparatore = Shortcut.CrLf & " AND "

        ' Filtro qui perchè dopo faccio un toUpper
        If Me.FdSQLFilter <> String.Empty Then
            ' Il filtro fisso
            retVal.Append(Me.FdSQLFilter & strSeparatore)
        End If

        ' Inizio le ricerche
        If onlyColumnsAbsentOnDB Then
            ' Drops the fixed filter appended just above, so the result holds only field
            ' conditions.
            retVal.Length = 0
        End If

        For indice = 0 To pnlFields.Controls.Count - 1
            ' The separator labels share the panel with the field controls and are skipped. Any
            ' other control must be a FdSearchControlBase, or DirectCast throws.
            If Not pnlFields.Controls(indice).Name.StartsWith("lblRigaRossa") Then
                searchControlBase = DirectCast(pnlFields.Controls(indice), FdSearchControlBase)
                If withoutBoolean Then
                    If searchControlBase.GetType Is GetType(FdBooleanSearchControl) Then
                        Continue For
                    End If
                End If

                nuovoFiltroIndice = ""
                ' With an empty absent list, every field contributes, even when
                ' onlyColumnsAbsentOnDB is True. In that case the result is all field conditions
                ' without the fixed filter.
                If _absentOnDBColumns.Length = 0 Then
                    nuovoFiltroIndice = searchControlBase.FdGetSQLFilter
                Else
                    ' Verifica della presenza del campo nell'array degli assenti--------------------------------------
                    colonnaAssente = False
                    ' Linear search by exact column name. colonnaAssente then decides whether the
                    ' field goes into the result, depending on which half of the split the caller
                    ' asked for.
                    For indiceColonnaAssente = 0 To _absentOnDBColumns.Length - 1
                        If _absentOnDBColumns(indiceColonnaAssente) = searchControlBase.FdColumnName Then
                            colonnaAssente = True
                            Exit For
                        End If
                    Next
                    If onlyColumnsAbsentOnDB Then
                        If colonnaAssente Then
                            nuovoFiltroIndice = searchControlBase.FdGetSQLFilter
                        End If
                    Else
                        If Not colonnaAssente Then
                            nuovoFiltroIndice = searchControlBase.FdGetSQLFilter
                        End If
                    End If
                End If

                ' A field with nothing typed returns an empty condition and adds nothing, not even
                ' a separator.
                If nuovoFiltroIndice <> String.Empty Then
                    If _ambiguousDBColumns IsNot Nothing Then
                        For indiceColonnaAmbiguo = 0 To _ambiguousDBColumns.Length - 1
                            ' The name is matched whatever its case, and typed values keep theirs. A
                            ' name is swapped only when it has a space on both sides. With
                            ' original COD and modified T1.COD, "X = 1 AND COD = 5" becomes "X = 1
                            ' AND T1.COD = 5". A name at the very start of the text, or one
                            ' written as "COD=5", is left as it is.
                            nuovoFiltroIndice = Microsoft.VisualBasic.Strings.Replace(nuovoFiltroIndice, " " & _ambiguousDBColumns(indiceColonnaAmbiguo).ColumnNameOriginal.ToUpper.Trim & " ",  _
                                                           " " & _ambiguousDBColumns(indiceColonnaAmbiguo).ColumnNameModified.ToUpper.Trim & " ", 1, -1, Microsoft.VisualBasic.CompareMethod.Text)
                        Next
                        ' Trimming here removes the padding spaces that the rewrite may leave at
                        ' either end of the condition.
                        nuovoFiltroIndice = nuovoFiltroIndice.Trim
                    End If

                    If prefisso <> "" Then
                        ' This is a plain, case-sensitive text replace of every occurrence. It
                        ' also hits the column name inside longer names or inside values.
                        nuovoFiltroIndice = nuovoFiltroIndice.Replace(searchControlBase.FdColumnName, prefisso & searchControlBase.FdColumnName)
                    End If
                    ' Each kept condition gets a trailing separator, which is trimmed after the
                    ' loop.
                    retVal.Append(nuovoFiltroIndice & strSeparatore)
                End If
            End If
        Next

        ' Example: a single condition "A = 1" leaves "A = 1" plus the separator. That is longer
        ' than the separator alone, so the separator is cut and "A = 1" is returned. With no
        ' conditions and no fixed filter, retVal is empty and "" is returned.
        If retVal.Length > strSeparatore.Length Then
            ' retValIndice refers to the same StringBuilder as retVal, so shortening its Length
            ' also shortens retVal.
            retValIndice = retVal
            retValIndice.Length -= strSeparatore.Length
            Return retVal.ToString
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Builds the ORDER BY list in this order: FdSQLSortBefore, then the configured columns, then
    ''' FdSQLSort. useTempOrder reads the CheckedTemp/DescendingOrderTemp pair instead of
    ''' Checked/DescendingOrder. messages shows a notice for each blocked column.
    ''' sostituisciColonneAmbigue applies the _ambiguousDBColumns rewrite to the configured columns
    ''' only.
    ''' </summary>
    Private Function FdGetSQLSort(useTempOrder As Boolean, messages As Boolean, sostituisciColonneAmbigue As Boolean) As String
        Dim retVal As New System.Text.StringBuilder
        Dim sortConfig As FdSearchConfiguration.SortConfig
        Dim sortConfigs As FdSearchConfiguration.SortConfigCollection
        Dim sqlSort As String
        Dim sqlSortBefore As String
        Dim colonnaSort As String
        Dim filtraSort As Boolean
        Dim colonnaGiaPresente As Boolean
        Dim indice As Integer
        Dim indiceColonneAmbigue As Integer
        Dim retValOldSort As String

        ' ####################### Sort delle colonne configurate  ##############################
        sortConfigs = Me.FdConfiguration.SortConfigs
        ' Local copies are used, so removing a column from the code-set sorts never changes
        ' FdSQLSort or FdSQLSortBefore themselves.
        sqlSort = Me.FdSQLSort
        sqlSortBefore = Me.FdSQLSortBefore

        colonnaSort = ""

        For indice = 0 To sortConfigs.Count - 1
            sortConfig = sortConfigs(indice)
            filtraSort = True
            colonnaGiaPresente = False
            If useTempOrder = True Then
                If sortConfig.CheckedTemp Then
                    ' Detection ignores case and spaces. Example: sqlSort "CODE, NAME" becomes
                    ' "CODE,NAME,", which contains "NAME,", so column NAME counts as already
                    ' present.
                    If (sqlSort.ToUpper.Replace(" ", "") & ",").IndexOf(sortConfig.ColumnName.ToUpper & ",") > -1 Then
                        ' If the code-set sort may be overridden, the column is removed from it
                        ' and the configured entry takes its place with the user's direction.
                        ' Otherwise the configured entry is dropped and the code-set one stays.
                        If Me.FdSQLSortOverridable Then
                            sqlSort = FdRimpiazzaIlNomeColonnaInSort(sqlSort, sortConfig.ColumnName)
                        Else
                            filtraSort = False
                            colonnaGiaPresente = True
                        End If
                    ElseIf (sqlSortBefore.ToUpper.Replace(" ", "") & ",").IndexOf(sortConfig.ColumnName.ToUpper & ",") > -1 Then
                        If Me.FdSQLSortBeforeOverridable Then
                            sqlSortBefore = FdRimpiazzaIlNomeColonnaInSort(sqlSortBefore, sortConfig.ColumnName)
                        Else
                            filtraSort = False
                            colonnaGiaPresente = True
                        End If
                    End If
                    ' A notice appears only when the column was blocked; a removal from an
                    ' overridable sort goes through silently.
                    If messages Then
                        If colonnaGiaPresente Then
                            MsgBox_Fatto.Information(Me.ParentForm, Shortcut.Traduci("La colonna") & Shortcut.TraApici(sortConfig.ColumnName, "'", "'", True) & _
                                                                        Shortcut.Traduci("è già presente nell'ordinamento del programma e non è consentito utilizzarla."))
                        End If
                    End If
                    If filtraSort Then
                        ' The name is padded with spaces so that the rewrite below also matches it
                        ' when it stands alone. Without the rewrite, the padding stays in the
                        ' output.
                        colonnaSort = " " & sortConfig.ColumnName & " "
                        If sostituisciColonneAmbigue And _ambiguousDBColumns IsNot Nothing Then
                            For indiceColonneAmbigue = 0 To _ambiguousDBColumns.Length - 1
                                ' The whole entry is upper-cased first, so the match ignores case,
                                ' and a rewritten entry comes out upper-case. Example: " cod "
                                ' with original COD and modified T1.COD becomes " T1.COD " and
                                ' then "T1.COD".
                                colonnaSort = colonnaSort.ToUpper.Replace(" " & _ambiguousDBColumns(indiceColonneAmbigue).ColumnNameOriginal.ToUpper.Trim & " ", _
                                                                          " " & _ambiguousDBColumns(indiceColonneAmbigue).ColumnNameModified.ToUpper.Trim & " ")
                            Next
                            colonnaSort = colonnaSort.Trim
                        End If
                        retVal.Append(colonnaSort)
                        If sortConfig.DescendingOrderTemp Then retVal.Append(" DESC")


                        ' Every configured entry ends with a comma. The code after the loop either
                        ' follows it with FdSQLSort or removes it.
                        retVal.Append(",")
                    End If
                End If
            Else
                ' Same steps as the branch above, reading Checked and DescendingOrder instead of
                ' the temporary flags.
                If sortConfig.Checked Then
                    If (sqlSort.ToUpper.Replace(" ", "") & ",").IndexOf(sortConfig.ColumnName.ToUpper & ",") > -1 Then
                        If Me.FdSQLSortOverridable Then
                            sqlSort = FdRimpiazzaIlNomeColonnaInSort(sqlSort, sortConfig.ColumnName)
                        Else
                            filtraSort = False
                            colonnaGiaPresente = True
                        End If
                    ElseIf (sqlSortBefore.ToUpper.Replace(" ", "") & ",").IndexOf(sortConfig.ColumnName.ToUpper & ",") > -1 Then
                        If Me.FdSQLSortBeforeOverridable Then
                            sqlSortBefore = FdRimpiazzaIlNomeColonnaInSort(sqlSortBefore, sortConfig.ColumnName)
                        Else
                            filtraSort = False
                            colonnaGiaPresente = True
                        End If
                    End If
                    If messages Then
                        If colonnaGiaPresente Then
                            MsgBox_Fatto.Information(Me.ParentForm, Shortcut.Traduci("La colonna") & Shortcut.TraApici(sortConfig.ColumnName, "'", "'", True) & _
                                                                        Shortcut.Traduci("è già presente nell'ordinamento del programma e non è consentito utilizzarla."))
                        End If
                    End If
                    If filtraSort Then
                        colonnaSort = " " & sortConfig.ColumnName & " "
                        If sostituisciColonneAmbigue And _ambiguousDBColumns IsNot Nothing Then
                            For indiceColonneAmbigue = 0 To _ambiguousDBColumns.Length - 1
                                colonnaSort = colonnaSort.ToUpper.Replace(" " & _ambiguousDBColumns(indiceColonneAmbigue).ColumnNameOriginal.ToUpper.Trim & " ", _
                                                                          " " & _ambiguousDBColumns(indiceColonneAmbigue).ColumnNameModified.ToUpper.Trim & " ")
                            Next
                            colonnaSort = colonnaSort.Trim
                        End If
                        retVal.Append(colonnaSort)
                        If sortConfig.DescendingOrder Then retVal.Append(" DESC")
                        retVal.Append(",")
                    End If
                End If
            End If
        Next

        'Aggiorno o costruisco il percorso di ordinamento considerando anche le colonne "inserite" dal codice
        sqlSort = sqlSort.Trim(","c) ' In sqlSort potevano essere rimasti degli operatori di concatenazione (,)
        ' Removing a column can leave leading or trailing commas, for example when the removed
        ' column was the first entry.
        sqlSortBefore = sqlSortBefore.Trim(","c) ' In sqlSortBefore potevano essere rimasti degli operatori di concatenazione (,)
        ' Example: configured "A DESC," and sqlSort "C" give "A DESC,C". With an empty sqlSort,
        ' the trailing comma is removed instead.
        If sqlSort <> String.Empty Then
            retVal.Append(sqlSort)
        ElseIf retVal.ToString.EndsWith(",") Then
            retVal.Length -= 1
        End If

        ' The before-sort goes in front. Example: before "X" and "A DESC,C" give "X,A DESC,C".
        ' With nothing else, the result is just "X".
        If sqlSortBefore <> String.Empty Then
            retValOldSort = retVal.ToString
            retVal.Length = 0
            retVal.Append(sqlSortBefore)
            If retValOldSort <> "" Then retVal.Append("," & retValOldSort)
        End If

        ' The last built list is kept in _getSortColumns, so each call replaces the previous
        ' value.
        Me._getSortColumns = retVal.ToString

        Return retVal.ToString
    End Function

    ''' <summary>
    ''' Removes one column from a comma-separated sort list. Example: "A, B, C" with column "B"
    ''' becomes ",A,B,C,", then ",A,C,", then "A,C". The text is compared exactly after spaces are
    ''' dropped, so an entry that carries a direction, such as "B DESC" (now "BDESC"), is not the
    ''' same text as "B". The returned list has no spaces.
    ''' </summary>
    Private Function FdRimpiazzaIlNomeColonnaInSort(sort As String, colonna As String) As String
        sort = "," & sort.Replace(" ", "") & ","
        sort = sort.Replace("," & colonna & ",", ",")

        ' If only commas remain, every column was removed, so an empty list is returned.
        If sort.Replace(",", "") = "" Then
            Return ""
        End If

        ' Removes the comma added at each end in the first step.
        sort = sort.Substring(1, sort.Length - 2)

        Return sort


    End Function


    ''' <summary>
    ''' Aggiunge al pannello il campo di ricerca... Vecchia funzione
    ''' </summary>
    Private Function FdAddSearchControl(text As String, columnName As String, type As Type, x As Integer, y As Integer, height As Integer, showTime As Boolean) As FdSearchControlBase
        ' The control class depends on the column's .NET type. Every numeric type shown here gets
        ' the decimal control. For any other type, no control is created, nothing is added to the
        ' panel and Nothing is returned.
        Dim newControl As FdSearchControlBase
        Dim textSplit() As String

        newControl = Nothing

        If type Is GetType(String) Then
            newControl = New FdStringSearchControl
            If FdConfiguration.PanelSearchFieldsLineSeparator = False Then
                DirectCast(newControl, FdStringSearchControl).lblRigaRossa.Visible = False
            End If
            ' In test mode the caption text is replaced with the column name followed by
            ' "##"-separated values suited to the field type.
            If Me._AAATestCampiRicerca Then
                text = columnName & "##A####"
            End If

            ' The inner text boxes forward Enter and Leave to the control's own FdEnterSearchField
            ' and FdLeaveSearchField events. Boolean fields get no such handlers.
            AddHandler DirectCast(newControl, FdStringSearchControl).txtContains.Enter, AddressOf FdEnterSearchFieldSub
            AddHandler DirectCast(newControl, FdStringSearchControl).txtBegin.Enter, AddressOf FdEnterSearchFieldSub
            AddHandler DirectCast(newControl, FdStringSearchControl).txtEqual.Enter, AddressOf FdEnterSearchFieldSub

            AddHandler DirectCast(newControl, FdStringSearchControl).txtContains.Leave, AddressOf FdLeaveSearchFieldSub
            AddHandler DirectCast(newControl, FdStringSearchControl).txtBegin.Leave, AddressOf FdLeaveSearchFieldSub
            AddHandler DirectCast(newControl, FdStringSearchControl).txtEqual.Leave, AddressOf FdLeaveSearchFieldSub
        ElseIf type Is GetType(Decimal) OrElse _
               type Is GetType(Integer) OrElse _
               type Is GetType(Short) OrElse _
               type Is GetType(Single) OrElse _
               type Is GetType(Long) OrElse _
               type Is GetType(Double) Then
            newControl = New FdDecimalSearchControl
            If FdConfiguration.PanelSearchFieldsLineSeparator = False Then
                DirectCast(newControl, FdDecimalSearchControl).lblRigaRossa.Visible = False
            End If
            If Me._AAATestCampiRicerca Then
                text = columnName & "##1####"
            End If
            AddHandler DirectCast(newControl, FdDecimalSearchControl).txtFrom.Enter, AddressOf FdEnterSearchFieldSub
            AddHandler DirectCast(newControl, FdDecimalSearchControl).txtTo.Enter, AddressOf FdEnterSearchFieldSub
            AddHandler DirectCast(newControl, FdDecimalSearchControl).txtScattered.Enter, AddressOf FdEnterSearchFieldSub

            AddHandler DirectCast(newControl, FdDecimalSearchControl).txtFrom.Leave, AddressOf FdLeaveSearchFieldSub
            AddHandler DirectCast(newControl, FdDecimalSearchControl).txtTo.Leave, AddressOf FdLeaveSearchFieldSub
            AddHandler DirectCast(newControl, FdDecimalSearchControl).txtScattered.Leave, AddressOf FdLeaveSearchFieldSub

        ElseIf type Is GetType(Date) Then
            newControl = New FdDateSearchControl
            newControl.FdShowTime = showTime
            DirectCast(newControl, FdDateSearchControl).txtFrom.FdShowTime = showTime
            DirectCast(newControl, FdDateSearchControl).txtTo.FdShowTime = showTime
            ' Empty date formats get a default here. The defaults are written to this control's
            ' own fields, so later date columns and later calls reuse them.
            If _dateFormatOnDatabase = "" Then
                _dateFormatOnDatabase = "dd/MM/yyyy"
            End If
            If _dateTimeFormatOnDatabase = "" Then
                _dateTimeFormatOnDatabase = "dd/MM/yyyy HH.ss.mm"
            End If
            newControl.FdFormatoDellaDataPerQuerySulDatabase = Me._dateFormatOnDatabase
            newControl.FdFormatoDellaDataOraPerQuerySulDatabase = Me._dateTimeFormatOnDatabase
            newControl.FdDateCharacterDelimiterOnSearch = Me._dateCharacterDelimiterOnSearch

            If FdConfiguration.PanelSearchFieldsLineSeparator = False Then
                DirectCast(newControl, FdDateSearchControl).lblRigaRossa.Visible = False
            End If
            If Me._AAATestCampiRicerca Then
                text = columnName & "##" & Today.ToString(_dateFormatOnDatabase) & "####True##False##"
            End If

            AddHandler DirectCast(newControl, FdDateSearchControl).txtFrom.Enter, AddressOf FdEnterSearchFieldSub
            AddHandler DirectCast(newControl, FdDateSearchControl).txtTo.Enter, AddressOf FdEnterSearchFieldSub

            AddHandler DirectCast(newControl, FdDateSearchControl).txtFrom.Leave, AddressOf FdLeaveSearchFieldSub
            AddHandler DirectCast(newControl, FdDateSearchControl).txtTo.Leave, AddressOf FdLeaveSearchFieldSub
        ElseIf type Is GetType(Boolean) Then
            newControl = New FdBooleanSearchControl
            If FdConfiguration.PanelSearchFieldsLineSeparator = False Then
                DirectCast(newControl, FdBooleanSearchControl).lblRigaRossa.Visible = False
            End If
            If Me._AAATestCampiRicerca Then
                text = columnName & "##False##True##False##False##False##"
            End If

        End If

        If newControl Is Nothing Then Return Nothing

        newControl.FdLinkedSearchControl = Me

        newControl.Name = columnName
        newControl.FdColumnName = columnName
        ' The text is split on "##". Its first part becomes the column caption, while the whole
        ' text goes to AttualizzaSuggerimenti.
        textSplit = Split(text, "##")
        ' Only the first part of the split text is used as the caption.
        If Not textSplit Is Nothing Then newControl.FdColumnText = textSplit(0)
        newControl.FdTableName = Me.FdTableName_Visualization
        newControl.FdDatabase = Me.FdDatabase
        newControl.FdDontSaveSearchFieldContents = FdConfiguration.DontSaveSearchFieldContents
        newControl.AttualizzaSuggerimenti(text)

        ' x and y give the slot in the panel. The control is inset by 8 on the left and 3 on top,
        ' and is 14 narrower than the panel.
        newControl.Top = y + 3
        newControl.Left = x + 8
        newControl.Height = height
        newControl.Width = pnlFields.Width - 14
        newControl.Anchor = AnchorStyles.None
        ' Anchoring top, left and right makes the field stretch with the panel's width.
        newControl.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right

        ' Adding to pnlFields is what makes the field part of later FdGetSQLFilter calls, which
        ' walk pnlFields.Controls in order.
        pnlFields.Controls.Add(newControl)

        Return newControl
    End Function


    ''' <summary>
    ''' Procedura intermedia che raccoglie gli eventi Enter
    ''' </summary>
    Private Sub FdEnterSearchFieldSub(sender As Object, e As System.EventArgs)
        ' The sender is the inner text box that raised Enter, not the search field control around
        ' it.
        RaiseEvent FdEnterSearchField(sender, e)
    End Sub

    ''' <summary>
    ''' Procedura intermedia che raccoglie gli eventi Leave
    ''' </summary>
    Private Sub FdLeaveSearchFieldSub(sender As Object, e As System.EventArgs)
        ' As with Enter, the sender passed on is the inner text box that raised Leave.
        RaiseEvent FdLeaveSearchField(sender, e)
    End Sub


    Private Function FdExist(tableName As String) As Boolean
        Dim dtbRetVal As DataTable

        Try
            FdDatabase.ConnectionOpen()
            ' The fourth restriction is the OLE DB TABLE_TYPE column, so only tables of type
            ' "TABLE" are listed.
            dtbRetVal = FdDatabase.ConnectionGetSchema(OleDbSchemaGuid.Tables, _
                                                            New Object() {Nothing, Nothing, Nothing, "TABLE"})
            FdDatabase.ConnectionClose()

            ' Single quotes are doubled so the name is read as a literal in the DataTable.Select
            ' expression. Exactly one match returns True; no match, or more than one, falls
            ' through to False.
            If dtbRetVal.Select("TABLE_NAME = '" & Replace(tableName, "'", "''") & "'").Length = 1 Then
                dtbRetVal.Dispose()
                dtbRetVal = Nothing
                Return True
            End If
        Catch ex As System.Exception
            ' Any failure while opening the connection, reading the schema or selecting is shown
            ' to the user as an error and reported as "does not exist".
            MsgBox_Fatto.Error(Me.ParentForm, ex.Message, False)
            Return False
        End Try

        Return False
    End Function

#End Region


#Region "Funzioni e procedure pubbliche di servizio comune"

    ''' <summary>
    ''' Adds the columns named in _columnsToShowAtFirstVisualization to visibleColumnConfigs, once
    ''' per control instance. This happens only when the visible list arrives empty and the name
    ''' list has a first entry that is not Nothing.
    ''' </summary>
    Public Sub FdConfigurationSetColumnsAtFirstVisualization(visibleColumnConfigs As FdSearchConfiguration.ColumnConfigCollection)
        Dim indice As Integer
        Dim columnConfig As FdSearchConfiguration.ColumnConfig

        ' Da qui in poi la configurazione visualizzata potrebbe essere diversa da quella di configurazione per le colonne
        ' in base a FdColumnsToShowAtFirstVisualization, FdShowAllColumnsAtFirstVisualizationAdaptedWidth e FdShowAllColumnsAtFirstVisualizationAdaptedWidthAndHeader 
        ' che vengono eseguiti solo la prima volta (dopo la configurazione da XML)
        If Not Me._executedFirstConfigurationSetColumnsAtFirstVisualization Then
            ' The flag is set before any work is done, so later calls do nothing even when this
            ' call adds no column.
            Me._executedFirstConfigurationSetColumnsAtFirstVisualization = True
            ' Questo code è qui solo per gestire l' allineamento della configurazione ai campi configurabili e visualizzati 
            ' tramite le proprietà FdColumnsToShowAtFirstVisualization, FdShowAllColumnsAtFirstVisualizationAdaptedWidth e FdShowAllColumnsAtFirstVisualizationAdaptedWidthAndHeader
            If visibleColumnConfigs.Count = 0 Then
                ' This property conflicts with every show-all option. In that case a stop message
                ' is shown and the loop below still runs.
                If Me._columnsToShowAtFirstVisualization.Length > 0 AndAlso Not Me._columnsToShowAtFirstVisualization(0) Is Nothing Then
                    ' ATTENZIONE: in queste due condizioni per il codice AutoSize a True c'è un problema nell'area centrale
                    ' o nelle colonne alla sinistra che non sfruttano tutto lo spazio.................
                    If Me._showAllColumnsAtFirstVisualizationAdaptedInWidth Or _
                       Me._showAllColumnsAtFirstVisualizationAdaptedInWidthAndHeader Or _
                       Me._showAllColumnsAtFirstVisualization Or _
                       Me._showAllColumnsAlways Then
                        MsgBox_Fatto.AutoSize = True
                        MsgBox_Fatto.Stop(Me.Parent, Shortcut.Traduci("Errore di programmazione.") & _
                                                            Shortcut.CrLfDoppio & _
                                                            Shortcut.Traduci("Quando è impostata la proprietà 'FdColumnsToShowAtFirstVisualization',") & _
                                                            Shortcut.CrLf & _
                                                            Shortcut.Traduci("le proprietà 'FdShowAllColumnsAtFirstVisualization', 'FdShowAllColumnsAtFirstVisualizationAdaptedInWidth',") & _
                                                            Shortcut.CrLf & _
                                                            Shortcut.Traduci("'FdShowAllColumnsAtFirstVisualizationAdaptedInWidthHeader' e  'FdShowAllColumnsAlways' devono essere FALSE"), True)
                    End If

                    For indice = 0 To Me._columnsToShowAtFirstVisualization.Length - 1
                        ' Un controllo in meno fatto più avanti....
                        columnConfig = Me.FdConfiguration.ColumnConfigs.FindByColumnName(Me._columnsToShowAtFirstVisualization(indice))
                        ' Names with no matching column configuration are skipped. Names already
                        ' in the visible list are not added twice.
                        If columnConfig IsNot Nothing Then
                            ' This width is set on the shared configuration object itself, and the
                            ' same object is what gets added to the visible list.
                            columnConfig.Width = -2
                            If visibleColumnConfigs.FindByColumnName(Me._columnsToShowAtFirstVisualization(indice)) Is Nothing Then
                                visibleColumnConfigs.Add(columnConfig)
                            End If
                        End If
                    Next
                End If
            End If
        End If
    End Sub

#End Region

End Class
