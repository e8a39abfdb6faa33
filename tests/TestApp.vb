''' <summary>
''' Starts the program through its own entry point on a thread of its own and runs each test's code
''' on that thread. Every dialog that opens (a message box, a ShowDialog, a file dialog) is answered
''' by the next handler that the test queued; one that no handler expects is closed and fails the test.
''' </summary>
Friend Module TestApp
    Private pThread As Threading.Thread
    Private pMain As frmMain
    Private ReadOnly pHandlers As New Queue(Of Action(Of Form))
    Private ReadOnly pSeen As New List(Of Form)
    Private ReadOnly pFlags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    ' The text of each message box, in order.
    Friend ReadOnly Messages As New List(Of String)

    ''' <summary>Starts the program, or starts it again after closing its main window.</summary>
    Friend Sub Start()
        [Stop]()
        pThread = New Threading.Thread(Sub() GetType(frmMain).Assembly.EntryPoint.Invoke(Nothing, {New String() {}}))
        pThread.IsBackground = True
        pThread.SetApartmentState(Threading.ApartmentState.STA)
        pThread.Start()
        Do While pMain Is Nothing OrElse Not pMain.Visible
            Threading.Thread.Sleep(20)
            pMain = Application.OpenForms.OfType(Of frmMain).FirstOrDefault
        Loop
        pMain.Invoke(Sub()
                         Dim wTimer As New Timer With {.Interval = 50}
                         AddHandler wTimer.Tick, AddressOf Watch
                         wTimer.Start()
                     End Sub)
        AddHandler AppDomain.CurrentDomain.DomainUnload, AddressOf [Stop]
    End Sub

    ''' <summary>Closes the main window, which ends the program, before the tests' domain goes.</summary>
    Private Sub [Stop]()
        If pMain Is Nothing Then Return
        RemoveHandler AppDomain.CurrentDomain.DomainUnload, AddressOf [Stop]
        ' The connection dialog is only hidden when it closes: disposed here, it is not left to a finalizer.
        pMain.Invoke(Sub()
                         Global.diBar2D_WIN.My.MyProject.Forms.frmComSetting = Nothing
                         pMain.Close()
                     End Sub)
        pThread.Join(10000)
        pMain = Nothing
    End Sub

    ''' <summary>Runs a test's code on the program's thread, then checks that every dialog was expected.</summary>
    Friend Sub Run(ByVal action As Action(Of frmMain))
        If pMain Is Nothing Then Start()
        Messages.Clear()
        pHandlers.Clear()
        Dim wResult As IAsyncResult = pMain.BeginInvoke(Sub()
                                                            Try
                                                                action(pMain)
                                                            Finally
                                                                CloseOthers()
                                                            End Try
                                                        End Sub)
        Assert.True(wResult.AsyncWaitHandle.WaitOne(60000), "The test did not end within a minute.")
        pMain.EndInvoke(wResult)
        Assert.DoesNotContain("UNEXPECTED", String.Join("|", Messages))
        Assert.Equal(0, pHandlers.Count)
    End Sub

    ''' <summary>Closes the windows that a test left open and restores the defaults of both tabs, so that the next test starts afresh.</summary>
    Private Sub CloseOthers()
        For Each wForm As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot pMain).ToList
            gTerminalClose = eCloseReason.ProgramRequest
            wForm.Close()
        Next
        gTerminalClose = eCloseReason.None
        gTypOption = New typOption
        pMain.TabControl1.SelectedIndex = 1
        pMain.cmdCancel01.PerformClick()
        pMain.TabControl1.SelectedIndex = 0
        pMain.cmdCancel00.PerformClick()
    End Sub

    ''' <summary>Queues one handler for each dialog that is to open next.</summary>
    Friend Sub OnDialog(ByVal ParamArray handlers() As Action(Of Form))
        For Each wHandler As Action(Of Form) In handlers
            pHandlers.Enqueue(wHandler)
        Next
    End Sub

    ''' <summary>Queues answers for the message boxes that are to open next.</summary>
    Friend Sub Answer(ByVal ParamArray results() As DialogResult)
        For Each wResult As DialogResult In results
            OnDialog(Sub(f) f.DialogResult = wResult)
        Next
    End Sub

    ''' <summary>Types a path into an open file dialog and presses its Open or Save button.</summary>
    Friend Function PickFile(ByVal dlg As FileDialog, ByVal strPath As String) As Action(Of Form)
        Return Sub(f)
                   CType(GetType(FileDialog).GetField("fileNameComboBox", pFlags).GetValue(dlg), ComboBox).Text = strPath
                   CType(GetType(FileDialog).GetField("openSaveButton", pFlags).GetValue(dlg), Button).PerformClick()
               End Sub
    End Function

    ''' <summary>Lets the program's timers and windows run until the condition holds.</summary>
    Friend Function WaitUntil(ByVal condition As Func(Of Boolean), Optional ByVal intSeconds As Integer = 10) As Boolean
        Dim wLimit As DateTime = Now.AddSeconds(intSeconds)
        Do Until condition()
            If Now > wLimit Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>Calls a form's private member by name.</summary>
    Friend Function CallPrivate(ByVal target As Object, ByVal strName As String, ByVal ParamArray args() As Object) As Object
        Return target.GetType.GetMethod(strName, pFlags).Invoke(target, args)
    End Function

    Private Sub Watch(ByVal sender As Object, ByVal e As EventArgs)
        For Each wForm As Form In Application.OpenForms.Cast(Of Form).ToList
            If wForm.Modal AndAlso wForm.Visible AndAlso Not pSeen.Contains(wForm) Then
                pSeen.Add(wForm)
                RemoveHandler wForm.VisibleChanged, AddressOf Unseen
                AddHandler wForm.VisibleChanged, AddressOf Unseen
                Dim wText As Reflection.FieldInfo = wForm.GetType.GetField("msgbox_text", pFlags)
                If wText IsNot Nothing Then Messages.Add(CStr(wText.GetValue(wForm)))
                If pHandlers.Count = 0 Then
                    Messages.Add("UNEXPECTED " & wForm.Text)
                    wForm.DialogResult = DialogResult.Cancel
                Else
                    Dim wHandler As Action(Of Form) = pHandlers.Dequeue()
                    wForm.BeginInvoke(Sub() wHandler(wForm))
                End If
            End If
        Next
    End Sub

    ' A dialog shown again is a new dialog.
    Private Sub Unseen(ByVal sender As Object, ByVal e As EventArgs)
        If Not CType(sender, Form).Visible Then pSeen.Remove(CType(sender, Form))
    End Sub

End Module

Friend Module Scanners
    ''' <summary>Connects a スキャナ slot to the n-th listed port through 開始 and 通信設定's 接続.</summary>
    Friend Function Connect(ByVal m As frmMain, ByVal intSlot As Integer, ByVal intPort As Integer) As frmTerminal
        OnDialog(Sub(f)
                     Dim c As frmComSetting = f
                     c.cmbPortNo.SelectedIndex = intPort
                     c.txtTimeout.Text = "1000"
                     c.cmdOpen.PerformClick()
                 End Sub)
        CType(m.gbxScana.Controls("btnComSetting0" & intSlot), Button).PerformClick()
        Return gFrmTerminal(intSlot)
    End Function

    ''' <summary>Closes a slot's terminal through 通信停止, answering its question with Yes.</summary>
    Friend Sub Disconnect(ByVal intSlot As Integer)
        Answer(DialogResult.Yes)
        gFrmTerminal(intSlot).btnComStop.PerformClick()
        Assert.True(WaitUntil(Function() gFrmTerminal(intSlot).IsDisposed))
    End Sub
End Module
