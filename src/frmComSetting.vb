''' <summary>
''' Lets the user pick a serial port and its line settings, opens the port through WelHwComDll, and
''' records the result in the GblComm.gTypComInf slot chosen by ComSettingNo. On load it lists the
''' COM devices found by a WMI query and fills the fixed option lists. It then applies defaults and
''' overlays the saved comma-separated values from the INI file's COM_SETTING section. Open
''' validates every field and passes the selected codes to WelHwCom_PortOpen. On success it stores
''' the port number, device name, ID, prefix and postfix characters and a readable summary in the
''' slot, saves the selections back to the INI and closes; Cancel closes without opening or saving.
''' </summary>
Public Class frmComSetting

    ''' <summary>
    ''' Must be set before the form is shown. It picks both the gTypComInf slot and the key in the
    ''' COM_SETTING section, e.g. 2 gives key "COM2".
    ''' </summary>
    Public ComSettingNo As Integer

    ''' <summary>
    ''' The defaults are indexes into the lists built in frmComSetting_Load, so they only work after
    ''' those lists exist. The load handler calls this before ReadIniComSettingData, so any INI
    ''' field that is missing or out of range keeps these defaults. The timeout starts empty, which
    ''' chkComSettingData rejects, so the user must enter one unless the INI supplies it.
    ''' </summary>
    Private Sub InitComSetting()
        cmbBaud.SelectedIndex = 9           '115200
        cmbDataB.SelectedIndex = 1          '8
        cmbStopB.SelectedIndex = 0          '1
        cmbParity.SelectedIndex = 0         'NONE
        cmbFlow.SelectedIndex = 0           'なし
        cmbPrefix.SelectedIndex = 0         'なし
        cmbPostfix.SelectedIndex = 0        'なし
        txtTimeout.Text = ""
    End Sub

    ''' <summary>
    ''' Takes the digits between "(COM" and the next ")" in a device name, e.g. "USB Serial Port
    ''' (COM3)" yields "3" and returns 3. It expects "(COM" followed later by ")", which the WMI
    ''' filter in the load handler requires of every listed name. If the text between them is not an
    ''' integer, TryParse leaves iRtn at 0 and 0 is returned.
    ''' </summary>
    Private Function GetPortNoFromDevName(ByVal DevName As String) As Integer
        Dim matchIdx As Integer
        Dim iRtn As Integer = 0
        Dim PortNumStIdx As Integer

        PortNumStIdx = DevName.IndexOf("(COM")
        matchIdx = DevName.IndexOf(")", PortNumStIdx)
        Dim PortNoStr As String = DevName.Substring(PortNumStIdx + 4, matchIdx - (PortNumStIdx + 4))
        Integer.TryParse(PortNoStr, iRtn)
        Return iRtn
    End Function

    ''' <summary>
    ''' The value layout is the port number, then the list indexes for baud, data bits, stop bits,
    ''' parity, flow, prefix and postfix, then the timeout. For example "3,9,1,0,0,0,1,3,100"
    ''' selects the COM3 device, 115200, 8 bits, 1 stop bit, no parity, no flow control, STX, CR+LF
    ''' and a timeout of 100.
    ''' </summary>
    Private Function ReadIniComSettingData() As Boolean
        Dim i, idata As Integer
        Dim sKey As String
        Dim sData As String
        Dim sReadStr() As String

        sKey = "COM" & ComSettingNo.ToString
        Try
            sData = GblComFunc.GetINIValue(sKey, "COM_SETTING", GblComm.gStrIniFileName)
            sReadStr = sData.Split(","c)
            ' A value with fewer than nine fields, such as an empty one, counts as success and
            ' changes nothing, leaving the defaults from InitComSetting.
            If sReadStr.Length < 9 Then
                Return True
            End If
            ' The port is stored as a number, not a list position, because the device list is
            ' rebuilt from the live system each load. If no listed device has that number, the
            ' port stays unselected and chkComSettingData will ask for it.
            If Integer.TryParse(sReadStr(0), idata) Then
                For i = 0 To cmbPortNo.Items.Count - 1
                    If idata = GetPortNoFromDevName(cmbPortNo.Items(i).ToString) Then
                        cmbPortNo.SelectedIndex = i
                        Exit For
                    End If
                Next i
            End If
            If Integer.TryParse(sReadStr(1), idata) Then
                ' Each index is applied only if it parses and lies inside the list, e.g. a stored
                ' baud of 12 is ignored and the default 115200 remains.
                If idata >= 0 And idata < cmbBaud.Items.Count Then cmbBaud.SelectedIndex = idata
            End If
            If Integer.TryParse(sReadStr(2), idata) Then
                If idata >= 0 And idata < cmbDataB.Items.Count Then cmbDataB.SelectedIndex = idata
            End If
            If Integer.TryParse(sReadStr(3), idata) Then
                If idata >= 0 And idata < cmbStopB.Items.Count Then cmbStopB.SelectedIndex = idata
            End If
            If Integer.TryParse(sReadStr(4), idata) Then
                If idata >= 0 And idata < cmbParity.Items.Count Then cmbParity.SelectedIndex = idata
            End If
            If Integer.TryParse(sReadStr(5), idata) Then
                If idata >= 0 And idata < cmbFlow.Items.Count Then cmbFlow.SelectedIndex = idata
            End If
            If Integer.TryParse(sReadStr(6), idata) Then
                If idata >= 0 And idata < cmbPrefix.Items.Count Then cmbPrefix.SelectedIndex = idata
            End If
            If Integer.TryParse(sReadStr(7), idata) Then
                If idata >= 0 And idata < cmbPostfix.Items.Count Then cmbPostfix.SelectedIndex = idata
            End If
            ' The timeout is copied only if it parses as an integer; its 1 to 5100 range is
            ' checked later by chkComSettingData, not here.
            If Integer.TryParse(sReadStr(8), idata) Then
                txtTimeout.Text = idata.ToString
            End If
            Return True
        Catch ex As Exception
            ' Any exception is shown and reported as False. The load handler ignores the result,
            ' so the form still opens with whatever fields were applied before the failure.
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes the same nine-field layout that ReadIniComSettingData parses. The port field is the
    ''' ItemData of the selected device, i.e. its port number, while the rest are SelectedIndex
    ''' values. It is called only after validation and a successful open, so the port selection is
    ''' non-negative here.
    ''' </summary>
    Private Function WriteIniComSettingData() As Boolean
        Dim cmbItm As CmbItemList
        Dim sData As String = ""
        Dim sKey As String

        sKey = "COM" & ComSettingNo.ToString
        Try
            cmbItm = CType(cmbPortNo.Items(cmbPortNo.SelectedIndex), CmbItemList)
            sData &= cmbItm.ItemData.ToString & ","
            sData &= cmbBaud.SelectedIndex.ToString & ","
            sData &= cmbDataB.SelectedIndex.ToString & ","
            sData &= cmbStopB.SelectedIndex.ToString & ","
            sData &= cmbParity.SelectedIndex.ToString & ","
            sData &= cmbFlow.SelectedIndex.ToString & ","
            sData &= cmbPrefix.SelectedIndex.ToString & ","
            sData &= cmbPostfix.SelectedIndex.ToString & ","
            ' The timeout is saved as trimmed text; after validation it is a whole number from 1
            ' to 5100.
            sData &= txtTimeout.Text.Trim
            GblComFunc.SetINIValue(sData, sKey, "COM_SETTING", GblComm.gStrIniFileName)
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Checks the fields in on-screen order and stops at the first problem, showing a warning,
    ''' focusing that control and returning False.
    ''' </summary>
    Private Function chkComSettingData() As Boolean
        If cmbPortNo.SelectedIndex < 0 Then
            MessageBox.Show("<ポート>が設定されていません。", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            cmbPortNo.Focus()
            Return False
        End If
        If cmbBaud.SelectedIndex < 0 Then
            MessageBox.Show("<ボーレート>が設定されていません。", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            cmbBaud.Focus()
            Return False
        End If
        If cmbDataB.SelectedIndex < 0 Then
            MessageBox.Show("<データビット>が設定されていません。", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            cmbDataB.Focus()
            Return False
        End If
        If cmbStopB.SelectedIndex < 0 Then
            MessageBox.Show("<ストップビット>が設定されていません。", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            cmbStopB.Focus()
            Return False
        End If
        If cmbParity.SelectedIndex < 0 Then
            MessageBox.Show("<パリティ>が設定されていません。", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            cmbParity.Focus()
            Return False
        End If
        If cmbFlow.SelectedIndex < 0 Then
            MessageBox.Show("<フロー制御>が設定されていません。", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            cmbFlow.Focus()
            Return False
        End If
        If cmbPrefix.SelectedIndex < 0 Then
            MessageBox.Show("<プリフィックス>が設定されていません。", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            cmbPrefix.Focus()
            Return False
        End If
        If cmbPostfix.SelectedIndex < 0 Then
            MessageBox.Show("<ポストフィックス>が設定されていません。", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            cmbPostfix.Focus()
            Return False
        End If
        ' The timeout is required, and whitespace alone counts as empty. It must be a whole number
        ' from 1 to 5100 inclusive: "0" or "5101" gets the out-of-range message, and "1.5" gets
        ' the not-an-integer message.
        If Not String.IsNullOrEmpty(txtTimeout.Text.Trim) Then
            Dim iVal As Integer
            If Integer.TryParse(Me.txtTimeout.Text.Trim, iVal) Then
                If iVal < 1 Or iVal > 5100 Then
                    MessageBox.Show("<タイムアウト>に範囲外の値が入力されています。", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtTimeout.Focus()
                    Return False
                End If
            Else
                MessageBox.Show("<タイムアウト>には整数を入力してください。", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                txtTimeout.Focus()
                Return False
            End If
        Else
            MessageBox.Show("<タイムアウト>に数値を入力してください。", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtTimeout.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub frmComSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim PortNo As Integer
        Dim objWMIService As Object = GetObject("winmgmts:\\.\root\cimv2")
        Dim PortName As Object
        Dim objItems As Object

        ' The slot is reset each time the dialog loads, before any port is opened, so closing with
        ' Cancel leaves it as Init sets it rather than with its earlier settings.
        GblComm.gTypComInf(ComSettingNo).Init()
        cmbPortNo.Items.Clear()
        ' The late-bound WMI query returns every Plug and Play device whose name contains "(COM"
        ' followed by ")". Each becomes an item showing the full name, with the extracted port
        ' number as ItemData.
        objItems = objWMIService.ExecQuery("Select * from Win32_PNPEntity Where (Name like '%(COM%)%')")
        For Each PortName In objItems
            PortNo = GetPortNoFromDevName(PortName.Name)
            cmbPortNo.Items.Add(New CmbItemList(PortName.Name, PortNo))
        Next
        cmbBaud.Items.Clear()
        ' Here and in the data bit, stop bit, parity and flow lists, ItemData equals list
        ' position. The saved SelectedIndex and the code passed to the DLL are therefore the same
        ' number; the DLL receives the code 9, not the rate 115200.
        cmbBaud.Items.Add(New CmbItemList("300", 0))
        cmbBaud.Items.Add(New CmbItemList("600", 1))
        cmbBaud.Items.Add(New CmbItemList("1200", 2))
        cmbBaud.Items.Add(New CmbItemList("2400", 3))
        cmbBaud.Items.Add(New CmbItemList("4800", 4))
        cmbBaud.Items.Add(New CmbItemList("9600", 5))
        cmbBaud.Items.Add(New CmbItemList("19200", 6))
        cmbBaud.Items.Add(New CmbItemList("38400", 7))
        cmbBaud.Items.Add(New CmbItemList("57600", 8))
        cmbBaud.Items.Add(New CmbItemList("115200", 9))

        cmbDataB.Items.Clear()
        cmbDataB.Items.Add(New CmbItemList("７", 0))
        cmbDataB.Items.Add(New CmbItemList("８", 1))

        cmbStopB.Items.Clear()
        cmbStopB.Items.Add(New CmbItemList("１", 0))
        cmbStopB.Items.Add(New CmbItemList("２", 1))

        cmbParity.Items.Clear()
        cmbParity.Items.Add(New CmbItemList("なし", 0))
        cmbParity.Items.Add(New CmbItemList("偶数", 1))
        cmbParity.Items.Add(New CmbItemList("奇数", 2))

        cmbFlow.Items.Clear()
        cmbFlow.Items.Add(New CmbItemList("なし", 0))
        cmbFlow.Items.Add(New CmbItemList("XON/XOFF", 1))
        cmbFlow.Items.Add(New CmbItemList("RTS/CTS", 2))
        cmbFlow.Items.Add(New CmbItemList("両方", 3))

        cmbPrefix.Items.Clear()
        ' Prefix and postfix items are plain strings, not CmbItemList, so cmdOpen_Click maps them
        ' by SelectedIndex to the characters they stand for.
        cmbPrefix.Items.Add("なし")
        cmbPrefix.Items.Add("STX")

        cmbPostfix.Items.Clear()
        cmbPostfix.Items.Add("なし")
        cmbPostfix.Items.Add("ETX")
        cmbPostfix.Items.Add("TAB")
        cmbPostfix.Items.Add("CR+LF")

        ' Defaults must come before the INI read so the saved values override them field by field.
        InitComSetting()
        ReadIniComSettingData()

    End Sub

    Private Sub cmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        Dim ComID As Integer
        Dim cmbItm As CmbItemList

        If Not chkComSettingData() Then
            Exit Sub
        End If
        Dim PortNo, Baud, DataB, StopB, Parity, Flow As Integer
        ' chkComSettingData guarantees each SelectedIndex is non-negative, so these casts get a
        ' valid item.
        cmbItm = CType(cmbPortNo.Items(cmbPortNo.SelectedIndex), CmbItemList)
        PortNo = cmbItm.ItemData
        cmbItm = CType(cmbBaud.Items(cmbBaud.SelectedIndex), CmbItemList)
        Baud = cmbItm.ItemData
        cmbItm = CType(cmbDataB.Items(cmbDataB.SelectedIndex), CmbItemList)
        DataB = cmbItm.ItemData
        cmbItm = CType(cmbStopB.Items(cmbStopB.SelectedIndex), CmbItemList)
        StopB = cmbItm.ItemData
        cmbItm = CType(cmbParity.Items(cmbParity.SelectedIndex), CmbItemList)
        Parity = cmbItm.ItemData
        cmbItm = CType(cmbFlow.Items(cmbFlow.SelectedIndex), CmbItemList)
        Flow = cmbItm.ItemData
        ' A non-negative return is the port ID kept in the slot. A negative one is passed to
        ' GblComm.DllErrMessage, the dialog stays open and nothing is saved.
        ComID = WelHwComDll.WelHwCom_PortOpen(PortNo, Baud, DataB, StopB, Parity, Flow)
        If ComID >= 0 Then
            GblComm.gTypComInf(ComSettingNo).PortNo = PortNo
            GblComm.gTypComInf(ComSettingNo).PortDevName = cmbPortNo.SelectedItem.ToString
            GblComm.gTypComInf(ComSettingNo).ComID = ComID

            ' Builds the readable summary stored in the slot's ComSetting, e.g. codes 9,1,0,0,0
            ' give "ボーレート:115200bps ,データビット:8bit ,ストップビット:1 ,パリティ:NONE ,フロー制御:NONE", followed by
            ' the prefix, postfix and timeout parts.
            Dim sSet As String = ""

            sSet &= "ボーレート:"
            Select Case Baud
                Case 0
                    sSet &= "300bps"
                Case 1
                    sSet &= "600bps"
                Case 2
                    sSet &= "1200bps"
                Case 3
                    sSet &= "2400bps"
                Case 4
                    sSet &= "4800bps"
                Case 5
                    sSet &= "9600bps"
                Case 6
                    sSet &= "19200bps"
                Case 7
                    sSet &= "38400bps"
                Case 8
                    sSet &= "57600bps"
                Case 9
                    sSet &= "115200bps"
            End Select

            sSet &= " ,データビット:"
            Select Case DataB
                Case 0
                    sSet &= "7bit"
                Case 1
                    sSet &= "8bit"
            End Select

            sSet &= " ,ストップビット:"
            Select Case StopB
                Case 0
                    sSet &= "1"
                Case 1
                    sSet &= "2"
            End Select

            sSet &= " ,パリティ:"
            Select Case Parity
                Case 0
                    sSet &= "NONE"
                Case 1
                    sSet &= "EVEN"
                Case 2
                    sSet &= "ODD"
            End Select
            sSet &= " ,フロー制御:"
            Select Case Flow
                Case 0
                    sSet &= "NONE"
                Case 1
                    sSet &= "XON/XOFF"
                Case 2
                    sSet &= "RTS/CTS"
                Case 3
                    sSet &= "両方"
            End Select

            sSet &= " ,プリフィックス:"
            ' The prefix becomes empty or ChrW(2) (STX), and the postfix below becomes empty,
            ' ChrW(3) (ETX), a tab or CR+LF. These are the characters the slot keeps, not just the
            ' labels.
            Select Case cmbPrefix.SelectedIndex
                Case 0
                    GblComm.gTypComInf(ComSettingNo).Prefix = ""
                    sSet &= "なし"
                Case 1
                    GblComm.gTypComInf(ComSettingNo).Prefix = ChrW(2)
                    sSet &= "<STX>"
            End Select
            sSet &= " ,ポストフィックス:"
            Select Case cmbPostfix.SelectedIndex
                Case 0
                    GblComm.gTypComInf(ComSettingNo).Postfix = ""
                    sSet &= "なし"
                Case 1
                    GblComm.gTypComInf(ComSettingNo).Postfix = ChrW(3)
                    sSet &= "<ETX>"
                Case 2
                    GblComm.gTypComInf(ComSettingNo).Postfix = vbTab
                    sSet &= "<TAB>"
                Case 3
                    GblComm.gTypComInf(ComSettingNo).Postfix = vbCrLf
                    sSet &= "<CR>+<LF>"

            End Select
            sSet &= " ,タイムアウト:" & txtTimeout.Text.Trim
            GblComm.gTypComInf(ComSettingNo).ComSetting = sSet

            ' Selections are saved only after the port has opened; the return value is ignored, so
            ' a failed write still closes the form.
            WriteIniComSettingData()

        Else
            GblComm.DllErrMessage(ComID)
            Exit Sub
        End If
        ' The form is closed only on a successful open.
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub txtDatValue_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTimeout.GotFocus
        ' Selecting all text on focus lets typing replace the old timeout instead of appending to
        ' it.
        Dim txtBox As TextBox = sender
        txtBox.SelectAll()
    End Sub

    Private Sub txtDatValue_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTimeout.TextChanged
        Dim txtBox As TextBox = sender
        ' Every edit of the timeout box is passed to GblComFunc.TextBoxInputCheck.
        GblComFunc.TextBoxInputCheck(txtBox, 1, True)
    End Sub

End Class
