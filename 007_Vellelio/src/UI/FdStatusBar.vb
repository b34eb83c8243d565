' Moves one panel to a new position by rebuilding the status bar's whole panel list.
Imports System.Windows.Forms
Imports System.Collections

Namespace UI

    Public MustInherit Class FdStatusBar

        ''' <summary>
        ''' Move the panel to other index
        ''' </summary>
        Public Shared Sub MoveStatusBarPanel(ByVal statusBar As StatusBar, ByVal panel As StatusBarPanel, ByVal index As Integer)
            Dim panels As New ArrayList(statusBar.Panels.Count - 1)
            For Each item As StatusBarPanel In statusBar.Panels
                ' The panel is inserted when the list reaches index. For A, B, C, moving C to 0
                ' gives C, A, B. An index past the end places it last.
                If panels.Count = index Then panels.Add(panel)
                If Not item Is panel Then panels.Add(item)
            Next
            If Not panels.Contains(panel) Then panels.Add(panel)
            statusBar.Panels.Clear()
            For Each item As StatusBarPanel In panels
                statusBar.Panels.Add(item)
            Next
        End Sub

    End Class

End Namespace
