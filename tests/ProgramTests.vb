Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each test starts the program as its user does, through My.Application, while a timer stands for the
' person at the screen: it fills in the Security dialog, reads and closes each message box, and does
' the test's own step on the main window.
Public Class ProgramTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own instance, so each has a fresh random folder under the temporary path
    ''' and its own deadline.
    ''' </summary>
    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Told As New List(Of String)
    ''' <summary>
    ''' The deadline is set when the instance is made, so thirty seconds cover the whole test; after
    ''' that each tick closes every open form, so the message loop ends and the test fails on Told
    ''' rather than hanging.
    ''' </summary>
    Private ReadOnly Deadline As Date = Now.AddSeconds(30)
    ''' <summary>
    ''' A Windows Forms timer ticks only while My.Application.Run pumps messages on this thread, so
    ''' the person acts between the program's own steps.
    ''' </summary>
    Private WithEvents Person As New System.Windows.Forms.Timer With {.Interval = 100}
    Private OnMainWindow As Action(Of frmMain)

    Public Sub New()
        Directory.CreateDirectory(Root)
        ' This is set before Start, so uploaded documents are copied under Root, where the tests
        ' look for them and Dispose deletes them.
        Environment.SetEnvironmentVariable("GDOCS_STANDIN_DIR", Root)
        My.Settings.GUser = "me@example.com"
        ' The setting holds the encoded form, as the program saves it, so the Security dialog
        ' should show "S3cret!" again.
        My.Settings.GPass = Crypt("S3cret!")
        My.Settings.Save()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Person.Dispose()
        Directory.Delete(Root, True)
    End Sub

    Private Sub Start(ByVal ParamArray Args() As String)
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Person.Start()
        My.Application.Run(Args)
    End Sub

    Private Sub Person_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Person.Tick
        ' The array is a snapshot, because closing a form inside the loop changes
        ' Application.OpenForms.
        For Each Open As Form In Application.OpenForms.Cast(Of Form).ToArray
            If Now > Deadline Then
                Told.Add("still open at the deadline: " & Open.Text)
                Open.Close()
            ElseIf TypeOf Open Is frmSecurity AndAlso Open.Modal Then
                Dim Security As frmSecurity = CType(Open, frmSecurity)
                Told.Add(Open.Text & ": " & Security.txtGuser.Text & " / " & Security.txtGpass.Text)
                Security.txtGuser.Text = "new@example.com"
                Security.txtGpass.Text = "typed pass"
                Security.cmdOK.PerformClick()
            ElseIf Open.GetType.Name = "MessageBoxForm" Then
                Told.Add(CStr(Open.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Open)))
                Open.Close()
            ElseIf TypeOf Open Is frmMain AndAlso OnMainWindow IsNot Nothing AndAlso Not My.Forms.frmSecurity.Visible Then
                Open.BeginInvoke(OnMainWindow, Open)
                OnMainWindow = Nothing
            End If
        Next
    End Sub

    <Fact>
    Public Sub StartOpensMainWindowWithMenusAndLogo()
        Dim Menus As String = Nothing, Logo As Drawing.Image = Nothing
        OnMainWindow = Sub(Main)
                           If Main.MenuStrip1.Visible Then Menus = Main.FileToolStripMenuItem.Text & " " & Main.SystemToolStripMenuItem.Text
                           Logo = Main.PictureBox1.Image
                           Main.Close()
                       End Sub
        Start()
        Assert.Equal("File System", Menus)
        Assert.NotNull(Logo)
        ' An empty Told means no message box appeared and nothing stayed open past the deadline.
        Assert.Empty(Told)
    End Sub

    <Fact>
    Public Sub StartWithEmptyCredentialsAsksForThemFirst()
        My.Settings.GPass = ""
        OnMainWindow = Sub(Main) Main.Close()
        Start()
        ' With an empty password, the dialog comes up before the main window, showing the stored
        ' user and an empty password field.
        Assert.Equal({"Security: me@example.com / "}, Told)
        Assert.Equal("new@example.com", My.Settings.GUser)
    End Sub

    <Fact>
    Public Sub ExitClosesTheProgram()
        ' The test does not close the window itself, so if Exit failed to end the run, the
        ' deadline entry would make Told non-empty.
        OnMainWindow = Sub(Main) Main.ExitToolStripMenuItem.PerformClick()
        Start()
        Assert.Empty(Told)
    End Sub

    <Fact>
    Public Sub SecuritySavesUserAndEncodedPasswordAndShowsThemAsTyped()
        OnMainWindow = Sub(Main)
                           Main.SecurityToolStripMenuItem.PerformClick()
                           Main.Close()
                       End Sub
        Start()
        Assert.Equal({"Security: me@example.com / S3cret!"}, Told)
        My.Settings.Reload()
        Assert.Equal("new@example.com", My.Settings.GUser)
        Assert.Equal(Crypt("typed pass"), My.Settings.GPass)
        ' For example, "!" (33) becomes 33 + (0 + 47) Mod 94, which is "P" (80), and Crypt of "P"
        ' gives "!" back.
        Assert.NotEqual("typed pass", My.Settings.GPass)
    End Sub

    <Theory, InlineData("p@ss w0rd!~{}"), InlineData("")>
    Public Sub CryptUndoesItselfAndKeepsPrintableText(ByVal Typed As String)
        Dim Stored As String = Crypt(Typed)
        Assert.Equal(Typed, Crypt(Stored))
        Assert.True(Typed = "" OrElse Stored <> Typed)
        Assert.DoesNotContain(Stored, Function(Letter) Char.IsControl(Letter))
    End Sub

    <Fact>
    Public Sub StartWithPathUploadsDocumentAndTellsTheUser()
        Dim Doc As String = Path.Combine(Root, "note.txt"), MenuShown As Boolean = True
        File.WriteAllText(Doc, "hello docs")
        OnMainWindow = Sub(Main) MenuShown = Main.MenuStrip1.Visible
        Start(Doc)
        ' When started with a path, the main window does not show its menu.
        Assert.False(MenuShown)
        Assert.Equal(File.ReadAllBytes(Doc), File.ReadAllBytes(Path.Combine(Root, "me@example.com", "note.txt")))
        Assert.Equal({"Uploaded " & Doc}, Told)
    End Sub

    <Fact>
    Public Sub StartWithMissingPathTellsTheErrorAndStoresNothing()
        Dim Doc As String = Path.Combine(Root, "missing.txt")
        Start(Doc)
        ' No file anywhere under Root means the failed upload copied nothing and created no user
        ' folder.
        Assert.Empty(Directory.GetFiles(Root, "*", SearchOption.AllDirectories))
        Assert.Contains(Doc, Assert.Single(Told))
    End Sub
End Class
