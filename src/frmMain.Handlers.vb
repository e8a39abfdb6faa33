' Drives the main settings window: at load it resets the shared globals and per-port records,
' fills the snap and image-output combo boxes, creates the documents folder, and reopens the .imgs
' settings file named in the INI file. The File menu handlers read and write .imgs files and
' record the chosen path back in the INI file. A scanner-settings button opens or reuses a
' connection and sets gIntActivePortIndex, which both execute buttons require. Each execute
' handler pauses that port's terminal receive timer and sends a command through the WelHwCom
' wrappers. The snap reply is polled by timerAnsRecv_Tick, while the image reply is read
' synchronously before the terminal timer is turned back on.
Imports diBar2D_WIN.WelHwComDll
Imports diBar2D_WIN.GblComm
Imports diBar2D_WIN.GblComFunc
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Form_Loadイベント（フォーム表示時初期処理）
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim index As Integer
        Dim wStrIniFileName As String

        ' Drops the third tab page at index 2, so any tab after it moves down one index for the
        ' rest of the run.
        TabControl1.TabPages.Remove(TabControl1.TabPages(2))

        ' グローバル変数初期化
        gStrIniFolderName = ""                  ' INIファイルフォルダ名
        gStrIniFileName = ""                    ' INIファイル名
        gStrCurrentFolder = ""                  ' Imgsファイルフォルダ名
        gStrImgsFileName = ""                   ' Imgsファイル
        gTerminalClose = eCloseReason.None
        gImgWaiting = eImgWait.NoWait
        ' -1 marks that no scanner is selected; both execute handlers reject any index outside 0
        ' to 2 until btnComSetting_Click stores one.
        gIntActivePortIndex = -1

        ' 通信ポート・ラインデータ初期化
        For index = 0 To gTypComInf.Length - 1
            ' Every port record is reset here, before a settings button can read its ComID to
            ' decide between connecting and reusing a connection.
            gTypComInf(index).Init()
        Next

        '---- 画像取得設定領域 ----
        ' スナップスタイル
        cmbImgSnp00.Items.Clear()
        ' Each CmbItemList pairs the shown label with a number, and that number need not equal the
        ' item's position in the list.
        cmbImgSnp00.Items.Add(New CmbItemList("デコーディングスタイル", 0))
        cmbImgSnp00.Items.Add(New CmbItemList("フォトスタイル", 1))
        cmbImgSnp00.Items.Add(New CmbItemList("マニュアルスタイル", 2))

        ' ビープ
        cmbImgSnp01.Items.Clear()
        cmbImgSnp01.Items.Add(New CmbItemList("なし", 0))
        cmbImgSnp01.Items.Add(New CmbItemList("あり", 1))

        ' LED照明
        cmbImgSnp02.Items.Clear()
        cmbImgSnp02.Items.Add(New CmbItemList("なし", 0))
        cmbImgSnp02.Items.Add(New CmbItemList("あり", 1))

        ' 画像取得タイミング
        cmbImgSnp03.Items.Clear()
        cmbImgSnp03.Items.Add(New CmbItemList("すぐに撮影", 0))
        cmbImgSnp03.Items.Add(New CmbItemList("トリガで撮影", 1))

        ' ゲイン
        cmbImgSnp04.Items.Clear()
        cmbImgSnp04.Items.Add(New CmbItemList("なし", 0))
        ' The gain numbers 0, 40, 64 and 96 differ from the positions 0 to 3, so code reading
        ' SelectedIndex gets the position, not the gain.
        cmbImgSnp04.Items.Add(New CmbItemList("小", 40))
        cmbImgSnp04.Items.Add(New CmbItemList("中", 64))
        cmbImgSnp04.Items.Add(New CmbItemList("大", 96))

        ' ラベル
        lblSnpUnit00.Text = "　0～7874(7874)"
        lblSnpUnit01.Text = "　0～255(25)"
        lblSnpUnit02.Text = "　0～10(6)"
        lblSnpUnit03.Text = "　0～255(90)"
        lblSnpUnit04.Text = "　0～99(50)"

        ' スナップ保存ファイル設定の表示
        Call InitImgSnp()

        '---- 画像出力ファイル設定領域 ----
        ' 記録フォーマット
        cmbImgShp00.Items.Clear()
        ' The positions run 0 to 8, but the numbers skip 7 and end with 8 and 15. Position 7 is
        ' BMP with number 8, and position 8 is the raw BMP with number 15. btnRefFile01_Click and
        ' cmdImgExec01_Click select on SelectedIndex, so their cases refer to these positions.
        cmbImgShp00.Items.Add(New CmbItemList("KIM", 0))
        cmbImgShp00.Items.Add(New CmbItemList("TIFFバイナリ", 1))
        cmbImgShp00.Items.Add(New CmbItemList("TIFFバイナリG4圧縮", 2))
        cmbImgShp00.Items.Add(New CmbItemList("TIFFグレースケール", 3))
        cmbImgShp00.Items.Add(New CmbItemList("非圧縮バイナリ", 4))
        cmbImgShp00.Items.Add(New CmbItemList("非圧縮グレースケール", 5))
        cmbImgShp00.Items.Add(New CmbItemList("JPEG", 6))
        cmbImgShp00.Items.Add(New CmbItemList("BMP", 8))
        cmbImgShp00.Items.Add(New CmbItemList("BMP非圧縮未加工", 15))

        ' グレースケール
        cmbImgShp01.Items.Clear()
        cmbImgShp01.Items.Add(New CmbItemList("グレースケール", 8))
        cmbImgShp01.Items.Add(New CmbItemList("白黒", 1))

        ' イメージ反転
        cmbImgShp02.Items.Clear()
        ' These entries are plain strings rather than CmbItemList, so only the selected position
        ' identifies the flip choice.
        cmbImgShp02.Items.Add("なし")
        cmbImgShp02.Items.Add("上下反転")
        cmbImgShp02.Items.Add("左右反転")

        ' 回転方向
        cmbImgShp03.Items.Clear()
        cmbImgShp03.Items.Add(New CmbItemList("なし", 0))
        cmbImgShp03.Items.Add(New CmbItemList("右９０度", 1))
        cmbImgShp03.Items.Add(New CmbItemList("１８０度(上下反転)", 2))
        cmbImgShp03.Items.Add(New CmbItemList("左９０度", 3))

        ' ぼかし
        cmbImgShp04.Items.Clear()
        cmbImgShp04.Items.Add(New CmbItemList("なし", 0))
        cmbImgShp04.Items.Add(New CmbItemList("あり", 1))

        ' 光沢補正
        cmbImgShp05.Items.Clear()
        cmbImgShp05.Items.Add(New CmbItemList("なし", 0))
        cmbImgShp05.Items.Add(New CmbItemList("あり", 1))

        ' 無限遠フィルタ
        cmbImgShp06.Items.Clear()
        cmbImgShp06.Items.Add(New CmbItemList("使用しない", 0))
        cmbImgShp06.Items.Add(New CmbItemList("使用する", 1))

        ' ヒストグラムストレッチ
        cmbImgShp07.Items.Clear()
        cmbImgShp07.Items.Add(New CmbItemList("使用しない", 0))
        cmbImgShp07.Items.Add(New CmbItemList("使用する", 1))

        ' 送信プロトコル
        cmbImgShp08.Items.Clear()
        ' This list holds a single item, and its number is 2.
        cmbImgShp08.Items.Add(New CmbItemList("なし", 2))

        ' ピクセル送信
        cmbImgShp09.Items.Clear()
        cmbImgShp09.Items.Add(New CmbItemList("全ピクセル", 1))
        cmbImgShp09.Items.Add(New CmbItemList("２ピクセルごと", 2))
        cmbImgShp09.Items.Add(New CmbItemList("３ピクセルごと", 3))

        ' ヒストグラム送信
        cmbImgShp10.Items.Clear()
        cmbImgShp10.Items.Add(New CmbItemList("なし", 0))
        cmbImgShp10.Items.Add(New CmbItemList("あり", 1))

        ' ノイズ低減
        cmbImgShp11.Items.Clear()
        cmbImgShp11.Items.Add(New CmbItemList("なし", 0))
        cmbImgShp11.Items.Add(New CmbItemList("あり", 1))

        ' ラベル
        lblShpUnit00.Text = "　0～100(50)"
        lblShpUnit01.Text = "　0～1000(0)"
        lblShpUnit02.Text = "　0～24(0)"
        lblShpUnit03.Text = "　0～255(0)"
        lblShpUnit04.Text = "　0～843"
        lblShpUnit05.Text = "　0～843"
        lblShpUnit06.Text = "　0～639"
        lblShpUnit07.Text = "　0～639"
        lblShpUnit08.Text = "　0～238"

        ' 画像出力設定の表示
        Call InitImgShp()

        ' 各種フォルダ設定
        gStrIniFolderName = Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\diBar2D\"
        gStrCurrentFolder = Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\diBar2D\"
        ' Only the current folder is created, but it is the same path as the INI folder, so the
        ' INI file's folder exists afterwards as well.
        If (Directory.Exists(gStrCurrentFolder) = False) Then
            Directory.CreateDirectory(gStrCurrentFolder)
        End If

        ' INIファイルの設定項目読み込み
        gStrIniFileName = gStrIniFolderName & "diBar2D_WIN.ini"
        If (File.Exists(gStrIniFileName)) Then
            ' The save and open handlers store the full path from the dialog under the FILENAME /
            ' IMGS_FILE key. The last settings file is therefore reloaded only when the INI file
            ' exists and the key is not empty.
            wStrIniFileName = GetINIValue("FILENAME", "IMGS_FILE", gStrIniFileName)
            If (Not String.IsNullOrEmpty(wStrIniFileName)) Then
                Call ReadImgsFile(wStrIniFileName)
            End If
        End If

        ' オプション設定読み込み
        Call InitAndReadOption()

    End Sub

    ''' <summary>
    ''' ファイル＞開くメニュークリック処理
    ''' </summary>
    Private Sub mnuItemOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuItemOpen.Click

        ' ダイアログオープン時の初期設定
        dlgFileOpen.Title = "設定ファイルを開く"
        dlgFileOpen.InitialDirectory = gStrCurrentFolder
        dlgFileOpen.FileName = gStrImgsFileName
        dlgFileOpen.Filter = "設定ファイル|*.imgs"

        ' ダイアログオープン処理
        If (dlgFileOpen.ShowDialog() = Windows.Forms.DialogResult.OK) Then

            ' 設定ファイル読込
            If (ReadImgsFile(dlgFileOpen.FileName) = True) Then
                ' INIファイルのファイル名項目書き込み
                SetINIValue(dlgFileOpen.FileName, "FILENAME", "IMGS_FILE", gStrIniFileName)
            End If
        End If

    End Sub

    ''' <summary>
    ''' ファイル＞上書き保存メニュークリック処理
    ''' </summary>
    Private Sub mnuItemSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuItemSave.Click

        ' Stays False when a save dialog is cancelled, so nothing is written and the INI file is
        ' left as it was.
        Dim wBlnFlg As Boolean
        Dim wStrImgsFname As String

        ' 変数初期化
        wStrImgsFname = ""

        ' データチェック
        If (chkImgSnpData() = False) Then
            Exit Sub
        End If
        ' データチェック
        If (chkImgShpData() = False) Then
            Exit Sub
        End If

        ' -------- 同名ファイルへの保存処理 --------
        wBlnFlg = False
        ' There are three cases. With no current file name, the user picks a file in the current
        ' folder. If the current folder is gone, the user picks one starting in the INI folder.
        ' Otherwise the file is written straight to folder plus name, for example "...\diBar2D\"
        ' and "a.imgs" give "...\diBar2D\a.imgs". That last case needs the folder to end with a
        ' separator and the name to carry no path.
        If (String.IsNullOrEmpty(gStrImgsFileName)) Then
            ' ダイアログオープン時の初期設定
            dlgFileSave.Title = "設定ファイルの保存"
            dlgFileSave.InitialDirectory = gStrCurrentFolder
            dlgFileSave.FileName = ""
            dlgFileSave.Filter = "設定ファイル|*.imgs"

            ' 保存ダイアログ表示
            If (dlgFileSave.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                wStrImgsFname = dlgFileSave.FileName
                wBlnFlg = True
            End If
        ElseIf (Not System.IO.Directory.Exists(gStrCurrentFolder)) Then
            ' ダイアログオープン時の初期設定
            dlgFileSave.Title = "設定ファイルの保存"
            dlgFileSave.InitialDirectory = gStrIniFolderName
            dlgFileSave.FileName = ""
            dlgFileSave.Filter = "設定ファイル|*.imgs"

            ' 保存ダイアログ表示
            If (dlgFileSave.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                wStrImgsFname = dlgFileSave.FileName
                wBlnFlg = True
            End If
        Else
            wStrImgsFname = gStrCurrentFolder & gStrImgsFileName
            wBlnFlg = True
        End If
        If (wBlnFlg = True) Then
            ' 設定ファイルに書き込む
            If (WriteImgsFile(wStrImgsFname) = True) Then
                ' INIファイルのファイル名項目書き込み
                SetINIValue(wStrImgsFname, "FILENAME", "IMGS_FILE", gStrIniFileName)
            End If
        End If

    End Sub

    ''' <summary>
    ''' ファイル＞名前を付けて保存メニュークリック処理
    ''' </summary>
    Private Sub mnuItemSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuItemSaveAs.Click

        ' ダイアログオープン時の初期設定
        dlgFileSave.Title = "設定ファイルの保存"
        ' Falls back to the INI folder when the remembered folder no longer exists, and offers the
        ' current name as the default file name.
        If (System.IO.Directory.Exists(gStrCurrentFolder)) Then
            dlgFileSave.InitialDirectory = gStrCurrentFolder
        Else
            dlgFileSave.InitialDirectory = gStrIniFolderName
        End If
        dlgFileSave.FileName = gStrImgsFileName
        dlgFileSave.Filter = "設定ファイル|*.imgs"

        ' 保存ダイアログ表示
        If (dlgFileSave.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            ' 設定ファイルに書き込む
            If (WriteImgsFile(dlgFileSave.FileName) = True) Then
                ' INIファイルのImgsファイル名項目書き込み
                SetINIValue(dlgFileSave.FileName, "FILENAME", "IMGS_FILE", gStrIniFileName)
            End If
        End If

    End Sub

    ''' <summary>
    ''' ファイル＞終了メニュークリック処理
    ''' </summary>
    Private Sub mnuItemEndProc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuItemEndProc.Click

        ' メインフォームを閉じる
        Me.Close()

        ' プログラム終了
        End

    End Sub

    ''' <summary>
    ''' ツール＞オプション設定メニュークリック処理
    ''' </summary>
    Private Sub mnuItemOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuItemOption.Click

        ' オプション設定画面を起動
        frmOption.ShowDialog()

    End Sub

    ''' <summary>
    ''' ヘルプ＞バージョン情報表示メニュークリック処理
    ''' </summary>
    Private Sub mnuItemVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuItemVersion.Click

        ' バージョン情報画面を起動
        frmVersion.Show()

    End Sub

    ''' <summary>
    ''' フォーカス取得時に選択状態とする
    ''' </summary>
    Private Sub txtDatValue_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtImgSnp00.GotFocus, txtImgSnp01.GotFocus, txtImgSnp03.GotFocus, txtImgSnp02.GotFocus, _
            txtImgShp00.GotFocus, txtImgShp01.GotFocus, txtImgShp03.GotFocus, txtImgShp02.GotFocus, txtImgShp04.GotFocus, _
            txtImgShp05.GotFocus, txtImgShp07.GotFocus, txtImgShp06.GotFocus, txtImgShp08.GotFocus, txtImageFile01.GotFocus

        ' One handler serves every listed box. sender is the box that got focus, and selecting all
        ' its text lets typing replace the old value.
        Dim wTextbox As TextBox = sender

        wTextbox.SelectAll()

    End Sub

    ''' <summary>
    ''' データに数字（１桁以上）以外の文字が入力された場合に、直前の値に復元する
    ''' </summary>
    Private Sub txtDatValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtImgSnp00.TextChanged, txtImgSnp01.TextChanged, txtImgSnp03.TextChanged, txtImgSnp02.TextChanged, _
            txtImgShp00.TextChanged, txtImgShp01.TextChanged, txtImgShp03.TextChanged, txtImgShp02.TextChanged, txtImgShp04.TextChanged, _
            txtImgShp05.TextChanged, txtImgShp07.TextChanged, txtImgShp06.TextChanged, txtImgShp08.TextChanged

        ' Shares the focus handler's box list except txtImageFile01, so the file path box is not
        ' held to digits.
        Dim wTextbox As TextBox = sender
        ' Text shorter than the minimum length 1, an empty box, is accepted and stays empty. Only
        ' a non-digit puts back the last accepted text.
        Call TextBoxInputCheck(wTextbox, 1, True)

    End Sub

    ''' <summary>
    ''' 実行ボタンクリック時処理（２Ｄイメージスナップタブ）
    ''' </summary>
    Private Sub cmdImgExec00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImgExec00.Click

        Dim wStrSendStr As String
        Dim wIntRet As Integer

        ' ターミナル画面がない場合にはエラー
        If (gIntActivePortIndex < 0 Or gIntActivePortIndex > 2) Then
            MessageBox.Show("スキャナが接続されていません。", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If (IsNothing(gFrmTerminal(gIntActivePortIndex)) = True) Then
            ' ターミナル画面がない場合にはエラー
            MessageBox.Show("当該スキャナのターミナル画面が表示されていません。", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If (gFrmTerminal(gIntActivePortIndex).IsDisposed Or gFrmTerminal(gIntActivePortIndex).Visible = False) Then
            ' ターミナル画面がない場合にはエラー
            MessageBox.Show("当該スキャナのターミナル画面が表示されていません。", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' データチェック
        If (chkImgSnpData() = False) Then
            Exit Sub
        End If

        ' コマンド編集
        wStrSendStr = MakeImgSnpCommand()

        ' タイマーを無効にする
        gFrmTerminal(gIntActivePortIndex).timerRecv.Enabled = False

        ' コマンドの送信
        wIntRet = vbWelHwCom_CmndSend(gTypComInf(gIntActivePortIndex).ComID, wStrSendStr)
        If (gTypOption.LogFile = True) Then
            WriteLogFile(eCommDirect.Send, gIntActivePortIndex, wIntRet, wStrSendStr)
        End If

        ' エラーチェック処理
        If (wIntRet < 0) Then
            gFrmTerminal(gIntActivePortIndex).timerRecv.Enabled = True
            DllErrMessage(wIntRet)
            Exit Sub
        End If
        ' 応答受信タイマー有効
        timerAnsRecv.Enabled = True
        gImgWaiting = eImgWait.NoWait

        ' 受信中プログレスバーを表示する
        frmProgress.ComSettingNo = -1
        ' Position 1 of cmbImgSnp03 is the trigger-capture choice, so the message tells the user
        ' to press the trigger.
        If (cmbImgSnp03.SelectedIndex = 1) Then
            frmProgress.lblMessage.Text = "トリガボタンを押してください"
        Else
            frmProgress.lblMessage.Text = "しばらくお待ちください"
        End If
        ' Shown modeless so this handler returns and the timer ticks can run.
        frmProgress.Show()

    End Sub

    ''' <summary>
    ''' キャンセルボタンクリック時処理（２Ｄイメージスナップタブ）
    ''' </summary>
    Private Sub cmdCancel00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel00.Click

        ' スナップ設定を初期表示にする
        Call InitImgSnp()

    End Sub

    ''' <summary>
    ''' 実行ボタンクリック時処理（ＰＣイメージ取込タブ）
    ''' </summary>
    Private Sub cmdImgExec01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImgExec01.Click

        Dim wIntRet As Integer
        Dim wStrSendStr As String
        Dim wStrRecvBuff As String = ""
        Dim wStrImgFileName As String

        ' ターミナル画面がない場合にはエラー
        If (gIntActivePortIndex < 0 Or gIntActivePortIndex > 2) Then
            MessageBox.Show("スキャナが接続されていません。", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If (IsNothing(gFrmTerminal(gIntActivePortIndex)) = True) Then
            ' ターミナル画面がない場合にはエラー
            MessageBox.Show("当該スキャナのターミナル画面が表示されていません。", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If (gFrmTerminal(gIntActivePortIndex).IsDisposed Or gFrmTerminal(gIntActivePortIndex).Visible = False) Then
            ' ターミナル画面がない場合にはエラー
            MessageBox.Show("当該スキャナのターミナル画面が表示されていません。", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' データチェック
        If (chkImgShpData() = False) Then
            Exit Sub
        End If

        ' コマンド編集
        wStrSendStr = MakeImgShpCommand()
        ' The target file name is built from the path box and the format position, not the
        ' format's item number.
        wStrImgFileName = GetImgFileName(txtImageFile01.Text, cmbImgShp00.SelectedIndex)

        ' タイマーを無効にする
        gFrmTerminal(gIntActivePortIndex).timerRecv.Enabled = False

        ' コマンドの送信
        wIntRet = vbWelHwCom_CmndSend(gTypComInf(gIntActivePortIndex).ComID, wStrSendStr)
        If (gTypOption.LogFile = True) Then
            WriteLogFile(eCommDirect.Send, gIntActivePortIndex, wIntRet, wStrSendStr)
        End If

        ' エラーチェック処理
        If (wIntRet < 0) Then
            gFrmTerminal(gIntActivePortIndex).timerRecv.Enabled = True
            DllErrMessage(wIntRet)
            Exit Sub
        End If

        ' 応答受信タイマー無効
        timerAnsRecv.Enabled = False
        gImgWaiting = eImgWait.Waiting

        ' 受信中プログレスバーを表示する
        frmProgress.ComSettingNo = gIntActivePortIndex
        frmProgress.lblMessage.Text = "画像ファイル受信中"
        frmProgress.Show(True)

        ' イメージ受信コマンド
        wIntRet = vbWelHwCom_ImageRecv(gTypComInf(gIntActivePortIndex).ComID, wStrImgFileName, wStrRecvBuff, 2048, 2)
        If (gTypOption.LogFile = True) Then
            WriteLogFile(eCommDirect.Recv, gIntActivePortIndex, wIntRet, wStrRecvBuff)
        End If

        ' 受信中プログレスバーを閉じる
        frmProgress.Close()
        ' The waiting flag is cleared before the connection checks below.
        gImgWaiting = eImgWait.NoWait

        ' スキャナ接続が外れていた場合
        If (gIntActivePortIndex = -1) Then
            Exit Sub
        End If
        If (gTypComInf(gIntActivePortIndex).ComID < 0) Then
            Exit Sub
        End If

        ' 応答コード・結果コードチェック処理
        If (wIntRet < 0) Then
            ' スキャナから応答があり、エラー
            DllErrMessage(wIntRet)
        Else
            ' 応答コード・結果コードチェック処理
            If CheckResponse(wStrRecvBuff, wIntRet) = True Then
                ' 正常終了
                If (chkImageDisp01.Checked = True) Then
                    ' 画像の表示
                    Select Case cmbImgShp00.SelectedIndex
                        Case 1, 2, 3, 6, 7
                            ' The viewer is closed before its file name is set, so a window
                            ' already open is shown again with the new image.
                            Call frmPicture.Close()
                            frmPicture.ImgFileName = wStrImgFileName
                            frmPicture.Show()
                        Case 4, 5
                            MessageBox.Show("画像ファイル受信完了", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Case Else
                            MessageBox.Show("画像ファイル受信完了", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Select
                Else
                    MessageBox.Show("画像ファイル受信完了", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If

        ' タイマーを有効にする
        gFrmTerminal(gIntActivePortIndex).timerRecv.Enabled = True

    End Sub

    ''' <summary>
    ''' キャンセルボタンクリック時処理（ＰＣイメージ取込タブ）
    ''' </summary>
    Private Sub cmdCancel01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel01.Click

        ' 画像出力設定を初期表示にする
        Call InitImgShp()

    End Sub

    ''' <summary>
    ''' 画像保存ファイルパス参照ボタンクリック時処理（ＰＣイメージ取込タブ）
    ''' </summary>
    Private Sub btnRefFile01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefFile01.Click

        Dim wStrFileName As String
        Dim wStrFileDir As String

        ' ダイアログオープン時の初期設定
        dlgFileSave.Title = "保存ファイル名"
        ' The trimmed path is split into folder and name. For "C:\img\a.tif" this gives "C:\img"
        ' and "a.tif". A bare "a.tif" yields an empty folder, which fails Directory.Exists, so the
        ' dialog starts in the INI folder but keeps the name.
        If (Not String.IsNullOrEmpty(txtImageFile01.Text.Trim())) Then
            wStrFileDir = Path.GetDirectoryName(txtImageFile01.Text.Trim())
            wStrFileName = Path.GetFileName(txtImageFile01.Text.Trim())
            If (Directory.Exists(wStrFileDir)) Then
                dlgFileSave.InitialDirectory = wStrFileDir
            Else
                dlgFileSave.InitialDirectory = gStrIniFolderName
            End If
            dlgFileSave.FileName = wStrFileName
        Else
            dlgFileSave.InitialDirectory = gStrIniFolderName
            dlgFileSave.FileName = ""
        End If
        ' Positions 7 and 8 are the two BMP entries. With no selection (-1) no case matches, and
        ' the filter stays as last set on dlgFileSave.
        Select Case cmbImgShp00.SelectedIndex
            Case 0
                dlgFileSave.Filter = "KIM|*.kim|すべてのファイル|*.*"
            Case 1, 2, 3, 4, 5
                dlgFileSave.Filter = "TIFF|*.tif|すべてのファイル|*.*"
            Case 6
                dlgFileSave.Filter = "JPEG|*.jpg|すべてのファイル|*.*"
            Case 7, 8
                dlgFileSave.Filter = "BMP|*.bmp|すべてのファイル|*.*"
        End Select

        ' 保存ダイアログ表示
        If (dlgFileSave.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            ' テキストボックスにファイルパスをセット
            txtImageFile01.Text = dlgFileSave.FileName
        End If

    End Sub

    ''' <summary>
    ''' スキャナ通信設定ボタンクリック時処理（共通）
    ''' </summary>
    Private Sub btnComSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnComSetting00.Click, btnComSetting02.Click, btnComSetting01.Click

        Dim wBtn As Button = sender
        ' "btnComSetting" is 13 characters long, so the two characters after it give the port
        ' number. For example, btnComSetting02 gives "02", which parses to 2. Renaming a button
        ' breaks this parse.
        Dim wStrTagNo As String = wBtn.Name.Substring(13, 2)
        Dim wIntComSettingNo As Integer = Integer.Parse(wStrTagNo)

        ' 情報セット
        If (gTypComInf(wIntComSettingNo).ComID < 0) Then
            ' 接続設定
            frmComSetting.ComSettingNo = wIntComSettingNo
            frmComSetting.ShowDialog()
            If (gTypComInf(wIntComSettingNo).ComID < 0) Then
                Exit Sub
            End If
            wBtn.Text = gTypComInf(wIntComSettingNo).PortDevName
            ' Any earlier terminal for this port is disposed before a new one is created, so each
            ' port has at most one terminal form here.
            If (IsNothing(gFrmTerminal(wIntComSettingNo)) = False) Then
                gFrmTerminal(wIntComSettingNo).Dispose()
                gFrmTerminal(wIntComSettingNo) = Nothing
            End If
            gFrmTerminal(wIntComSettingNo) = New frmTerminal
            gFrmTerminal(wIntComSettingNo).ComSettingNo = wIntComSettingNo

            If (gTypOption.TermWindowStateMin = True) Then
                gFrmTerminal(wIntComSettingNo).WindowState = FormWindowState.Minimized
            Else
                gFrmTerminal(wIntComSettingNo).WindowState = FormWindowState.Normal
            End If
            gFrmTerminal(wIntComSettingNo).Show()
        Else
            ' ターミナル画面を表示する
            gFrmTerminal(wIntComSettingNo).WindowState = FormWindowState.Normal
            gFrmTerminal(wIntComSettingNo).Activate()
        End If
        ' All three buttons go back to normal color, and the chosen one turns red to show it is
        ' now the active port. This runs for a new connection and for an existing one, but not
        ' after a cancelled dialog.
        btnComSetting00.ForeColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.ControlText)
        btnComSetting01.ForeColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.ControlText)
        btnComSetting02.ForeColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.ControlText)
        wBtn.ForeColor = System.Drawing.Color.Red
        gIntActivePortIndex = wIntComSettingNo

    End Sub

    ''' <summary>
    ''' コマンド応答受信タイマーイベント処理
    ''' </summary>
    Private Sub timerAnsRecv_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timerAnsRecv.Tick

        Dim wIntRet As Integer
        Dim wStrRecvBuff As String = ""

        ' タイマー無効とする
        timerAnsRecv.Enabled = False

        ' 中止チェック
        If (gImgWaiting = eImgWait.Stopped) Then
            frmProgress.Close()
            MessageBox.Show("トリガ待ちが中止されました。" & _
                          Environment.NewLine & "トリガをOFFにしてください。" & Environment.NewLine & Environment.NewLine & _
                          "当該機器のポートも閉じますので、再開する場合は再接続を行ってください。", _
                          My.Application.Info.Title, _
                       MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' gTerminalClose is assigned before the terminal is closed, so it already holds
            ' ProgramRequest during that close.
            gTerminalClose = eCloseReason.ProgramRequest
            gFrmTerminal(gIntActivePortIndex).Close()
            gImgWaiting = eImgWait.NoWait
            Exit Sub
        End If

        ' 応答データの受信チェック
        If (WelHwComDll.WelHwCom_RecvChk(gTypComInf(gIntActivePortIndex).ComID) <= 0) Then
            ' 応答受信タイマー有効
            timerAnsRecv.Enabled = True
            Exit Sub
        End If

        ' 応答データの受信
        wIntRet = vbWelHwCom_ResponseRecv(gTypComInf(gIntActivePortIndex).ComID, wStrRecvBuff, 2048)
        If (gTypOption.LogFile = True) Then
            WriteLogFile(eCommDirect.Recv, gIntActivePortIndex, wIntRet, wStrRecvBuff)
        End If

        ' 受信中プログレスバーを閉じる
        frmProgress.Close()

        ' スキャナ接続が外れていた場合
        If (gIntActivePortIndex = -1) Then
            Exit Sub
        End If
        If (gTypComInf(gIntActivePortIndex).ComID < 0) Then
            Exit Sub
        End If

        ' 応答コード・結果コードチェック処理
        If (wIntRet < 0) Then
            Call DllErrMessage(wIntRet)
        Else
            ' 応答コード・結果コードチェック処理
            If CheckResponse(wStrRecvBuff, wIntRet) = True Then
                ' 正常終了
                MessageBox.Show("コマンド送信完了", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

        ' タイマーを有効にする
        gFrmTerminal(gIntActivePortIndex).timerRecv.Enabled = True

    End Sub

End Class
