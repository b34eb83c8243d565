''' <summary>
''' Griglia di enumerazione dei processi attivi
''' Griglia al proprio interno.
''' Uso solo come sorgente, per la classe del progetto.
''' </summary>
Partial Public Class FdProcessiEnumerazioneForm
    Inherits System.Windows.Forms.Form
#Region " Variabili "
    Private ProcObj As New Process
    Private WithEvents thisForm As System.Windows.Forms.Form
    Private processi As Process()
#End Region

#Region "Variabili Exp del Form"
    Public processiAttiviPrima As Integer() = New Integer() {}
    Public processiAttiviSeconda As Integer() = New Integer() {}
    Public chiamataLaPrima As Boolean = False
#End Region


    Public Sub New()
        MyBase.New()
        ' thisForm refers to this same instance.
        Me.thisForm = Me
        InitializeComponent()
        'Add some columns...
        Dim ListCols As ListView.ColumnHeaderCollection = Me.lvwProcs.Columns
        ' Column order is load-bearing: PID is the fourth column, so it sits at SubItems index 3,
        ' which lvwProcs_SelectedIndexChanged parses to find the process whose threads it lists.
        ListCols.Add("Base Name", 110, HorizontalAlignment.Left)
        ListCols.Add("Modules", 70, HorizontalAlignment.Right)
        ListCols.Add("Full Path", 150, HorizontalAlignment.Left)
        ListCols.Add("PID", 40, HorizontalAlignment.Right)
        ListCols.Add("CPU Time", 70, HorizontalAlignment.Right)
        ListCols.Add("Mem Usage", 80, HorizontalAlignment.Right)
        ListCols = Nothing
        ListCols = Me.lvwThreads.Columns
        ListCols.Add("Thread ID", 85, HorizontalAlignment.Right)
        ListCols.Add("State", 100, HorizontalAlignment.Right)
        ListCols.Add("WaitReason", 258, HorizontalAlignment.Left)
        ListCols.Add("CPU Time", 70, HorizontalAlignment.Right)
        ListCols = Nothing
    End Sub


#Region "Procedure Exp del From"
    ''' <summary>
    ''' Selects which PID array ProcessiEnumeratore fills: Prima records the baseline and Seconda
    ''' the later snapshot that ProcessiEccedentiCheck and ProcessiEccedentiDelete compare against
    ''' it.
    ''' </summary>
    Public Enum SequenzaChiamataEnum As Integer
        Prima = 0
        Seconda = 1
    End Enum

    ''' <summary>
    ''' Procedura Aggiunta da noi, che riporta lo stato dei processi attivi
    ''' in formato orizzontale
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ProcessiEnumeratore(ByVal sequenza As SequenzaChiamataEnum, ByVal vettoreNomi As String())
        ' A Prima call empties both arrays and marks the baseline as taken, so each comparison
        ' cycle starts from a fresh baseline.
        If sequenza = SequenzaChiamataEnum.Prima Then
            Me.processiAttiviPrima = New Integer() {}
            Me.processiAttiviSeconda = New Integer() {}
            chiamataLaPrima = True
        Else
            ' Checks that a Seconda call comes after a Prima; chiamataLaPrima is set by Prima and
            ' cleared only by ProcessiEccedentiDelete.
            If chiamataLaPrima = False Then
                MsgBox_Fatto.Stop(Nothing, Shortcut.Traduci("Chiamata della seconda senza aver chiamato la prima"), Shortcut.Traduci("Enumerazione processi"), True)
            End If

            Me.processiAttiviSeconda = New Integer() {}
        End If

        ' Wraps each wanted name in ** markers so the later IndexOf matches whole names only: for
        ' {"calc"} the string is " **calc** ", and the search for "**CALCULATOR**" fails on it
        ' even though "calc" is a prefix of that name.
        Dim stringaPerConfronto As String = ""
        For n As Integer = 0 To vettoreNomi.Length - 1
            stringaPerConfronto &= " **" & vettoreNomi(n) & "** "
        Next

        Dim strName As String = ""
        Dim i As Integer 'Simply a counter

        'returns all currently active processes....
        processi = System.Diagnostics.Process.GetProcesses
        ' Index of the next PID slot; because the chosen array was just emptied, contatore always
        ' equals that array's length before it grows.
        Dim contatore As Integer = 0
        ' lvwProcs is not cleared here, so rows from a Prima call stay when a Seconda call adds
        ' its own.
        For i = 0 To UBound(processi)
            ' Any exception while reading a process, for example one that exits mid-loop, abandons
            ' the rest of that row; its PID may already be recorded.
            Try
                Dim ListItem As ListViewItem
                'Add the base name to the listview
                If Not stringaPerConfronto.ToUpper.IndexOf("**" & processi(i).ProcessName.ToString.ToUpper & "**") = -1 Then
                    ListItem = Me.lvwProcs.Items.Add(processi(i).ProcessName)

                    If sequenza = SequenzaChiamataEnum.Prima Then
                        ' Grows the array by one: ReDim to upper bound Length turns n elements
                        ' into n+1, and the new last slot is index contatore.
                        ReDim Preserve Me.processiAttiviPrima(Me.processiAttiviPrima.Length)
                        Me.processiAttiviPrima(contatore) = processi(i).Id
                    Else
                        ReDim Preserve Me.processiAttiviSeconda(Me.processiAttiviSeconda.Length)
                        Me.processiAttiviSeconda(contatore) = processi(i).Id
                    End If

                    contatore += 1

                Else
                    Continue For
                End If

                ' Modules and MainModule can throw for processes this one cannot open; the two "0"
                ' placeholders keep later columns aligned so PID stays at index 3.
                Try
                    ListItem.SubItems.Add(processi(i).Modules.Count.ToString)
                    ListItem.SubItems.Add(processi(i).MainModule.FileName)
                Catch
                    ListItem.SubItems.Add("0")
                    ListItem.SubItems.Add("0")
                End Try

                ListItem.SubItems.Add(processi(i).Id.ToString)
                Dim Proc As TimeSpan = processi(i).TotalProcessorTime
                ' Hours come from Math.Floor(TotalHours), so time beyond a day is not wrapped: 1
                ' day 2 h 5 min 7 s gives 26.085 hours and shows "26:05:07".
                ListItem.SubItems.Add(String.Format("{0:00}", Math.Floor(Proc.TotalHours)) & ":" & _
                                    String.Format("{0:00}", Proc.Minutes) & ":" & _
                                    String.Format("{0:00}", Proc.Seconds))
                ' Divides by 1000, not 1024, with integer division: 52,428,800 bytes shows as
                ' "52428K".
                ListItem.SubItems.Add((processi(i).WorkingSet64 \ 1000L) & "K")
            Catch ex As Exception
            End Try
        Next i
        ' Releases every Process object of the snapshot; only their integer Ids are kept in the
        ' arrays.
        For Each pr As Process In processi
            pr.Dispose()
        Next
    End Sub


#End Region

#Region "Procedure che mi riportano la situazione dei Threads"
    ''' <summary>
    ''' Rebuilds lvwThreads for one PID; GetProcessById throws when no process has that ID, and the
    ''' selection handler swallows that.
    ''' </summary>
    Public Sub EnumThreads(ByVal ProcID As Integer)
        Dim ListItem As ListViewItem
        Dim str As String = ""
        Me.lvwThreads.Items.Clear()
        Dim Proc As Process = Process.GetProcessById(ProcID)

        ' If the thread collection cannot be read, the method returns with the thread list already
        ' cleared.
        Try
            Me.GroupBox1.Text = "Threads: " & Proc.Threads.Count.ToString
        Catch
            Exit Sub
        Finally
        End Try

        For Each thread As System.Diagnostics.ProcessThread In Proc.Threads
            ListItem = Me.lvwThreads.Items.Add(thread.Id.ToString)

            'Set the thread's state
            Select Case thread.ThreadState
                Case System.Diagnostics.ThreadState.Initialized : ListItem.SubItems.Add("Initialized")
                Case System.Diagnostics.ThreadState.Ready : ListItem.SubItems.Add("Ready")
                Case System.Diagnostics.ThreadState.Running : ListItem.SubItems.Add("Running")
                Case System.Diagnostics.ThreadState.Standby : ListItem.SubItems.Add("Standby")
                Case System.Diagnostics.ThreadState.Terminated : ListItem.SubItems.Add("Terminated")
                Case System.Diagnostics.ThreadState.Transition : ListItem.SubItems.Add("In Transition")
                Case System.Diagnostics.ThreadState.Unknown : ListItem.SubItems.Add("Unkwown")
                Case System.Diagnostics.ThreadState.Wait : ListItem.SubItems.Add("Waiting")
            End Select

            'Show the wait reason if this thread is waiting...
            If thread.ThreadState = System.Diagnostics.ThreadState.Wait Then
                ' A wait reason is shown only for threads in the Wait state; ListReason gives an
                ' empty string for reasons it does not map.
                ListItem.SubItems.Add(ListReason(thread.WaitReason))
            Else
                ListItem.SubItems.Add("N/A")
            End If

            Dim Thrd As TimeSpan = thread.TotalProcessorTime
            ListItem.SubItems.Add(String.Format("{0:00}", Math.Floor(Thrd.TotalHours)) & ":" & _
                                    String.Format("{0:00}", Thrd.Minutes) & ":" & _
                                    String.Format("{0:00}", Thrd.Seconds))
        Next thread
    End Sub

    Private Function ListReason(ByVal WaitingReason As System.Diagnostics.ThreadWaitReason) As String
        Select Case WaitingReason
            Case ThreadWaitReason.EventPairHigh : Return "Waiting For Event Pair High"
            Case ThreadWaitReason.EventPairLow : Return "Waiting For Event Pair Low"
            Case ThreadWaitReason.ExecutionDelay : Return "Execution Delay"
            Case ThreadWaitReason.Executive : Return "Waiting for Scheduler"
            Case ThreadWaitReason.FreePage : Return "Waiting For Free Virtual Mem. Page"
            Case ThreadWaitReason.LpcReceive : Return "Waiting For A Local Proc. Call To Arrive"
            Case ThreadWaitReason.LpcReply : Return "Waiting For A Reply To A Local Proc. Call"
            Case ThreadWaitReason.PageIn : Return "Waiting For Virtual Mem. Page To Arrive In Memory"
            Case ThreadWaitReason.PageOut : Return "Waiting For Virtual Mem. Page To Write To Disk"
            Case ThreadWaitReason.Suspended : Return "Execution Suspended"
            Case ThreadWaitReason.SystemAllocation : Return "Waiting For A System Allocation"
            Case ThreadWaitReason.Unknown : Return "Waiting For Unknown Reason"
            Case ThreadWaitReason.UserRequest : Return "Waiting For A User Request"
            Case ThreadWaitReason.VirtualMemory : Return "Waiting For Virtual Memory"
            Case Else : Return ""
        End Select
    End Function

#End Region


#Region " Eventi del Form "
    Private Sub lvwProcs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvwProcs.SelectedIndexChanged
        Try
            ' SelectedIndexChanged also fires when the selection becomes empty, so
            ' SelectedItems(0) can throw; that and a failed CInt of the PID text are silently
            ' ignored.
            EnumThreads(CInt(Me.lvwProcs.SelectedItems(0).SubItems.Item(3).Text))
        Catch ex As Exception
        Finally
        End Try
    End Sub

#End Region

#Region " Verifica processi eccedenti "
    ''' <summary>
    ''' Verifica che qualche processo sia stato creato in eccedenza, e abbia
    ''' la necessità di essere cancellato
    ''' </summary>
    ''' <remarks></remarks>
    Public Function ProcessiEccedentiCheck() As Boolean
        ' Returns True as soon as one PID from the Seconda snapshot is absent from the Prima one:
        ' with Prima {100, 200} and Seconda {100, 200, 305}, 305 is not found and the result is
        ' True. An empty Seconda array yields False, and processes that ended between the calls
        ' are never considered.
        For ms As Integer = 0 To Me.processiAttiviSeconda.Length - 1
            Dim trovato As Boolean = False
            ' The inner scan does not stop at the first match; it only decides whether the outer
            ' PID was in the baseline.
            For m As Integer = 0 To Me.processiAttiviPrima.Length - 1
                If Me.processiAttiviSeconda(ms) = Me.processiAttiviPrima(m) Then
                    trovato = True
                End If
            Next
            If Not trovato Then
                Return True
            End If
        Next

        Return False
    End Function

    ''' <summary>
    ''' Cancella i processi creati in eccedenza
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ProcessiEccedentiDelete()
        ' Uses the same baseline test as ProcessiEccedentiCheck and kills each PID that appears
        ' only in the Seconda snapshot; a failure on one process is swallowed and the loop moves
        ' on.
        For ms As Integer = 0 To Me.processiAttiviSeconda.Length - 1
            Dim trovato As Boolean = False
            For m As Integer = 0 To Me.processiAttiviPrima.Length - 1
                If Me.processiAttiviSeconda(ms) = Me.processiAttiviPrima(m) Then
                    trovato = True
                End If
            Next
            If Not trovato Then
                Try
                    Using p As Process = Process.GetProcessById(Me.processiAttiviSeconda(ms))
                        p.Kill()
                    End Using

                Catch ex As Exception

                End Try
            End If
        Next

        ' Clears the cycle state, so a new Prima call is needed before the next Seconda call
        ' passes the check at the top of ProcessiEnumeratore.
        Me.chiamataLaPrima = False
        Me.processiAttiviPrima = New Integer() {}
        Me.processiAttiviSeconda = New Integer() {}
    End Sub

#End Region

End Class
