''' <summary>
''' Uploads one file named on the command line through the Google Data DocumentsService, first
''' asking for credentials through frmSecurity when either stored setting is empty. The upload runs
''' on BW1 so the form stays responsive, and its completion handler reports success or the error,
''' then closes the form.
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' If either setting is empty, the credentials dialog shows modally before any upload can
        ' start.
        If My.Settings.GUser = "" Or My.Settings.GPass = "" Then
            frmSecurity.ShowDialog()
        End If
        If My.Application.CommandLineArgs(0) = "" Then
            Exit Sub
        Else
            MenuStrip1.Hide()
            UploadDoc(My.Application.CommandLineArgs(0))
        End If
    End Sub

    Private Sub SecurityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecurityToolStripMenuItem.Click
        frmSecurity.ShowDialog()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ' Uploads the document on BW1, so that the window stays live until it is done.
    Private Sub UploadDoc(ByVal FileName As String)
        BW1.RunWorkerAsync(FileName)
    End Sub

    Private Sub BW1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BW1.DoWork
        Dim Service As New DocumentsService("Google Doc Uploader")
        ' GPass holds the Crypt output of the typed password, so it goes through Crypt again here.
        Service.setUserCredentials(My.Settings.GUser, Crypt(My.Settings.GPass))
        Service.UploadDocument(e.Argument.ToString, Nothing)
        e.Result = e.Argument
    End Sub

    Private Sub BW1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BW1.RunWorkerCompleted
        If e.Error Is Nothing Then
            MsgBox("Uploaded " & e.Result.ToString, MsgBoxStyle.Information, Me.Text)
        Else
            MsgBox(e.Error.Message, MsgBoxStyle.Critical, Me.Text)
        End If
        ' Closes after either outcome, so each command-line run ends once the upload settles.
        Me.Close()
    End Sub
End Class
