' Stand-in for Google's Data Documents client library (Google.GData.Documents) and the Google Docs
' service behind it, which no registry serves and these machines cannot reach. It holds only what the
' program calls. An upload keeps a copy of the document in a folder standing for the account's
' documents: <root>/<user name>/<document name>, the root from GDOCS_STANDIN_DIR, else gdocs-standin
' in the temporary folder.
Imports System.IO
Imports System.Security.Authentication

Namespace Global.Google.GData.Documents

    Public Class DocumentsService
        Private ReadOnly ApplicationName As String
        Private UserName As String
        Private Password As String

        Public Sub New(ByVal applicationName As String)
            Me.ApplicationName = applicationName
        End Sub

        Public Sub setUserCredentials(ByVal userName As String, ByVal password As String)
            Me.UserName = userName
            Me.Password = password
        End Sub

        ' Signs in, as the service does on the first request, and stores the file under the account.
        Public Sub UploadDocument(ByVal fileName As String, ByVal documentName As String)
            If String.IsNullOrEmpty(UserName) OrElse String.IsNullOrEmpty(Password) Then
                Throw New AuthenticationException(ApplicationName & ": the user name or the password is empty")
            End If
            Dim Root As String = Environment.GetEnvironmentVariable("GDOCS_STANDIN_DIR")
            If String.IsNullOrEmpty(Root) Then Root = Path.Combine(Path.GetTempPath(), "gdocs-standin")
            Dim Folder As String = Path.Combine(Root, UserName)
            Directory.CreateDirectory(Folder)
            File.Copy(fileName, Path.Combine(Folder, If(documentName, Path.GetFileName(fileName))), True)
        End Sub
    End Class
End Namespace
