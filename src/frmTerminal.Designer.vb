<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTerminal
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
        Me.components = New System.ComponentModel.Container
        Me.mnuTerminal = New System.Windows.Forms.MenuStrip
        Me.mnuItemExec = New System.Windows.Forms.ToolStripMenuItem
        Me.lblComSetting = New System.Windows.Forms.Label
        Me.lblSerialCmnd = New System.Windows.Forms.Label
        Me.txtSerialCmnd = New System.Windows.Forms.TextBox
        Me.btnSend = New System.Windows.Forms.Button
        Me.lblResponse = New System.Windows.Forms.Label
        Me.txtResponse = New System.Windows.Forms.TextBox
        Me.btnTrOn = New System.Windows.Forms.Button
        Me.btnTrOff = New System.Windows.Forms.Button
        Me.btnRecvStop = New System.Windows.Forms.Button
        Me.btnComStop = New System.Windows.Forms.Button
        Me.timerRecv = New System.Windows.Forms.Timer(Me.components)
        Me.mnuTerminal.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuTerminal
        '
        Me.mnuTerminal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuItemExec})
        Me.mnuTerminal.Location = New System.Drawing.Point(0, 0)
        Me.mnuTerminal.Name = "mnuTerminal"
        Me.mnuTerminal.Size = New System.Drawing.Size(714, 24)
        Me.mnuTerminal.TabIndex = 0
        '
        'mnuItemExec
        '
        Me.mnuItemExec.Name = "mnuItemExec"
        Me.mnuItemExec.Size = New System.Drawing.Size(90, 20)
        Me.mnuItemExec.Text = "コマンド実行(&E)"
        '
        'lblComSetting
        '
        Me.lblComSetting.Location = New System.Drawing.Point(8, 32)
        Me.lblComSetting.Name = "lblComSetting"
        Me.lblComSetting.Size = New System.Drawing.Size(696, 40)
        Me.lblComSetting.TabIndex = 1
        '
        'lblSerialCmnd
        '
        Me.lblSerialCmnd.Location = New System.Drawing.Point(8, 80)
        Me.lblSerialCmnd.Name = "lblSerialCmnd"
        Me.lblSerialCmnd.Size = New System.Drawing.Size(120, 24)
        Me.lblSerialCmnd.TabIndex = 2
        Me.lblSerialCmnd.Text = "コマンド　：　"
        Me.lblSerialCmnd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSerialCmnd
        '
        Me.txtSerialCmnd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSerialCmnd.Location = New System.Drawing.Point(128, 80)
        Me.txtSerialCmnd.Name = "txtSerialCmnd"
        Me.txtSerialCmnd.Size = New System.Drawing.Size(472, 22)
        Me.txtSerialCmnd.TabIndex = 3
        '
        'btnSend
        '
        Me.btnSend.Location = New System.Drawing.Point(608, 72)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(96, 40)
        Me.btnSend.TabIndex = 4
        Me.btnSend.Text = "送信"
        Me.btnSend.UseVisualStyleBackColor = True
        '
        'lblResponse
        '
        Me.lblResponse.Location = New System.Drawing.Point(8, 120)
        Me.lblResponse.Name = "lblResponse"
        Me.lblResponse.Size = New System.Drawing.Size(120, 24)
        Me.lblResponse.TabIndex = 5
        Me.lblResponse.Text = "レスポンス　：　"
        Me.lblResponse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtResponse
        '
        Me.txtResponse.Location = New System.Drawing.Point(128, 120)
        Me.txtResponse.Multiline = True
        Me.txtResponse.Name = "txtResponse"
        Me.txtResponse.ReadOnly = True
        Me.txtResponse.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResponse.Size = New System.Drawing.Size(576, 200)
        Me.txtResponse.TabIndex = 6
        '
        'btnTrOn
        '
        Me.btnTrOn.Location = New System.Drawing.Point(128, 328)
        Me.btnTrOn.Name = "btnTrOn"
        Me.btnTrOn.Size = New System.Drawing.Size(96, 40)
        Me.btnTrOn.TabIndex = 7
        Me.btnTrOn.Text = "トリガON"
        Me.btnTrOn.UseVisualStyleBackColor = True
        '
        'btnTrOff
        '
        Me.btnTrOff.Location = New System.Drawing.Point(232, 328)
        Me.btnTrOff.Name = "btnTrOff"
        Me.btnTrOff.Size = New System.Drawing.Size(96, 40)
        Me.btnTrOff.TabIndex = 8
        Me.btnTrOff.Text = "トリガOFF"
        Me.btnTrOff.UseVisualStyleBackColor = True
        '
        'btnRecvStop
        '
        Me.btnRecvStop.Location = New System.Drawing.Point(336, 328)
        Me.btnRecvStop.Name = "btnRecvStop"
        Me.btnRecvStop.Size = New System.Drawing.Size(96, 40)
        Me.btnRecvStop.TabIndex = 9
        Me.btnRecvStop.Text = "受信停止"
        Me.btnRecvStop.UseVisualStyleBackColor = True
        '
        'btnComStop
        '
        Me.btnComStop.Location = New System.Drawing.Point(608, 328)
        Me.btnComStop.Name = "btnComStop"
        Me.btnComStop.Size = New System.Drawing.Size(96, 40)
        Me.btnComStop.TabIndex = 10
        Me.btnComStop.Text = "通信停止"
        Me.btnComStop.UseVisualStyleBackColor = True
        '
        'frmTerminal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LavenderBlush
        Me.ClientSize = New System.Drawing.Size(714, 379)
        Me.Controls.Add(Me.btnComStop)
        Me.Controls.Add(Me.btnRecvStop)
        Me.Controls.Add(Me.btnTrOff)
        Me.Controls.Add(Me.btnTrOn)
        Me.Controls.Add(Me.txtResponse)
        Me.Controls.Add(Me.lblResponse)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.txtSerialCmnd)
        Me.Controls.Add(Me.lblSerialCmnd)
        Me.Controls.Add(Me.lblComSetting)
        Me.Controls.Add(Me.mnuTerminal)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.mnuTerminal
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "frmTerminal"
        Me.Text = "ターミナル"
        Me.mnuTerminal.ResumeLayout(False)
        Me.mnuTerminal.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuTerminal As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuItemExec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblComSetting As System.Windows.Forms.Label
    Friend WithEvents lblSerialCmnd As System.Windows.Forms.Label
    Friend WithEvents txtSerialCmnd As System.Windows.Forms.TextBox
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents lblResponse As System.Windows.Forms.Label
    Friend WithEvents txtResponse As System.Windows.Forms.TextBox
    Friend WithEvents btnTrOn As System.Windows.Forms.Button
    Friend WithEvents btnTrOff As System.Windows.Forms.Button
    Friend WithEvents btnRecvStop As System.Windows.Forms.Button
    Friend WithEvents btnComStop As System.Windows.Forms.Button
    Friend WithEvents timerRecv As System.Windows.Forms.Timer
End Class
