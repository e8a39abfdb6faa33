' Each of three boolean settings in the shared gTypOption is shown as a pair of radio buttons when
' the form loads, and is copied back from those buttons when OK is pressed, before WriteOption is
' called and the form closes. Cancel closes without copying anything, so gTypOption keeps its
' earlier values. Two more buttons open or delete the communication log file diBar2D_Log.log in
' gStrIniFolderName. Both first check that the file exists and show any exception in a warning
' box.
Imports System.IO

Public Class frmOption

    Private Sub frmOption_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on every close means a closed instance cannot be shown again; a new form must
        ' be created each time.
        Me.Dispose()
    End Sub

    Private Sub frmOption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each setting checks exactly one button of its pair, so the OK handler can read each
        ' setting from a single button.
        If gTypOption.LogFile = True Then
            rbtComLog01.Checked = True
        Else
            rbtComLog00.Checked = True
        End If

        ' The mapping is inverted here: TermWindowStateMin = True selects the 00 button, while for
        ' the other two settings the 00 button means False.
        If gTypOption.TermWindowStateMin = True Then
            rbtWindowState00.Checked = True
        Else
            rbtWindowState01.Checked = True
        End If

        If gTypOption.ResponseMultiLine = True Then
            rbtResponse01.Checked = True
        Else
            rbtResponse00.Checked = True
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If rbtComLog00.Checked = True Then
            gTypOption.LogFile = False
        Else
            gTypOption.LogFile = True
        End If

        If rbtWindowState00.Checked = True Then
            gTypOption.TermWindowStateMin = True
        Else
            gTypOption.TermWindowStateMin = False
        End If

        If rbtResponse00.Checked = True Then
            gTypOption.ResponseMultiLine = False
        Else
            gTypOption.ResponseMultiLine = True
        End If

        ' WriteOption is called only after all three fields are assigned, so it sees the new
        ' values.
        Call WriteOption()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnDispLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDispLog.Click
        Try
            If (File.Exists(gStrIniFolderName & "diBar2D_Log.log")) Then
                ' Process.Start on a file path opens it with the program the shell associates with
                ' the .log extension.
                Call System.Diagnostics.Process.Start(gStrIniFolderName & "diBar2D_Log.log")
            Else
                MessageBox.Show("通信ログファイルがありません。" _
                                , My.Application.Info.Title _
                                , MessageBoxButtons.OK _
                                , MessageBoxIcon.Warning _
                                )
            End If
        Catch ex As Exception
            ' A failure to start a viewer, such as no associated program, is shown as a warning
            ' instead of being thrown.
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub btnDelLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelLog.Click
        Try
            If (File.Exists(gStrIniFolderName & "diBar2D_Log.log")) Then
                ' The file is deleted only when the user answers Yes; No leaves it untouched.
                If MessageBox.Show("通信ログを削除します。" & Environment.NewLine & _
                                    "一度削除したファイルは復活できません。" & Environment.NewLine & Environment.NewLine & _
                                    "削除してもよろしいですか？" _
                                    , My.Application.Info.Title _
                                    , MessageBoxButtons.YesNo _
                                    , MessageBoxIcon.Information _
                                    ) = Windows.Forms.DialogResult.Yes Then
                    System.IO.File.Delete(gStrIniFolderName & "diBar2D_Log.log")
                End If
            Else
                MessageBox.Show("通信ログファイルがありません。" _
                                , My.Application.Info.Title _
                                , MessageBoxButtons.OK _
                                , MessageBoxIcon.Warning _
                                )
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

End Class
