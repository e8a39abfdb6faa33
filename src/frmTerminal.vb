''' <summary>
''' Runs a terminal for one scanner slot: it sends typed commands over the slot's open port, polls
''' for replies on a timer and shows them with control characters spelled out. ComSettingNo must be
''' set before the form loads, because loading, sending, receiving and closing all index gTypComInf
''' with it. CmndRecvMode becomes the waiting state after a send that succeeds, and returns to none
''' when a reply is read or receiving is stopped. Closing the window closes the port, resets the
''' slot and restores the slot's button on the main form. The confirmation is skipped when
''' gTerminalClose says the program asked for the close.
''' </summary>
Public Class frmTerminal
    '*******************************************************************************************************
    ' パブリック変数定義
    '*******************************************************************************************************
    Public ComSettingNo As Integer                  ' スキャナ番号
    Friend CmndRecvMode As EN_CMND_STS              ' コマンド応答待ち状態

    '*******************************************************************************************************
    ' プライベート変数定義
    '*******************************************************************************************************
    ' 制御文字(00h～1Fh)の表示名
    Private ReadOnly pStrCtrlName() As String = {"NUL", "SOH", "STX", "ETX", "EOT", "ENQ", "ACK", "BEL", "BS", "TAB", "LF", "VT", "FF", "CR", "SO", "SI", _
                                                 "DLE", "DC1", "DC2", "DC3", "DC4", "NAK", "SYN", "ETB", "CAN", "EM", "SUB", "ESC", "FS", "GS", "RS", "US"}

    '-------------------------------------------------------------------------------
    '　フォームロード
    '-------------------------------------------------------------------------------
    Private Sub frmTerminal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' フォームタイトル
        Me.Text = "ターミナル(" & gTypComInf(ComSettingNo).PortDevName & ")"
        ' 通信設定の表示
        lblComSetting.Text = gTypComInf(ComSettingNo).ComSetting

        ' Polling starts only after the title and settings are shown. From then on, each tick
        ' checks the port for waiting data.
        timerRecv.Enabled = True                ' 受信タイマースタート
    End Sub

    '-------------------------------------------------------------------------------
    '　フォームクローズ（ポートを閉じてスキャナ番号を未接続に戻す）
    '-------------------------------------------------------------------------------
    Private Sub frmTerminal_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' ユーザー操作で閉じる場合のみ確認する
        If gTerminalClose <> eCloseReason.ProgramRequest Then
            If MessageBox.Show("ポートを閉じて通信を停止します。" & Environment.NewLine & "よろしいですか？", _
                               My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                ' Cancelling keeps the window and the port open, and Exit Sub skips all of the
                ' teardown below.
                e.Cancel = True
                Exit Sub
            End If
        End If

        ' The timer is stopped first, so no tick polls the port after it is closed and the slot is
        ' reset.
        timerRecv.Enabled = False
        WelHwCom_PortClose(gTypComInf(ComSettingNo).ComID)
        ' The slot is reset only after the port is closed, because closing still needs its ComID.
        gTypComInf(ComSettingNo).Init()

        ' メイン画面のスキャナボタンを元に戻す
        With frmMain.gbxScana.Controls("btnComSetting" & ComSettingNo.ToString("00"))
            ' The button is found by name from the slot number in two digits, so slot 3 maps to
            ' btnComSetting03.
            .Text = "開始"
            .ForeColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.ControlText)
        End With
        ' The active index is cleared only when it points at this slot.
        If gIntActivePortIndex = ComSettingNo Then
            gIntActivePortIndex = -1
        End If
        ' Resetting the reason makes the next close by the user ask for confirmation again.
        gTerminalClose = eCloseReason.None
    End Sub

    '-------------------------------------------------------------------------------
    '　コマンド送信
    '-------------------------------------------------------------------------------
    Public Sub SendCommand()
        Dim wIntRet As Integer

        wIntRet = vbWelHwCom_CmndSend(gTypComInf(ComSettingNo).ComID, txtSerialCmnd.Text)
        ' The send is logged with its return code, whether it succeeded or failed.
        If gTypOption.LogFile = True Then
            WriteLogFile(eCommDirect.Send, ComSettingNo, wIntRet, txtSerialCmnd.Text)
        End If

        If wIntRet < 0 Then
            DllErrMessage(wIntRet)
        Else
            ' Only a send that succeeds enters the waiting state. A failed send leaves the
            ' previous state.
            CmndRecvMode = EN_CMND_STS.mRecvWait    ' 応答待ち
        End If
    End Sub

    '-------------------------------------------------------------------------------
    '　受信タイマーイベント
    '-------------------------------------------------------------------------------
    Private Sub timerRecv_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerRecv.Tick
        Dim wIntRet As Integer
        Dim wStrRecvBuff As String = ""
        Dim wStrDisp As String = ""

        ' 受信データのチェック
        If WelHwCom_RecvChk(gTypComInf(ComSettingNo).ComID) <= 0 Then
            ' A result of zero or less means nothing is read on this tick.
            Exit Sub
        End If

        ' 受信データの読み込み
        wIntRet = vbWelHwCom_ResponseRecv(gTypComInf(ComSettingNo).ComID, wStrRecvBuff, 2048)
        If gTypOption.LogFile = True Then
            WriteLogFile(eCommDirect.Recv, ComSettingNo, wIntRet, wStrRecvBuff)
        End If
        ' The wait is cleared once a read is attempted, even if the read fails.
        CmndRecvMode = EN_CMND_STS.mNone
        If wIntRet < 0 Then
            DllErrMessage(wIntRet)
            Exit Sub
        End If

        ' プリフィックス・ポストフィックスを取り除く
        With gTypComInf(ComSettingNo)
            ' Each affix is removed once, and only when it is present and not empty. With prefix
            ' "[" and postfix "]", "[OK]" becomes "OK".
            If .Prefix <> "" AndAlso wStrRecvBuff.StartsWith(.Prefix) Then
                wStrRecvBuff = wStrRecvBuff.Substring(.Prefix.Length)
            End If
            If .Postfix <> "" AndAlso wStrRecvBuff.EndsWith(.Postfix) Then
                wStrRecvBuff = wStrRecvBuff.Substring(0, wStrRecvBuff.Length - .Postfix.Length)
            End If
        End With

        ' 制御文字は<ACK>のように表示する
        For Each wChr As Char In wStrRecvBuff
            ' Codes 0 to 31 index the 32 names in pStrCtrlName, so character 6 shows as <ACK>.
            ' Higher codes are appended unchanged.
            If AscW(wChr) < 32 Then
                wStrDisp &= "<" & pStrCtrlName(AscW(wChr)) & ">"
            Else
                wStrDisp &= wChr
            End If
        Next

        ' 表示
        If gTypOption.ResponseMultiLine = True Then
            ' Multi-line mode keeps a history, with one reply per line. Otherwise each reply
            ' replaces the last.
            txtResponse.AppendText(wStrDisp & Environment.NewLine)
        Else
            txtResponse.Text = wStrDisp
        End If
    End Sub

    '-------------------------------------------------------------------------------
    '　[送信]ボタンクリック
    '-------------------------------------------------------------------------------
    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        SendCommand()
    End Sub

    '-------------------------------------------------------------------------------
    '　[トリガON]・[トリガOFF]ボタンクリック
    '-------------------------------------------------------------------------------
    Private Sub btnTrOnOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrOn.Click, btnTrOff.Click
        Dim wIntRet As Integer

        ' One handler serves both buttons, and the sender decides which trigger call is made.
        If sender Is btnTrOn Then
            wIntRet = WelHwCom_TrgOn(gTypComInf(ComSettingNo).ComID)
        Else
            wIntRet = WelHwCom_TrgOff(gTypComInf(ComSettingNo).ComID)
        End If
        If wIntRet < 0 Then
            DllErrMessage(wIntRet)
        End If
    End Sub

    '-------------------------------------------------------------------------------
    '　[受信停止]ボタンクリック
    '-------------------------------------------------------------------------------
    Private Sub btnRecvStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecvStop.Click
        ' Only the wait state is cleared. The timer keeps polling and still shows any later reply.
        CmndRecvMode = EN_CMND_STS.mNone
    End Sub

    '-------------------------------------------------------------------------------
    '　[通信停止]ボタンクリック
    '-------------------------------------------------------------------------------
    Private Sub btnComStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComStop.Click
        ' Close runs FormClosing, so the confirmation and port teardown apply here too.
        Me.Close()
    End Sub

    '-------------------------------------------------------------------------------
    '　[コマンド実行]メニュークリック
    '-------------------------------------------------------------------------------
    Private Sub mnuItemExec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuItemExec.Click
        Dim wFrmCommand As New frmCommand

        ' The command window works on the same slot, and each click opens another one.
        wFrmCommand.ComSettingNo = ComSettingNo
        wFrmCommand.Show()
    End Sub

End Class
