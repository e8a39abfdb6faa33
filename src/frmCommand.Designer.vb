<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCommand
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCommand))
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnExec = New System.Windows.Forms.Button
        Me.dlgFileOpen = New System.Windows.Forms.OpenFileDialog
        Me.btnRefFile = New System.Windows.Forms.Button
        Me.txtExecFile = New System.Windows.Forms.TextBox
        Me.lblExecFile = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.timerCmnd = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(504, 64)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(96, 40)
        Me.btnCancel.TabIndex = 102
        Me.btnCancel.Text = "中止"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnExec
        '
        Me.btnExec.Location = New System.Drawing.Point(504, 64)
        Me.btnExec.Name = "btnExec"
        Me.btnExec.Size = New System.Drawing.Size(96, 40)
        Me.btnExec.TabIndex = 101
        Me.btnExec.Text = "実行"
        Me.btnExec.UseVisualStyleBackColor = True
        '
        'dlgFileOpen
        '
        Me.dlgFileOpen.Filter = "テキストファイル|*.txt|すべてのファイル|*.*"
        '
        'btnRefFile
        '
        Me.btnRefFile.Location = New System.Drawing.Point(608, 8)
        Me.btnRefFile.Name = "btnRefFile"
        Me.btnRefFile.Size = New System.Drawing.Size(96, 40)
        Me.btnRefFile.TabIndex = 2
        Me.btnRefFile.Text = "参照"
        Me.btnRefFile.UseVisualStyleBackColor = True
        '
        'txtExecFile
        '
        Me.txtExecFile.Location = New System.Drawing.Point(128, 16)
        Me.txtExecFile.Name = "txtExecFile"
        Me.txtExecFile.Size = New System.Drawing.Size(480, 22)
        Me.txtExecFile.TabIndex = 1
        '
        'lblExecFile
        '
        Me.lblExecFile.Location = New System.Drawing.Point(12, 15)
        Me.lblExecFile.Name = "lblExecFile"
        Me.lblExecFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblExecFile.Size = New System.Drawing.Size(124, 24)
        Me.lblExecFile.TabIndex = 0
        Me.lblExecFile.Text = "実行ファイル名　：　"
        Me.lblExecFile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(600, 64)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(96, 40)
        Me.btnClose.TabIndex = 103
        Me.btnClose.Text = "閉じる"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'timerCmnd
        '
        Me.timerCmnd.Interval = 200
        '
        'frmCommand
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LavenderBlush
        Me.ClientSize = New System.Drawing.Size(714, 115)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtExecFile)
        Me.Controls.Add(Me.lblExecFile)
        Me.Controls.Add(Me.btnRefFile)
        Me.Controls.Add(Me.btnExec)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCommand"
        Me.ShowInTaskbar = False
        Me.Text = "コマンド実行"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnExec As System.Windows.Forms.Button
    Friend WithEvents dlgFileOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnRefFile As System.Windows.Forms.Button
    Friend WithEvents txtExecFile As System.Windows.Forms.TextBox
    Friend WithEvents lblExecFile As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents timerCmnd As System.Windows.Forms.Timer

End Class
