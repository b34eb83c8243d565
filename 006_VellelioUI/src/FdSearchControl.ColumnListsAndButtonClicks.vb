' Builds the search control's column-mapping arrays one entry at a time, shows a formatted row
' count over the results list, adds embedded images to the toolbar, and lets code trigger the
' confirm, cancel and custom-action buttons. Each add method grows its array by one per call, so a
' caller starts a fresh list by passing clearArray True on the first call. The perform methods go
' through the same toolbar handler a real click uses, each gated by its own flag.
#Region " Imports "

Imports System.Reflection
Imports Vellelio.UI.Common.Base

#End Region

Partial Public Class FdSearchControl
    Inherits System.Windows.Forms.UserControl

#Region " Private Members "

#End Region

#Region " Controls "

#End Region

#Region " Public Methods "

    Public Sub FdHistoryChangedNameColumnsAddValues(ByVal columnNameOnSearch As String, ByVal columnNameOnHistory As String, Optional ByVal clearArray As Boolean = False)

        ' ReDim to -1 leaves an empty array, so the next step makes it exactly one entry long.
        If clearArray = True Then ReDim _historyChangedNameColumns(-1)
        ' Grows the array by one while keeping existing entries: with 2 entries, ReDim Preserve to
        ' upper bound 2 gives 3, and the new pair is written at index 2.
        ReDim Preserve _historyChangedNameColumns(_historyChangedNameColumns.Length)
        _historyChangedNameColumns(_historyChangedNameColumns.Length - 1).ColumnNameOriginal = columnNameOnSearch
        _historyChangedNameColumns(_historyChangedNameColumns.Length - 1).ColumnNameModified = columnNameOnHistory

    End Sub

    Public Sub FdAmbiguousDBColumnsAddValues(ByVal columnNameDummy As String, ByVal columnNameReal As String, Optional ByVal clearArray As Boolean = False)

        ' Same reset-then-append pattern as the history mapping, applied to the ambiguous column
        ' pairs.
        If clearArray = True Then ReDim FdAmbiguousDBColumns(-1)
        ReDim Preserve FdAmbiguousDBColumns(FdAmbiguousDBColumns.Length)
        FdAmbiguousDBColumns(FdAmbiguousDBColumns.Length - 1).ColumnNameOriginal = columnNameDummy
        FdAmbiguousDBColumns(FdAmbiguousDBColumns.Length - 1).ColumnNameModified = columnNameReal

    End Sub

    Public Sub FdAbsentOnDBColumnsAddValues(ByVal columnName As String, Optional ByVal clearArray As Boolean = False)

        If clearArray = True Then ReDim FdAbsentOnDBColumns(-1)
        ReDim Preserve FdAbsentOnDBColumns(FdAbsentOnDBColumns.Length)
        FdAbsentOnDBColumns(FdAbsentOnDBColumns.Length - 1) = columnName

    End Sub

    Public Sub FdVisualizzaNumeroDiRighe()

        ' The count is shown only when both the control flag and the configuration allow it;
        ' otherwise the label is left as it was.
        If Me._showNumberOfRows = True And Me.FdConfiguration.ShowTotalRow = True Then
            lblNumeroDiRighe.Text = Me.FdRowsCount.ToString("#,##0")
            ' The width comes from measuring the formatted text in the label's own font, so
            ' thousands separators widen it.
            Me.lblNumeroDiRighe.Width = FdMisuraLarghezzaTesto(Me.lblNumeroDiRighe.Text, Me.lblNumeroDiRighe.Font.Name, Me.lblNumeroDiRighe.Font.Size, 15)
            ' Anchors the label 2 pixels inside the bottom-right corner of the results list; with
            ' a list width of 400 and a label width of 60, Left becomes 338.
            lblNumeroDiRighe.Top = Me.lsvSearchResults.Bottom - lblNumeroDiRighe.Height - 2
            lblNumeroDiRighe.Left = Me.lsvSearchResults.Width - lblNumeroDiRighe.Width - 2
            lblNumeroDiRighe.Visible = True
            lblNumeroDiRighe.BackColor = Me.lsvSearchResults.BackColor
            lblNumeroDiRighe.BringToFront()
        End If 'Me._showNumberOfRows = True And Me.FdConfiguration.ShowTotalRow = True

    End Sub

    Public Function FdtblMainImageAddAndGetIndex(ByVal embeddedResourceNamespace As String, ByVal embeddedResourceImageName As String) As Integer

        ' The resource is read from the assembly that called this method, named as namespace, a
        ' dot, then the image name.
        Dim UsedAssembly As [Assembly] = System.Reflection.Assembly.GetCallingAssembly
        Using InputStream As System.IO.Stream = UsedAssembly.GetManifestResourceStream(embeddedResourceNamespace & "." & embeddedResourceImageName)
            Using inputImage As New Bitmap(InputStream)
                ' A copy is added so the new bitmap does not depend on the stream, which is closed
                ' when the Using blocks end.
                Me.tlbMain.ImageList.Images.Add(New Bitmap(inputImage))
            End Using
        End Using
        Return Me.imlImages.Images.Count - 1

    End Function

    Public Sub FdPerformConfirmClick()

        ' When the flag is False the call does nothing, so the confirm action cannot be fired for
        ' a hidden button.
        If Me._showConfirmButton = True Then
            Me.tlbMain_ButtonClick(Me, New ToolBarButtonClickEventArgs(Me.tbbConfirm))
        End If

    End Sub

    Public Sub FdPerformCancelClick()

        If Me._showCancelButton = True Then
            Me.tlbMain_ButtonClick(Me, New ToolBarButtonClickEventArgs(Me.tbbCancel))
        End If

    End Sub

    Public Sub FdPerformCustomActionClick()

        If Me._allowCustomAction = True Then
            Me.tlbMain_ButtonClick(Me, New ToolBarButtonClickEventArgs(Me.tbbCustomAction))
        End If

    End Sub

#End Region

End Class
