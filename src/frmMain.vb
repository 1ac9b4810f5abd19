Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Errors are ignored, so starting with no argument, where index 0 throws, still loads the
        ' form.
        On Error Resume Next
        ' Credentials are asked for before any upload if either is empty.
        If My.Settings.GUser = "" Or My.Settings.GPass = "" Then
            frmSecurity.ShowDialog()
        End If
        If My.Application.CommandLineArgs(0).ToString = "" Then
            Exit Sub
        Else
            MenuStrip1.Hide()
            UploadDoc(My.Application.CommandLineArgs(0).ToString)
        End If
    End Sub

    Private Sub SecurityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecurityToolStripMenuItem.Click
        frmSecurity.ShowDialog()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
End Class
