<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The attribute above makes the tests in this assembly run one at a time, because they share the
''' main form's global slot data and the stub's open ports.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub StartOpensTheMainWindow()
        Run(Sub(m)
                Assert.Equal("diBar2D_WIN", m.Text)
                Assert.Equal({"撮影(IMGSNP)", "画像受信(IMGSHP)"}, m.TabControl1.TabPages.Cast(Of TabPage).Select(Function(p) p.Text))
                Assert.Equal({"開始", "開始", "開始"}, {m.btnComSetting00.Text, m.btnComSetting01.Text, m.btnComSetting02.Text})
                Assert.Equal({"ファイル(&F)", "ツール(&T)", "ヘルプ(&H)"}, m.mnuMain.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub ConnectOpensTheTerminalAndMarksTheSlot()
        Run(Sub(m)
                Dim wPorts As String() = Nothing
                OnDialog(Sub(f)
                             Dim c As frmComSetting = f
                             wPorts = c.cmbPortNo.Items.Cast(Of Object).Select(Function(i) i.ToString).ToArray
                             c.cmbPortNo.SelectedIndex = 0
                             c.txtTimeout.Text = "1000"
                             c.cmdOpen.PerformClick()
                         End Sub)
                m.btnComSetting00.PerformClick()
                Assert.Equal({"Scanner stand-in (COM1)", "Scanner stand-in (COM2)", "Scanner stand-in (COM3)"}, wPorts)
                Assert.Equal("Scanner stand-in (COM1)", m.btnComSetting00.Text)
                ' A connected slot's button shows the port name in red, and Disconnect puts 開始
                ' back.
                Assert.Equal(Drawing.Color.Red, m.btnComSetting00.ForeColor)
                Assert.Equal("ターミナル(Scanner stand-in (COM1))", gFrmTerminal(0).Text)
                Assert.True(gFrmTerminal(0).Visible)
                Disconnect(0)
                Assert.Equal("開始", m.btnComSetting00.Text)
            End Sub)
    End Sub

End Class
