''' <summary>
''' Declares the state shared across forms: enums for the close reason, the image-wait state and the
''' log direction, the per-slot connection structure and the option flags. It also holds public
''' globals for folder and file names, the active slot, and three-slot arrays of connection data and
''' terminal forms. Slot numbers 0 to 2 index gTypComInf and gFrmTerminal alike. DllErrMessage turns
''' a negative return code from the communication calls into a warning box.
''' </summary>
Module GblComm
    '*******************************************************************************************************
    ' 列挙型定義
    '*******************************************************************************************************
    ' ターミナル画面を閉じる理由
    Public Enum eCloseReason
        None                                    ' ユーザー操作
        ''' <summary>
        ''' gTerminalClose is set to ProgramRequest before the program itself closes a terminal, and
        ''' frmMain_Load resets it to None.
        ''' </summary>
        ProgramRequest                          ' プログラムからの要求（確認なし）
    End Enum

    ' 撮影応答待ち状態
    Public Enum eImgWait
        NoWait                                  ' 待ちなし
        Waiting                                 ' 待ち中
        ''' <summary>
        ''' timerAnsRecv_Tick treats Stopped as a cancelled trigger wait. It closes the progress
        ''' form and the active terminal, then resets the state to NoWait.
        ''' </summary>
        Stopped                                 ' 中止
    End Enum

    ' 通信方向（ログ用）
    Public Enum eCommDirect
        Send                                    ' 送信
        Recv                                    ' 受信
    End Enum

    ' ターミナル画面のコマンド状態
    Public Enum EN_CMND_STS
        mNone                                   ' 待ちなし
        mRecvWait                               ' 応答待ち
    End Enum

    '*******************************************************************************************************
    ' 構造体定義
    '*******************************************************************************************************
    ' スキャナ接続情報
    Public Structure typComInf
        Public ComID As Integer                 ' ComID（-1：未接続）
        Public PortNo As Integer                ' ポート番号
        Public PortDevName As String            ' ポートのデバイス名
        Public Prefix As String                 ' プリフィックス文字
        Public Postfix As String                ' ポストフィックス文字
        Public ComSetting As String             ' 通信設定の表示文字列

        ' 未接続状態に初期化する
        Public Sub Init()
            ' A new typComInf has ComID 0, not -1. Each element must therefore pass through Init
            ' before ComID < 0 can mean not connected, and frmMain_Load does this for every slot.
            ComID = -1
            PortNo = 0
            PortDevName = ""
            Prefix = ""
            Postfix = ""
            ComSetting = ""
        End Sub
    End Structure

    ' オプション設定
    Public Structure typOption
        Public LogFile As Boolean               ' 通信ログを保存する
        Public TermWindowStateMin As Boolean    ' ターミナル画面を最小化で表示する
        Public ResponseMultiLine As Boolean     ' レスポンスを複数行表示する
    End Structure

    '*******************************************************************************************************
    ' グローバル変数定義
    '*******************************************************************************************************
    Public gStrIniFolderName As String          ' INIファイルフォルダ名
    Public gStrIniFileName As String            ' INIファイル名
    Public gStrCurrentFolder As String          ' Imgsファイルフォルダ名
    Public gStrImgsFileName As String           ' Imgsファイル名
    ''' <summary>
    ''' The value -1 means no slot is active. Otherwise it is the slot whose connection button was
    ''' last used.
    ''' </summary>
    Public gIntActivePortIndex As Integer       ' アクティブなスキャナ番号
    Public gTerminalClose As eCloseReason       ' ターミナル画面を閉じる理由
    Public gImgWaiting As eImgWait              ' 撮影応答待ち状態
    Public gTypComInf(2) As typComInf           ' スキャナ接続情報
    Public gFrmTerminal(2) As frmTerminal       ' ターミナル画面
    Public gTypOption As typOption              ' オプション設定

    '-------------------------------------------------------------------------------
    '   DLLエラーメッセージ表示
    '-------------------------------------------------------------------------------
    Public Sub DllErrMessage(ByVal intErrCode As Integer)
        Dim wStrMsg As String

        Select Case intErrCode
            Case -1
                wStrMsg = "ポートが存在しないか、開くことができません。"
            Case -2
                wStrMsg = "ポートは既に開かれています。"
            Case -3
                wStrMsg = "ポートが開かれていません。"
            Case -4
                wStrMsg = "スキャナから応答がありません。"
            Case -5
                wStrMsg = "画像ファイルに書き込めません。"
            Case Else
                wStrMsg = "通信エラーが発生しました。"
        End Select
        ' Codes other than -1 to -5, positive ones included, get the generic text. The code is
        ' appended in parentheses, so -4 ends the message with (-4).
        MessageBox.Show(wStrMsg & "(" & intErrCode.ToString & ")", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

End Module
