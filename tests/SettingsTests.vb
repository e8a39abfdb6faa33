''' <summary>
''' Checks that the form's settings go out to files and come back: Save As and Open of settings
''' files, Save and its range checks, the option dialog, the communication log, numeric text boxes,
''' and INI reading and writing. A test that calls Start between two Run calls checks in the second
''' run what the first run saved. Settings and INI files go to a fresh temporary folder, while the
''' log is kept in the program's INI folder.
''' </summary>
Public Class SettingsTests

    Private Shared ReadOnly pFolder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath, "diBar2D_" & Guid.NewGuid.ToString("N"))).FullName

    <Fact>
    Public Sub SaveAsAndOpenRestoreEveryBoxAndTheFileOpensAtTheNextStart()
        Dim wFile As String = Path.Combine(pFolder, "saved.imgs")
        ' Each of these boxes is moved off its default, so both the Cancel reset and the reload
        ' below show a change.
        Dim wSet As Action(Of frmMain) = Sub(m)
                                             m.cmbImgSnp00.SelectedIndex = 2 : m.cmbImgSnp03.SelectedIndex = 1 : m.txtImgSnp00.Text = "100"
                                             m.cmbImgShp00.SelectedIndex = 8 : m.cmbImgShp02.SelectedIndex = 2 : m.txtImgShp04.Text = "10"
                                             m.chkImageDisp01.Checked = False : m.txtImageFile01.Text = "/tmp/pic&D"
                                         End Sub
        Dim wRead As Func(Of frmMain, String) = Function(m) String.Join(",", m.cmbImgSnp00.SelectedIndex, m.cmbImgSnp03.SelectedIndex, m.txtImgSnp00.Text,
                                                                         m.cmbImgShp00.SelectedIndex, m.cmbImgShp02.SelectedIndex, m.txtImgShp04.Text,
                                                                         m.chkImageDisp01.Checked, m.txtImageFile01.Text)
        Dim wSaved As String = ""
        Run(Sub(m)
                wSet(m)
                wSaved = wRead(m)
                OnDialog(PickFile(m.dlgFileSave, wFile))
                m.mnuItemSaveAs.PerformClick()
                Assert.Equal(wFile, m.stsLabelFileName.Text)
                ' Cancel clears each tab's boxes. The image tab is selected before its Cancel
                ' because PerformClick does nothing on a button that is not visible.
                m.cmdCancel00.PerformClick()
                m.TabControl1.SelectedIndex = 1
                m.cmdCancel01.PerformClick()
                ' After both Cancels, the snap combos are at index 1 and 0, the image format combo
                ' is at index 6, the text boxes are empty and Display is checked.
                Assert.Equal("1,0,,6,0,,True,", wRead(m))
                OnDialog(PickFile(m.dlgFileOpen, wFile))
                m.mnuItemOpen.PerformClick()
                Assert.Equal(wSaved, wRead(m))
            End Sub)
        ' In the second run the boxes hold the saved values, so the last saved file is opened at
        ' start.
        Start()
        Run(Sub(m)
                Assert.Equal(wSaved, wRead(m))
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesTheCurrentFileAgainAndRefusesABoxOutOfRange()
        Dim wFile As String = Path.Combine(pFolder, "again.imgs")
        Run(Sub(m)
                OnDialog(PickFile(m.dlgFileSave, wFile))
                m.mnuItemSaveAs.PerformClick()
                m.txtImgSnp02.Text = "7"
                ' Save writes again to the file that Save As chose, without a dialog, and the box
                ' is stored as key SNPTRY in section IMGSNP.
                m.mnuItemSave.PerformClick()
                Assert.Equal("7", GetINIValue("SNPTRY", "IMGSNP", wFile))

                m.TabControl1.SelectedIndex = 1
                ' 11 is refused before anything is written. Although the image tab was selected,
                ' the form moves to the snap tab and focuses the box at fault.
                m.txtImgSnp02.Text = "11"
                Answer(DialogResult.OK)
                m.mnuItemSave.PerformClick()
                Assert.Equal({"<更新回数>に範囲外の値が入力されています。"}, Messages)
                Assert.Equal(0, m.TabControl1.SelectedIndex)
                Assert.Same(m.txtImgSnp02, m.ActiveControl)
                m.txtImgSnp02.Text = ""
                ' 640 is one past the bottom range 0-639, so this time the image tab is selected,
                ' and the file still holds 7 from the first Save.
                m.txtImgShp07.Text = "640"
                Answer(DialogResult.OK)
                m.mnuItemSave.PerformClick()
                Assert.Equal("<下>に範囲外の値が入力されています。", Messages.Last)
                Assert.Equal(1, m.TabControl1.SelectedIndex)
                Assert.Equal("7", GetINIValue("SNPTRY", "IMGSNP", wFile))
                m.txtImgShp07.Text = ""
            End Sub)
    End Sub

    <Fact>
    Public Sub OptionsOkKeepsTheChoicesAcrossARestartAndCancelDropsThem()
        ' Builds a handler that turns on the log, the minimized terminal window and the multi-line
        ' response, then leaves the dialog by OK or Cancel.
        Dim wChoose As Func(Of Boolean, Action(Of Form)) = Function(bolOk) Sub(f)
                                                                                Dim o As frmOption = f
                                                                                o.rbtComLog01.Checked = True
                                                                                o.rbtWindowState00.Checked = True
                                                                                o.rbtResponse01.Checked = True
                                                                                If bolOk Then o.btnOK.PerformClick() Else o.btnCancel.PerformClick()
                                                                            End Sub
        Run(Sub(m)
                OnDialog(wChoose(False))
                m.mnuItemOption.PerformClick()
                Assert.Equal({False, False, False}, {gTypOption.LogFile, gTypOption.TermWindowStateMin, gTypOption.ResponseMultiLine})
                OnDialog(wChoose(True))
                m.mnuItemOption.PerformClick()
            End Sub)
        ' The choices made with OK are read back after the restart, and the last step turns all
        ' three off again with OK.
        Start()
        Run(Sub(m)
                Assert.Equal({True, True, True}, {gTypOption.LogFile, gTypOption.TermWindowStateMin, gTypOption.ResponseMultiLine})
                OnDialog(Sub(f)
                             Dim o As frmOption = f
                             o.rbtComLog00.Checked = True
                             o.rbtWindowState01.Checked = True
                             o.rbtResponse00.Checked = True
                             o.btnOK.PerformClick()
                         End Sub)
                m.mnuItemOption.PerformClick()
                Assert.Equal({False, False, False}, {gTypOption.LogFile, gTypOption.TermWindowStateMin, gTypOption.ResponseMultiLine})
            End Sub)
    End Sub

    <Fact>
    Public Sub TheLogGetsALineForEachCommandAndReplyAndIsDeletedAfterAsking()
        Dim wLog As String = gStrIniFolderName & "diBar2D_Log.log"
        Dim wDelete As Func(Of DialogResult, Action(Of Form)) = Function(r) Sub(f)
                                                                                Dim o As frmOption = f
                                                                                If r <> DialogResult.None Then Answer(r)
                                                                                o.btnDelLog.PerformClick()
                                                                                o.btnCancel.PerformClick()
                                                                            End Sub
        Run(Sub(m)
                ' Logging is switched on through gTypOption directly, not through the dialog.
                gTypOption.LogFile = True
                Dim t As frmTerminal = Connect(m, 0, 0)
                t.txtSerialCmnd.Text = "IMGSNP1P."
                t.btnSend.PerformClick()
                ' The stub answers IMGSNP1P. at once with its echo and ACK, and the wait ends when
                ' the terminal is back to mNone.
                Assert.True(WaitUntil(Function() t.CmndRecvMode = EN_CMND_STS.mNone))
                Disconnect(0)
                ' The log is Shift_JIS text with one tab-separated line per send and per reply:
                ' time stamp, direction, port name, length and text. 9 is the command's length,
                ' and 10 adds the ACK.
                Dim wLines As String() = File.ReadAllLines(wLog, System.Text.Encoding.GetEncoding("shift_jis"))
                Assert.Equal(2, wLines.Length)
                Assert.Matches("^\S+ \S+\t送信\tScanner stand-in \(COM1\)\t9\tIMGSNP1P\.$", wLines(0))
                Assert.Matches("^\S+ \S+\t受信\tScanner stand-in \(COM1\)\t10\tIMGSNP1P\." & ChrW(6) & "$", wLines(1))

                ' With No to the delete question the log stays, and with Yes it is removed.
                OnDialog(wDelete(DialogResult.No))
                m.mnuItemOption.PerformClick()
                Assert.True(File.Exists(wLog))
                OnDialog(wDelete(DialogResult.Yes))
                m.mnuItemOption.PerformClick()
                Assert.False(File.Exists(wLog))
                ' With no log left, showing it and deleting it each report that there is no file,
                ' so two Answers are queued and the last two messages are checked.
                OnDialog(Sub(f)
                             Answer(DialogResult.OK, DialogResult.OK)
                             CType(f, frmOption).btnDispLog.PerformClick()
                             CType(f, frmOption).btnDelLog.PerformClick()
                             CType(f, frmOption).btnCancel.PerformClick()
                         End Sub)
                m.mnuItemOption.PerformClick()
                Assert.Equal({"通信ログファイルがありません。", "通信ログファイルがありません。"}, Messages.Skip(Messages.Count - 2))
            End Sub)
    End Sub

    <Fact>
    Public Sub ALetterInANumericBoxPutsBackTheLastNumber()
        Run(Sub(m)
                m.txtImgShp01.Text = "12"
                ' A text with a letter goes back to the last numeric value with the caret at its
                ' end, position 2. An empty text is kept, and a letter typed into an empty box
                ' leaves it empty.
                m.txtImgShp01.Text = "12a"
                Assert.Equal({"12", "2"}, {m.txtImgShp01.Text, m.txtImgShp01.SelectionStart.ToString})
                m.txtImgShp01.Text = ""
                Assert.Equal("", m.txtImgShp01.Text)
                m.txtImgShp01.Text = "x"
                Assert.Equal("", m.txtImgShp01.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub IniValuesAreFoundInAnyCaseAndWritingKeepsEveryOtherLine()
        Dim wFile As String = Path.Combine(pFolder, "rules.ini")
        ' A file that does not exist yet gives an empty string.
        Assert.Equal("", GetINIValue("KEY", "SECTION", wFile))
        File.WriteAllLines(wFile, {"; note", "[Other]", "key=other", "", "[Section]", "Key = old", "Next=2", "", "[Last]"})
        ' Section and key match without regard to case, spaces around the = are dropped from the
        ' value, and a missing key or section gives an empty string.
        Assert.Equal("old", GetINIValue("KEY", "SECTION", wFile))
        Assert.Equal("", GetINIValue("MISSING", "SECTION", wFile))
        Assert.Equal("", GetINIValue("KEY", "MISSING", wFile))
        ' SetINIValue takes the value, key, section and file. An existing key's line is rewritten
        ' as key=value in the casing passed. A new key goes after the section's last entry, before
        ' its blank line. A new section is added at the end of the file. All other lines, comments
        ' and blank lines stay as they were.
        SetINIValue("new", "KEY", "SECTION", wFile)
        SetINIValue("3", "Added", "Section", wFile)
        SetINIValue("x", "KEY", "New", wFile)
        Assert.Equal({"; note", "[Other]", "key=other", "", "[Section]", "KEY=new", "Next=2", "Added=3", "", "[Last]", "[New]", "KEY=x"},
                     File.ReadAllLines(wFile))
    End Sub

End Class
