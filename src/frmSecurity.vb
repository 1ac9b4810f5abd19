''' <summary>
''' Edits the stored Google user name and password, saving the password only as its Crypt output;
''' Load fills the box by running Crypt on the stored value.
''' </summary>
Public Class frmSecurity

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        My.Settings.GUser = txtGuser.Text
        My.Settings.GPass = Crypt(txtGpass.Text)
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub frmSecurity_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtGpass.Text = Crypt(My.Settings.GPass)
        txtGuser.Text = My.Settings.GUser
    End Sub

End Class
