' Combo box for grid cells that passes every window message to its base except a Tab key message
' (code &H101).
Namespace UI
    <System.ComponentModel.ToolboxItem(False)> _
    Partial Public Class FdDataGridComboBox

        Public Sub New()
            MyBase.New()

            Me.InitializeComponent()

        End Sub

        Protected Overrides Sub WndProc(ByRef m As Windows.Forms.Message)

            ' The low 16 bits of WParam hold the key code, which is compared with Keys.Tab.
            Dim wParam As Windows.Forms.Keys = m.WParam.ToInt32 And &HFFFF&

            If m.Msg = &H101 Then
                If wParam = Keys.Tab Then
                    Exit Sub
                End If
            End If


            MyBase.WndProc(m)

        End Sub

    End Class
End Namespace
