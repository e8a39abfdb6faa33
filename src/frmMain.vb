Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

	'*******************************************************************************
	'* 以下にWindows フォーム デザイナで生成されたコードを記述します									*
	'*******************************************************************************
	'*******************************************************************************
	'* この呼び出しは、Windows フォーム デザイナで必要です								*
	'*******************************************************************************
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
		Me.gbxScana = New System.Windows.Forms.GroupBox()
		Me.btnComSetting02 = New System.Windows.Forms.Button()
		Me.btnComSetting01 = New System.Windows.Forms.Button()
		Me.btnComSetting00 = New System.Windows.Forms.Button()
		Me.TabControl1 = New System.Windows.Forms.TabControl()
		Me.TabPage1 = New System.Windows.Forms.TabPage()
		Me.cmdCancel00 = New System.Windows.Forms.Button()
		Me.cmdImgExec00 = New System.Windows.Forms.Button()
		Me.lblSnpUnit04 = New System.Windows.Forms.Label()
		Me.txtImgSnp04 = New System.Windows.Forms.TextBox()
		Me.lblSnp09 = New System.Windows.Forms.Label()
		Me.lblSnpUnit03 = New System.Windows.Forms.Label()
		Me.txtImgSnp03 = New System.Windows.Forms.TextBox()
		Me.lblSnp08 = New System.Windows.Forms.Label()
		Me.lblSnpUnit02 = New System.Windows.Forms.Label()
		Me.txtImgSnp02 = New System.Windows.Forms.TextBox()
		Me.lblSnp07 = New System.Windows.Forms.Label()
		Me.lblSnpUnit01 = New System.Windows.Forms.Label()
		Me.txtImgSnp01 = New System.Windows.Forms.TextBox()
		Me.lblSnp06 = New System.Windows.Forms.Label()
		Me.lblSnpUnit00 = New System.Windows.Forms.Label()
		Me.txtImgSnp00 = New System.Windows.Forms.TextBox()
		Me.lblSnp04 = New System.Windows.Forms.Label()
		Me.cmbImgSnp04 = New System.Windows.Forms.ComboBox()
		Me.lblSnp05 = New System.Windows.Forms.Label()
		Me.cmbImgSnp03 = New System.Windows.Forms.ComboBox()
		Me.lblSnp03 = New System.Windows.Forms.Label()
		Me.cmbImgSnp02 = New System.Windows.Forms.ComboBox()
		Me.lblSnp02 = New System.Windows.Forms.Label()
		Me.cmbImgSnp01 = New System.Windows.Forms.ComboBox()
		Me.lblSnp01 = New System.Windows.Forms.Label()
		Me.cmbImgSnp00 = New System.Windows.Forms.ComboBox()
		Me.lblSnp00 = New System.Windows.Forms.Label()
		Me.TabPage2 = New System.Windows.Forms.TabPage()
		Me.lblShpMsg00 = New System.Windows.Forms.Label()
		Me.btnRefFile01 = New System.Windows.Forms.Button()
		Me.txtImageFile01 = New System.Windows.Forms.TextBox()
		Me.lblShp21 = New System.Windows.Forms.Label()
		Me.gbxImgShp01 = New System.Windows.Forms.GroupBox()
		Me.cmbImgShp10 = New System.Windows.Forms.ComboBox()
		Me.lblShp20 = New System.Windows.Forms.Label()
		Me.cmbImgShp09 = New System.Windows.Forms.ComboBox()
		Me.lblShp19 = New System.Windows.Forms.Label()
		Me.cmbImgShp08 = New System.Windows.Forms.ComboBox()
		Me.lblShp18 = New System.Windows.Forms.Label()
		Me.gbxImgShp00 = New System.Windows.Forms.GroupBox()
		Me.lblShpUnit08 = New System.Windows.Forms.Label()
		Me.txtImgShp08 = New System.Windows.Forms.TextBox()
		Me.lblShp17 = New System.Windows.Forms.Label()
		Me.lblShpUnit07 = New System.Windows.Forms.Label()
		Me.txtImgShp07 = New System.Windows.Forms.TextBox()
		Me.lblShp16 = New System.Windows.Forms.Label()
		Me.lblShpUnit06 = New System.Windows.Forms.Label()
		Me.txtImgShp06 = New System.Windows.Forms.TextBox()
		Me.lblShp15 = New System.Windows.Forms.Label()
		Me.lblShpUnit05 = New System.Windows.Forms.Label()
		Me.txtImgShp05 = New System.Windows.Forms.TextBox()
		Me.lblShp14 = New System.Windows.Forms.Label()
		Me.lblShpUnit04 = New System.Windows.Forms.Label()
		Me.txtImgShp04 = New System.Windows.Forms.TextBox()
		Me.lblShp13 = New System.Windows.Forms.Label()
		Me.lblShpUnit03 = New System.Windows.Forms.Label()
		Me.txtImgShp03 = New System.Windows.Forms.TextBox()
		Me.lblShp12 = New System.Windows.Forms.Label()
		Me.lblShpUnit02 = New System.Windows.Forms.Label()
		Me.txtImgShp02 = New System.Windows.Forms.TextBox()
		Me.lblShp11 = New System.Windows.Forms.Label()
		Me.cmbImgShp07 = New System.Windows.Forms.ComboBox()
		Me.lblShp10 = New System.Windows.Forms.Label()
		Me.cmbImgShp06 = New System.Windows.Forms.ComboBox()
		Me.lblShp09 = New System.Windows.Forms.Label()
		Me.cmbImgShp05 = New System.Windows.Forms.ComboBox()
		Me.lblShp08 = New System.Windows.Forms.Label()
		Me.lblShpUnit01 = New System.Windows.Forms.Label()
		Me.txtImgShp01 = New System.Windows.Forms.TextBox()
		Me.lblShp07 = New System.Windows.Forms.Label()
		Me.cmbImgShp11 = New System.Windows.Forms.ComboBox()
		Me.lblShp06 = New System.Windows.Forms.Label()
		Me.lblShpUnit00 = New System.Windows.Forms.Label()
		Me.txtImgShp00 = New System.Windows.Forms.TextBox()
		Me.lblShp01 = New System.Windows.Forms.Label()
		Me.chkImageDisp01 = New System.Windows.Forms.CheckBox()
		Me.cmbImgShp04 = New System.Windows.Forms.ComboBox()
		Me.lblShp05 = New System.Windows.Forms.Label()
		Me.cmbImgShp03 = New System.Windows.Forms.ComboBox()
		Me.lblShp04 = New System.Windows.Forms.Label()
		Me.cmbImgShp02 = New System.Windows.Forms.ComboBox()
		Me.lblShp03 = New System.Windows.Forms.Label()
		Me.cmbImgShp01 = New System.Windows.Forms.ComboBox()
		Me.lblShp02 = New System.Windows.Forms.Label()
		Me.cmdCancel01 = New System.Windows.Forms.Button()
		Me.cmdImgExec01 = New System.Windows.Forms.Button()
		Me.cmbImgShp00 = New System.Windows.Forms.ComboBox()
		Me.lblShp00 = New System.Windows.Forms.Label()
		Me.TabPage3 = New System.Windows.Forms.TabPage()
		Me.btnCompute = New System.Windows.Forms.Button()
		Me.lblBoxMsg01 = New System.Windows.Forms.Label()
		Me.gbxImgBox01 = New System.Windows.Forms.GroupBox()
		Me.lblBoxUnit05 = New System.Windows.Forms.Label()
		Me.txtImgBoxmm03 = New System.Windows.Forms.TextBox()
		Me.lblBox07 = New System.Windows.Forms.Label()
		Me.lblBoxUnit04 = New System.Windows.Forms.Label()
		Me.txtImgBoxmm02 = New System.Windows.Forms.TextBox()
		Me.lblBox06 = New System.Windows.Forms.Label()
		Me.gbxImgBox03 = New System.Windows.Forms.GroupBox()
		Me.txtImgBox06 = New System.Windows.Forms.TextBox()
		Me.lblBox14 = New System.Windows.Forms.Label()
		Me.txtImgBox05 = New System.Windows.Forms.TextBox()
		Me.lblBox13 = New System.Windows.Forms.Label()
		Me.txtImgBox04 = New System.Windows.Forms.TextBox()
		Me.lblBox12 = New System.Windows.Forms.Label()
		Me.txtImgBox03 = New System.Windows.Forms.TextBox()
		Me.lblBox11 = New System.Windows.Forms.Label()
		Me.txtImgBox02 = New System.Windows.Forms.TextBox()
		Me.lblBox10 = New System.Windows.Forms.Label()
		Me.gbxImgBox02 = New System.Windows.Forms.GroupBox()
		Me.lblBoxMsg00 = New System.Windows.Forms.Label()
		Me.lblBoxUnit07 = New System.Windows.Forms.Label()
		Me.txtImgBoxmm05 = New System.Windows.Forms.TextBox()
		Me.lblBox09 = New System.Windows.Forms.Label()
		Me.lblBoxUnit06 = New System.Windows.Forms.Label()
		Me.txtImgBoxmm04 = New System.Windows.Forms.TextBox()
		Me.lblBox08 = New System.Windows.Forms.Label()
		Me.gbxImgBox00 = New System.Windows.Forms.GroupBox()
		Me.lblBoxUnit03 = New System.Windows.Forms.Label()
		Me.txtImgBoxmm01 = New System.Windows.Forms.TextBox()
		Me.lblBox05 = New System.Windows.Forms.Label()
		Me.lblBoxUnit02 = New System.Windows.Forms.Label()
		Me.txtImgBoxmm00 = New System.Windows.Forms.TextBox()
		Me.lblBox04 = New System.Windows.Forms.Label()
		Me.btnRefFile02 = New System.Windows.Forms.Button()
		Me.txtImageFile02 = New System.Windows.Forms.TextBox()
		Me.lblBox17 = New System.Windows.Forms.Label()
		Me.lblBoxUnit01 = New System.Windows.Forms.Label()
		Me.txtImgBox01 = New System.Windows.Forms.TextBox()
		Me.lblBox03 = New System.Windows.Forms.Label()
		Me.lblBoxUnit00 = New System.Windows.Forms.Label()
		Me.txtImgBox00 = New System.Windows.Forms.TextBox()
		Me.lblBox02 = New System.Windows.Forms.Label()
		Me.cmbImgBox01 = New System.Windows.Forms.ComboBox()
		Me.lblBox01 = New System.Windows.Forms.Label()
		Me.cmdCancel02 = New System.Windows.Forms.Button()
		Me.cmdImgExec02 = New System.Windows.Forms.Button()
		Me.chkImageDisp02 = New System.Windows.Forms.CheckBox()
		Me.cmbImgBox00 = New System.Windows.Forms.ComboBox()
		Me.lblBox00 = New System.Windows.Forms.Label()
		Me.mnuMain = New System.Windows.Forms.MenuStrip()
		Me.ﾌｧｲﾙFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuItemOpen = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuItemSave = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuItemSaveAs = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
		Me.mnuItemEndProc = New System.Windows.Forms.ToolStripMenuItem()
		Me.ツールToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuItemOption = New System.Windows.Forms.ToolStripMenuItem()
		Me.ヘルプHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuItemVersion = New System.Windows.Forms.ToolStripMenuItem()
		Me.dlgFileOpen = New System.Windows.Forms.OpenFileDialog()
		Me.dlgFileSave = New System.Windows.Forms.SaveFileDialog()
		Me.stsStrip = New System.Windows.Forms.StatusStrip()
		Me.stsLabelFileName = New System.Windows.Forms.ToolStripStatusLabel()
		Me.timerAnsRecv = New System.Windows.Forms.Timer(Me.components)
		Me.gbxScana.SuspendLayout()
		Me.TabControl1.SuspendLayout()
		Me.TabPage1.SuspendLayout()
		Me.TabPage2.SuspendLayout()
		Me.gbxImgShp01.SuspendLayout()
		Me.gbxImgShp00.SuspendLayout()
		Me.TabPage3.SuspendLayout()
		Me.gbxImgBox01.SuspendLayout()
		Me.gbxImgBox03.SuspendLayout()
		Me.gbxImgBox02.SuspendLayout()
		Me.gbxImgBox00.SuspendLayout()
		Me.mnuMain.SuspendLayout()
		Me.stsStrip.SuspendLayout()
		Me.SuspendLayout()
		'
		'gbxScana
		'
		Me.gbxScana.Controls.Add(Me.btnComSetting02)
		Me.gbxScana.Controls.Add(Me.btnComSetting01)
		Me.gbxScana.Controls.Add(Me.btnComSetting00)
		Me.gbxScana.Location = New System.Drawing.Point(16, 24)
		Me.gbxScana.Name = "gbxScana"
		Me.gbxScana.Size = New System.Drawing.Size(800, 83)
		Me.gbxScana.TabIndex = 0
		Me.gbxScana.TabStop = False
		Me.gbxScana.Text = "スキャナ"
		'
		'btnComSetting02
		'
		Me.btnComSetting02.Location = New System.Drawing.Point(536, 24)
		Me.btnComSetting02.Name = "btnComSetting02"
		Me.btnComSetting02.Size = New System.Drawing.Size(256, 48)
		Me.btnComSetting02.TabIndex = 2
		Me.btnComSetting02.Text = "開始"
		Me.btnComSetting02.UseVisualStyleBackColor = True
		'
		'btnComSetting01
		'
		Me.btnComSetting01.Location = New System.Drawing.Point(272, 24)
		Me.btnComSetting01.Name = "btnComSetting01"
		Me.btnComSetting01.Size = New System.Drawing.Size(256, 48)
		Me.btnComSetting01.TabIndex = 1
		Me.btnComSetting01.Text = "開始"
		Me.btnComSetting01.UseVisualStyleBackColor = True
		'
		'btnComSetting00
		'
		Me.btnComSetting00.Location = New System.Drawing.Point(8, 24)
		Me.btnComSetting00.Name = "btnComSetting00"
		Me.btnComSetting00.Size = New System.Drawing.Size(256, 48)
		Me.btnComSetting00.TabIndex = 0
		Me.btnComSetting00.Text = "開始"
		Me.btnComSetting00.UseVisualStyleBackColor = True
		'
		'TabControl1
		'
		Me.TabControl1.Controls.Add(Me.TabPage1)
		Me.TabControl1.Controls.Add(Me.TabPage2)
		Me.TabControl1.Controls.Add(Me.TabPage3)
		Me.TabControl1.ItemSize = New System.Drawing.Size(160, 24)
		Me.TabControl1.Location = New System.Drawing.Point(8, 120)
		Me.TabControl1.Multiline = True
		Me.TabControl1.Name = "TabControl1"
		Me.TabControl1.Padding = New System.Drawing.Point(16, 4)
		Me.TabControl1.SelectedIndex = 0
		Me.TabControl1.Size = New System.Drawing.Size(816, 464)
		Me.TabControl1.TabIndex = 1
		'
		'TabPage1
		'
		Me.TabPage1.BackColor = System.Drawing.Color.LavenderBlush
		Me.TabPage1.Controls.Add(Me.cmdCancel00)
		Me.TabPage1.Controls.Add(Me.cmdImgExec00)
		Me.TabPage1.Controls.Add(Me.lblSnpUnit04)
		Me.TabPage1.Controls.Add(Me.txtImgSnp04)
		Me.TabPage1.Controls.Add(Me.lblSnp09)
		Me.TabPage1.Controls.Add(Me.lblSnpUnit03)
		Me.TabPage1.Controls.Add(Me.txtImgSnp03)
		Me.TabPage1.Controls.Add(Me.lblSnp08)
		Me.TabPage1.Controls.Add(Me.lblSnpUnit02)
		Me.TabPage1.Controls.Add(Me.txtImgSnp02)
		Me.TabPage1.Controls.Add(Me.lblSnp07)
		Me.TabPage1.Controls.Add(Me.lblSnpUnit01)
		Me.TabPage1.Controls.Add(Me.txtImgSnp01)
		Me.TabPage1.Controls.Add(Me.lblSnp06)
		Me.TabPage1.Controls.Add(Me.lblSnpUnit00)
		Me.TabPage1.Controls.Add(Me.txtImgSnp00)
		Me.TabPage1.Controls.Add(Me.lblSnp04)
		Me.TabPage1.Controls.Add(Me.cmbImgSnp04)
		Me.TabPage1.Controls.Add(Me.lblSnp05)
		Me.TabPage1.Controls.Add(Me.cmbImgSnp03)
		Me.TabPage1.Controls.Add(Me.lblSnp03)
		Me.TabPage1.Controls.Add(Me.cmbImgSnp02)
		Me.TabPage1.Controls.Add(Me.lblSnp02)
		Me.TabPage1.Controls.Add(Me.cmbImgSnp01)
		Me.TabPage1.Controls.Add(Me.lblSnp01)
		Me.TabPage1.Controls.Add(Me.cmbImgSnp00)
		Me.TabPage1.Controls.Add(Me.lblSnp00)
		Me.TabPage1.Location = New System.Drawing.Point(4, 28)
		Me.TabPage1.Name = "TabPage1"
		Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage1.Size = New System.Drawing.Size(808, 432)
		Me.TabPage1.TabIndex = 0
		Me.TabPage1.Text = "撮影(IMGSNP)"
		'
		'cmdCancel00
		'
		Me.cmdCancel00.Location = New System.Drawing.Point(696, 72)
		Me.cmdCancel00.Name = "cmdCancel00"
		Me.cmdCancel00.Size = New System.Drawing.Size(104, 48)
		Me.cmdCancel00.TabIndex = 102
		Me.cmdCancel00.Text = "初期値に戻す"
		Me.cmdCancel00.UseVisualStyleBackColor = True
		'
		'cmdImgExec00
		'
		Me.cmdImgExec00.Location = New System.Drawing.Point(696, 16)
		Me.cmdImgExec00.Name = "cmdImgExec00"
		Me.cmdImgExec00.Size = New System.Drawing.Size(104, 48)
		Me.cmdImgExec00.TabIndex = 101
		Me.cmdImgExec00.Text = "実行"
		Me.cmdImgExec00.UseVisualStyleBackColor = True
		'
		'lblSnpUnit04
		'
		Me.lblSnpUnit04.Location = New System.Drawing.Point(512, 216)
		Me.lblSnpUnit04.Name = "lblSnpUnit04"
		Me.lblSnpUnit04.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSnpUnit04.Size = New System.Drawing.Size(120, 24)
		Me.lblSnpUnit04.TabIndex = 24
		Me.lblSnpUnit04.Text = "　0～99(50)"
		Me.lblSnpUnit04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtImgSnp04
		'
		Me.txtImgSnp04.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgSnp04.Location = New System.Drawing.Point(456, 216)
		Me.txtImgSnp04.MaxLength = 2
		Me.txtImgSnp04.Name = "txtImgSnp04"
		Me.txtImgSnp04.Size = New System.Drawing.Size(56, 22)
		Me.txtImgSnp04.TabIndex = 23
		Me.txtImgSnp04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblSnp09
		'
		Me.lblSnp09.Location = New System.Drawing.Point(312, 216)
		Me.lblSnp09.Name = "lblSnp09"
		Me.lblSnp09.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSnp09.Size = New System.Drawing.Size(144, 24)
		Me.lblSnp09.TabIndex = 22
		Me.lblSnp09.Text = "ターゲットポイント ： "
		Me.lblSnp09.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblSnpUnit03
		'
		Me.lblSnpUnit03.Location = New System.Drawing.Point(512, 176)
		Me.lblSnpUnit03.Name = "lblSnpUnit03"
		Me.lblSnpUnit03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSnpUnit03.Size = New System.Drawing.Size(120, 24)
		Me.lblSnpUnit03.TabIndex = 21
		Me.lblSnpUnit03.Text = "　0～255(90)"
		Me.lblSnpUnit03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtImgSnp03
		'
		Me.txtImgSnp03.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgSnp03.Location = New System.Drawing.Point(456, 176)
		Me.txtImgSnp03.MaxLength = 3
		Me.txtImgSnp03.Name = "txtImgSnp03"
		Me.txtImgSnp03.Size = New System.Drawing.Size(56, 22)
		Me.txtImgSnp03.TabIndex = 20
		Me.txtImgSnp03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblSnp08
		'
		Me.lblSnp08.Location = New System.Drawing.Point(352, 176)
		Me.lblSnp08.Name = "lblSnp08"
		Me.lblSnp08.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSnp08.Size = New System.Drawing.Size(106, 24)
		Me.lblSnp08.TabIndex = 19
		Me.lblSnp08.Text = "ホワイト値 ： "
		Me.lblSnp08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblSnpUnit02
		'
		Me.lblSnpUnit02.Location = New System.Drawing.Point(512, 136)
		Me.lblSnpUnit02.Name = "lblSnpUnit02"
		Me.lblSnpUnit02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSnpUnit02.Size = New System.Drawing.Size(120, 24)
		Me.lblSnpUnit02.TabIndex = 18
		Me.lblSnpUnit02.Text = "　0～10(6)"
		Me.lblSnpUnit02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtImgSnp02
		'
		Me.txtImgSnp02.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgSnp02.Location = New System.Drawing.Point(456, 136)
		Me.txtImgSnp02.MaxLength = 2
		Me.txtImgSnp02.Name = "txtImgSnp02"
		Me.txtImgSnp02.Size = New System.Drawing.Size(56, 22)
		Me.txtImgSnp02.TabIndex = 17
		Me.txtImgSnp02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblSnp07
		'
		Me.lblSnp07.Location = New System.Drawing.Point(352, 136)
		Me.lblSnp07.Name = "lblSnp07"
		Me.lblSnp07.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSnp07.Size = New System.Drawing.Size(106, 24)
		Me.lblSnp07.TabIndex = 16
		Me.lblSnp07.Text = "更新回数 ： "
		Me.lblSnp07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblSnpUnit01
		'
		Me.lblSnpUnit01.Location = New System.Drawing.Point(512, 96)
		Me.lblSnpUnit01.Name = "lblSnpUnit01"
		Me.lblSnpUnit01.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSnpUnit01.Size = New System.Drawing.Size(120, 24)
		Me.lblSnpUnit01.TabIndex = 15
		Me.lblSnpUnit01.Text = "　0～255(25)"
		Me.lblSnpUnit01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtImgSnp01
		'
		Me.txtImgSnp01.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgSnp01.Location = New System.Drawing.Point(456, 96)
		Me.txtImgSnp01.MaxLength = 3
		Me.txtImgSnp01.Name = "txtImgSnp01"
		Me.txtImgSnp01.Size = New System.Drawing.Size(56, 22)
		Me.txtImgSnp01.TabIndex = 14
		Me.txtImgSnp01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblSnp06
		'
		Me.lblSnp06.Location = New System.Drawing.Point(352, 96)
		Me.lblSnp06.Name = "lblSnp06"
		Me.lblSnp06.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSnp06.Size = New System.Drawing.Size(106, 24)
		Me.lblSnp06.TabIndex = 13
		Me.lblSnp06.Text = "許容デルタ ： "
		Me.lblSnp06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblSnpUnit00
		'
		Me.lblSnpUnit00.Location = New System.Drawing.Point(512, 16)
		Me.lblSnpUnit00.Name = "lblSnpUnit00"
		Me.lblSnpUnit00.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSnpUnit00.Size = New System.Drawing.Size(120, 24)
		Me.lblSnpUnit00.TabIndex = 10
		Me.lblSnpUnit00.Text = "　0～7874(7874)"
		Me.lblSnpUnit00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtImgSnp00
		'
		Me.txtImgSnp00.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgSnp00.Location = New System.Drawing.Point(456, 16)
		Me.txtImgSnp00.MaxLength = 4
		Me.txtImgSnp00.Name = "txtImgSnp00"
		Me.txtImgSnp00.Size = New System.Drawing.Size(56, 22)
		Me.txtImgSnp00.TabIndex = 9
		Me.txtImgSnp00.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblSnp04
		'
		Me.lblSnp04.Location = New System.Drawing.Point(360, 16)
		Me.lblSnp04.Name = "lblSnp04"
		Me.lblSnp04.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSnp04.Size = New System.Drawing.Size(104, 32)
		Me.lblSnp04.TabIndex = 8
		Me.lblSnp04.Text = "露出時間　：　" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(x 127μｓ)　"
		Me.lblSnp04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cmbImgSnp04
		'
		Me.cmbImgSnp04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbImgSnp04.FormattingEnabled = True
		Me.cmbImgSnp04.Location = New System.Drawing.Point(456, 56)
		Me.cmbImgSnp04.Name = "cmbImgSnp04"
		Me.cmbImgSnp04.Size = New System.Drawing.Size(152, 23)
		Me.cmbImgSnp04.TabIndex = 12
		'
		'lblSnp05
		'
		Me.lblSnp05.Location = New System.Drawing.Point(360, 56)
		Me.lblSnp05.Name = "lblSnp05"
		Me.lblSnp05.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSnp05.Size = New System.Drawing.Size(104, 24)
		Me.lblSnp05.TabIndex = 11
		Me.lblSnp05.Text = "ゲイン　：　"
		Me.lblSnp05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cmbImgSnp03
		'
		Me.cmbImgSnp03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbImgSnp03.FormattingEnabled = True
		Me.cmbImgSnp03.Location = New System.Drawing.Point(104, 136)
		Me.cmbImgSnp03.Name = "cmbImgSnp03"
		Me.cmbImgSnp03.Size = New System.Drawing.Size(152, 23)
		Me.cmbImgSnp03.TabIndex = 7
		'
		'lblSnp03
		'
		Me.lblSnp03.Location = New System.Drawing.Point(8, 136)
		Me.lblSnp03.Name = "lblSnp03"
		Me.lblSnp03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSnp03.Size = New System.Drawing.Size(104, 24)
		Me.lblSnp03.TabIndex = 6
		Me.lblSnp03.Text = "トリガ待ち　：　"
		Me.lblSnp03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cmbImgSnp02
		'
		Me.cmbImgSnp02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbImgSnp02.FormattingEnabled = True
		Me.cmbImgSnp02.Location = New System.Drawing.Point(104, 96)
		Me.cmbImgSnp02.Name = "cmbImgSnp02"
		Me.cmbImgSnp02.Size = New System.Drawing.Size(152, 23)
		Me.cmbImgSnp02.TabIndex = 5
		'
		'lblSnp02
		'
		Me.lblSnp02.Location = New System.Drawing.Point(8, 96)
		Me.lblSnp02.Name = "lblSnp02"
		Me.lblSnp02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSnp02.Size = New System.Drawing.Size(104, 24)
		Me.lblSnp02.TabIndex = 4
		Me.lblSnp02.Text = "LED照明　：　"
		Me.lblSnp02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cmbImgSnp01
		'
		Me.cmbImgSnp01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbImgSnp01.FormattingEnabled = True
		Me.cmbImgSnp01.Location = New System.Drawing.Point(104, 56)
		Me.cmbImgSnp01.Name = "cmbImgSnp01"
		Me.cmbImgSnp01.Size = New System.Drawing.Size(152, 23)
		Me.cmbImgSnp01.TabIndex = 3
		'
		'lblSnp01
		'
		Me.lblSnp01.Location = New System.Drawing.Point(8, 56)
		Me.lblSnp01.Name = "lblSnp01"
		Me.lblSnp01.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSnp01.Size = New System.Drawing.Size(104, 24)
		Me.lblSnp01.TabIndex = 2
		Me.lblSnp01.Text = "ビープ　：　"
		Me.lblSnp01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cmbImgSnp00
		'
		Me.cmbImgSnp00.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbImgSnp00.FormattingEnabled = True
		Me.cmbImgSnp00.Location = New System.Drawing.Point(104, 16)
		Me.cmbImgSnp00.Name = "cmbImgSnp00"
		Me.cmbImgSnp00.Size = New System.Drawing.Size(152, 23)
		Me.cmbImgSnp00.TabIndex = 1
		'
		'lblSnp00
		'
		Me.lblSnp00.Location = New System.Drawing.Point(8, 16)
		Me.lblSnp00.Name = "lblSnp00"
		Me.lblSnp00.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSnp00.Size = New System.Drawing.Size(104, 24)
		Me.lblSnp00.TabIndex = 0
		Me.lblSnp00.Text = "スタイル　：　"
		Me.lblSnp00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'TabPage2
		'
		Me.TabPage2.BackColor = System.Drawing.Color.LavenderBlush
		Me.TabPage2.Controls.Add(Me.lblShpMsg00)
		Me.TabPage2.Controls.Add(Me.btnRefFile01)
		Me.TabPage2.Controls.Add(Me.txtImageFile01)
		Me.TabPage2.Controls.Add(Me.lblShp21)
		Me.TabPage2.Controls.Add(Me.gbxImgShp01)
		Me.TabPage2.Controls.Add(Me.gbxImgShp00)
		Me.TabPage2.Controls.Add(Me.lblShpUnit03)
		Me.TabPage2.Controls.Add(Me.txtImgShp03)
		Me.TabPage2.Controls.Add(Me.lblShp12)
		Me.TabPage2.Controls.Add(Me.lblShpUnit02)
		Me.TabPage2.Controls.Add(Me.txtImgShp02)
		Me.TabPage2.Controls.Add(Me.lblShp11)
		Me.TabPage2.Controls.Add(Me.cmbImgShp07)
		Me.TabPage2.Controls.Add(Me.lblShp10)
		Me.TabPage2.Controls.Add(Me.cmbImgShp06)
		Me.TabPage2.Controls.Add(Me.lblShp09)
		Me.TabPage2.Controls.Add(Me.cmbImgShp05)
		Me.TabPage2.Controls.Add(Me.lblShp08)
		Me.TabPage2.Controls.Add(Me.lblShpUnit01)
		Me.TabPage2.Controls.Add(Me.txtImgShp01)
		Me.TabPage2.Controls.Add(Me.lblShp07)
		Me.TabPage2.Controls.Add(Me.cmbImgShp11)
		Me.TabPage2.Controls.Add(Me.lblShp06)
		Me.TabPage2.Controls.Add(Me.lblShpUnit00)
		Me.TabPage2.Controls.Add(Me.txtImgShp00)
		Me.TabPage2.Controls.Add(Me.lblShp01)
		Me.TabPage2.Controls.Add(Me.chkImageDisp01)
		Me.TabPage2.Controls.Add(Me.cmbImgShp04)
		Me.TabPage2.Controls.Add(Me.lblShp05)
		Me.TabPage2.Controls.Add(Me.cmbImgShp03)
		Me.TabPage2.Controls.Add(Me.lblShp04)
		Me.TabPage2.Controls.Add(Me.cmbImgShp02)
		Me.TabPage2.Controls.Add(Me.lblShp03)
		Me.TabPage2.Controls.Add(Me.cmbImgShp01)
		Me.TabPage2.Controls.Add(Me.lblShp02)
		Me.TabPage2.Controls.Add(Me.cmdCancel01)
		Me.TabPage2.Controls.Add(Me.cmdImgExec01)
		Me.TabPage2.Controls.Add(Me.cmbImgShp00)
		Me.TabPage2.Controls.Add(Me.lblShp00)
		Me.TabPage2.Location = New System.Drawing.Point(4, 28)
		Me.TabPage2.Name = "TabPage2"
		Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage2.Size = New System.Drawing.Size(808, 432)
		Me.TabPage2.TabIndex = 1
		Me.TabPage2.Text = "画像受信(IMGSHP)"
		'
		'lblShpMsg00
		'
		Me.lblShpMsg00.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblShpMsg00.Location = New System.Drawing.Point(152, 408)
		Me.lblShpMsg00.Name = "lblShpMsg00"
		Me.lblShpMsg00.Size = New System.Drawing.Size(384, 16)
		Me.lblShpMsg00.TabIndex = 74
		Me.lblShpMsg00.Text = "※　ファイル名の「&&D」は日付に、「&&T」は時刻に置換されます。"
		'
		'btnRefFile01
		'
		Me.btnRefFile01.Location = New System.Drawing.Point(696, 368)
		Me.btnRefFile01.Name = "btnRefFile01"
		Me.btnRefFile01.Size = New System.Drawing.Size(96, 40)
		Me.btnRefFile01.TabIndex = 73
		Me.btnRefFile01.Text = "参照"
		Me.btnRefFile01.UseVisualStyleBackColor = True
		'
		'txtImageFile01
		'
		Me.txtImageFile01.Location = New System.Drawing.Point(144, 376)
		Me.txtImageFile01.Name = "txtImageFile01"
		Me.txtImageFile01.Size = New System.Drawing.Size(552, 22)
		Me.txtImageFile01.TabIndex = 72
		'
		'lblShp21
		'
		Me.lblShp21.Location = New System.Drawing.Point(8, 376)
		Me.lblShp21.Name = "lblShp21"
		Me.lblShp21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShp21.Size = New System.Drawing.Size(144, 24)
		Me.lblShp21.TabIndex = 71
		Me.lblShp21.Text = "保存ファイル名　：　"
		Me.lblShp21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'gbxImgShp01
		'
		Me.gbxImgShp01.Controls.Add(Me.cmbImgShp10)
		Me.gbxImgShp01.Controls.Add(Me.lblShp20)
		Me.gbxImgShp01.Controls.Add(Me.cmbImgShp09)
		Me.gbxImgShp01.Controls.Add(Me.lblShp19)
		Me.gbxImgShp01.Controls.Add(Me.cmbImgShp08)
		Me.gbxImgShp01.Controls.Add(Me.lblShp18)
		Me.gbxImgShp01.Location = New System.Drawing.Point(488, 240)
		Me.gbxImgShp01.Name = "gbxImgShp01"
		Me.gbxImgShp01.Size = New System.Drawing.Size(312, 120)
		Me.gbxImgShp01.TabIndex = 61
		Me.gbxImgShp01.TabStop = False
		Me.gbxImgShp01.Text = "送信設定"
		'
		'cmbImgShp10
		'
		Me.cmbImgShp10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbImgShp10.FormattingEnabled = True
		Me.cmbImgShp10.Location = New System.Drawing.Point(144, 88)
		Me.cmbImgShp10.Name = "cmbImgShp10"
		Me.cmbImgShp10.Size = New System.Drawing.Size(152, 23)
		Me.cmbImgShp10.TabIndex = 5
		'
		'lblShp20
		'
		Me.lblShp20.Location = New System.Drawing.Point(8, 88)
		Me.lblShp20.Name = "lblShp20"
		Me.lblShp20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShp20.Size = New System.Drawing.Size(144, 24)
		Me.lblShp20.TabIndex = 4
		Me.lblShp20.Text = "ヒストグラム送信　：　"
		Me.lblShp20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cmbImgShp09
		'
		Me.cmbImgShp09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbImgShp09.FormattingEnabled = True
		Me.cmbImgShp09.Location = New System.Drawing.Point(144, 56)
		Me.cmbImgShp09.Name = "cmbImgShp09"
		Me.cmbImgShp09.Size = New System.Drawing.Size(152, 23)
		Me.cmbImgShp09.TabIndex = 3
		'
		'lblShp19
		'
		Me.lblShp19.Location = New System.Drawing.Point(8, 56)
		Me.lblShp19.Name = "lblShp19"
		Me.lblShp19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShp19.Size = New System.Drawing.Size(144, 24)
		Me.lblShp19.TabIndex = 2
		Me.lblShp19.Text = "ピクセル送信　：　"
		Me.lblShp19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cmbImgShp08
		'
		Me.cmbImgShp08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbImgShp08.FormattingEnabled = True
		Me.cmbImgShp08.Location = New System.Drawing.Point(144, 24)
		Me.cmbImgShp08.Name = "cmbImgShp08"
		Me.cmbImgShp08.Size = New System.Drawing.Size(152, 23)
		Me.cmbImgShp08.TabIndex = 1
		'
		'lblShp18
		'
		Me.lblShp18.Location = New System.Drawing.Point(8, 24)
		Me.lblShp18.Name = "lblShp18"
		Me.lblShp18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShp18.Size = New System.Drawing.Size(144, 24)
		Me.lblShp18.TabIndex = 0
		Me.lblShp18.Text = "送信プロトコル　：　"
		Me.lblShp18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'gbxImgShp00
		'
		Me.gbxImgShp00.Controls.Add(Me.lblShpUnit08)
		Me.gbxImgShp00.Controls.Add(Me.txtImgShp08)
		Me.gbxImgShp00.Controls.Add(Me.lblShp17)
		Me.gbxImgShp00.Controls.Add(Me.lblShpUnit07)
		Me.gbxImgShp00.Controls.Add(Me.txtImgShp07)
		Me.gbxImgShp00.Controls.Add(Me.lblShp16)
		Me.gbxImgShp00.Controls.Add(Me.lblShpUnit06)
		Me.gbxImgShp00.Controls.Add(Me.txtImgShp06)
		Me.gbxImgShp00.Controls.Add(Me.lblShp15)
		Me.gbxImgShp00.Controls.Add(Me.lblShpUnit05)
		Me.gbxImgShp00.Controls.Add(Me.txtImgShp05)
		Me.gbxImgShp00.Controls.Add(Me.lblShp14)
		Me.gbxImgShp00.Controls.Add(Me.lblShpUnit04)
		Me.gbxImgShp00.Controls.Add(Me.txtImgShp04)
		Me.gbxImgShp00.Controls.Add(Me.lblShp13)
		Me.gbxImgShp00.Location = New System.Drawing.Point(8, 240)
		Me.gbxImgShp00.Name = "gbxImgShp00"
		Me.gbxImgShp00.Size = New System.Drawing.Size(440, 120)
		Me.gbxImgShp00.TabIndex = 51
		Me.gbxImgShp00.TabStop = False
		Me.gbxImgShp00.Text = "トリミング"
		'
		'lblShpUnit08
		'
		Me.lblShpUnit08.Location = New System.Drawing.Point(160, 88)
		Me.lblShpUnit08.Name = "lblShpUnit08"
		Me.lblShpUnit08.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShpUnit08.Size = New System.Drawing.Size(72, 24)
		Me.lblShpUnit08.TabIndex = 14
		Me.lblShpUnit08.Text = "　0～238"
		Me.lblShpUnit08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtImgShp08
		'
		Me.txtImgShp08.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgShp08.Location = New System.Drawing.Point(104, 88)
		Me.txtImgShp08.MaxLength = 3
		Me.txtImgShp08.Name = "txtImgShp08"
		Me.txtImgShp08.Size = New System.Drawing.Size(56, 22)
		Me.txtImgShp08.TabIndex = 13
		Me.txtImgShp08.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblShp17
		'
		Me.lblShp17.Location = New System.Drawing.Point(16, 88)
		Me.lblShp17.Name = "lblShp17"
		Me.lblShp17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShp17.Size = New System.Drawing.Size(88, 24)
		Me.lblShp17.TabIndex = 12
		Me.lblShp17.Text = "マージン　：　"
		Me.lblShp17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblShpUnit07
		'
		Me.lblShpUnit07.Location = New System.Drawing.Point(360, 56)
		Me.lblShpUnit07.Name = "lblShpUnit07"
		Me.lblShpUnit07.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShpUnit07.Size = New System.Drawing.Size(72, 24)
		Me.lblShpUnit07.TabIndex = 11
		Me.lblShpUnit07.Text = "　0～639"
		Me.lblShpUnit07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtImgShp07
		'
		Me.txtImgShp07.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgShp07.Location = New System.Drawing.Point(304, 56)
		Me.txtImgShp07.MaxLength = 3
		Me.txtImgShp07.Name = "txtImgShp07"
		Me.txtImgShp07.Size = New System.Drawing.Size(56, 22)
		Me.txtImgShp07.TabIndex = 10
		Me.txtImgShp07.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblShp16
		'
		Me.lblShp16.Location = New System.Drawing.Point(256, 56)
		Me.lblShp16.Name = "lblShp16"
		Me.lblShp16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShp16.Size = New System.Drawing.Size(56, 24)
		Me.lblShp16.TabIndex = 9
		Me.lblShp16.Text = "下　：　"
		Me.lblShp16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblShpUnit06
		'
		Me.lblShpUnit06.Location = New System.Drawing.Point(120, 56)
		Me.lblShpUnit06.Name = "lblShpUnit06"
		Me.lblShpUnit06.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShpUnit06.Size = New System.Drawing.Size(72, 24)
		Me.lblShpUnit06.TabIndex = 8
		Me.lblShpUnit06.Text = "　0～639"
		Me.lblShpUnit06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtImgShp06
		'
		Me.txtImgShp06.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgShp06.Location = New System.Drawing.Point(64, 56)
		Me.txtImgShp06.MaxLength = 3
		Me.txtImgShp06.Name = "txtImgShp06"
		Me.txtImgShp06.Size = New System.Drawing.Size(56, 22)
		Me.txtImgShp06.TabIndex = 7
		Me.txtImgShp06.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblShp15
		'
		Me.lblShp15.Location = New System.Drawing.Point(16, 56)
		Me.lblShp15.Name = "lblShp15"
		Me.lblShp15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShp15.Size = New System.Drawing.Size(56, 24)
		Me.lblShp15.TabIndex = 6
		Me.lblShp15.Text = "上　：　"
		Me.lblShp15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblShpUnit05
		'
		Me.lblShpUnit05.Location = New System.Drawing.Point(360, 24)
		Me.lblShpUnit05.Name = "lblShpUnit05"
		Me.lblShpUnit05.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShpUnit05.Size = New System.Drawing.Size(72, 24)
		Me.lblShpUnit05.TabIndex = 5
		Me.lblShpUnit05.Text = "　0～843"
		Me.lblShpUnit05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtImgShp05
		'
		Me.txtImgShp05.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgShp05.Location = New System.Drawing.Point(304, 24)
		Me.txtImgShp05.MaxLength = 3
		Me.txtImgShp05.Name = "txtImgShp05"
		Me.txtImgShp05.Size = New System.Drawing.Size(56, 22)
		Me.txtImgShp05.TabIndex = 4
		Me.txtImgShp05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblShp14
		'
		Me.lblShp14.Location = New System.Drawing.Point(256, 24)
		Me.lblShp14.Name = "lblShp14"
		Me.lblShp14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShp14.Size = New System.Drawing.Size(56, 24)
		Me.lblShp14.TabIndex = 3
		Me.lblShp14.Text = "右　：　"
		Me.lblShp14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblShpUnit04
		'
		Me.lblShpUnit04.Location = New System.Drawing.Point(120, 24)
		Me.lblShpUnit04.Name = "lblShpUnit04"
		Me.lblShpUnit04.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShpUnit04.Size = New System.Drawing.Size(72, 24)
		Me.lblShpUnit04.TabIndex = 2
		Me.lblShpUnit04.Text = "　0～843"
		Me.lblShpUnit04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtImgShp04
		'
		Me.txtImgShp04.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgShp04.Location = New System.Drawing.Point(64, 24)
		Me.txtImgShp04.MaxLength = 3
		Me.txtImgShp04.Name = "txtImgShp04"
		Me.txtImgShp04.Size = New System.Drawing.Size(56, 22)
		Me.txtImgShp04.TabIndex = 1
		Me.txtImgShp04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblShp13
		'
		Me.lblShp13.Location = New System.Drawing.Point(16, 24)
		Me.lblShp13.Name = "lblShp13"
		Me.lblShp13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShp13.Size = New System.Drawing.Size(56, 24)
		Me.lblShp13.TabIndex = 0
		Me.lblShp13.Text = "左　：　"
		Me.lblShp13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblShpUnit03
		'
		Me.lblShpUnit03.Location = New System.Drawing.Point(552, 208)
		Me.lblShpUnit03.Name = "lblShpUnit03"
		Me.lblShpUnit03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShpUnit03.Size = New System.Drawing.Size(112, 24)
		Me.lblShpUnit03.TabIndex = 30
		Me.lblShpUnit03.Text = "　0～255(0)"
		Me.lblShpUnit03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtImgShp03
		'
		Me.txtImgShp03.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgShp03.Location = New System.Drawing.Point(496, 208)
		Me.txtImgShp03.MaxLength = 3
		Me.txtImgShp03.Name = "txtImgShp03"
		Me.txtImgShp03.Size = New System.Drawing.Size(56, 22)
		Me.txtImgShp03.TabIndex = 29
		Me.txtImgShp03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblShp12
		'
		Me.lblShp12.Location = New System.Drawing.Point(328, 208)
		Me.lblShp12.Name = "lblShp12"
		Me.lblShp12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShp12.Size = New System.Drawing.Size(176, 24)
		Me.lblShp12.TabIndex = 28
		Me.lblShp12.Text = "テキストイメージフィルタ　：　"
		Me.lblShp12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblShpUnit02
		'
		Me.lblShpUnit02.Location = New System.Drawing.Point(552, 176)
		Me.lblShpUnit02.Name = "lblShpUnit02"
		Me.lblShpUnit02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShpUnit02.Size = New System.Drawing.Size(112, 24)
		Me.lblShpUnit02.TabIndex = 27
		Me.lblShpUnit02.Text = "　0～24(0)"
		Me.lblShpUnit02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtImgShp02
		'
		Me.txtImgShp02.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgShp02.Location = New System.Drawing.Point(496, 176)
		Me.txtImgShp02.MaxLength = 2
		Me.txtImgShp02.Name = "txtImgShp02"
		Me.txtImgShp02.Size = New System.Drawing.Size(56, 22)
		Me.txtImgShp02.TabIndex = 26
		Me.txtImgShp02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblShp11
		'
		Me.lblShp11.Location = New System.Drawing.Point(360, 176)
		Me.lblShp11.Name = "lblShp11"
		Me.lblShp11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShp11.Size = New System.Drawing.Size(144, 24)
		Me.lblShp11.TabIndex = 25
		Me.lblShp11.Text = "エッジフィルタ　：　"
		Me.lblShp11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cmbImgShp07
		'
		Me.cmbImgShp07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbImgShp07.FormattingEnabled = True
		Me.cmbImgShp07.Location = New System.Drawing.Point(496, 144)
		Me.cmbImgShp07.Name = "cmbImgShp07"
		Me.cmbImgShp07.Size = New System.Drawing.Size(152, 23)
		Me.cmbImgShp07.TabIndex = 24
		'
		'lblShp10
		'
		Me.lblShp10.Location = New System.Drawing.Point(328, 144)
		Me.lblShp10.Name = "lblShp10"
		Me.lblShp10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShp10.Size = New System.Drawing.Size(176, 24)
		Me.lblShp10.TabIndex = 23
		Me.lblShp10.Text = "ヒストグラムストレッチ　：　"
		Me.lblShp10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cmbImgShp06
		'
		Me.cmbImgShp06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbImgShp06.FormattingEnabled = True
		Me.cmbImgShp06.Location = New System.Drawing.Point(496, 112)
		Me.cmbImgShp06.Name = "cmbImgShp06"
		Me.cmbImgShp06.Size = New System.Drawing.Size(152, 23)
		Me.cmbImgShp06.TabIndex = 22
		'
		'lblShp09
		'
		Me.lblShp09.Location = New System.Drawing.Point(360, 112)
		Me.lblShp09.Name = "lblShp09"
		Me.lblShp09.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShp09.Size = New System.Drawing.Size(144, 24)
		Me.lblShp09.TabIndex = 21
		Me.lblShp09.Text = "無限遠フィルタ　：　"
		Me.lblShp09.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cmbImgShp05
		'
		Me.cmbImgShp05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbImgShp05.FormattingEnabled = True
		Me.cmbImgShp05.Location = New System.Drawing.Point(496, 80)
		Me.cmbImgShp05.Name = "cmbImgShp05"
		Me.cmbImgShp05.Size = New System.Drawing.Size(152, 23)
		Me.cmbImgShp05.TabIndex = 20
		'
		'lblShp08
		'
		Me.lblShp08.Location = New System.Drawing.Point(360, 80)
		Me.lblShp08.Name = "lblShp08"
		Me.lblShp08.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShp08.Size = New System.Drawing.Size(144, 24)
		Me.lblShp08.TabIndex = 19
		Me.lblShp08.Text = "光沢補正　：　"
		Me.lblShp08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblShpUnit01
		'
		Me.lblShpUnit01.Location = New System.Drawing.Point(552, 48)
		Me.lblShpUnit01.Name = "lblShpUnit01"
		Me.lblShpUnit01.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShpUnit01.Size = New System.Drawing.Size(112, 24)
		Me.lblShpUnit01.TabIndex = 18
		Me.lblShpUnit01.Text = "　0～1000(0)"
		Me.lblShpUnit01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtImgShp01
		'
		Me.txtImgShp01.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgShp01.Location = New System.Drawing.Point(496, 48)
		Me.txtImgShp01.MaxLength = 4
		Me.txtImgShp01.Name = "txtImgShp01"
		Me.txtImgShp01.Size = New System.Drawing.Size(56, 22)
		Me.txtImgShp01.TabIndex = 17
		Me.txtImgShp01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblShp07
		'
		Me.lblShp07.Location = New System.Drawing.Point(360, 48)
		Me.lblShp07.Name = "lblShp07"
		Me.lblShp07.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShp07.Size = New System.Drawing.Size(144, 24)
		Me.lblShp07.TabIndex = 16
		Me.lblShp07.Text = "ガンマ補正　：　"
		Me.lblShp07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cmbImgShp11
		'
		Me.cmbImgShp11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbImgShp11.FormattingEnabled = True
		Me.cmbImgShp11.Location = New System.Drawing.Point(496, 16)
		Me.cmbImgShp11.Name = "cmbImgShp11"
		Me.cmbImgShp11.Size = New System.Drawing.Size(152, 23)
		Me.cmbImgShp11.TabIndex = 15
		'
		'lblShp06
		'
		Me.lblShp06.Location = New System.Drawing.Point(360, 16)
		Me.lblShp06.Name = "lblShp06"
		Me.lblShp06.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShp06.Size = New System.Drawing.Size(144, 24)
		Me.lblShp06.TabIndex = 14
		Me.lblShp06.Text = "ノイズ低減　：　"
		Me.lblShp06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblShpUnit00
		'
		Me.lblShpUnit00.Location = New System.Drawing.Point(200, 80)
		Me.lblShpUnit00.Name = "lblShpUnit00"
		Me.lblShpUnit00.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShpUnit00.Size = New System.Drawing.Size(112, 24)
		Me.lblShpUnit00.TabIndex = 5
		Me.lblShpUnit00.Text = "　0～100(50)"
		Me.lblShpUnit00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtImgShp00
		'
		Me.txtImgShp00.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgShp00.Location = New System.Drawing.Point(144, 80)
		Me.txtImgShp00.MaxLength = 3
		Me.txtImgShp00.Name = "txtImgShp00"
		Me.txtImgShp00.Size = New System.Drawing.Size(56, 22)
		Me.txtImgShp00.TabIndex = 4
		Me.txtImgShp00.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblShp01
		'
		Me.lblShp01.Location = New System.Drawing.Point(8, 80)
		Me.lblShp01.Name = "lblShp01"
		Me.lblShp01.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShp01.Size = New System.Drawing.Size(144, 24)
		Me.lblShp01.TabIndex = 3
		Me.lblShp01.Text = "JPGイメージ品質　：　"
		Me.lblShp01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'chkImageDisp01
		'
		Me.chkImageDisp01.AutoSize = True
		Me.chkImageDisp01.Location = New System.Drawing.Point(144, 48)
		Me.chkImageDisp01.Name = "chkImageDisp01"
		Me.chkImageDisp01.Size = New System.Drawing.Size(101, 19)
		Me.chkImageDisp01.TabIndex = 2
		Me.chkImageDisp01.Text = "イメージ表示"
		Me.chkImageDisp01.UseVisualStyleBackColor = True
		'
		'cmbImgShp04
		'
		Me.cmbImgShp04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbImgShp04.FormattingEnabled = True
		Me.cmbImgShp04.Location = New System.Drawing.Point(144, 208)
		Me.cmbImgShp04.Name = "cmbImgShp04"
		Me.cmbImgShp04.Size = New System.Drawing.Size(152, 23)
		Me.cmbImgShp04.TabIndex = 13
		'
		'lblShp05
		'
		Me.lblShp05.Location = New System.Drawing.Point(8, 208)
		Me.lblShp05.Name = "lblShp05"
		Me.lblShp05.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShp05.Size = New System.Drawing.Size(144, 24)
		Me.lblShp05.TabIndex = 12
		Me.lblShp05.Text = "ぼかし　：　"
		Me.lblShp05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cmbImgShp03
		'
		Me.cmbImgShp03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbImgShp03.FormattingEnabled = True
		Me.cmbImgShp03.Location = New System.Drawing.Point(144, 176)
		Me.cmbImgShp03.Name = "cmbImgShp03"
		Me.cmbImgShp03.Size = New System.Drawing.Size(152, 23)
		Me.cmbImgShp03.TabIndex = 11
		'
		'lblShp04
		'
		Me.lblShp04.Location = New System.Drawing.Point(8, 176)
		Me.lblShp04.Name = "lblShp04"
		Me.lblShp04.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShp04.Size = New System.Drawing.Size(144, 24)
		Me.lblShp04.TabIndex = 10
		Me.lblShp04.Text = "イメージ回転　：　"
		Me.lblShp04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cmbImgShp02
		'
		Me.cmbImgShp02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbImgShp02.FormattingEnabled = True
		Me.cmbImgShp02.Location = New System.Drawing.Point(144, 144)
		Me.cmbImgShp02.Name = "cmbImgShp02"
		Me.cmbImgShp02.Size = New System.Drawing.Size(152, 23)
		Me.cmbImgShp02.TabIndex = 9
		'
		'lblShp03
		'
		Me.lblShp03.Location = New System.Drawing.Point(8, 144)
		Me.lblShp03.Name = "lblShp03"
		Me.lblShp03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShp03.Size = New System.Drawing.Size(144, 24)
		Me.lblShp03.TabIndex = 8
		Me.lblShp03.Text = "イメージ反転　：　"
		Me.lblShp03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cmbImgShp01
		'
		Me.cmbImgShp01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbImgShp01.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmbImgShp01.FormattingEnabled = True
		Me.cmbImgShp01.Location = New System.Drawing.Point(144, 112)
		Me.cmbImgShp01.Name = "cmbImgShp01"
		Me.cmbImgShp01.Size = New System.Drawing.Size(152, 23)
		Me.cmbImgShp01.TabIndex = 7
		'
		'lblShp02
		'
		Me.lblShp02.Location = New System.Drawing.Point(8, 112)
		Me.lblShp02.Name = "lblShp02"
		Me.lblShp02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShp02.Size = New System.Drawing.Size(144, 24)
		Me.lblShp02.TabIndex = 6
		Me.lblShp02.Text = "グレースケール　：　"
		Me.lblShp02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cmdCancel01
		'
		Me.cmdCancel01.Location = New System.Drawing.Point(696, 72)
		Me.cmdCancel01.Name = "cmdCancel01"
		Me.cmdCancel01.Size = New System.Drawing.Size(104, 48)
		Me.cmdCancel01.TabIndex = 102
		Me.cmdCancel01.Text = "初期値に戻す"
		Me.cmdCancel01.UseVisualStyleBackColor = True
		'
		'cmdImgExec01
		'
		Me.cmdImgExec01.Location = New System.Drawing.Point(696, 16)
		Me.cmdImgExec01.Name = "cmdImgExec01"
		Me.cmdImgExec01.Size = New System.Drawing.Size(104, 48)
		Me.cmdImgExec01.TabIndex = 101
		Me.cmdImgExec01.Text = "実行"
		Me.cmdImgExec01.UseVisualStyleBackColor = True
		'
		'cmbImgShp00
		'
		Me.cmbImgShp00.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbImgShp00.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmbImgShp00.FormattingEnabled = True
		Me.cmbImgShp00.Location = New System.Drawing.Point(144, 16)
		Me.cmbImgShp00.Name = "cmbImgShp00"
		Me.cmbImgShp00.Size = New System.Drawing.Size(152, 23)
		Me.cmbImgShp00.TabIndex = 1
		'
		'lblShp00
		'
		Me.lblShp00.Location = New System.Drawing.Point(8, 16)
		Me.lblShp00.Name = "lblShp00"
		Me.lblShp00.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShp00.Size = New System.Drawing.Size(144, 24)
		Me.lblShp00.TabIndex = 0
		Me.lblShp00.Text = "ファイルフォーマット　：　"
		Me.lblShp00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'TabPage3
		'
		Me.TabPage3.BackColor = System.Drawing.Color.LavenderBlush
		Me.TabPage3.Controls.Add(Me.btnCompute)
		Me.TabPage3.Controls.Add(Me.lblBoxMsg01)
		Me.TabPage3.Controls.Add(Me.gbxImgBox01)
		Me.TabPage3.Controls.Add(Me.gbxImgBox03)
		Me.TabPage3.Controls.Add(Me.gbxImgBox02)
		Me.TabPage3.Controls.Add(Me.gbxImgBox00)
		Me.TabPage3.Controls.Add(Me.btnRefFile02)
		Me.TabPage3.Controls.Add(Me.txtImageFile02)
		Me.TabPage3.Controls.Add(Me.lblBox17)
		Me.TabPage3.Controls.Add(Me.lblBoxUnit01)
		Me.TabPage3.Controls.Add(Me.txtImgBox01)
		Me.TabPage3.Controls.Add(Me.lblBox03)
		Me.TabPage3.Controls.Add(Me.lblBoxUnit00)
		Me.TabPage3.Controls.Add(Me.txtImgBox00)
		Me.TabPage3.Controls.Add(Me.lblBox02)
		Me.TabPage3.Controls.Add(Me.cmbImgBox01)
		Me.TabPage3.Controls.Add(Me.lblBox01)
		Me.TabPage3.Controls.Add(Me.cmdCancel02)
		Me.TabPage3.Controls.Add(Me.cmdImgExec02)
		Me.TabPage3.Controls.Add(Me.chkImageDisp02)
		Me.TabPage3.Controls.Add(Me.cmbImgBox00)
		Me.TabPage3.Controls.Add(Me.lblBox00)
		Me.TabPage3.Location = New System.Drawing.Point(4, 28)
		Me.TabPage3.Name = "TabPage3"
		Me.TabPage3.Size = New System.Drawing.Size(808, 432)
		Me.TabPage3.TabIndex = 2
		Me.TabPage3.Text = "サインキャプチャ(IMGBOX)"
		'
		'btnCompute
		'
		Me.btnCompute.Location = New System.Drawing.Point(448, 280)
		Me.btnCompute.Name = "btnCompute"
		Me.btnCompute.Size = New System.Drawing.Size(96, 40)
		Me.btnCompute.TabIndex = 62
		Me.btnCompute.Text = "計算"
		Me.btnCompute.UseVisualStyleBackColor = True
		'
		'lblBoxMsg01
		'
		Me.lblBoxMsg01.Location = New System.Drawing.Point(280, 280)
		Me.lblBoxMsg01.Name = "lblBoxMsg01"
		Me.lblBoxMsg01.Size = New System.Drawing.Size(176, 40)
		Me.lblBoxMsg01.TabIndex = 61
		Me.lblBoxMsg01.Text = "サイズと位置を入力して" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "クリックしてください。　==>"
		Me.lblBoxMsg01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'gbxImgBox01
		'
		Me.gbxImgBox01.Controls.Add(Me.lblBoxUnit05)
		Me.gbxImgBox01.Controls.Add(Me.txtImgBoxmm03)
		Me.gbxImgBox01.Controls.Add(Me.lblBox07)
		Me.gbxImgBox01.Controls.Add(Me.lblBoxUnit04)
		Me.gbxImgBox01.Controls.Add(Me.txtImgBoxmm02)
		Me.gbxImgBox01.Controls.Add(Me.lblBox06)
		Me.gbxImgBox01.Location = New System.Drawing.Point(8, 232)
		Me.gbxImgBox01.Name = "gbxImgBox01"
		Me.gbxImgBox01.Size = New System.Drawing.Size(248, 88)
		Me.gbxImgBox01.TabIndex = 41
		Me.gbxImgBox01.TabStop = False
		Me.gbxImgBox01.Text = "イメージエリアサイズ"
		'
		'lblBoxUnit05
		'
		Me.lblBoxUnit05.Location = New System.Drawing.Point(200, 56)
		Me.lblBoxUnit05.Name = "lblBoxUnit05"
		Me.lblBoxUnit05.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBoxUnit05.Size = New System.Drawing.Size(40, 24)
		Me.lblBoxUnit05.TabIndex = 5
		Me.lblBoxUnit05.Text = " mm"
		Me.lblBoxUnit05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtImgBoxmm03
		'
		Me.txtImgBoxmm03.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgBoxmm03.Location = New System.Drawing.Point(144, 56)
		Me.txtImgBoxmm03.Name = "txtImgBoxmm03"
		Me.txtImgBoxmm03.Size = New System.Drawing.Size(56, 22)
		Me.txtImgBoxmm03.TabIndex = 4
		Me.txtImgBoxmm03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblBox07
		'
		Me.lblBox07.Location = New System.Drawing.Point(8, 56)
		Me.lblBox07.Name = "lblBox07"
		Me.lblBox07.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBox07.Size = New System.Drawing.Size(144, 24)
		Me.lblBox07.TabIndex = 3
		Me.lblBox07.Text = "イメージの幅　：　"
		Me.lblBox07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblBoxUnit04
		'
		Me.lblBoxUnit04.Location = New System.Drawing.Point(200, 24)
		Me.lblBoxUnit04.Name = "lblBoxUnit04"
		Me.lblBoxUnit04.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBoxUnit04.Size = New System.Drawing.Size(40, 24)
		Me.lblBoxUnit04.TabIndex = 2
		Me.lblBoxUnit04.Text = " mm"
		Me.lblBoxUnit04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtImgBoxmm02
		'
		Me.txtImgBoxmm02.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgBoxmm02.Location = New System.Drawing.Point(144, 24)
		Me.txtImgBoxmm02.Name = "txtImgBoxmm02"
		Me.txtImgBoxmm02.Size = New System.Drawing.Size(56, 22)
		Me.txtImgBoxmm02.TabIndex = 1
		Me.txtImgBoxmm02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblBox06
		'
		Me.lblBox06.Location = New System.Drawing.Point(8, 24)
		Me.lblBox06.Name = "lblBox06"
		Me.lblBox06.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBox06.Size = New System.Drawing.Size(144, 24)
		Me.lblBox06.TabIndex = 0
		Me.lblBox06.Text = "イメージの高さ　：　"
		Me.lblBox06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'gbxImgBox03
		'
		Me.gbxImgBox03.Controls.Add(Me.txtImgBox06)
		Me.gbxImgBox03.Controls.Add(Me.lblBox14)
		Me.gbxImgBox03.Controls.Add(Me.txtImgBox05)
		Me.gbxImgBox03.Controls.Add(Me.lblBox13)
		Me.gbxImgBox03.Controls.Add(Me.txtImgBox04)
		Me.gbxImgBox03.Controls.Add(Me.lblBox12)
		Me.gbxImgBox03.Controls.Add(Me.txtImgBox03)
		Me.gbxImgBox03.Controls.Add(Me.lblBox11)
		Me.gbxImgBox03.Controls.Add(Me.txtImgBox02)
		Me.gbxImgBox03.Controls.Add(Me.lblBox10)
		Me.gbxImgBox03.Location = New System.Drawing.Point(568, 144)
		Me.gbxImgBox03.Name = "gbxImgBox03"
		Me.gbxImgBox03.Size = New System.Drawing.Size(216, 180)
		Me.gbxImgBox03.TabIndex = 71
		Me.gbxImgBox03.TabStop = False
		Me.gbxImgBox03.Text = "計算値"
		'
		'txtImgBox06
		'
		Me.txtImgBox06.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgBox06.Location = New System.Drawing.Point(144, 152)
		Me.txtImgBox06.Name = "txtImgBox06"
		Me.txtImgBox06.Size = New System.Drawing.Size(56, 22)
		Me.txtImgBox06.TabIndex = 9
		Me.txtImgBox06.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblBox14
		'
		Me.lblBox14.Location = New System.Drawing.Point(8, 152)
		Me.lblBox14.Name = "lblBox14"
		Me.lblBox14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBox14.Size = New System.Drawing.Size(144, 24)
		Me.lblBox14.TabIndex = 8
		Me.lblBox14.Text = "垂直オフセット　：　"
		Me.lblBox14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtImgBox05
		'
		Me.txtImgBox05.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgBox05.Location = New System.Drawing.Point(144, 120)
		Me.txtImgBox05.Name = "txtImgBox05"
		Me.txtImgBox05.Size = New System.Drawing.Size(56, 22)
		Me.txtImgBox05.TabIndex = 7
		Me.txtImgBox05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblBox13
		'
		Me.lblBox13.Location = New System.Drawing.Point(8, 120)
		Me.lblBox13.Name = "lblBox13"
		Me.lblBox13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBox13.Size = New System.Drawing.Size(144, 24)
		Me.lblBox13.TabIndex = 6
		Me.lblBox13.Text = "水平オフセット　：　"
		Me.lblBox13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtImgBox04
		'
		Me.txtImgBox04.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgBox04.Location = New System.Drawing.Point(144, 88)
		Me.txtImgBox04.Name = "txtImgBox04"
		Me.txtImgBox04.Size = New System.Drawing.Size(56, 22)
		Me.txtImgBox04.TabIndex = 5
		Me.txtImgBox04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblBox12
		'
		Me.lblBox12.Location = New System.Drawing.Point(8, 88)
		Me.lblBox12.Name = "lblBox12"
		Me.lblBox12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBox12.Size = New System.Drawing.Size(144, 24)
		Me.lblBox12.TabIndex = 4
		Me.lblBox12.Text = "イメージの幅　：　"
		Me.lblBox12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtImgBox03
		'
		Me.txtImgBox03.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgBox03.Location = New System.Drawing.Point(144, 56)
		Me.txtImgBox03.Name = "txtImgBox03"
		Me.txtImgBox03.Size = New System.Drawing.Size(56, 22)
		Me.txtImgBox03.TabIndex = 3
		Me.txtImgBox03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblBox11
		'
		Me.lblBox11.Location = New System.Drawing.Point(8, 56)
		Me.lblBox11.Name = "lblBox11"
		Me.lblBox11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBox11.Size = New System.Drawing.Size(144, 24)
		Me.lblBox11.TabIndex = 2
		Me.lblBox11.Text = "イメージの高さ　：　"
		Me.lblBox11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtImgBox02
		'
		Me.txtImgBox02.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgBox02.Location = New System.Drawing.Point(144, 24)
		Me.txtImgBox02.Name = "txtImgBox02"
		Me.txtImgBox02.Size = New System.Drawing.Size(56, 22)
		Me.txtImgBox02.TabIndex = 1
		Me.txtImgBox02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblBox10
		'
		Me.lblBox10.Location = New System.Drawing.Point(8, 24)
		Me.lblBox10.Name = "lblBox10"
		Me.lblBox10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBox10.Size = New System.Drawing.Size(144, 24)
		Me.lblBox10.TabIndex = 0
		Me.lblBox10.Text = "バーコード縦横比　：　"
		Me.lblBox10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'gbxImgBox02
		'
		Me.gbxImgBox02.Controls.Add(Me.lblBoxMsg00)
		Me.gbxImgBox02.Controls.Add(Me.lblBoxUnit07)
		Me.gbxImgBox02.Controls.Add(Me.txtImgBoxmm05)
		Me.gbxImgBox02.Controls.Add(Me.lblBox09)
		Me.gbxImgBox02.Controls.Add(Me.lblBoxUnit06)
		Me.gbxImgBox02.Controls.Add(Me.txtImgBoxmm04)
		Me.gbxImgBox02.Controls.Add(Me.lblBox08)
		Me.gbxImgBox02.Location = New System.Drawing.Point(288, 144)
		Me.gbxImgBox02.Name = "gbxImgBox02"
		Me.gbxImgBox02.Size = New System.Drawing.Size(248, 128)
		Me.gbxImgBox02.TabIndex = 51
		Me.gbxImgBox02.TabStop = False
		Me.gbxImgBox02.Text = "イメージエリアの位置"
		'
		'lblBoxMsg00
		'
		Me.lblBoxMsg00.Location = New System.Drawing.Point(8, 88)
		Me.lblBoxMsg00.Name = "lblBoxMsg00"
		Me.lblBoxMsg00.Size = New System.Drawing.Size(200, 32)
		Me.lblBoxMsg00.TabIndex = 6
		Me.lblBoxMsg00.Text = "※イメージエリアの中心から見た" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　 バーコードの位置"
		'
		'lblBoxUnit07
		'
		Me.lblBoxUnit07.Location = New System.Drawing.Point(200, 56)
		Me.lblBoxUnit07.Name = "lblBoxUnit07"
		Me.lblBoxUnit07.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBoxUnit07.Size = New System.Drawing.Size(40, 24)
		Me.lblBoxUnit07.TabIndex = 5
		Me.lblBoxUnit07.Text = " mm"
		Me.lblBoxUnit07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtImgBoxmm05
		'
		Me.txtImgBoxmm05.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgBoxmm05.Location = New System.Drawing.Point(144, 56)
		Me.txtImgBoxmm05.Name = "txtImgBoxmm05"
		Me.txtImgBoxmm05.Size = New System.Drawing.Size(56, 22)
		Me.txtImgBoxmm05.TabIndex = 4
		Me.txtImgBoxmm05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblBox09
		'
		Me.lblBox09.Location = New System.Drawing.Point(8, 56)
		Me.lblBox09.Name = "lblBox09"
		Me.lblBox09.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBox09.Size = New System.Drawing.Size(144, 24)
		Me.lblBox09.TabIndex = 3
		Me.lblBox09.Text = "垂直オフセット　：　"
		Me.lblBox09.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblBoxUnit06
		'
		Me.lblBoxUnit06.Location = New System.Drawing.Point(200, 24)
		Me.lblBoxUnit06.Name = "lblBoxUnit06"
		Me.lblBoxUnit06.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBoxUnit06.Size = New System.Drawing.Size(40, 24)
		Me.lblBoxUnit06.TabIndex = 2
		Me.lblBoxUnit06.Text = " mm"
		Me.lblBoxUnit06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtImgBoxmm04
		'
		Me.txtImgBoxmm04.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgBoxmm04.Location = New System.Drawing.Point(144, 24)
		Me.txtImgBoxmm04.Name = "txtImgBoxmm04"
		Me.txtImgBoxmm04.Size = New System.Drawing.Size(56, 22)
		Me.txtImgBoxmm04.TabIndex = 1
		Me.txtImgBoxmm04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblBox08
		'
		Me.lblBox08.Location = New System.Drawing.Point(8, 24)
		Me.lblBox08.Name = "lblBox08"
		Me.lblBox08.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBox08.Size = New System.Drawing.Size(144, 24)
		Me.lblBox08.TabIndex = 0
		Me.lblBox08.Text = "水平オフセット　：　"
		Me.lblBox08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'gbxImgBox00
		'
		Me.gbxImgBox00.Controls.Add(Me.lblBoxUnit03)
		Me.gbxImgBox00.Controls.Add(Me.txtImgBoxmm01)
		Me.gbxImgBox00.Controls.Add(Me.lblBox05)
		Me.gbxImgBox00.Controls.Add(Me.lblBoxUnit02)
		Me.gbxImgBox00.Controls.Add(Me.txtImgBoxmm00)
		Me.gbxImgBox00.Controls.Add(Me.lblBox04)
		Me.gbxImgBox00.Location = New System.Drawing.Point(8, 136)
		Me.gbxImgBox00.Name = "gbxImgBox00"
		Me.gbxImgBox00.Size = New System.Drawing.Size(248, 88)
		Me.gbxImgBox00.TabIndex = 31
		Me.gbxImgBox00.TabStop = False
		Me.gbxImgBox00.Text = "バーコードサイズ"
		'
		'lblBoxUnit03
		'
		Me.lblBoxUnit03.Location = New System.Drawing.Point(200, 56)
		Me.lblBoxUnit03.Name = "lblBoxUnit03"
		Me.lblBoxUnit03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBoxUnit03.Size = New System.Drawing.Size(40, 24)
		Me.lblBoxUnit03.TabIndex = 5
		Me.lblBoxUnit03.Text = " mm"
		Me.lblBoxUnit03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtImgBoxmm01
		'
		Me.txtImgBoxmm01.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgBoxmm01.Location = New System.Drawing.Point(144, 56)
		Me.txtImgBoxmm01.Name = "txtImgBoxmm01"
		Me.txtImgBoxmm01.Size = New System.Drawing.Size(56, 22)
		Me.txtImgBoxmm01.TabIndex = 4
		Me.txtImgBoxmm01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblBox05
		'
		Me.lblBox05.Location = New System.Drawing.Point(8, 56)
		Me.lblBox05.Name = "lblBox05"
		Me.lblBox05.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBox05.Size = New System.Drawing.Size(144, 24)
		Me.lblBox05.TabIndex = 3
		Me.lblBox05.Text = "バーコード高さ　：　"
		Me.lblBox05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblBoxUnit02
		'
		Me.lblBoxUnit02.Location = New System.Drawing.Point(200, 24)
		Me.lblBoxUnit02.Name = "lblBoxUnit02"
		Me.lblBoxUnit02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBoxUnit02.Size = New System.Drawing.Size(40, 24)
		Me.lblBoxUnit02.TabIndex = 2
		Me.lblBoxUnit02.Text = " mm"
		Me.lblBoxUnit02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtImgBoxmm00
		'
		Me.txtImgBoxmm00.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgBoxmm00.Location = New System.Drawing.Point(144, 24)
		Me.txtImgBoxmm00.Name = "txtImgBoxmm00"
		Me.txtImgBoxmm00.Size = New System.Drawing.Size(56, 22)
		Me.txtImgBoxmm00.TabIndex = 1
		Me.txtImgBoxmm00.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblBox04
		'
		Me.lblBox04.Location = New System.Drawing.Point(8, 24)
		Me.lblBox04.Name = "lblBox04"
		Me.lblBox04.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBox04.Size = New System.Drawing.Size(144, 24)
		Me.lblBox04.TabIndex = 0
		Me.lblBox04.Text = "縦エレメント幅　：　"
		Me.lblBox04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'btnRefFile02
		'
		Me.btnRefFile02.Location = New System.Drawing.Point(696, 368)
		Me.btnRefFile02.Name = "btnRefFile02"
		Me.btnRefFile02.Size = New System.Drawing.Size(96, 40)
		Me.btnRefFile02.TabIndex = 83
		Me.btnRefFile02.Text = "参照"
		Me.btnRefFile02.UseVisualStyleBackColor = True
		'
		'txtImageFile02
		'
		Me.txtImageFile02.Location = New System.Drawing.Point(144, 376)
		Me.txtImageFile02.Name = "txtImageFile02"
		Me.txtImageFile02.Size = New System.Drawing.Size(552, 22)
		Me.txtImageFile02.TabIndex = 82
		'
		'lblBox17
		'
		Me.lblBox17.Location = New System.Drawing.Point(8, 376)
		Me.lblBox17.Name = "lblBox17"
		Me.lblBox17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBox17.Size = New System.Drawing.Size(144, 24)
		Me.lblBox17.TabIndex = 81
		Me.lblBox17.Text = "保存ファイル名　：　"
		Me.lblBox17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblBoxUnit01
		'
		Me.lblBoxUnit01.Location = New System.Drawing.Point(552, 80)
		Me.lblBoxUnit01.Name = "lblBoxUnit01"
		Me.lblBoxUnit01.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBoxUnit01.Size = New System.Drawing.Size(104, 24)
		Me.lblBoxUnit01.TabIndex = 10
		Me.lblBoxUnit01.Text = "　ピクセル"
		Me.lblBoxUnit01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtImgBox01
		'
		Me.txtImgBox01.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgBox01.Location = New System.Drawing.Point(496, 80)
		Me.txtImgBox01.Name = "txtImgBox01"
		Me.txtImgBox01.Size = New System.Drawing.Size(56, 22)
		Me.txtImgBox01.TabIndex = 9
		Me.txtImgBox01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblBox03
		'
		Me.lblBox03.Location = New System.Drawing.Point(360, 80)
		Me.lblBox03.Name = "lblBox03"
		Me.lblBox03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBox03.Size = New System.Drawing.Size(144, 24)
		Me.lblBox03.TabIndex = 8
		Me.lblBox03.Text = "解像度　：　"
		Me.lblBox03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblBoxUnit00
		'
		Me.lblBoxUnit00.Location = New System.Drawing.Point(552, 48)
		Me.lblBoxUnit00.Name = "lblBoxUnit00"
		Me.lblBoxUnit00.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBoxUnit00.Size = New System.Drawing.Size(104, 24)
		Me.lblBoxUnit00.TabIndex = 7
		Me.lblBoxUnit00.Text = "　0～1000(0)"
		Me.lblBoxUnit00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtImgBox00
		'
		Me.txtImgBox00.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtImgBox00.Location = New System.Drawing.Point(496, 48)
		Me.txtImgBox00.MaxLength = 4
		Me.txtImgBox00.Name = "txtImgBox00"
		Me.txtImgBox00.Size = New System.Drawing.Size(56, 22)
		Me.txtImgBox00.TabIndex = 6
		Me.txtImgBox00.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblBox02
		'
		Me.lblBox02.Location = New System.Drawing.Point(360, 48)
		Me.lblBox02.Name = "lblBox02"
		Me.lblBox02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBox02.Size = New System.Drawing.Size(144, 24)
		Me.lblBox02.TabIndex = 5
		Me.lblBox02.Text = "ガンマ補正　：　"
		Me.lblBox02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cmbImgBox01
		'
		Me.cmbImgBox01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbImgBox01.FormattingEnabled = True
		Me.cmbImgBox01.Location = New System.Drawing.Point(144, 80)
		Me.cmbImgBox01.Name = "cmbImgBox01"
		Me.cmbImgBox01.Size = New System.Drawing.Size(152, 23)
		Me.cmbImgBox01.TabIndex = 4
		'
		'lblBox01
		'
		Me.lblBox01.Location = New System.Drawing.Point(8, 80)
		Me.lblBox01.Name = "lblBox01"
		Me.lblBox01.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBox01.Size = New System.Drawing.Size(144, 24)
		Me.lblBox01.TabIndex = 3
		Me.lblBox01.Text = "グレースケール　：　"
		Me.lblBox01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cmdCancel02
		'
		Me.cmdCancel02.Location = New System.Drawing.Point(696, 72)
		Me.cmdCancel02.Name = "cmdCancel02"
		Me.cmdCancel02.Size = New System.Drawing.Size(104, 48)
		Me.cmdCancel02.TabIndex = 102
		Me.cmdCancel02.Text = "初期値に戻す"
		Me.cmdCancel02.UseVisualStyleBackColor = True
		'
		'cmdImgExec02
		'
		Me.cmdImgExec02.Location = New System.Drawing.Point(696, 16)
		Me.cmdImgExec02.Name = "cmdImgExec02"
		Me.cmdImgExec02.Size = New System.Drawing.Size(104, 48)
		Me.cmdImgExec02.TabIndex = 101
		Me.cmdImgExec02.Text = "実行"
		Me.cmdImgExec02.UseVisualStyleBackColor = True
		'
		'chkImageDisp02
		'
		Me.chkImageDisp02.AutoSize = True
		Me.chkImageDisp02.Location = New System.Drawing.Point(144, 48)
		Me.chkImageDisp02.Name = "chkImageDisp02"
		Me.chkImageDisp02.Size = New System.Drawing.Size(101, 19)
		Me.chkImageDisp02.TabIndex = 2
		Me.chkImageDisp02.Text = "イメージ表示"
		Me.chkImageDisp02.UseVisualStyleBackColor = True
		'
		'cmbImgBox00
		'
		Me.cmbImgBox00.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbImgBox00.FormattingEnabled = True
		Me.cmbImgBox00.Location = New System.Drawing.Point(144, 16)
		Me.cmbImgBox00.Name = "cmbImgBox00"
		Me.cmbImgBox00.Size = New System.Drawing.Size(152, 23)
		Me.cmbImgBox00.TabIndex = 1
		'
		'lblBox00
		'
		Me.lblBox00.Location = New System.Drawing.Point(8, 16)
		Me.lblBox00.Name = "lblBox00"
		Me.lblBox00.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBox00.Size = New System.Drawing.Size(144, 24)
		Me.lblBox00.TabIndex = 0
		Me.lblBox00.Text = "ファイルフォーマット　：　"
		Me.lblBox00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'mnuMain
		'
		Me.mnuMain.BackColor = System.Drawing.Color.MistyRose
		Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ﾌｧｲﾙFToolStripMenuItem, Me.ツールToolStripMenuItem, Me.ヘルプHToolStripMenuItem})
		Me.mnuMain.Location = New System.Drawing.Point(0, 0)
		Me.mnuMain.Name = "mnuMain"
		Me.mnuMain.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
		Me.mnuMain.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
		Me.mnuMain.Size = New System.Drawing.Size(834, 24)
		Me.mnuMain.TabIndex = 3
		Me.mnuMain.Text = "MenuStrip1"
		'
		'ﾌｧｲﾙFToolStripMenuItem
		'
		Me.ﾌｧｲﾙFToolStripMenuItem.BackColor = System.Drawing.SystemColors.MenuBar
		Me.ﾌｧｲﾙFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuItemOpen, Me.mnuItemSave, Me.mnuItemSaveAs, Me.ToolStripSeparator1, Me.mnuItemEndProc})
		Me.ﾌｧｲﾙFToolStripMenuItem.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ﾌｧｲﾙFToolStripMenuItem.Name = "ﾌｧｲﾙFToolStripMenuItem"
		Me.ﾌｧｲﾙFToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
		Me.ﾌｧｲﾙFToolStripMenuItem.Text = "ファイル(&F)"
		'
		'mnuItemOpen
		'
		Me.mnuItemOpen.Name = "mnuItemOpen"
		Me.mnuItemOpen.Size = New System.Drawing.Size(177, 22)
		Me.mnuItemOpen.Text = "開く(&O)"
		'
		'mnuItemSave
		'
		Me.mnuItemSave.Name = "mnuItemSave"
		Me.mnuItemSave.Size = New System.Drawing.Size(177, 22)
		Me.mnuItemSave.Text = "上書き保存(&S)"
		'
		'mnuItemSaveAs
		'
		Me.mnuItemSaveAs.Name = "mnuItemSaveAs"
		Me.mnuItemSaveAs.Size = New System.Drawing.Size(177, 22)
		Me.mnuItemSaveAs.Text = "名前を付けて保存(&A)"
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		Me.ToolStripSeparator1.Size = New System.Drawing.Size(174, 6)
		'
		'mnuItemEndProc
		'
		Me.mnuItemEndProc.Name = "mnuItemEndProc"
		Me.mnuItemEndProc.Size = New System.Drawing.Size(177, 22)
		Me.mnuItemEndProc.Text = "終了(&X)"
		'
		'ツールToolStripMenuItem
		'
		Me.ツールToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuItemOption})
		Me.ツールToolStripMenuItem.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ツールToolStripMenuItem.Name = "ツールToolStripMenuItem"
		Me.ツールToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
		Me.ツールToolStripMenuItem.Text = "ツール(&T)"
		'
		'mnuItemOption
		'
		Me.mnuItemOption.Name = "mnuItemOption"
		Me.mnuItemOption.Size = New System.Drawing.Size(115, 22)
		Me.mnuItemOption.Text = "設定(&O)"
		'
		'ヘルプHToolStripMenuItem
		'
		Me.ヘルプHToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuItemVersion})
		Me.ヘルプHToolStripMenuItem.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ヘルプHToolStripMenuItem.Name = "ヘルプHToolStripMenuItem"
		Me.ヘルプHToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
		Me.ヘルプHToolStripMenuItem.Text = "ヘルプ(&H)"
		'
		'mnuItemVersion
		'
		Me.mnuItemVersion.Name = "mnuItemVersion"
		Me.mnuItemVersion.Size = New System.Drawing.Size(158, 22)
		Me.mnuItemVersion.Text = "バージョン情報(&A)"
		'
		'dlgFileOpen
		'
		Me.dlgFileOpen.Filter = "設定ファイル|*.imgs"
		'
		'dlgFileSave
		'
		Me.dlgFileSave.Filter = "設定ファイル|*.imgs"
		'
		'stsStrip
		'
		Me.stsStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stsLabelFileName})
		Me.stsStrip.Location = New System.Drawing.Point(0, 589)
		Me.stsStrip.Name = "stsStrip"
		Me.stsStrip.Padding = New System.Windows.Forms.Padding(1, 0, 18, 0)
		Me.stsStrip.Size = New System.Drawing.Size(834, 22)
		Me.stsStrip.SizingGrip = False
		Me.stsStrip.TabIndex = 4
		'
		'stsLabelFileName
		'
		Me.stsLabelFileName.Name = "stsLabelFileName"
		Me.stsLabelFileName.Size = New System.Drawing.Size(0, 17)
		'
		'frmMain
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.LavenderBlush
		Me.ClientSize = New System.Drawing.Size(834, 611)
		Me.Controls.Add(Me.stsStrip)
		Me.Controls.Add(Me.TabControl1)
		Me.Controls.Add(Me.gbxScana)
		Me.Controls.Add(Me.mnuMain)
		Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MainMenuStrip = Me.mnuMain
		Me.MaximizeBox = False
		Me.Name = "frmMain"
		Me.Text = "diBar2D_WIN"
		Me.gbxScana.ResumeLayout(False)
		Me.TabControl1.ResumeLayout(False)
		Me.TabPage1.ResumeLayout(False)
		Me.TabPage1.PerformLayout()
		Me.TabPage2.ResumeLayout(False)
		Me.TabPage2.PerformLayout()
		Me.gbxImgShp01.ResumeLayout(False)
		Me.gbxImgShp00.ResumeLayout(False)
		Me.gbxImgShp00.PerformLayout()
		Me.TabPage3.ResumeLayout(False)
		Me.TabPage3.PerformLayout()
		Me.gbxImgBox01.ResumeLayout(False)
		Me.gbxImgBox01.PerformLayout()
		Me.gbxImgBox03.ResumeLayout(False)
		Me.gbxImgBox03.PerformLayout()
		Me.gbxImgBox02.ResumeLayout(False)
		Me.gbxImgBox02.PerformLayout()
		Me.gbxImgBox00.ResumeLayout(False)
		Me.gbxImgBox00.PerformLayout()
		Me.mnuMain.ResumeLayout(False)
		Me.mnuMain.PerformLayout()
		Me.stsStrip.ResumeLayout(False)
		Me.stsStrip.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub

End Class
