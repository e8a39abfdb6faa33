<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmComSetting
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmComSetting))
        Me.cmbPortNo = New System.Windows.Forms.ComboBox
        Me.lblSetting00 = New System.Windows.Forms.Label
        Me.cmbBaud = New System.Windows.Forms.ComboBox
        Me.lblSetting01 = New System.Windows.Forms.Label
        Me.cmbDataB = New System.Windows.Forms.ComboBox
        Me.lblSetting02 = New System.Windows.Forms.Label
        Me.cmbStopB = New System.Windows.Forms.ComboBox
        Me.lblSetting03 = New System.Windows.Forms.Label
        Me.cmbParity = New System.Windows.Forms.ComboBox
        Me.lblSetting04 = New System.Windows.Forms.Label
        Me.cmbFlow = New System.Windows.Forms.ComboBox
        Me.lblSetting05 = New System.Windows.Forms.Label
        Me.cmbPrefix = New System.Windows.Forms.ComboBox
        Me.lblSetting06 = New System.Windows.Forms.Label
        Me.cmbPostfix = New System.Windows.Forms.ComboBox
        Me.lblSetting07 = New System.Windows.Forms.Label
        Me.lblSettingUnit00 = New System.Windows.Forms.Label
        Me.txtTimeout = New System.Windows.Forms.TextBox
        Me.lblSetting08 = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOpen = New System.Windows.Forms.Button
        Me.lblMsg00 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cmbPortNo
        '
        Me.cmbPortNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPortNo.FormattingEnabled = True
        Me.cmbPortNo.Location = New System.Drawing.Point(128, 16)
        Me.cmbPortNo.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbPortNo.Name = "cmbPortNo"
        Me.cmbPortNo.Size = New System.Drawing.Size(432, 23)
        Me.cmbPortNo.TabIndex = 1
        '
        'lblSetting00
        '
        Me.lblSetting00.Location = New System.Drawing.Point(8, 16)
        Me.lblSetting00.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSetting00.Name = "lblSetting00"
        Me.lblSetting00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSetting00.Size = New System.Drawing.Size(128, 24)
        Me.lblSetting00.TabIndex = 0
        Me.lblSetting00.Text = "ポート　：　"
        Me.lblSetting00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbBaud
        '
        Me.cmbBaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBaud.FormattingEnabled = True
        Me.cmbBaud.Location = New System.Drawing.Point(128, 56)
        Me.cmbBaud.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbBaud.Name = "cmbBaud"
        Me.cmbBaud.Size = New System.Drawing.Size(152, 23)
        Me.cmbBaud.TabIndex = 3
        '
        'lblSetting01
        '
        Me.lblSetting01.Location = New System.Drawing.Point(8, 56)
        Me.lblSetting01.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSetting01.Name = "lblSetting01"
        Me.lblSetting01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSetting01.Size = New System.Drawing.Size(128, 24)
        Me.lblSetting01.TabIndex = 2
        Me.lblSetting01.Text = "ボーレート　：　"
        Me.lblSetting01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbDataB
        '
        Me.cmbDataB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDataB.FormattingEnabled = True
        Me.cmbDataB.Location = New System.Drawing.Point(128, 96)
        Me.cmbDataB.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbDataB.Name = "cmbDataB"
        Me.cmbDataB.Size = New System.Drawing.Size(152, 23)
        Me.cmbDataB.TabIndex = 5
        '
        'lblSetting02
        '
        Me.lblSetting02.Location = New System.Drawing.Point(8, 96)
        Me.lblSetting02.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSetting02.Name = "lblSetting02"
        Me.lblSetting02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSetting02.Size = New System.Drawing.Size(128, 24)
        Me.lblSetting02.TabIndex = 4
        Me.lblSetting02.Text = "データビット　：　"
        Me.lblSetting02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbStopB
        '
        Me.cmbStopB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStopB.FormattingEnabled = True
        Me.cmbStopB.Location = New System.Drawing.Point(128, 136)
        Me.cmbStopB.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbStopB.Name = "cmbStopB"
        Me.cmbStopB.Size = New System.Drawing.Size(152, 23)
        Me.cmbStopB.TabIndex = 7
        '
        'lblSetting03
        '
        Me.lblSetting03.Location = New System.Drawing.Point(8, 136)
        Me.lblSetting03.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSetting03.Name = "lblSetting03"
        Me.lblSetting03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSetting03.Size = New System.Drawing.Size(128, 24)
        Me.lblSetting03.TabIndex = 6
        Me.lblSetting03.Text = "ストップビット　：　"
        Me.lblSetting03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbParity
        '
        Me.cmbParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbParity.FormattingEnabled = True
        Me.cmbParity.Location = New System.Drawing.Point(128, 176)
        Me.cmbParity.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbParity.Name = "cmbParity"
        Me.cmbParity.Size = New System.Drawing.Size(152, 23)
        Me.cmbParity.TabIndex = 9
        '
        'lblSetting04
        '
        Me.lblSetting04.Location = New System.Drawing.Point(8, 176)
        Me.lblSetting04.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSetting04.Name = "lblSetting04"
        Me.lblSetting04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSetting04.Size = New System.Drawing.Size(128, 24)
        Me.lblSetting04.TabIndex = 8
        Me.lblSetting04.Text = "パリティ　：　"
        Me.lblSetting04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbFlow
        '
        Me.cmbFlow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFlow.FormattingEnabled = True
        Me.cmbFlow.Location = New System.Drawing.Point(128, 216)
        Me.cmbFlow.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFlow.Name = "cmbFlow"
        Me.cmbFlow.Size = New System.Drawing.Size(152, 23)
        Me.cmbFlow.TabIndex = 11
        '
        'lblSetting05
        '
        Me.lblSetting05.Location = New System.Drawing.Point(8, 216)
        Me.lblSetting05.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSetting05.Name = "lblSetting05"
        Me.lblSetting05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSetting05.Size = New System.Drawing.Size(128, 24)
        Me.lblSetting05.TabIndex = 10
        Me.lblSetting05.Text = "フロー制御　：　"
        Me.lblSetting05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbPrefix
        '
        Me.cmbPrefix.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrefix.FormattingEnabled = True
        Me.cmbPrefix.Location = New System.Drawing.Point(416, 136)
        Me.cmbPrefix.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbPrefix.Name = "cmbPrefix"
        Me.cmbPrefix.Size = New System.Drawing.Size(152, 23)
        Me.cmbPrefix.TabIndex = 14
        '
        'lblSetting06
        '
        Me.lblSetting06.Location = New System.Drawing.Point(296, 136)
        Me.lblSetting06.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSetting06.Name = "lblSetting06"
        Me.lblSetting06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSetting06.Size = New System.Drawing.Size(128, 24)
        Me.lblSetting06.TabIndex = 13
        Me.lblSetting06.Text = "プリフィックス　：　"
        Me.lblSetting06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbPostfix
        '
        Me.cmbPostfix.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPostfix.FormattingEnabled = True
        Me.cmbPostfix.Location = New System.Drawing.Point(416, 176)
        Me.cmbPostfix.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbPostfix.Name = "cmbPostfix"
        Me.cmbPostfix.Size = New System.Drawing.Size(152, 23)
        Me.cmbPostfix.TabIndex = 16
        '
        'lblSetting07
        '
        Me.lblSetting07.Location = New System.Drawing.Point(296, 176)
        Me.lblSetting07.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSetting07.Name = "lblSetting07"
        Me.lblSetting07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSetting07.Size = New System.Drawing.Size(128, 24)
        Me.lblSetting07.TabIndex = 15
        Me.lblSetting07.Text = "ポストフィックス　：　"
        Me.lblSetting07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSettingUnit00
        '
        Me.lblSettingUnit00.Location = New System.Drawing.Point(472, 216)
        Me.lblSettingUnit00.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSettingUnit00.Name = "lblSettingUnit00"
        Me.lblSettingUnit00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSettingUnit00.Size = New System.Drawing.Size(40, 24)
        Me.lblSettingUnit00.TabIndex = 19
        Me.lblSettingUnit00.Text = "　ms"
        Me.lblSettingUnit00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTimeout
        '
        Me.txtTimeout.Location = New System.Drawing.Point(416, 216)
        Me.txtTimeout.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTimeout.MaxLength = 4
        Me.txtTimeout.Name = "txtTimeout"
        Me.txtTimeout.Size = New System.Drawing.Size(56, 22)
        Me.txtTimeout.TabIndex = 18
        Me.txtTimeout.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSetting08
        '
        Me.lblSetting08.Location = New System.Drawing.Point(296, 216)
        Me.lblSetting08.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSetting08.Name = "lblSetting08"
        Me.lblSetting08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSetting08.Size = New System.Drawing.Size(128, 24)
        Me.lblSetting08.TabIndex = 17
        Me.lblSetting08.Text = "タイムアウト　：　"
        Me.lblSetting08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(600, 72)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(104, 48)
        Me.cmdCancel.TabIndex = 102
        Me.cmdCancel.Text = "キャンセル"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOpen
        '
        Me.cmdOpen.Location = New System.Drawing.Point(600, 16)
        Me.cmdOpen.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.Size = New System.Drawing.Size(104, 48)
        Me.cmdOpen.TabIndex = 101
        Me.cmdOpen.Text = "接続"
        Me.cmdOpen.UseVisualStyleBackColor = True
        '
        'lblMsg00
        '
        Me.lblMsg00.Location = New System.Drawing.Point(8, 248)
        Me.lblMsg00.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMsg00.Name = "lblMsg00"
        Me.lblMsg00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMsg00.Size = New System.Drawing.Size(280, 40)
        Me.lblMsg00.TabIndex = 12
        Me.lblMsg00.Text = "IMGSHPコマンドを使用する場合は、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "「なし」または「RTS/CTS」を指定してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'frmComSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LavenderBlush
        Me.ClientSize = New System.Drawing.Size(714, 299)
        Me.Controls.Add(Me.lblMsg00)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOpen)
        Me.Controls.Add(Me.lblSettingUnit00)
        Me.Controls.Add(Me.txtTimeout)
        Me.Controls.Add(Me.lblSetting08)
        Me.Controls.Add(Me.cmbPostfix)
        Me.Controls.Add(Me.lblSetting07)
        Me.Controls.Add(Me.cmbPrefix)
        Me.Controls.Add(Me.lblSetting06)
        Me.Controls.Add(Me.cmbFlow)
        Me.Controls.Add(Me.lblSetting05)
        Me.Controls.Add(Me.cmbParity)
        Me.Controls.Add(Me.lblSetting04)
        Me.Controls.Add(Me.cmbStopB)
        Me.Controls.Add(Me.lblSetting03)
        Me.Controls.Add(Me.cmbDataB)
        Me.Controls.Add(Me.lblSetting02)
        Me.Controls.Add(Me.cmbBaud)
        Me.Controls.Add(Me.lblSetting01)
        Me.Controls.Add(Me.cmbPortNo)
        Me.Controls.Add(Me.lblSetting00)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmComSetting"
        Me.ShowInTaskbar = False
        Me.Text = "通信設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbPortNo As System.Windows.Forms.ComboBox
    Friend WithEvents lblSetting00 As System.Windows.Forms.Label
    Friend WithEvents cmbBaud As System.Windows.Forms.ComboBox
    Friend WithEvents lblSetting01 As System.Windows.Forms.Label
    Friend WithEvents cmbDataB As System.Windows.Forms.ComboBox
    Friend WithEvents lblSetting02 As System.Windows.Forms.Label
    Friend WithEvents cmbStopB As System.Windows.Forms.ComboBox
    Friend WithEvents lblSetting03 As System.Windows.Forms.Label
    Friend WithEvents cmbParity As System.Windows.Forms.ComboBox
    Friend WithEvents lblSetting04 As System.Windows.Forms.Label
    Friend WithEvents cmbFlow As System.Windows.Forms.ComboBox
    Friend WithEvents lblSetting05 As System.Windows.Forms.Label
    Friend WithEvents cmbPrefix As System.Windows.Forms.ComboBox
    Friend WithEvents lblSetting06 As System.Windows.Forms.Label
    Friend WithEvents cmbPostfix As System.Windows.Forms.ComboBox
    Friend WithEvents lblSetting07 As System.Windows.Forms.Label
    Friend WithEvents lblSettingUnit00 As System.Windows.Forms.Label
    Friend WithEvents txtTimeout As System.Windows.Forms.TextBox
    Friend WithEvents lblSetting08 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOpen As System.Windows.Forms.Button
    Friend WithEvents lblMsg00 As System.Windows.Forms.Label
End Class
