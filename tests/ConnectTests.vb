Public Class ConnectTests

    <Fact>
    Public Sub SettingsDialogRemembersTheSlotAndRefusesAnEmptyTimeout()
        Run(Sub(m)
                Dim wPort As String = "", wBaud As Integer, wOpen As Boolean
                OnDialog(Sub(f)
                             Dim c As frmComSetting = f
                             c.cmbPortNo.SelectedIndex = 1
                             c.cmbBaud.SelectedIndex = 5
                             c.txtTimeout.Text = "300"
                             c.cmdOpen.PerformClick()
                         End Sub)
                m.btnComSetting01.PerformClick()
                Assert.Equal("Scanner stand-in (COM2)", m.btnComSetting01.Text)
                Disconnect(1)
                ' Slot 2 is used in between, so when slot 1's dialog comes back with COM2 and baud
                ' index 5, it shows that the dialog keeps its values per slot.
                Connect(m, 2, 2)
                Disconnect(2)

                OnDialog(Sub(f)
                             Dim c As frmComSetting = f
                             wPort = c.cmbPortNo.Text
                             wBaud = c.cmbBaud.SelectedIndex
                             ' An empty timeout is refused with a message and the dialog stays
                             ' visible, which wOpen records before Cancel closes it.
                             c.txtTimeout.Text = ""
                             c.cmdOpen.PerformClick()
                             wOpen = c.Visible
                             c.cmdCancel.PerformClick()
                         End Sub, Sub(f) f.DialogResult = DialogResult.OK)
                m.btnComSetting01.PerformClick()
                Assert.Equal({"Scanner stand-in (COM2)", "5", "True"}, {wPort, wBaud.ToString, wOpen.ToString})
                Assert.Equal("<タイムアウト>に数値を入力してください。", Messages.Last)
                Assert.Equal("開始", m.btnComSetting01.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub APortAlreadyOpenIsRefusedAndTheDialogStays()
        Run(Sub(m)
                Connect(m, 0, 0)
                Dim wOpen As Boolean
                OnDialog(Sub(f)
                             Dim c As frmComSetting = f
                             ' Connect has already opened the port at index 0, so the stub's
                             ' PortOpen returns -2, and that code ends the message.
                             c.cmbPortNo.SelectedIndex = 0
                             c.txtTimeout.Text = "1000"
                             c.cmdOpen.PerformClick()
                             wOpen = c.Visible
                             c.cmdCancel.PerformClick()
                         End Sub, Sub(f) f.DialogResult = DialogResult.OK)
                m.btnComSetting02.PerformClick()
                Assert.True(wOpen)
                Assert.Equal({"ポートは既に開かれています。(-2)"}, Messages)
                ' Slot 2 keeps ComID -1, and the active slot stays 0, the one that did connect.
                Assert.Equal({"開始", -1}, {m.btnComSetting02.Text, gTypComInf(2).ComID})
                Assert.Equal(0, gIntActivePortIndex)
                Disconnect(0)
            End Sub)
    End Sub

End Class
