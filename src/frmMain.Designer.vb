<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents gbxScana As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents btnComSetting00 As System.Windows.Forms.Button
    Friend WithEvents btnComSetting02 As System.Windows.Forms.Button
    Friend WithEvents btnComSetting01 As System.Windows.Forms.Button
    Friend WithEvents lblSnp00 As System.Windows.Forms.Label
    Friend WithEvents cmbImgSnp00 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbImgSnp01 As System.Windows.Forms.ComboBox
    Friend WithEvents lblSnp01 As System.Windows.Forms.Label
    Friend WithEvents cmbImgSnp03 As System.Windows.Forms.ComboBox
    Friend WithEvents lblSnp03 As System.Windows.Forms.Label
    Friend WithEvents cmbImgSnp02 As System.Windows.Forms.ComboBox
    Friend WithEvents lblSnp02 As System.Windows.Forms.Label
    Friend WithEvents cmbImgSnp04 As System.Windows.Forms.ComboBox
    Friend WithEvents lblSnp05 As System.Windows.Forms.Label
    Friend WithEvents lblSnp04 As System.Windows.Forms.Label
    Friend WithEvents lblSnpUnit00 As System.Windows.Forms.Label
    Friend WithEvents txtImgSnp00 As System.Windows.Forms.TextBox
    Friend WithEvents lblSnpUnit01 As System.Windows.Forms.Label
    Friend WithEvents txtImgSnp01 As System.Windows.Forms.TextBox
    Friend WithEvents lblSnp06 As System.Windows.Forms.Label
    Friend WithEvents lblSnpUnit04 As System.Windows.Forms.Label
    Friend WithEvents txtImgSnp04 As System.Windows.Forms.TextBox
    Friend WithEvents lblSnp09 As System.Windows.Forms.Label
    Friend WithEvents lblSnpUnit03 As System.Windows.Forms.Label
    Friend WithEvents txtImgSnp03 As System.Windows.Forms.TextBox
    Friend WithEvents lblSnp08 As System.Windows.Forms.Label
    Friend WithEvents lblSnpUnit02 As System.Windows.Forms.Label
    Friend WithEvents txtImgSnp02 As System.Windows.Forms.TextBox
    Friend WithEvents lblSnp07 As System.Windows.Forms.Label
    Friend WithEvents cmdImgExec00 As System.Windows.Forms.Button
    Friend WithEvents cmdCancel00 As System.Windows.Forms.Button
    Friend WithEvents cmdCancel01 As System.Windows.Forms.Button
    Friend WithEvents cmdImgExec01 As System.Windows.Forms.Button
    Friend WithEvents cmbImgShp00 As System.Windows.Forms.ComboBox
    Friend WithEvents lblShp00 As System.Windows.Forms.Label
    Friend WithEvents cmbImgShp01 As System.Windows.Forms.ComboBox
    Friend WithEvents lblShp02 As System.Windows.Forms.Label
    Friend WithEvents chkImageDisp01 As System.Windows.Forms.CheckBox
    Friend WithEvents cmbImgShp04 As System.Windows.Forms.ComboBox
    Friend WithEvents lblShp05 As System.Windows.Forms.Label
    Friend WithEvents cmbImgShp03 As System.Windows.Forms.ComboBox
    Friend WithEvents lblShp04 As System.Windows.Forms.Label
    Friend WithEvents cmbImgShp02 As System.Windows.Forms.ComboBox
    Friend WithEvents lblShp03 As System.Windows.Forms.Label
    Friend WithEvents lblShpUnit00 As System.Windows.Forms.Label
    Friend WithEvents txtImgShp00 As System.Windows.Forms.TextBox
    Friend WithEvents lblShp01 As System.Windows.Forms.Label
    Friend WithEvents cmbImgShp11 As System.Windows.Forms.ComboBox
    Friend WithEvents lblShp06 As System.Windows.Forms.Label
    Friend WithEvents lblShpUnit01 As System.Windows.Forms.Label
    Friend WithEvents txtImgShp01 As System.Windows.Forms.TextBox
    Friend WithEvents lblShp07 As System.Windows.Forms.Label
    Friend WithEvents lblShpUnit03 As System.Windows.Forms.Label
    Friend WithEvents txtImgShp03 As System.Windows.Forms.TextBox
    Friend WithEvents lblShp12 As System.Windows.Forms.Label
    Friend WithEvents lblShpUnit02 As System.Windows.Forms.Label
    Friend WithEvents txtImgShp02 As System.Windows.Forms.TextBox
    Friend WithEvents lblShp11 As System.Windows.Forms.Label
    Friend WithEvents cmbImgShp07 As System.Windows.Forms.ComboBox
    Friend WithEvents lblShp10 As System.Windows.Forms.Label
    Friend WithEvents cmbImgShp06 As System.Windows.Forms.ComboBox
    Friend WithEvents lblShp09 As System.Windows.Forms.Label
    Friend WithEvents cmbImgShp05 As System.Windows.Forms.ComboBox
    Friend WithEvents lblShp08 As System.Windows.Forms.Label
    Friend WithEvents gbxImgShp01 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbImgShp10 As System.Windows.Forms.ComboBox
    Friend WithEvents lblShp20 As System.Windows.Forms.Label
    Friend WithEvents cmbImgShp09 As System.Windows.Forms.ComboBox
    Friend WithEvents lblShp19 As System.Windows.Forms.Label
    Friend WithEvents cmbImgShp08 As System.Windows.Forms.ComboBox
    Friend WithEvents lblShp18 As System.Windows.Forms.Label
    Friend WithEvents gbxImgShp00 As System.Windows.Forms.GroupBox
    Friend WithEvents lblShpUnit04 As System.Windows.Forms.Label
    Friend WithEvents txtImgShp04 As System.Windows.Forms.TextBox
    Friend WithEvents lblShp13 As System.Windows.Forms.Label
    Friend WithEvents lblShpUnit05 As System.Windows.Forms.Label
    Friend WithEvents txtImgShp05 As System.Windows.Forms.TextBox
    Friend WithEvents lblShp14 As System.Windows.Forms.Label
    Friend WithEvents lblShpUnit07 As System.Windows.Forms.Label
    Friend WithEvents txtImgShp07 As System.Windows.Forms.TextBox
    Friend WithEvents lblShp16 As System.Windows.Forms.Label
    Friend WithEvents lblShpUnit06 As System.Windows.Forms.Label
    Friend WithEvents txtImgShp06 As System.Windows.Forms.TextBox
    Friend WithEvents lblShp15 As System.Windows.Forms.Label
    Friend WithEvents lblShpUnit08 As System.Windows.Forms.Label
    Friend WithEvents txtImgShp08 As System.Windows.Forms.TextBox
    Friend WithEvents lblShp17 As System.Windows.Forms.Label
    Friend WithEvents btnRefFile01 As System.Windows.Forms.Button
    Friend WithEvents txtImageFile01 As System.Windows.Forms.TextBox
    Friend WithEvents lblShp21 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel02 As System.Windows.Forms.Button
    Friend WithEvents cmdImgExec02 As System.Windows.Forms.Button
    Friend WithEvents chkImageDisp02 As System.Windows.Forms.CheckBox
    Friend WithEvents cmbImgBox00 As System.Windows.Forms.ComboBox
    Friend WithEvents lblBox00 As System.Windows.Forms.Label
    Friend WithEvents lblBoxUnit00 As System.Windows.Forms.Label
    Friend WithEvents txtImgBox00 As System.Windows.Forms.TextBox
    Friend WithEvents lblBox02 As System.Windows.Forms.Label
    Friend WithEvents cmbImgBox01 As System.Windows.Forms.ComboBox
    Friend WithEvents lblBox01 As System.Windows.Forms.Label
    Friend WithEvents btnRefFile02 As System.Windows.Forms.Button
    Friend WithEvents txtImageFile02 As System.Windows.Forms.TextBox
    Friend WithEvents lblBox17 As System.Windows.Forms.Label
    Friend WithEvents lblBoxUnit01 As System.Windows.Forms.Label
    Friend WithEvents txtImgBox01 As System.Windows.Forms.TextBox
    Friend WithEvents lblBox03 As System.Windows.Forms.Label
    Friend WithEvents gbxImgBox00 As System.Windows.Forms.GroupBox
    Friend WithEvents gbxImgBox02 As System.Windows.Forms.GroupBox
    Friend WithEvents lblBoxUnit07 As System.Windows.Forms.Label
    Friend WithEvents txtImgBoxmm05 As System.Windows.Forms.TextBox
    Friend WithEvents lblBox09 As System.Windows.Forms.Label
    Friend WithEvents lblBoxUnit06 As System.Windows.Forms.Label
    Friend WithEvents txtImgBoxmm04 As System.Windows.Forms.TextBox
    Friend WithEvents lblBox08 As System.Windows.Forms.Label
    Friend WithEvents lblBoxUnit03 As System.Windows.Forms.Label
    Friend WithEvents txtImgBoxmm01 As System.Windows.Forms.TextBox
    Friend WithEvents lblBox05 As System.Windows.Forms.Label
    Friend WithEvents lblBoxUnit02 As System.Windows.Forms.Label
    Friend WithEvents txtImgBoxmm00 As System.Windows.Forms.TextBox
    Friend WithEvents lblBox04 As System.Windows.Forms.Label
    Friend WithEvents gbxImgBox03 As System.Windows.Forms.GroupBox
    Friend WithEvents txtImgBox03 As System.Windows.Forms.TextBox
    Friend WithEvents lblBox11 As System.Windows.Forms.Label
    Friend WithEvents txtImgBox02 As System.Windows.Forms.TextBox
    Friend WithEvents lblBox10 As System.Windows.Forms.Label
    Friend WithEvents gbxImgBox01 As System.Windows.Forms.GroupBox
    Friend WithEvents lblBoxUnit05 As System.Windows.Forms.Label
    Friend WithEvents txtImgBoxmm03 As System.Windows.Forms.TextBox
    Friend WithEvents lblBox07 As System.Windows.Forms.Label
    Friend WithEvents lblBoxUnit04 As System.Windows.Forms.Label
    Friend WithEvents txtImgBoxmm02 As System.Windows.Forms.TextBox
    Friend WithEvents lblBox06 As System.Windows.Forms.Label
    Friend WithEvents lblBoxMsg00 As System.Windows.Forms.Label
    Friend WithEvents btnCompute As System.Windows.Forms.Button
    Friend WithEvents lblBoxMsg01 As System.Windows.Forms.Label
    Friend WithEvents txtImgBox06 As System.Windows.Forms.TextBox
    Friend WithEvents lblBox14 As System.Windows.Forms.Label
    Friend WithEvents txtImgBox05 As System.Windows.Forms.TextBox
    Friend WithEvents lblBox13 As System.Windows.Forms.Label
    Friend WithEvents txtImgBox04 As System.Windows.Forms.TextBox
    Friend WithEvents lblBox12 As System.Windows.Forms.Label
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents ﾌｧｲﾙFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuItemOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuItemSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuItemSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuItemEndProc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ヘルプHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuItemVersion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dlgFileOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dlgFileSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents stsStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents stsLabelFileName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblShpMsg00 As System.Windows.Forms.Label
    Friend WithEvents timerAnsRecv As System.Windows.Forms.Timer
    Friend WithEvents ツールToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuItemOption As System.Windows.Forms.ToolStripMenuItem

End Class
