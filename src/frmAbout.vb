Public Class frmAbout
#Region "Button Click"
    '=====================================================================================================
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' With Wait set to False the call returns at once. A missing batch file throws, and
            ' the Catch below handles it.
            Shell("Run.bat", AppWinStyle.MinimizedFocus, False, -1)
            frmGraphicsDevice.WindowState = FormWindowState.Minimized
            frmControlPanel.tmrUsrManualCheck.Start()
        Catch ex As Exception
            MsgBox("Help File Is Corrupted Or Missing!", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Read I/O Error!")
        Finally
            ' Running this in Finally closes the dialog whether or not the launch succeeded. Close ends
            ' the modal loop, so the forms behind it are enabled again.
            Close()
        End Try
    End Sub
#End Region

#Region "Form Load"
    '=====================================================================================================
    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fully transparent, so the form's background image shows through.
        Label3.BackColor = Color.FromArgb(0, 0, 0, 0)
        PictureBox1.BackColor = Color.FromArgb(0, 0, 0, 0)
    End Sub
#End Region

End Class
