''' <summary>
''' A window that sends a text command file, line by line, through the terminal form chosen by
''' ComSettingNo and remembers the chosen file per port in the INI file. btnExec_Click checks the
''' file, reads all of it into pStrReadBuf and starts timerCmnd. Each tick then sends at most one
''' trimmed, non-blank line through the terminal's txtSerialCmnd and SendCommand, but only once the
''' terminal is idle. The run ends at the last line or when btnCancel_Click sets pBolCancel. While a
''' run is active, the controls on both forms are disabled.
''' </summary>
Public Class frmCommand
    '*******************************************************************************************************
    ' パブリック変数定義
    '*******************************************************************************************************
    Public ComSettingNo As Integer                 ' スキャナ番号

    '*******************************************************************************************************
    ' プライベート変数定義
    '*******************************************************************************************************
    Private pStrReadBuf() As String                ' コマンドファイル内容
    ''' <summary>
    ''' Index of the next line in pStrReadBuf to send. It is reset to 0 on load and at each run, and
    ''' only the tick handler advances it.
    ''' </summary>
    Private pIntCmndLine As Integer                ' コマンド実行行数
    Private pBolCancel As Boolean                  ' 中止フラグ

    '-------------------------------------------------------------------------------
    '   ウィンドウクラススタイル設定(閉じるボタン無効)
    '-------------------------------------------------------------------------------
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            ' Adding &H200 (the Win32 CS_NOCLOSE class style) disables the title-bar close button,
            ' so during a run the form can only be left through btnClose, which is hidden then.
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or &H200
            Return cp
        End Get
    End Property

    '-------------------------------------------------------------------------------
    '   ボタンのEnable設定(全てTrue)
    '-------------------------------------------------------------------------------
    Private Sub AllButtonEnable(ByVal bolOwnerForm As Boolean)
        '実行ボタン
        btnRefFile.Enabled = True
        txtExecFile.Enabled = True
        ' btnExec and btnCancel swap visibility, so exactly one of them shows. btnClose is visible
        ' only when no run is active.
        btnExec.Visible = True
        btnCancel.Visible = False
        btnClose.Visible = True

        ' When bolOwnerForm is True, the owning terminal's send and control items are re-enabled
        ' as well. ComSettingNo must index a valid gFrmTerminal entry.
        If bolOwnerForm = True Then
            gFrmTerminal(ComSettingNo).mnuItemExec.Enabled = True
            gFrmTerminal(ComSettingNo).btnSend.Enabled = True
            gFrmTerminal(ComSettingNo).btnTrOn.Enabled = True
            gFrmTerminal(ComSettingNo).btnTrOff.Enabled = True
            gFrmTerminal(ComSettingNo).btnComStop.Enabled = True
            gFrmTerminal(ComSettingNo).btnRecvStop.Enabled = True
        End If
    End Sub

    '-------------------------------------------------------------------------------
    '   ボタンのDisable設定(全てFalse)
    '-------------------------------------------------------------------------------
    Private Sub AllButtonDisable(ByVal bolOwnerForm As Boolean)
        '実行ボタン
        btnRefFile.Enabled = False
        txtExecFile.Enabled = False
        btnExec.Visible = False
        btnCancel.Visible = True
        btnClose.Visible = False

        ' Locks the terminal's own send, control and exec items, so nothing else can be sent on
        ' the port while this file runs.
        If bolOwnerForm = True Then
            gFrmTerminal(ComSettingNo).mnuItemExec.Enabled = False
            gFrmTerminal(ComSettingNo).btnSend.Enabled = False
            gFrmTerminal(ComSettingNo).btnTrOn.Enabled = False
            gFrmTerminal(ComSettingNo).btnTrOff.Enabled = False
            gFrmTerminal(ComSettingNo).btnComStop.Enabled = False
            gFrmTerminal(ComSettingNo).btnRecvStop.Enabled = False
        End If
    End Sub

    '-------------------------------------------------------------------------------
    '　フォームクローズ
    '-------------------------------------------------------------------------------
    Private Sub frmCommand_FormClosed(ByVal sender As Object, ByVal e As  _
                                      System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The timer is stopped before Dispose, so no pending Tick runs against a disposed form or
        ' touches the terminal afterward.
        timerCmnd.Enabled = False
        Me.Dispose()
    End Sub

    '-------------------------------------------------------------------------------
    '　フォームロード
    '-------------------------------------------------------------------------------
    Private Sub frmCommand_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' ComSettingNo must be assigned before the form is shown, because Load reads it to choose
        ' the owner, the title and the INI key.
        Owner = gFrmTerminal(ComSettingNo)                 ' オーナー指定

        ' フォームタイトル
        Me.Text = "コマンド実行(" & gTypComInf(ComSettingNo).PortDevName & ")"

        ' INIファイル読み込み
        Dim StrWork As String
        Dim StrKey As String
        ' The key carries the port number, so port 2 uses "FILENAME2" under "CMND_FILE".
        ' btnExec_Click writes the same pair, which lets each port recall its own last file.
        StrKey = "FILENAME" & ComSettingNo.ToString
        StrWork = GblComFunc.GetINIValue(StrKey, "CMND_FILE", gStrIniFileName)
        ' 表示
        txtExecFile.Text = StrWork

        pIntCmndLine = 0                        ' コマンド実行行
        pBolCancel = False                      ' キャンセルフラグFALSE
        ' False leaves the terminal's controls untouched, since no run has started yet.
        AllButtonEnable(False)

        timerCmnd.Enabled = False
    End Sub

    '-------------------------------------------------------------------------------
    '　[ファイル選択]ボタンクリック
    '-------------------------------------------------------------------------------
    Private Sub btnRefFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnRefFile.Click
        Dim StrFileRec As String = ""        ' コマンドFile
        Dim StrFolder As String = ""         ' フォルダー名

        If String.IsNullOrEmpty(Me.txtExecFile.Text) = False Then
            ' For "C:\cmd\a.txt" this gives folder "C:\cmd\" and file "a.txt". If the folder no
            ' longer exists, the dialog opens in the INI folder but keeps the file name.
            StrFolder = System.IO.Path.GetDirectoryName(Me.txtExecFile.Text) & "\"
            StrFileRec = System.IO.Path.GetFileName(Me.txtExecFile.Text)
            If System.IO.Directory.Exists(StrFolder) = False Then
                StrFolder = gStrIniFolderName
            End If
        Else
            StrFolder = gStrIniFolderName
        End If

        With dlgFileOpen
            .Title = "コマンドファイルを開く"
            ' ファイルダイアログの初期表示ディレクトリ指定
            .InitialDirectory = StrFolder
            .FileName = StrFileRec
            .Filter = "テキストファイル|*.txt|すべてのファイル|*.*"

            'ダイアログを表示する
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' 選択されたファイル
                Me.txtExecFile.Text = .FileName
            End If
        End With
    End Sub

    '-------------------------------------------------------------------------------
    '　[実行]ボタンクリック
    '-------------------------------------------------------------------------------
    Private Sub btnExec_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnExec.Click
        Dim sr As System.IO.StreamReader
        Dim StrWork As String
        Dim StrKey As String

        ' Both checks return before anything changes, so an invalid path is neither saved nor run.
        If String.IsNullOrEmpty(Me.txtExecFile.Text) = True Then
            MessageBox.Show("コマンドファイル名を入力してください。", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If System.IO.File.Exists(Me.txtExecFile.Text) = False Then
            MessageBox.Show("指定されたコマンドファイルが存在しません。", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' INIファイル書き込み
        StrKey = "FILENAME" & ComSettingNo.ToString
        ' The path is stored only after it has been shown to exist, so the next Load offers a
        ' usable file.
        GblComFunc.SetINIValue(Me.txtExecFile.Text, StrKey, "CMND_FILE", gStrIniFileName)

        ' Shift JISを指定してStreamReaderオブジェクトを作成
        sr = New System.IO.StreamReader(Me.txtExecFile.Text, System.Text.Encoding.GetEncoding("shift_jis"))
        ' ファイルの末尾まで読み込む
        StrWork = sr.ReadToEnd()
        ' StreamReaderを閉じる
        sr.Close()

        ' A line may end in CR LF, CR or LF. An empty file yields one empty element, so the run
        ' ends after a single tick.
        pStrReadBuf = StrWork.Split(New String() {vbCrLf, vbCr, vbLf}, StringSplitOptions.None)

        ' State is set in this order: lock controls, clear the old response, reset the index and
        ' cancel flag, and only then start the timer, so the first tick sees a clean run.
        AllButtonDisable(True)
        gFrmTerminal(ComSettingNo).txtResponse.Text = ""             ' 受信データクリア
        pIntCmndLine = 0                        ' コマンド実行行
        pBolCancel = False                      ' キャンセルフラグFALSE

        timerCmnd.Enabled = True                ' タイマースタート

    End Sub
    '-------------------------------------------------------------------------------
    '　[中止]ボタンクリック
    '-------------------------------------------------------------------------------
    Private Sub btnCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnCancel.Click
        ' The command already sent is not interrupted. The next tick sees this flag and returns
        ' with the timer off, ending the run.
        pBolCancel = True
        AllButtonEnable(True)
    End Sub

    '-------------------------------------------------------------------------------
    '　[閉じる]ボタンクリック
    '-------------------------------------------------------------------------------
    Private Sub btnClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnClose.Click
        ' Close raises FormClosed, which stops the timer and disposes the form.
        Me.Close()                              ' フォームを閉じる
    End Sub

    '-------------------------------------------------------------------------------
    '　タイマーイベント
    '-------------------------------------------------------------------------------
    Private Sub timerCmnd_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerCmnd.Tick
        '===============================================================================
        ' [中止]ボタンクリック等
        '===============================================================================
        timerCmnd.Enabled = False

        ' The timer has just been disabled, so returning here without re-arming it ends the run
        ' for good.
        If pBolCancel = True Then
            Exit Sub                            ' 中止ボタンクリック
        End If

        ' If the terminal's receive timer is off, the tick re-arms itself and retries later
        ' without advancing the line.
        If gFrmTerminal(ComSettingNo).timerRecv.Enabled = False Then
            timerCmnd.Enabled = True
            Exit Sub                            ' 通信中
        End If

        ' The next line waits until the terminal's command-receive state is back to mNone, so each
        ' command's reply is handled before the next command goes out.
        If gFrmTerminal(ComSettingNo).CmndRecvMode <> EN_CMND_STS.mNone Then
            timerCmnd.Enabled = True
            Exit Sub                            ' 受信中
        End If

        '===============================================================================
        ' コマンド送出処理
        '===============================================================================
        pStrReadBuf(pIntCmndLine) = pStrReadBuf(pIntCmndLine).Trim

        ' The trimmed text is written back into the buffer. Blank or whitespace-only lines send
        ' nothing but still take one tick.
        If String.IsNullOrEmpty(pStrReadBuf(pIntCmndLine)) = False Then
            ' コマンドセット
            gFrmTerminal(ComSettingNo).txtSerialCmnd.Text = pStrReadBuf(pIntCmndLine)
            ' コマンド送出
            gFrmTerminal(ComSettingNo).SendCommand()
        End If

        '========================================================================
        '  実行行更新
        '========================================================================
        pIntCmndLine += 1
        '  実行終了か、次のコマンドで終了か
        If pStrReadBuf.Length > pIntCmndLine Then
            ' Take "A\r\nB" (length 2): after A the index is 1, so the timer re-arms; after B it
            ' is 2, so the run ends. A trailing newline adds an empty third element, which costs
            ' one more tick with nothing sent.
            timerCmnd.Enabled = True            ' タイマースタート
        Else
            ' End of the file: the timer stays off, and both forms' controls come back.
            AllButtonEnable(True)
        End If
    End Sub
End Class
