Public Class frmProgress

    ''' <summary>
    ''' The slot that is receiving a picture, or -1 while 撮影 waits for its reply. Only then can the
    ''' wait be stopped.
    ''' </summary>
    Public ComSettingNo As Integer

    Private Sub frmProgress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnCancel.Visible = (ComSettingNo = -1)
    End Sub

    ''' <summary>
    ''' Shows the window without waiting and paints it at once, for a caller that holds the program
    ''' until its work is done.
    ''' </summary>
    Public Overloads Sub Show(ByVal bolRefresh As Boolean)
        MyBase.Show()
        If bolRefresh = True Then
            Me.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' timerAnsRecv_Tick on the main form sees the stop at its next tick and ends the wait.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        gImgWaiting = eImgWait.Stopped
    End Sub

End Class
