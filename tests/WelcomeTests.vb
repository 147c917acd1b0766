''' <summary>
''' Drives the Welcome form through xUnit facts by setting its controls, clicking its buttons and
''' then checking visibility, focus, open forms and the saved registry file. The start-up fact runs
''' the assembly entry point and relies on an Application.Idle handler to close every open form so
''' the message loop ends. Facts that write files run inside InTempWorkingFolder, which switches the
''' current directory to a fresh temporary folder and always restores and deletes it, even when an
''' assertion fails.
''' </summary>
Public Class WelcomeTests

    <Fact>
    Public Sub StartShowsTheWelcomeForm()
        Dim seen As Boolean
        ' Idle fires once the entry point's message loop is running, and closing all forms there
        ' lets Application.Run return. ToList takes a snapshot because closing a form changes
        ' OpenForms while the loop runs.
        Dim onIdle As EventHandler = Sub(sender, e)
                                         For Each form In Application.OpenForms.Cast(Of Form)().ToList()
                                             seen = seen OrElse TypeOf form Is Welcome
                                             form.Close()
                                         Next
                                     End Sub
        AddHandler Application.Idle, onIdle
        Try
            ' The outer array is Invoke's argument list, so the entry point receives one empty
            ' string array as its command-line arguments.
            GetType(Welcome).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        Finally
            ' Detaching the handler keeps it from closing forms that later facts open.
            RemoveHandler Application.Idle, onIdle
        End Try
        Assert.True(seen)
    End Sub

    <Fact>
    Public Sub PasswordHintFollowsThePasswordBox()
        Using welcome As New Welcome()
            welcome.Show()
            welcome.TextBox1.Text = "pw1"
            ' The hint label is hidden whenever the password box has text, and it shows again once
            ' the box is emptied.
            Assert.False(welcome.Label7.Visible)
            welcome.TextBox1.Text = ""
            Assert.True(welcome.Label7.Visible)
            ' OnClick is protected, so reflection raises the label's Click event; the click should
            ' move focus to the password box.
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(welcome.Label7, {EventArgs.Empty})
            Assert.Same(welcome.TextBox1, welcome.ActiveControl)
        End Using
    End Sub

    <Fact>
    Public Sub LetsStartOpensSetUp()
        Using welcome As New Welcome()
            welcome.Show()
            welcome.ButScr1.PerformClick()
            ' Single throws if no Set_up form is open or if more than one is, so each click must
            ' open exactly one.
            Dim setUp = Application.OpenForms.OfType(Of Set_up)().Single()
            Assert.True(setUp.Visible)
            setUp.Close()
        End Using
    End Sub

    <Fact>
    Public Sub MismatchedSetUpPasswordsShowTheNoteUntilRetyped()
        InTempWorkingFolder(Sub()
                                Using welcome As New Welcome()
                                    welcome.Show()
                                    welcome.TxtboxScr2_pass.Text = "pw1"
                                    welcome.TxtboxScr2_confpass.Text = "pw2"
                                    welcome.ButScr2.PerformClick()
                                    Assert.True(welcome.TxtScr2_passnomatch.Visible)
                                    Assert.False(File.Exists("C:\MainRegistry\DataRegistry"))
                                    ' Making the first box match the confirmation hides the note
                                    ' right away, without another click.
                                    welcome.TxtboxScr2_pass.Text = "pw2"
                                    Assert.False(welcome.TxtScr2_passnomatch.Visible)
                                End Using
                            End Sub)
    End Sub

    <Fact>
    Public Sub DoneAppendsAHashedPasswordRecordPerClick()
        InTempWorkingFolder(Sub()
                                Using welcome As New Welcome()
                                    welcome.Show()
                                    welcome.TextBox1.Text = "pw1"
                                    welcome.ButScr2.PerformClick()
                                    ' Two clicks must give two lines, so each record is appended
                                    ' rather than overwriting the file.
                                    welcome.ButScr2.PerformClick()
                                End Using
                                Dim records = File.ReadAllLines("C:\MainRegistry\DataRegistry")
                                Assert.Equal(2, records.Length)
                                Dim fields = records(0).Split(","c)
                                ' The second field joins "BetaName", today's date as yyyy/MM/dd,
                                ' and "0".
                                Assert.Equal("BetaName" & Date.Now.ToString("yyyy/MM/dd") & "0", fields(1))
                                Dim saltAndHash = fields(0).Split(":"c)
                                ' The first field is a base64 salt and a base64 hash joined by a
                                ' colon. The hash is rebuilt with PBKDF2-SHA256 at 100000
                                ' iterations and 32 bytes.
                                Dim expected As New Rfc2898DeriveBytes("pw1", Convert.FromBase64String(saltAndHash(0)), 100000, HashAlgorithmName.SHA256)
                                Assert.Equal(Convert.ToBase64String(expected.GetBytes(32)), saltAndHash(1))
                            End Sub)
    End Sub

    Private Shared Sub InTempWorkingFolder(job As Action)
        Dim before = Directory.GetCurrentDirectory()
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Directory.SetCurrentDirectory(folder)
        Try
            job()
        Finally
            ' The old directory is restored before the delete, because Windows will not delete a
            ' folder that is still the process's current directory.
            Directory.SetCurrentDirectory(before)
            Directory.Delete(folder, True)
        End Try
    End Sub

End Class
