''' <summary>
''' Helper routines shared by the forms: reading and writing keys in a Shift_JIS INI file, loading
''' and saving the three option flags through those routines, reverting non-numeric text box input,
''' appending a communication log line, checking the final status character of a scanner reply, and
''' building a received image file name. GetINIValue and SetINIValue read the whole file on every
''' call, and SetINIValue rewrites it in full. The option, log and response routines work on the
''' globals declared in GblComm.
''' </summary>
Module GblComFunc

    '-------------------------------------------------------------------------------
    '   INIファイルの項目読み込み（ファイル・セクション・キーがなければ空文字）
    '-------------------------------------------------------------------------------
    Public Function GetINIValue(ByVal strKey As String, ByVal strSection As String, ByVal strFileName As String) As String
        Dim wStrSection As String = ""
        Dim wIntPos As Integer

        If File.Exists(strFileName) = False Then
            Return ""
        End If
        For Each wStrLine As String In File.ReadAllLines(strFileName, System.Text.Encoding.GetEncoding("shift_jis"))
            wStrLine = wStrLine.Trim
            ' A line with no '=', or with '=' first, has no key and is skipped. The first matching
            ' key in a matching section wins, so "LogFile = 1" under [option] returns 1 for
            ' LOGFILE.
            wIntPos = wStrLine.IndexOf("="c)
            If wStrLine.StartsWith("[") And wStrLine.EndsWith("]") Then
                ' セクション名
                wStrSection = wStrLine.Substring(1, wStrLine.Length - 2).Trim
            ElseIf wIntPos > 0 AndAlso String.Equals(wStrSection, strSection, StringComparison.OrdinalIgnoreCase) _
                   AndAlso String.Equals(wStrLine.Substring(0, wIntPos).Trim, strKey, StringComparison.OrdinalIgnoreCase) Then
                ' キー=値
                Return wStrLine.Substring(wIntPos + 1).Trim
            End If
        Next
        Return ""
    End Function

    '-------------------------------------------------------------------------------
    '   INIファイルの項目書き込み（ファイル・セクション・キーがなければ作成し、他の行は残す）
    '-------------------------------------------------------------------------------
    Public Sub SetINIValue(ByVal strValue As String, ByVal strKey As String, ByVal strSection As String, ByVal strFileName As String)
        Dim wLines As New List(Of String)
        Dim wIntInsert As Integer = -1          ' セクション内の追加位置（-1：セクションなし）
        Dim wBolInSection As Boolean = False
        Dim wStrLine As String
        Dim wIntPos As Integer

        If File.Exists(strFileName) Then
            wLines.AddRange(File.ReadAllLines(strFileName, System.Text.Encoding.GetEncoding("shift_jis")))
        End If
        ' wIntInsert holds the add position. It starts right after the header and moves past each
        ' non-blank line of the matched section, so trailing blank lines stay below a new key. The
        ' value -2 marks a replaced key.
        For index As Integer = 0 To wLines.Count - 1
            wStrLine = wLines(index).Trim
            wIntPos = wStrLine.IndexOf("="c)
            If wStrLine.StartsWith("[") And wStrLine.EndsWith("]") Then
                wBolInSection = String.Equals(wStrLine.Substring(1, wStrLine.Length - 2).Trim, strSection, StringComparison.OrdinalIgnoreCase)
                If wBolInSection Then wIntInsert = index + 1
            ElseIf wBolInSection AndAlso wIntPos > 0 _
                   AndAlso String.Equals(wStrLine.Substring(0, wIntPos).Trim, strKey, StringComparison.OrdinalIgnoreCase) Then
                ' 既存のキーを書き換える
                wLines(index) = strKey & "=" & strValue
                ' The replaced line takes strKey's own casing and loses any spacing around '='.
                ' Later duplicates of the key are left as they are.
                wIntInsert = -2
                Exit For
            ElseIf wBolInSection AndAlso wStrLine <> "" Then
                wIntInsert = index + 1
            End If
        Next
        ' Take the lines [OPTION], LOGFILE=1, a blank line and [X], and add TERMMIN. The position
        ' moves from 1 to 2, so TERMMIN lands before the blank line. With no [OPTION] header at
        ' all, both the header and the key go at the end.
        If wIntInsert = -1 Then
            ' セクションを追加する
            wLines.Add("[" & strSection & "]")
            wLines.Add(strKey & "=" & strValue)
        ElseIf wIntInsert >= 0 Then
            ' セクションの最後にキーを追加する
            wLines.Insert(wIntInsert, strKey & "=" & strValue)
        End If
        ' Writing the full list creates the file when it was missing, and unrelated lines are kept
        ' exactly as they were read.
        File.WriteAllLines(strFileName, wLines, System.Text.Encoding.GetEncoding("shift_jis"))
    End Sub

    '-------------------------------------------------------------------------------
    '   オプション設定の初期化と読み込み
    '-------------------------------------------------------------------------------
    Public Sub InitAndReadOption()
        ' 項目がなければ False（ログなし・通常表示・最新のみ表示）
        gTypOption.LogFile = (GetINIValue("LOGFILE", "OPTION", gStrIniFileName) = "1")
        ' Values come back trimmed, so only 1 sets a flag. A value of 0, any other text or a
        ' missing key gives False.
        gTypOption.TermWindowStateMin = (GetINIValue("TERMMIN", "OPTION", gStrIniFileName) = "1")
        gTypOption.ResponseMultiLine = (GetINIValue("MULTILINE", "OPTION", gStrIniFileName) = "1")
    End Sub

    '-------------------------------------------------------------------------------
    '   オプション設定の書き込み
    '-------------------------------------------------------------------------------
    Public Sub WriteOption()
        ' Each call rewrites the file. The first call adds [OPTION] when it is absent, and the
        ' next two then find it.
        SetINIValue(If(gTypOption.LogFile, "1", "0"), "LOGFILE", "OPTION", gStrIniFileName)
        SetINIValue(If(gTypOption.TermWindowStateMin, "1", "0"), "TERMMIN", "OPTION", gStrIniFileName)
        SetINIValue(If(gTypOption.ResponseMultiLine, "1", "0"), "MULTILINE", "OPTION", gStrIniFileName)
    End Sub

    '-------------------------------------------------------------------------------
    '   数値入力チェック（数字以外が入力された場合は直前の値に戻す）
    '-------------------------------------------------------------------------------
    Public Sub TextBoxInputCheck(ByVal txtBox As TextBox, ByVal intLenMin As Integer, ByVal bolIsNum As Boolean)
        ' 最小桁数に満たない入力（空欄）はチェックせずに受け付ける
        If bolIsNum And txtBox.Text.Length >= intLenMin And txtBox.Text Like "*[!0-9]*" Then
            ' Like matches text that holds any non-digit. With Tag 12 and text 12a, the box
            ' reverts to 12 with the caret after the 2. Setting Text raises TextChanged again, and
            ' the restored text then passes the check.
            txtBox.Text = CStr(txtBox.Tag)
            txtBox.SelectionStart = txtBox.Text.Length
        Else
            ' 受け付けた値を保持する
            txtBox.Tag = txtBox.Text
        End If
    End Sub

    '-------------------------------------------------------------------------------
    '   通信ログファイル書き込み
    '-------------------------------------------------------------------------------
    Public Sub WriteLogFile(ByVal direction As eCommDirect, ByVal intPortIndex As Integer, ByVal intRetCode As Integer, ByVal strData As String)
        Dim wStrLine As String

        wStrLine = Now.ToString("yyyy/MM/dd HH:mm:ss") & vbTab & If(direction = eCommDirect.Send, "送信", "受信") & vbTab &
                   gTypComInf(intPortIndex).PortDevName & vbTab & intRetCode.ToString & vbTab & strData & vbCrLf
        File.AppendAllText(gStrIniFolderName & "diBar2D_Log.log", wStrLine, System.Text.Encoding.GetEncoding("shift_jis"))
    End Sub

    '-------------------------------------------------------------------------------
    '   応答の状態文字チェック（ACK：正常、ENQ・NAK・なし：警告表示）
    '-------------------------------------------------------------------------------
    Public Function CheckResponse(ByVal strRecvBuff As String, ByVal intRecvLen As Integer) As Boolean
        Dim wStrMsg As String

        ' The status is the last of the first intRecvLen characters. A 4-character reply ending in
        ' ACK with length 4 returns True, while a length of 0 gives an empty string and falls to
        ' Case Else.
        Select Case Right(Left(strRecvBuff, intRecvLen), 1)
            Case ChrW(6)
                Return True
            Case ChrW(5)
                wStrMsg = "スキャナが受け付けないコマンドです。(ENQ)"
            Case ChrW(21)
                wStrMsg = "設定値が範囲外です。(NAK)"
            Case Else
                wStrMsg = "スキャナの応答が不正です。"
        End Select
        ' Each non-ACK result shows its warning here before returning False.
        MessageBox.Show(wStrMsg, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Return False
    End Function

    '-------------------------------------------------------------------------------
    '   受信画像ファイル名の作成（&D：日付、&T：時刻、拡張子はフォーマットの位置による）
    '-------------------------------------------------------------------------------
    Public Function GetImgFileName(ByVal strFileName As String, ByVal intFormatIndex As Integer) As String
        Dim wDtNow As DateTime = Now
        Dim wStrExt As String

        ' The index is the list position, not the item value. Positions 7 and 8, and any other
        ' unlisted index, give .bmp.
        Select Case intFormatIndex
            Case 0
                wStrExt = ".kim"
            Case 1, 2, 3, 4, 5
                wStrExt = ".tif"
            Case 6
                wStrExt = ".jpg"
            Case Else
                wStrExt = ".bmp"
        End Select
        ' Now was read once, so both tokens share one moment, and Replace is case-sensitive.
        ' ChangeExtension swaps any existing extension, so scan_&T.txt at position 6 becomes scan_
        ' followed by six time digits and .jpg.
        strFileName = strFileName.Trim.Replace("&D", wDtNow.ToString("yyyyMMdd")).Replace("&T", wDtNow.ToString("HHmmss"))
        Return Path.ChangeExtension(strFileName, wStrExt)
    End Function

End Module
