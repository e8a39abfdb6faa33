' Holds the image capture and image processing settings of the form: default values, range checks,
' building of the IMGSNP and IMGSHP command strings, and loading and saving the settings through
' GetINIValue and SetINIValue. The two Init methods reset every control. ReadImgsFile calls them
' before reading, so keys missing from the file fall back to the defaults. chkImgSnpData and
' chkImgShpData guard the text boxes that MakeImgSnpCommand and MakeImgShpCommand later convert to
' numbers, so the checks must run before the builders. Loading and saving both update
' gStrCurrentFolder, gStrImgsFileName and the status label when they succeed.
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the capture tab to its defaults: each combo gets a fixed list index and each numeric
    ''' box is cleared, so TxtCommand leaves those fields out of the command. Each combo list must
    ''' hold more items than the index set here, or setting SelectedIndex raises an exception.
    ''' </summary>
    Private Sub InitImgSnp()
        cmbImgSnp00.SelectedIndex = 1
        cmbImgSnp01.SelectedIndex = 0
        cmbImgSnp02.SelectedIndex = 0
        cmbImgSnp03.SelectedIndex = 0
        cmbImgSnp04.SelectedIndex = 2
        txtImgSnp00.Text = ""
        txtImgSnp01.Text = ""
        txtImgSnp02.Text = ""
        txtImgSnp03.Text = ""
        txtImgSnp04.Text = ""
    End Sub

    ''' <summary>
    ''' Resets the processing tab the same way. cmbImgShp00 starts at list index 6, so its list
    ''' needs at least seven items; the display box starts checked and the image file name empty.
    ''' </summary>
    Private Sub InitImgShp()
        cmbImgShp00.SelectedIndex = 6
        cmbImgShp01.SelectedIndex = 0
        cmbImgShp02.SelectedIndex = 0
        cmbImgShp03.SelectedIndex = 0
        cmbImgShp04.SelectedIndex = 0
        cmbImgShp05.SelectedIndex = 0
        cmbImgShp06.SelectedIndex = 0
        cmbImgShp07.SelectedIndex = 0
        cmbImgShp08.SelectedIndex = 0
        cmbImgShp09.SelectedIndex = 0
        cmbImgShp10.SelectedIndex = 0
        cmbImgShp11.SelectedIndex = 0
        chkImageDisp01.Checked = True
        txtImgShp00.Text = ""
        txtImgShp01.Text = ""
        txtImgShp02.Text = ""
        txtImgShp03.Text = ""
        txtImgShp04.Text = ""
        txtImgShp05.Text = ""
        txtImgShp06.Text = ""
        txtImgShp07.Text = ""
        txtImgShp08.Text = ""
        txtImageFile01.Text = ""
    End Sub

    ''' <summary>
    ''' Checks the numeric boxes of the image capture tab against the ranges their labels show. An
    ''' empty box passes, because it leaves the scanner's own value.
    ''' </summary>
    Private Function chkImgSnpData() As Boolean
        ' AndAlso stops at the first box that fails, so only one warning is shown and focus goes
        ' to that box. For example, 8000 in txtImgSnp00 exceeds 7874, and the remaining four boxes
        ' are not checked until it is corrected.
        Return chkDataRange(txtImgSnp00, "露出時間", 0, 7874) AndAlso chkDataRange(txtImgSnp01, "許容デルタ", 0, 255) _
            AndAlso chkDataRange(txtImgSnp02, "更新回数", 0, 10) AndAlso chkDataRange(txtImgSnp03, "ホワイト値", 0, 255) _
            AndAlso chkDataRange(txtImgSnp04, "ターゲットポイント", 0, 99)
    End Function

    ''' <summary>
    ''' Checks the numeric boxes of the image processing tab, as chkImgSnpData does.
    ''' </summary>
    Private Function chkImgShpData() As Boolean
        ' Boxes 04 and 05 share the range 0 to 843, and 06 and 07 share 0 to 639. Each box is
        ' checked on its own; no box is compared with another.
        Return chkDataRange(txtImgShp00, "JPGイメージ品質", 0, 100) AndAlso chkDataRange(txtImgShp01, "ガンマ補正", 0, 1000) _
            AndAlso chkDataRange(txtImgShp02, "エッジフィルタ", 0, 24) AndAlso chkDataRange(txtImgShp03, "テキストイメージフィルタ", 0, 255) _
            AndAlso chkDataRange(txtImgShp04, "左", 0, 843) AndAlso chkDataRange(txtImgShp05, "右", 0, 843) _
            AndAlso chkDataRange(txtImgShp06, "上", 0, 639) AndAlso chkDataRange(txtImgShp07, "下", 0, 639) _
            AndAlso chkDataRange(txtImgShp08, "マージン", 0, 238)
    End Function

    ''' <summary>
    ''' An out-of-range box brings its tab to the front, gets a warning box and the focus, and
    ''' returns False.
    ''' </summary>
    Private Function chkDataRange(ByVal txtBox As TextBox, ByVal strName As String, ByVal intMin As Integer, ByVal intMax As Integer) As Boolean
        Dim iVal As Integer
        ' Trimming first means a box holding only spaces counts as empty and passes.
        If String.IsNullOrEmpty(txtBox.Text.Trim) Then Return True
        ' TryParse rejects non-numeric text such as "12a", decimals such as "1.5" and values
        ' beyond Int32, so these fail like out-of-range numbers. Both bounds are inclusive: for a
        ' 0 to 255 range, 0 and 255 pass while 256 fails.
        If Integer.TryParse(txtBox.Text.Trim, iVal) AndAlso iVal >= intMin AndAlso iVal <= intMax Then Return True
        ' The tab is picked by the box's name prefix: a name starting with txtImgSnp brings
        ' TabPage1 forward and every other box brings TabPage2, so renaming a box changes which
        ' tab is shown.
        TabControl1.SelectedTab = If(txtBox.Name.StartsWith("txtImgSnp"), TabPage1, TabPage2)
        MessageBox.Show("<" & strName & ">に範囲外の値が入力されています。", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        ' Focus is set after the message box closes, so the user can correct the value at once.
        txtBox.Focus()
        Return False
    End Function

    ''' <summary>
    ''' Builds the IMGSNP command: each combo sends its value, each box that is not empty its number.
    ''' </summary>
    Private Function MakeImgSnpCommand() As String
        ' Each combo adds its ItemData followed by its letter, each filled box adds its integer
        ' followed by its letter, and a period ends the string. For example, if cmbImgSnp00's item
        ' carries ItemData 1 and txtImgSnp00 holds " 120 ", the string gains "1P" and "120E"; an
        ' empty box adds nothing.
        Return "IMGSNP" & CmbCommand(cmbImgSnp00, "P") & CmbCommand(cmbImgSnp01, "B") & CmbCommand(cmbImgSnp02, "L") _
            & CmbCommand(cmbImgSnp03, "T") & CmbCommand(cmbImgSnp04, "G") _
            & TxtCommand(txtImgSnp00, "E") & TxtCommand(txtImgSnp01, "D") & TxtCommand(txtImgSnp02, "U") _
            & TxtCommand(txtImgSnp03, "W") & TxtCommand(txtImgSnp04, "%") & "."
    End Function

    ''' <summary>
    ''' Builds the IMGSHP command. cmbImgShp02 holds plain strings and sends its list index.
    ''' </summary>
    Private Function MakeImgShpCommand() As String
        ' All combo values come first and the text-box values after them, so the order of fields
        ' in the string is fixed by this expression, not by the layout of the form.
        Return "IMGSHP" & CmbCommand(cmbImgShp00, "F") & CmbCommand(cmbImgShp01, "D") & cmbImgShp02.SelectedIndex & "I" _
            & CmbCommand(cmbImgShp03, "IR") & CmbCommand(cmbImgShp04, "IB") & CmbCommand(cmbImgShp05, "C") _
            & CmbCommand(cmbImgShp06, "A") & CmbCommand(cmbImgShp07, "H") & CmbCommand(cmbImgShp08, "P") _
            & CmbCommand(cmbImgShp09, "S") & CmbCommand(cmbImgShp10, "V") & CmbCommand(cmbImgShp11, "IF") _
            & TxtCommand(txtImgShp00, "J") & TxtCommand(txtImgShp01, "K") & TxtCommand(txtImgShp02, "E") _
            & TxtCommand(txtImgShp03, "U") & TxtCommand(txtImgShp04, "L") & TxtCommand(txtImgShp05, "R") _
            & TxtCommand(txtImgShp06, "T") & TxtCommand(txtImgShp07, "B") & TxtCommand(txtImgShp08, "M") & "."
    End Function

    Private Function CmbCommand(ByVal cmbBox As ComboBox, ByVal strLetter As String) As String
        ' SelectedItem is cast to CmbItemList, so every combo passed here must hold CmbItemList
        ' items and have one selected. The Init methods select an index, and ReadImgsFile only
        ' replaces it with an index inside the list.
        Return CType(cmbBox.SelectedItem, CmbItemList).ItemData & strLetter
    End Function

    Private Function TxtCommand(ByVal txtBox As TextBox, ByVal strLetter As String) As String
        ' For an empty or blank box, both the value and its letter are left out of the command.
        If String.IsNullOrEmpty(txtBox.Text.Trim) Then Return ""
        ' CInt turns the trimmed text into a whole number and drops leading zeros, so "007"
        ' becomes "7". Text that is not a number raises an exception here, so the range checks
        ' must pass first.
        Return CInt(txtBox.Text.Trim) & strLetter
    End Function

    Private Function ReadImgsFile(ByVal strFileName As String) As Boolean
        ' A missing file returns False before any control is reset, so the form keeps its current
        ' values.
        If File.Exists(strFileName) = False Then Return False
        Try
            Dim strValue As String
            Dim nValue As Integer
            Dim bValue As Boolean
            ' Resetting first means a key that is absent or cannot be parsed leaves the default,
            ' not a value from an earlier file.
            InitImgSnp()
            InitImgShp()
            strValue = GetINIValue("SNPSTY", "IMGSNP", strFileName)
            ' A combo value is used only if it is a whole number inside the list. For a list of
            ' four items, 3 is taken, while 4 or -1 is ignored and the default stays.
            If Int32.TryParse(strValue, nValue) Then
                If nValue >= 0 And nValue < cmbImgSnp00.Items.Count Then cmbImgSnp00.SelectedIndex = nValue
            End If
            strValue = GetINIValue("SNPBEP", "IMGSNP", strFileName)
            If Int32.TryParse(strValue, nValue) Then
                If nValue >= 0 And nValue < cmbImgSnp01.Items.Count Then cmbImgSnp01.SelectedIndex = nValue
            End If
            strValue = GetINIValue("SNPLED", "IMGSNP", strFileName)
            If Int32.TryParse(strValue, nValue) Then
                If nValue >= 0 And nValue < cmbImgSnp02.Items.Count Then cmbImgSnp02.SelectedIndex = nValue
            End If
            strValue = GetINIValue("SNPTRG", "IMGSNP", strFileName)
            If Int32.TryParse(strValue, nValue) Then
                If nValue >= 0 And nValue < cmbImgSnp03.Items.Count Then cmbImgSnp03.SelectedIndex = nValue
            End If
            strValue = GetINIValue("SNPGAN", "IMGSNP", strFileName)
            If Int32.TryParse(strValue, nValue) Then
                If nValue >= 0 And nValue < cmbImgSnp04.Items.Count Then cmbImgSnp04.SelectedIndex = nValue
            End If
            strValue = GetINIValue("SNPEXP", "IMGSNP", strFileName)
            ' Text-box values are parsed and written back as numbers, so "007" becomes "7" and
            ' non-numeric text leaves the box empty. Their ranges are not checked here; that is
            ' left to chkImgSnpData and chkImgShpData.
            If Int32.TryParse(strValue, nValue) Then txtImgSnp00.Text = nValue.ToString
            strValue = GetINIValue("SNPDEL", "IMGSNP", strFileName)
            If Int32.TryParse(strValue, nValue) Then txtImgSnp01.Text = nValue.ToString
            strValue = GetINIValue("SNPTRY", "IMGSNP", strFileName)
            If Int32.TryParse(strValue, nValue) Then txtImgSnp02.Text = nValue.ToString
            strValue = GetINIValue("SNPWHT", "IMGSNP", strFileName)
            If Int32.TryParse(strValue, nValue) Then txtImgSnp03.Text = nValue.ToString
            strValue = GetINIValue("SNPPCT", "IMGSNP", strFileName)
            If Int32.TryParse(strValue, nValue) Then txtImgSnp04.Text = nValue.ToString
            strValue = GetINIValue("IMGFMT", "IMGSHP", strFileName)
            If Int32.TryParse(strValue, nValue) Then
                If nValue >= 0 And nValue < cmbImgShp00.Items.Count Then cmbImgShp00.SelectedIndex = nValue
            End If
            strValue = GetINIValue("IMGBPP", "IMGSHP", strFileName)
            If Int32.TryParse(strValue, nValue) Then
                If nValue >= 0 And nValue < cmbImgShp01.Items.Count Then cmbImgShp01.SelectedIndex = nValue
            End If
            strValue = GetINIValue("IMGNVX", "IMGSHP", strFileName)
            If Int32.TryParse(strValue, nValue) Then
                ' cmbImgShp02 is restored by list index like the others; this is the same number
                ' MakeImgShpCommand sends before "I".
                If nValue >= 0 And nValue < cmbImgShp02.Items.Count Then cmbImgShp02.SelectedIndex = nValue
            End If
            strValue = GetINIValue("IMGROT", "IMGSHP", strFileName)
            If Int32.TryParse(strValue, nValue) Then
                If nValue >= 0 And nValue < cmbImgShp03.Items.Count Then cmbImgShp03.SelectedIndex = nValue
            End If
            strValue = GetINIValue("IMGBLR", "IMGSHP", strFileName)
            If Int32.TryParse(strValue, nValue) Then
                If nValue >= 0 And nValue < cmbImgShp04.Items.Count Then cmbImgShp04.SelectedIndex = nValue
            End If
            strValue = GetINIValue("IMGCOR", "IMGSHP", strFileName)
            If Int32.TryParse(strValue, nValue) Then
                If nValue >= 0 And nValue < cmbImgShp05.Items.Count Then cmbImgShp05.SelectedIndex = nValue
            End If
            strValue = GetINIValue("IMGINF", "IMGSHP", strFileName)
            If Int32.TryParse(strValue, nValue) Then
                If nValue >= 0 And nValue < cmbImgShp06.Items.Count Then cmbImgShp06.SelectedIndex = nValue
            End If
            strValue = GetINIValue("IMGHIS", "IMGSHP", strFileName)
            If Int32.TryParse(strValue, nValue) Then
                If nValue >= 0 And nValue < cmbImgShp07.Items.Count Then cmbImgShp07.SelectedIndex = nValue
            End If
            strValue = GetINIValue("IMGXFR", "IMGSHP", strFileName)
            If Int32.TryParse(strValue, nValue) Then
                If nValue >= 0 And nValue < cmbImgShp08.Items.Count Then cmbImgShp08.SelectedIndex = nValue
            End If
            strValue = GetINIValue("IMGSUB", "IMGSHP", strFileName)
            If Int32.TryParse(strValue, nValue) Then
                If nValue >= 0 And nValue < cmbImgShp09.Items.Count Then cmbImgShp09.SelectedIndex = nValue
            End If
            strValue = GetINIValue("IMGHST", "IMGSHP", strFileName)
            If Int32.TryParse(strValue, nValue) Then
                If nValue >= 0 And nValue < cmbImgShp10.Items.Count Then cmbImgShp10.SelectedIndex = nValue
            End If
            strValue = GetINIValue("IMGFSP", "IMGSHP", strFileName)
            If Int32.TryParse(strValue, nValue) Then
                If nValue >= 0 And nValue < cmbImgShp11.Items.Count Then cmbImgShp11.SelectedIndex = nValue
            End If
            strValue = GetINIValue("IMGDISP", "IMGSHP", strFileName)
            ' Boolean.TryParse accepts "True" or "False" in any letter case, which matches what
            ' WriteImgsFile stores from Checked.ToString. Any other text keeps the box checked.
            If Boolean.TryParse(strValue, bValue) Then chkImageDisp01.Checked = bValue
            strValue = GetINIValue("IMGJQF", "IMGSHP", strFileName)
            If Int32.TryParse(strValue, nValue) Then txtImgShp00.Text = nValue.ToString
            strValue = GetINIValue("IMGGAM", "IMGSHP", strFileName)
            If Int32.TryParse(strValue, nValue) Then txtImgShp01.Text = nValue.ToString
            strValue = GetINIValue("IMGEDG", "IMGSHP", strFileName)
            If Int32.TryParse(strValue, nValue) Then txtImgShp02.Text = nValue.ToString
            strValue = GetINIValue("IMGUSH", "IMGSHP", strFileName)
            If Int32.TryParse(strValue, nValue) Then txtImgShp03.Text = nValue.ToString
            strValue = GetINIValue("IMGWNL", "IMGSHP", strFileName)
            If Int32.TryParse(strValue, nValue) Then txtImgShp04.Text = nValue.ToString
            strValue = GetINIValue("IMGWNR", "IMGSHP", strFileName)
            If Int32.TryParse(strValue, nValue) Then txtImgShp05.Text = nValue.ToString
            strValue = GetINIValue("IMGWNT", "IMGSHP", strFileName)
            If Int32.TryParse(strValue, nValue) Then txtImgShp06.Text = nValue.ToString
            strValue = GetINIValue("IMGWNB", "IMGSHP", strFileName)
            If Int32.TryParse(strValue, nValue) Then txtImgShp07.Text = nValue.ToString
            strValue = GetINIValue("IMGMAR", "IMGSHP", strFileName)
            If Int32.TryParse(strValue, nValue) Then txtImgShp08.Text = nValue.ToString
            strValue = GetINIValue("IMGFNAME", "IMGSHP", strFileName)
            ' The image file name is taken as plain text, trimmed, and left empty when the key
            ' yields nothing.
            If String.IsNullOrEmpty(strValue) = False Then txtImageFile01.Text = strValue.Trim
            ' The folder and name of the loaded file are recorded only after every key was read,
            ' so a failure part-way leaves them pointing at the earlier file.
            gStrCurrentFolder = Path.GetDirectoryName(strFileName) & "\"
            gStrImgsFileName = Path.GetFileName(strFileName)
            stsLabelFileName.Text = strFileName
            Return True
        Catch ex As Exception
            ' Any exception while reading is reported and gives False, but controls already reset
            ' or read keep their new values.
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Saves both tabs under the same keys ReadImgsFile reads. Combos are stored by list index, not
    ''' by ItemData, so reordering a list changes the meaning of files already saved.
    ''' </summary>
    Private Function WriteImgsFile(ByVal strFileName As String) As Boolean
        Try
            SetINIValue(cmbImgSnp00.SelectedIndex.ToString, "SNPSTY", "IMGSNP", strFileName)
            SetINIValue(cmbImgSnp01.SelectedIndex.ToString, "SNPBEP", "IMGSNP", strFileName)
            SetINIValue(cmbImgSnp02.SelectedIndex.ToString, "SNPLED", "IMGSNP", strFileName)
            SetINIValue(cmbImgSnp03.SelectedIndex.ToString, "SNPTRG", "IMGSNP", strFileName)
            SetINIValue(cmbImgSnp04.SelectedIndex.ToString, "SNPGAN", "IMGSNP", strFileName)
            ' Boxes are stored as their trimmed text, exactly as typed. An empty box is stored as
            ' empty text, which reads back as an empty box because TryParse fails on it.
            SetINIValue(txtImgSnp00.Text.Trim, "SNPEXP", "IMGSNP", strFileName)
            SetINIValue(txtImgSnp01.Text.Trim, "SNPDEL", "IMGSNP", strFileName)
            SetINIValue(txtImgSnp02.Text.Trim, "SNPTRY", "IMGSNP", strFileName)
            SetINIValue(txtImgSnp03.Text.Trim, "SNPWHT", "IMGSNP", strFileName)
            SetINIValue(txtImgSnp04.Text.Trim, "SNPPCT", "IMGSNP", strFileName)
            SetINIValue(cmbImgShp00.SelectedIndex.ToString, "IMGFMT", "IMGSHP", strFileName)
            SetINIValue(cmbImgShp01.SelectedIndex.ToString, "IMGBPP", "IMGSHP", strFileName)
            SetINIValue(cmbImgShp02.SelectedIndex.ToString, "IMGNVX", "IMGSHP", strFileName)
            SetINIValue(cmbImgShp03.SelectedIndex.ToString, "IMGROT", "IMGSHP", strFileName)
            SetINIValue(cmbImgShp04.SelectedIndex.ToString, "IMGBLR", "IMGSHP", strFileName)
            SetINIValue(cmbImgShp05.SelectedIndex.ToString, "IMGCOR", "IMGSHP", strFileName)
            SetINIValue(cmbImgShp06.SelectedIndex.ToString, "IMGINF", "IMGSHP", strFileName)
            SetINIValue(cmbImgShp07.SelectedIndex.ToString, "IMGHIS", "IMGSHP", strFileName)
            SetINIValue(cmbImgShp08.SelectedIndex.ToString, "IMGXFR", "IMGSHP", strFileName)
            SetINIValue(cmbImgShp09.SelectedIndex.ToString, "IMGSUB", "IMGSHP", strFileName)
            SetINIValue(cmbImgShp10.SelectedIndex.ToString, "IMGHST", "IMGSHP", strFileName)
            SetINIValue(cmbImgShp11.SelectedIndex.ToString, "IMGFSP", "IMGSHP", strFileName)
            ' Checked.ToString writes "True" or "False", the form that Boolean.TryParse reads
            ' back.
            SetINIValue(chkImageDisp01.Checked.ToString, "IMGDISP", "IMGSHP", strFileName)
            SetINIValue(txtImgShp00.Text.Trim, "IMGJQF", "IMGSHP", strFileName)
            SetINIValue(txtImgShp01.Text.Trim, "IMGGAM", "IMGSHP", strFileName)
            SetINIValue(txtImgShp02.Text.Trim, "IMGEDG", "IMGSHP", strFileName)
            SetINIValue(txtImgShp03.Text.Trim, "IMGUSH", "IMGSHP", strFileName)
            SetINIValue(txtImgShp04.Text.Trim, "IMGWNL", "IMGSHP", strFileName)
            SetINIValue(txtImgShp05.Text.Trim, "IMGWNR", "IMGSHP", strFileName)
            SetINIValue(txtImgShp06.Text.Trim, "IMGWNT", "IMGSHP", strFileName)
            SetINIValue(txtImgShp07.Text.Trim, "IMGWNB", "IMGSHP", strFileName)
            SetINIValue(txtImgShp08.Text.Trim, "IMGMAR", "IMGSHP", strFileName)
            SetINIValue(txtImageFile01.Text.Trim, "IMGFNAME", "IMGSHP", strFileName)
            ' As in ReadImgsFile, the current folder, file name and status label change only after
            ' every key was written.
            gStrCurrentFolder = Path.GetDirectoryName(strFileName) & "\"
            gStrImgsFileName = Path.GetFileName(strFileName)
            stsLabelFileName.Text = strFileName
            Return True
        Catch ex As Exception
            ' A failure is reported and returns False, and the recorded folder, file name and
            ' status label keep their earlier values.
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End Try
    End Function

End Class
