Public Class ScannerTests

    Private Shared ReadOnly pFolder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath, "diBar2D_" & Guid.NewGuid.ToString("N"))).FullName

    Private Shared Function Progress() As frmProgress
        Return Application.OpenForms.OfType(Of frmProgress).FirstOrDefault
    End Function

    <Fact>
    Public Sub CommandsCarryEverySettingInTheProtocolsOrder()
        Run(Sub(m)
                ' With nothing changed, every combo is sent and empty text boxes are left out, in
                ' the letter order P B L T G and F D I IR IB C A H P S V IF.
                Assert.Equal("IMGSNP1P0B0L0T64G.", CallPrivate(m, "MakeImgSnpCommand"))
                Assert.Equal("IMGSHP6F8D0I0IR0IB0C0A0H2P1S0V0IF.", CallPrivate(m, "MakeImgShpCommand"))
                ' Snap combo 04 at index 3 gives 96G from the list 0,40,64,96, "007" goes out as
                ' 7E without its leading zeros, and the last box is sent as 50%.
                m.cmbImgSnp04.SelectedIndex = 3 : m.txtImgSnp00.Text = "007" : m.txtImgSnp04.Text = "50"
                ' Image combo 00 at index 8 is 15F, the last of 0-6,8,15, combo 02 at index 2 is
                ' 2I, and text boxes 00 and 08 carry the J and M settings.
                m.cmbImgShp00.SelectedIndex = 8 : m.cmbImgShp02.SelectedIndex = 2 : m.txtImgShp00.Text = "75" : m.txtImgShp08.Text = "3"
                Assert.Equal("IMGSNP1P0B0L0T96G7E50%.", CallPrivate(m, "MakeImgSnpCommand"))
                Assert.Equal("IMGSHP15F8D2I0IR0IB0C0A0H2P1S0V0IF75J3M.", CallPrivate(m, "MakeImgShpCommand"))
            End Sub)
    End Sub

    <Fact>
    Public Sub RunWithNoScannerSaysNoneIsConnected()
        Run(Sub(m)
                Answer(DialogResult.OK)
                m.cmdImgExec00.PerformClick()
                Assert.Equal({"スキャナが接続されていません。"}, Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub SnapSendsTheCommandAndReportsTheReply()
        Run(Sub(m)
                Dim t As frmTerminal = Connect(m, 0, 0)
                ' 7875 is one past the exposure range 0-7874, so the form refuses it itself: no
                ' progress window opens and nothing is sent.
                m.txtImgSnp00.Text = "7875"
                Answer(DialogResult.OK)
                m.cmdImgExec00.PerformClick()
                Assert.Equal({"<露出時間>に範囲外の値が入力されています。"}, Messages)
                Assert.Null(Progress)
                m.txtImgSnp00.Text = "7874"
                Answer(DialogResult.OK)
                m.cmdImgExec00.PerformClick()
                ' While the command is out, the progress window shows and the terminal's receive
                ' timer is stopped, and both are undone once the reply has been reported.
                Assert.Equal("しばらくお待ちください", Progress.lblMessage.Text)
                Assert.False(t.timerRecv.Enabled)
                Assert.True(WaitUntil(Function() Messages.Count = 2))
                Assert.Equal("コマンド送信完了", Messages.Last)
                Assert.Null(Progress)
                Assert.True(t.timerRecv.Enabled)
                Disconnect(0)
            End Sub)
    End Sub

    <Fact>
    Public Sub SnapOnTriggerWaitsForTriggerOnAndStopEndsTheWait()
        Run(Sub(m)
                Dim t As frmTerminal = Connect(m, 0, 0)
                ' Combo 03 at index 1 sends 1T, and the stub holds that command unanswered until
                ' its trigger is on.
                m.cmbImgSnp03.SelectedIndex = 1
                Answer(DialogResult.OK)
                m.cmdImgExec00.PerformClick()
                Assert.Equal("トリガボタンを押してください", Progress.lblMessage.Text)
                ' The wait with a limit of 1 must fail, because no reply comes before the trigger
                ' button is pressed.
                Assert.False(WaitUntil(Function() Messages.Count > 0, 1))
                t.btnTrOn.PerformClick()
                Assert.True(WaitUntil(Function() Messages.Count = 1))
                Assert.Equal({"コマンド送信完了"}, Messages)
                t.btnTrOff.PerformClick()

                ' After Trigger Off the same command is held again, and Cancel on the progress
                ' window ends the wait by disconnecting slot 0: its terminal is disposed and no
                ' slot stays active.
                Answer(DialogResult.OK)
                m.cmdImgExec00.PerformClick()
                Assert.True(Progress.btnCancel.Visible)
                Progress.btnCancel.PerformClick()
                Assert.True(WaitUntil(Function() Messages.Count = 2))
                Assert.StartsWith("トリガ待ちが中止されました。", Messages(1))
                Assert.True(t.IsDisposed)
                Assert.Equal({"開始", "-1", "-1"}, {m.btnComSetting00.Text, gTypComInf(0).ComID.ToString, gIntActivePortIndex.ToString})
                Assert.Null(Progress)
            End Sub)
    End Sub

    <Fact>
    Public Sub ImageArrivesInTheNamedFileAndOpensInThePictureWindow()
        Run(Sub(m)
                Connect(m, 0, 0)
                m.TabControl1.SelectedIndex = 1
                m.txtImageFile01.Text = Path.Combine(pFolder, "pic_&D")
                ' Combo 03 at index 1 turns the picture right 90 degrees and combo 09 at index 1
                ' sends 2S. The stub takes every second pixel of its 640 x 844 pattern, which
                ' gives 320 rows of 422, and the turn makes that 320 wide and 422 high.
                m.cmbImgShp03.SelectedIndex = 1
                m.cmbImgShp09.SelectedIndex = 1
                m.cmdImgExec01.PerformClick()
                ' &D becomes today's date as yyyyMMdd, and .jpg is added for the default format
                ' 6F.
                Dim wFile As String = Path.Combine(pFolder, "pic_" & Now.ToString("yyyyMMdd") & ".jpg")
                Dim p As frmPicture = Application.OpenForms.OfType(Of frmPicture).Single
                Assert.Equal(Path.GetFileName(wFile), p.Text)
                Assert.Equal(New Drawing.Size(320, 422), p.picImage.Image.Size)
                ' The condition is never true, so this only waits out the limit and lets the
                ' window be drawn before its pixel is copied from the screen.
                WaitUntil(Function() False, 1)
                Using wShown As New Drawing.Bitmap(1, 1), g As Drawing.Graphics = Drawing.Graphics.FromImage(wShown)
                    g.CopyFromScreen(p.PointToScreen(New Drawing.Point(100, 50)), Drawing.Point.Empty, New Drawing.Size(1, 1))
                    Assert.InRange(CInt(wShown.GetPixel(0, 0).R), 26 - 8, 26 + 8)
                End Using
                ' Reading the bytes through a MemoryStream leaves the file unlocked, and RawFormat
                ' checks that the content is JPEG, not only the name.
                Using wImg As Drawing.Image = Drawing.Image.FromStream(New MemoryStream(File.ReadAllBytes(wFile)))
                    Assert.Equal(Drawing.Imaging.ImageFormat.Jpeg.Guid, wImg.RawFormat.Guid)
                End Using
                p.Close()
                Disconnect(0)
            End Sub)
    End Sub

    <Fact>
    Public Sub AFormatThatIsNotShownIsReportedAndARefusedSettingWritesNoFile()
        Run(Sub(m)
                Connect(m, 0, 0)
                m.TabControl1.SelectedIndex = 1
                m.txtImageFile01.Text = Path.Combine(pFolder, "raw")
                ' Index 0 is format 0F, written as raw pixels to a .kim file. L at 800 with the
                ' stub's default R 843, T 0 and B 639 and 1S gives (843 - 800) \ 1 + 1 = 44
                ' columns and (639 - 0) \ 1 + 1 = 640 rows, 28160 bytes.
                m.cmbImgShp00.SelectedIndex = 0
                m.txtImgShp04.Text = "800"
                Answer(DialogResult.OK)
                m.cmdImgExec01.PerformClick()
                Assert.Equal({"画像ファイル受信完了"}, Messages)
                Assert.Equal(44 * 640, New FileInfo(Path.Combine(pFolder, "raw.kim")).Length)

                m.txtImageFile01.Text = Path.Combine(pFolder, "refused")
                ' R at 100 passes the form's own 0-843 check but lies left of L at 800, so the
                ' stub answers NAK and no .kim file is written.
                m.txtImgShp05.Text = "100"
                Answer(DialogResult.OK)
                m.cmdImgExec01.PerformClick()
                Assert.Equal("設定値が範囲外です。(NAK)", Messages.Last)
                Assert.False(File.Exists(Path.Combine(pFolder, "refused.kim")))
                Disconnect(0)
            End Sub)
    End Sub

    <Fact>
    Public Sub BrowseOffersTheFormatsFilterAndTakesThePickedName()
        Run(Sub(m)
                Dim wFilter As String = ""
                m.TabControl1.SelectedIndex = 1
                ' Index 7 is format 8F, BMP, and the filter is read inside the handler while the
                ' save dialog is shown.
                m.cmbImgShp00.SelectedIndex = 7
                OnDialog(Sub(f)
                             wFilter = m.dlgFileSave.Filter
                             PickFile(m.dlgFileSave, Path.Combine(pFolder, "picked.bmp"))(f)
                         End Sub)
                m.btnRefFile01.PerformClick()
                Assert.Equal("BMP|*.bmp|すべてのファイル|*.*", wFilter)
                Assert.Equal(Path.Combine(pFolder, "picked.bmp"), m.txtImageFile01.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub VersionShowsTheProgramsTitleAndVersion()
        Run(Sub(m)
                m.mnuItemVersion.PerformClick()
                Dim v As frmVersion = Application.OpenForms.OfType(Of frmVersion).Single
                ' The title and version come from the assembly information, and frmVersion puts
                ' "Version " before the number.
                Assert.Equal({"diBar2D_WIN", "Version 1.0.0.0"}, {v.lblTitle.Text, v.lblVersion.Text})
                v.btnOK.PerformClick()
                Assert.True(v.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Public Sub RepliesAndImageFileNamesFollowTheirRules()
        Run(Sub(m)
                Answer(DialogResult.OK, DialogResult.OK)
                ' The first reply ends in ENQ, the status for a command the scanner did not take.
                ' The second has no status character after its echo. Each reply shows its own
                ' message, and 10 and 9 are the reply lengths passed in.
                Assert.False(CheckResponse("IMGSNP1Q." & ChrW(5), 10))
                Assert.False(CheckResponse("IMGSNP1P.", 9))
                Assert.Equal({"スキャナが受け付けないコマンドです。(ENQ)", "スキャナの応答が不正です。"}, Messages)
                ' The name is trimmed, &D and &T become the date and a six-digit time, and format
                ' 3 replaces the .jpg extension with .tif.
                Dim wName As String = GetImgFileName(" /tmp/a&D_&T.jpg ", 3)
                Assert.Matches("^/tmp/a" & Now.ToString("yyyyMMdd") & "_[0-9]{6}\.tif$", wName)
                Assert.Equal({"/tmp/a.kim", "/tmp/a.bmp"}, {GetImgFileName("/tmp/a", 0), GetImgFileName("/tmp/a", 8)})
            End Sub)
    End Sub

End Class
