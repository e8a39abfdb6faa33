'*******************************************************************************************************
' Stand-in for the scanner maker's WelHwCom.dll and the 2D scanner behind it, neither of which this
' machine has. A scanner stands behind each of the ports that WmiStandIn lists. It answers commands
' as ../shared/scanner-protocol.md sets out, computed from what it is sent: the echo and ACK, ENQ or
' NAK; an IMGSNP with 1T answers once the trigger is on; after an accepted IMGSHP it sends the
' picture of its last IMGSNP, a test pattern of 844 x 640 grey levels cut, thinned, flipped, turned,
' set to the depth and written in the format asked for.
'*******************************************************************************************************
Module WelHwComDll

    Private Const ACK As Char = ChrW(6)
    Private Const ENQ As Char = ChrW(5)
    Private Const NAK As Char = ChrW(21)
    Private Const IMG_WIDTH As Integer = 844
    Private Const IMG_HEIGHT As Integer = 640

    ' 設定文字と範囲（a-b：範囲、a,b：値の列挙）
    Private ReadOnly pSnpRange As Dictionary(Of String, String) = RangeTable("P:0-2 B:0-1 L:0-1 T:0-1 G:0,40,64,96 E:0-7874 D:0-255 U:0-10 W:0-255 %:0-99")
    Private ReadOnly pShpRange As Dictionary(Of String, String) = RangeTable("F:0-6,8,15 D:8,1 I:0-2 IR:0-3 IB:0-1 C:0-1 A:0-1 H:0-1 P:2 S:1-3 V:0-1 IF:0-1 " &
                                                                             "J:0-100 K:0-1000 E:0-24 U:0-255 L:0-843 R:0-843 T:0-639 B:0-639 M:0-238")
    ' 送らなかった設定の値（画像の作成に使うもの）
    Private Const SHP_DEFAULT As String = "6F8D0I0IR1S50J0L843R0T639B"

    ' ComIDごとのスキャナ
    Private Class Scanner
        Public PortNo As Integer
        Public PortSetting() As Integer         ' ボーレート・データビット・ストップビット・パリティ・フロー制御
        Public Response As String = ""          ' 受信待ちの応答
        Public TrgWaitResponse As String        ' トリガ待ちの撮影の応答
        Public TrgOn As Boolean                 ' トリガON中
        Public Picture(,) As Byte               ' 最後に撮影した画像
        Public ImgSetting As Dictionary(Of String, Integer)  ' 送信待ちの画像の設定
    End Class

    Private ReadOnly pScanners As New Dictionary(Of Integer, Scanner)
    Private pIntNextComID As Integer = 0

    Private Function RangeTable(ByVal strTable As String) As Dictionary(Of String, String)
        Dim wTable As New Dictionary(Of String, String)
        For Each wStrItem As String In strTable.Split(" "c)
            wTable.Add(wStrItem.Split(":"c)(0), wStrItem.Split(":"c)(1))
        Next
        Return wTable
    End Function

    Private Function InRange(ByVal strRange As String, ByVal intValue As Integer) As Boolean
        For Each wStrPart As String In strRange.Split(","c)
            Dim wStrMinMax() As String = wStrPart.Split("-"c)
            If intValue >= CInt(wStrMinMax(0)) And intValue <= CInt(wStrMinMax(wStrMinMax.Length - 1)) Then Return True
        Next
        Return False
    End Function

    ' 設定の列（"1P0B..."）を文字ごとの値にする。形式が正しくなければ Nothing
    Private Function ParseSettings(ByVal strBody As String) As Dictionary(Of String, Integer)
        Dim wMatch As Match = Regex.Match(strBody, "^(?:([0-9]+)([A-Z%]+))*$")
        Dim wSettings As New Dictionary(Of String, Integer)
        If Not wMatch.Success Then Return Nothing
        For index As Integer = 0 To wMatch.Groups(1).Captures.Count - 1
            ' 範囲を超える桁数は範囲外の値とする
            wSettings(wMatch.Groups(2).Captures(index).Value) = CInt(Math.Min(CDbl(wMatch.Groups(1).Captures(index).Value), Integer.MaxValue))
        Next
        Return wSettings
    End Function

    ' スキャナの撮影（テストパターン）
    Private Function TakePicture() As Byte(,)
        Return Remap(IMG_HEIGHT, IMG_WIDTH, Function(y, x) CByte((x + y) Mod 256))
    End Function

    Private Function Remap(ByVal intHeight As Integer, ByVal intWidth As Integer, ByVal fncPixel As Func(Of Integer, Integer, Byte)) As Byte(,)
        Dim wImg(intHeight - 1, intWidth - 1) As Byte
        For y As Integer = 0 To intHeight - 1
            For x As Integer = 0 To intWidth - 1
                wImg(y, x) = fncPixel(y, x)
            Next
        Next
        Return wImg
    End Function

    ' コマンドへの応答（トリガ待ちの撮影は保留する）
    Private Sub Answer(ByVal scn As Scanner, ByVal strCmnd As String)
        Dim wSettings As Dictionary(Of String, Integer) = Nothing
        Dim wRange As Dictionary(Of String, String) = Nothing
        Dim wChrSts As Char = ACK

        If strCmnd.Length >= 7 AndAlso strCmnd.EndsWith(".") Then
            If strCmnd.StartsWith("IMGSNP") Then wRange = pSnpRange
            If strCmnd.StartsWith("IMGSHP") Then wRange = pShpRange
            wSettings = ParseSettings(strCmnd.Substring(6, strCmnd.Length - 7))
        End If
        If wRange Is Nothing OrElse wSettings Is Nothing OrElse wSettings.Keys.Any(Function(k) Not wRange.ContainsKey(k)) Then
            wChrSts = ENQ
        ElseIf wSettings.Any(Function(s) Not InRange(wRange(s.Key), s.Value)) Then
            wChrSts = NAK
        ElseIf wRange Is pShpRange Then
            For Each wDefault As KeyValuePair(Of String, Integer) In ParseSettings(SHP_DEFAULT)
                If Not wSettings.ContainsKey(wDefault.Key) Then wSettings(wDefault.Key) = wDefault.Value
            Next
            If wSettings("L") > wSettings("R") Or wSettings("T") > wSettings("B") Then
                wChrSts = NAK
            Else
                If scn.Picture Is Nothing Then scn.Picture = TakePicture()
                scn.ImgSetting = wSettings
            End If
        ElseIf wSettings.ContainsKey("T") AndAlso wSettings("T") = 1 AndAlso Not scn.TrgOn Then
            scn.TrgWaitResponse = strCmnd & ACK
            Exit Sub
        Else
            scn.Picture = TakePicture()
        End If
        scn.Response &= strCmnd & wChrSts
    End Sub

    ' 送信待ちの画像を設定どおりに作ってファイルに書く
    Private Sub WriteImage(ByVal scn As Scanner, ByVal strFileName As String)
        Dim s As Dictionary(Of String, Integer) = scn.ImgSetting
        Dim wPic(,) As Byte = scn.Picture
        Dim wImg(,) As Byte
        Dim h As Integer = (s("B") - s("T")) \ s("S") + 1
        Dim w As Integer = (s("R") - s("L")) \ s("S") + 1

        ' 切り出し・間引き
        wImg = Remap(h, w, Function(y, x) wPic(s("T") + y * s("S"), s("L") + x * s("S")))
        ' 反転（1：上下、2：左右）
        Dim wCut(,) As Byte = wImg
        If s("I") = 1 Then wImg = Remap(h, w, Function(y, x) wCut(h - 1 - y, x))
        If s("I") = 2 Then wImg = Remap(h, w, Function(y, x) wCut(y, w - 1 - x))
        ' 回転（1：右90度、2：180度、3：左90度）
        Dim wFlip(,) As Byte = wImg
        If s("IR") = 1 Then wImg = Remap(w, h, Function(y, x) wFlip(h - 1 - x, y))
        If s("IR") = 2 Then wImg = Remap(h, w, Function(y, x) wFlip(h - 1 - y, w - 1 - x))
        If s("IR") = 3 Then wImg = Remap(w, h, Function(y, x) wFlip(x, w - 1 - y))
        ' 白黒
        Dim wGrey(,) As Byte = wImg
        If s("D") = 1 Then wImg = Remap(wGrey.GetLength(0), wGrey.GetLength(1), Function(y, x) CByte(If(wGrey(y, x) >= 128, 255, 0)))

        h = wImg.GetLength(0)
        w = wImg.GetLength(1)
        Select Case s("F")
            Case 1, 2, 3, 6, 8
                ' TIFF・JPEG・BMP
                Dim wBytes(h * w * 3 - 1) As Byte
                Using wBmp As New Bitmap(w, h, PixelFormat.Format24bppRgb)
                    Dim wData As BitmapData = wBmp.LockBits(New Rectangle(0, 0, w, h), ImageLockMode.WriteOnly, PixelFormat.Format24bppRgb)
                    For y As Integer = 0 To h - 1
                        For x As Integer = 0 To w * 3 - 1
                            wBytes(y * w * 3 + x) = wImg(y, x \ 3)
                        Next
                        System.Runtime.InteropServices.Marshal.Copy(wBytes, y * w * 3, wData.Scan0 + y * wData.Stride, w * 3)
                    Next
                    wBmp.UnlockBits(wData)
                    If s("F") = 6 Then
                        Dim wParams As New EncoderParameters(1)
                        wParams.Param(0) = New EncoderParameter(Encoder.Quality, CLng(s("J")))
                        wBmp.Save(strFileName, ImageCodecInfo.GetImageEncoders().First(Function(c) c.FormatID = ImageFormat.Jpeg.Guid), wParams)
                    Else
                        wBmp.Save(strFileName, If(s("F") = 8, ImageFormat.Bmp, ImageFormat.Tiff))
                    End If
                End Using
            Case Else
                ' KIM・非圧縮・BMP非圧縮未加工：画素のバイト列
                File.WriteAllBytes(strFileName, wImg.Cast(Of Byte).ToArray)
        End Select
    End Sub

    Private Function FindScanner(ByVal ComID As Integer) As Scanner
        Dim wScn As Scanner = Nothing
        pScanners.TryGetValue(ComID, wScn)
        Return wScn
    End Function

    '-------------------------------------------------------------------------------
    '   DLLの関数
    '-------------------------------------------------------------------------------
    Public Function WelHwCom_PortOpen(ByVal PortNo As Integer, ByVal Baud As Integer, ByVal DataB As Integer, ByVal StopB As Integer, ByVal Parity As Integer, ByVal Flow As Integer) As Integer
        If Array.IndexOf(ScannerPortNos, PortNo) < 0 Then Return -1
        If pScanners.Values.Any(Function(scn) scn.PortNo = PortNo) Then Return -2
        pScanners.Add(pIntNextComID, New Scanner With {.PortNo = PortNo, .PortSetting = {Baud, DataB, StopB, Parity, Flow}})
        pIntNextComID += 1
        Return pIntNextComID - 1
    End Function

    Public Function WelHwCom_PortClose(ByVal ComID As Integer) As Integer
        Return If(pScanners.Remove(ComID), 0, -3)
    End Function

    Public Function WelHwCom_RecvChk(ByVal ComID As Integer) As Integer
        Dim wScn As Scanner = FindScanner(ComID)
        If wScn Is Nothing Then Return -3
        Return wScn.Response.Length
    End Function

    Public Function vbWelHwCom_CmndSend(ByVal ComID As Integer, ByVal strCmnd As String) As Integer
        Dim wScn As Scanner = FindScanner(ComID)
        If wScn Is Nothing Then Return -3
        Answer(wScn, strCmnd)
        Return strCmnd.Length
    End Function

    Public Function vbWelHwCom_ResponseRecv(ByVal ComID As Integer, ByRef strRecvBuff As String, ByVal intBuffSize As Integer) As Integer
        Dim wScn As Scanner = FindScanner(ComID)
        If wScn Is Nothing Then Return -3
        If wScn.Response = "" Then Return -4
        strRecvBuff = Left(wScn.Response, intBuffSize)
        wScn.Response = wScn.Response.Substring(strRecvBuff.Length)
        Return strRecvBuff.Length
    End Function

    Public Function vbWelHwCom_ImageRecv(ByVal ComID As Integer, ByVal strFileName As String, ByRef strRecvBuff As String, ByVal intBuffSize As Integer, ByVal intProtocol As Integer) As Integer
        Dim wScn As Scanner = FindScanner(ComID)
        If wScn Is Nothing Then Return -3
        Dim wIntRet As Integer = vbWelHwCom_ResponseRecv(ComID, strRecvBuff, intBuffSize)
        If wIntRet < 0 OrElse wScn.ImgSetting Is Nothing Then Return wIntRet
        Try
            WriteImage(wScn, strFileName)
        Catch ex As Exception
            Return -5
        Finally
            wScn.ImgSetting = Nothing
        End Try
        Return wIntRet
    End Function

    Public Function WelHwCom_TrgOn(ByVal ComID As Integer) As Integer
        Dim wScn As Scanner = FindScanner(ComID)
        If wScn Is Nothing Then Return -3
        wScn.TrgOn = True
        If wScn.TrgWaitResponse IsNot Nothing Then
            ' トリガ待ちの撮影
            wScn.Picture = TakePicture()
            wScn.Response &= wScn.TrgWaitResponse
            wScn.TrgWaitResponse = Nothing
        End If
        Return 0
    End Function

    Public Function WelHwCom_TrgOff(ByVal ComID As Integer) As Integer
        Dim wScn As Scanner = FindScanner(ComID)
        If wScn Is Nothing Then Return -3
        wScn.TrgOn = False
        Return 0
    End Function

End Module
