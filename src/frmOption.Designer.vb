<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOption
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOption))
        Me.gbxTerminal = New System.Windows.Forms.GroupBox
        Me.gbxResponse = New System.Windows.Forms.GroupBox
        Me.rbtResponse01 = New System.Windows.Forms.RadioButton
        Me.rbtResponse00 = New System.Windows.Forms.RadioButton
        Me.gbxWindowState = New System.Windows.Forms.GroupBox
        Me.rbtWindowState01 = New System.Windows.Forms.RadioButton
        Me.rbtWindowState00 = New System.Windows.Forms.RadioButton
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.gbxComLog = New System.Windows.Forms.GroupBox
        Me.btnDelLog = New System.Windows.Forms.Button
        Me.btnDispLog = New System.Windows.Forms.Button
        Me.rbtComLog01 = New System.Windows.Forms.RadioButton
        Me.rbtComLog00 = New System.Windows.Forms.RadioButton
        Me.gbxTerminal.SuspendLayout()
        Me.gbxResponse.SuspendLayout()
        Me.gbxWindowState.SuspendLayout()
        Me.gbxComLog.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxTerminal
        '
        Me.gbxTerminal.Controls.Add(Me.gbxResponse)
        Me.gbxTerminal.Controls.Add(Me.gbxWindowState)
        Me.gbxTerminal.Location = New System.Drawing.Point(8, 8)
        Me.gbxTerminal.Name = "gbxTerminal"
        Me.gbxTerminal.Size = New System.Drawing.Size(288, 160)
        Me.gbxTerminal.TabIndex = 0
        Me.gbxTerminal.TabStop = False
        Me.gbxTerminal.Text = "ターミナル画面"
        '
        'gbxResponse
        '
        Me.gbxResponse.Controls.Add(Me.rbtResponse01)
        Me.gbxResponse.Controls.Add(Me.rbtResponse00)
        Me.gbxResponse.Location = New System.Drawing.Point(8, 96)
        Me.gbxResponse.Name = "gbxResponse"
        Me.gbxResponse.Size = New System.Drawing.Size(272, 56)
        Me.gbxResponse.TabIndex = 1
        Me.gbxResponse.TabStop = False
        Me.gbxResponse.Text = "レスポンス表示"
        '
        'rbtResponse01
        '
        Me.rbtResponse01.Location = New System.Drawing.Point(144, 24)
        Me.rbtResponse01.Name = "rbtResponse01"
        Me.rbtResponse01.Size = New System.Drawing.Size(120, 24)
        Me.rbtResponse01.TabIndex = 1
        Me.rbtResponse01.TabStop = True
        Me.rbtResponse01.Text = "複数行表示"
        Me.rbtResponse01.UseVisualStyleBackColor = True
        '
        'rbtResponse00
        '
        Me.rbtResponse00.Location = New System.Drawing.Point(16, 24)
        Me.rbtResponse00.Name = "rbtResponse00"
        Me.rbtResponse00.Size = New System.Drawing.Size(120, 24)
        Me.rbtResponse00.TabIndex = 0
        Me.rbtResponse00.TabStop = True
        Me.rbtResponse00.Text = "最新のみ表示"
        Me.rbtResponse00.UseVisualStyleBackColor = True
        '
        'gbxWindowState
        '
        Me.gbxWindowState.Controls.Add(Me.rbtWindowState01)
        Me.gbxWindowState.Controls.Add(Me.rbtWindowState00)
        Me.gbxWindowState.Location = New System.Drawing.Point(8, 32)
        Me.gbxWindowState.Name = "gbxWindowState"
        Me.gbxWindowState.Size = New System.Drawing.Size(208, 56)
        Me.gbxWindowState.TabIndex = 0
        Me.gbxWindowState.TabStop = False
        Me.gbxWindowState.Text = "起動時のターミナル画面表示"
        '
        'rbtWindowState01
        '
        Me.rbtWindowState01.Location = New System.Drawing.Point(112, 24)
        Me.rbtWindowState01.Name = "rbtWindowState01"
        Me.rbtWindowState01.Size = New System.Drawing.Size(88, 24)
        Me.rbtWindowState01.TabIndex = 1
        Me.rbtWindowState01.TabStop = True
        Me.rbtWindowState01.Text = "通常表示"
        Me.rbtWindowState01.UseVisualStyleBackColor = True
        '
        'rbtWindowState00
        '
        Me.rbtWindowState00.Location = New System.Drawing.Point(16, 24)
        Me.rbtWindowState00.Name = "rbtWindowState00"
        Me.rbtWindowState00.Size = New System.Drawing.Size(88, 24)
        Me.rbtWindowState00.TabIndex = 0
        Me.rbtWindowState00.TabStop = True
        Me.rbtWindowState00.Text = "最小化"
        Me.rbtWindowState00.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(208, 304)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(96, 40)
        Me.btnCancel.TabIndex = 102
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(112, 304)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(96, 40)
        Me.btnOK.TabIndex = 101
        Me.btnOK.Text = "ＯＫ"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'gbxComLog
        '
        Me.gbxComLog.Controls.Add(Me.btnDelLog)
        Me.gbxComLog.Controls.Add(Me.btnDispLog)
        Me.gbxComLog.Controls.Add(Me.rbtComLog01)
        Me.gbxComLog.Controls.Add(Me.rbtComLog00)
        Me.gbxComLog.Location = New System.Drawing.Point(8, 176)
        Me.gbxComLog.Name = "gbxComLog"
        Me.gbxComLog.Size = New System.Drawing.Size(288, 104)
        Me.gbxComLog.TabIndex = 1
        Me.gbxComLog.TabStop = False
        Me.gbxComLog.Text = "通信ログ"
        '
        'btnDelLog
        '
        Me.btnDelLog.Location = New System.Drawing.Point(152, 64)
        Me.btnDelLog.Name = "btnDelLog"
        Me.btnDelLog.Size = New System.Drawing.Size(120, 32)
        Me.btnDelLog.TabIndex = 3
        Me.btnDelLog.Text = "ログファイル削除"
        Me.btnDelLog.UseVisualStyleBackColor = True
        '
        'btnDispLog
        '
        Me.btnDispLog.Location = New System.Drawing.Point(24, 64)
        Me.btnDispLog.Name = "btnDispLog"
        Me.btnDispLog.Size = New System.Drawing.Size(120, 32)
        Me.btnDispLog.TabIndex = 2
        Me.btnDispLog.Text = "ログファイル表示"
        Me.btnDispLog.UseVisualStyleBackColor = True
        '
        'rbtComLog01
        '
        Me.rbtComLog01.Location = New System.Drawing.Point(144, 24)
        Me.rbtComLog01.Name = "rbtComLog01"
        Me.rbtComLog01.Size = New System.Drawing.Size(120, 24)
        Me.rbtComLog01.TabIndex = 1
        Me.rbtComLog01.TabStop = True
        Me.rbtComLog01.Text = "保存する"
        Me.rbtComLog01.UseVisualStyleBackColor = True
        '
        'rbtComLog00
        '
        Me.rbtComLog00.Location = New System.Drawing.Point(16, 24)
        Me.rbtComLog00.Name = "rbtComLog00"
        Me.rbtComLog00.Size = New System.Drawing.Size(120, 24)
        Me.rbtComLog00.TabIndex = 0
        Me.rbtComLog00.TabStop = True
        Me.rbtComLog00.Text = "保存しない"
        Me.rbtComLog00.UseVisualStyleBackColor = True
        '
        'frmOption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LavenderBlush
        Me.ClientSize = New System.Drawing.Size(306, 347)
        Me.Controls.Add(Me.gbxComLog)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.gbxTerminal)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOption"
        Me.Text = "設定"
        Me.gbxTerminal.ResumeLayout(False)
        Me.gbxResponse.ResumeLayout(False)
        Me.gbxWindowState.ResumeLayout(False)
        Me.gbxComLog.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbxTerminal As System.Windows.Forms.GroupBox
    Friend WithEvents gbxWindowState As System.Windows.Forms.GroupBox
    Friend WithEvents rbtWindowState00 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtWindowState01 As System.Windows.Forms.RadioButton
    Friend WithEvents gbxResponse As System.Windows.Forms.GroupBox
    Friend WithEvents rbtResponse01 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtResponse00 As System.Windows.Forms.RadioButton
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents gbxComLog As System.Windows.Forms.GroupBox
    Friend WithEvents rbtComLog01 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtComLog00 As System.Windows.Forms.RadioButton
    Friend WithEvents btnDelLog As System.Windows.Forms.Button
    Friend WithEvents btnDispLog As System.Windows.Forms.Button
End Class
