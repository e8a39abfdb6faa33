''' <summary>
''' Drives the terminal window through its own buttons and menus on the program's thread and checks
''' the response box against the replies of the connected port. Each test connects a slot to a port
''' with Connect and sends commands through Send. Each test ends with Disconnect, which queues the
''' Yes answer to the close question so that Run finds no unexpected dialog and no unused handler.
''' </summary>
Public Class TerminalTests

    ''' <summary>
    ''' Returns True only if the receive mode falls back to mNone within one second. False means the
    ''' command is still waiting for its reply.
    ''' </summary>
    Private Shared Function Send(ByVal t As frmTerminal, ByVal strCmnd As String) As Boolean
        t.txtSerialCmnd.Text = strCmnd
        t.btnSend.PerformClick()
        Return WaitUntil(Function() t.CmndRecvMode = EN_CMND_STS.mNone, 1)
    End Function

    <Fact>
    Public Sub ATypedCommandShowsItsReplyNewestOnlyOrALineEach()
        Run(Sub(m)
                Dim t As frmTerminal = Connect(m, 1, 1)
                Assert.Equal(gTypComInf(1).ComSetting, t.lblComSetting.Text)
                ' Connect typed 1000 into the timeout box, and that value ends the settings label.
                Assert.EndsWith(" ,タイムアウト:1000", t.lblComSetting.Text)
                Assert.True(Send(t, "IMGSNP1P."))
                Assert.True(Send(t, "IMGSNP9P."))
                ' With ResponseMultiLine off, each reply replaces the box, so only the last
                ' command and its reply remain.
                Assert.Equal("IMGSNP9P.<NAK>", t.txtResponse.Text)
                gTypOption.ResponseMultiLine = True
                Assert.True(Send(t, "IMGSNP1P."))
                Assert.True(Send(t, "HELLO."))
                ' In multi-line mode, each reply is appended after the text already shown,
                ' followed by a newline.
                Assert.Equal("IMGSNP9P.<NAK>IMGSNP1P.<ACK>" & Environment.NewLine & "HELLO.<ENQ>" & Environment.NewLine, t.txtResponse.Text)
                Disconnect(1)
            End Sub)
    End Sub

    <Fact>
    Public Sub TriggerOnReleasesASnapAndTriggerOffHoldsTheNext()
        Run(Sub(m)
                Dim t As frmTerminal = Connect(m, 0, 0)
                ' A command ending in T is held until the trigger fires, so Send times out.
                Assert.False(Send(t, "IMGSNP1T."))
                t.btnTrOn.PerformClick()
                Assert.True(WaitUntil(Function() t.CmndRecvMode = EN_CMND_STS.mNone))
                Assert.Equal("IMGSNP1T.<ACK>", t.txtResponse.Text)
                Assert.True(Send(t, "IMGSNP0P1T."))
                t.btnTrOff.PerformClick()
                ' After TrOff the next T command is held again, and the box keeps the previous
                ' reply.
                Assert.False(Send(t, "IMGSNP2P1T."))
                Assert.Equal("IMGSNP0P1T.<ACK>", t.txtResponse.Text)
                t.btnRecvStop.PerformClick()
                Assert.Equal(EN_CMND_STS.mNone, t.CmndRecvMode)
                Disconnect(0)
            End Sub)
    End Sub

    <Fact>
    Public Sub ACommandFileRunsLineByLineLockingTheTerminalUntilItEndsOrStops()
        Dim wFile As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N") & ".txt")
        ' The blank line is skipped and the leading spaces are trimmed. The file is written as
        ' Shift-JIS, so the Japanese command reads back intact.
        File.WriteAllText(wFile, "IMGSNP1P." & vbCrLf & vbCrLf & "  IMGSNP0B." & vbCrLf & "コマンド." & vbCrLf, System.Text.Encoding.GetEncoding("shift_jis"))
        Run(Sub(m)
                Dim t As frmTerminal = Connect(m, 2, 2)
                gTypOption.ResponseMultiLine = True
                t.mnuItemExec.PerformClick()
                Dim c As frmCommand = Application.OpenForms.OfType(Of frmCommand).Single
                Assert.Same(t, c.Owner)
                ' The handler is queued before the click because the file dialog opens modally
                ' inside it.
                OnDialog(PickFile(c.dlgFileOpen, wFile))
                c.btnRefFile.PerformClick()
                c.btnExec.PerformClick()
                Assert.False(t.btnSend.Enabled Or t.mnuItemExec.Enabled Or c.btnExec.Visible)
                Assert.True(WaitUntil(Function() t.btnSend.Enabled))
                Assert.Equal("IMGSNP1P.<ACK>|IMGSNP0B.<ACK>|コマンド.<ENQ>|", t.txtResponse.Text.Replace(Environment.NewLine, "|"))
                ' The chosen file is stored in the INI file under FILENAME2, key CMND_FILE.
                Assert.Equal(wFile, GetINIValue("FILENAME2", "CMND_FILE", gStrIniFileName))

                ' A lone LF and a lone CR each end a line too. Each run clears the box first.
                File.WriteAllText(wFile, "IMGSNP1P." & vbLf & "HELLO." & vbCr & "IMGSNP0B." & vbLf)
                c.btnExec.PerformClick()
                Assert.True(WaitUntil(Function() t.btnSend.Enabled))
                Assert.Equal("IMGSNP1P.<ACK>|HELLO.<ENQ>|IMGSNP0B.<ACK>|", t.txtResponse.Text.Replace(Environment.NewLine, "|"))

                File.WriteAllText(wFile, "IMGSNP1T." & vbCrLf & "IMGSNP1P." & vbCrLf)
                c.btnExec.PerformClick()
                ' The first line waits for a trigger, so the run cannot finish.
                Assert.False(WaitUntil(Function() t.btnSend.Enabled, 1))
                c.btnCancel.PerformClick()
                Assert.True(t.btnSend.Enabled And c.btnExec.Visible)
                ' After Cancel, no reply appears for the held line or for the line after it.
                Assert.False(WaitUntil(Function() t.txtResponse.Text <> "", 1))
                c.btnClose.PerformClick()
                Disconnect(2)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClosingAsksThenFreesTheSlotForANewConnection()
        Run(Sub(m)
                Dim t As frmTerminal = Connect(m, 1, 0)
                ' Answering No leaves the terminal open and the slot active.
                Answer(DialogResult.No)
                t.btnComStop.PerformClick()
                Assert.True(t.Visible)
                Assert.Equal(1, gIntActivePortIndex)
                Disconnect(1)
                Assert.Equal({"開始", "-1", "-1"}, {m.btnComSetting01.Text, gTypComInf(1).ComID.ToString, gIntActivePortIndex.ToString})
                Assert.Equal(Drawing.SystemColors.ControlText, m.btnComSetting01.ForeColor)
                ' The freed slot can be connected again, and its button shows the port's name.
                t = Connect(m, 1, 0)
                Assert.Equal("Scanner stand-in (COM1)", m.btnComSetting01.Text)
                Disconnect(1)
            End Sub)
    End Sub

End Class
