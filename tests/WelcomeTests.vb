Public Class WelcomeTests

    <Fact>
    Public Sub StartShowsTheWelcomeForm()
        Dim seen As Boolean
        Dim onIdle As EventHandler = Sub(sender, e)
                                         For Each form In Application.OpenForms.Cast(Of Form)().ToList()
                                             seen = seen OrElse TypeOf form Is Welcome
                                             form.Close()
                                         Next
                                     End Sub
        AddHandler Application.Idle, onIdle
        Try
            GetType(Welcome).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        Finally
            RemoveHandler Application.Idle, onIdle
        End Try
        Assert.True(seen)
    End Sub

    <Fact>
    Public Sub PasswordHintFollowsThePasswordBox()
        Using welcome As New Welcome()
            welcome.Show()
            welcome.TextBox1.Text = "pw1"
            Assert.False(welcome.Label7.Visible)
            welcome.TextBox1.Text = ""
            Assert.True(welcome.Label7.Visible)
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(welcome.Label7, {EventArgs.Empty})
            Assert.Same(welcome.TextBox1, welcome.ActiveControl)
        End Using
    End Sub

    <Fact>
    Public Sub LetsStartOpensSetUp()
        Using welcome As New Welcome()
            welcome.Show()
            welcome.ButScr1.PerformClick()
            Dim setUp = Application.OpenForms.OfType(Of Set_up)().Single()
            Assert.True(setUp.Visible)
            setUp.Close()
        End Using
    End Sub

    <Fact>
    Public Sub TypingASetUpPasswordHidesTheMismatchNote()
        Using welcome As New Welcome()
            welcome.Show()
            welcome.TxtScr2_passnomatch.Visible = True
            welcome.TxtboxScr2_pass.Text = "pw1"
            Assert.False(welcome.TxtScr2_passnomatch.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub DoneAppendsThePasswordRecord()
        Dim before = Directory.GetCurrentDirectory()
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Directory.SetCurrentDirectory(folder)
        Try
            Using welcome As New Welcome()
                welcome.Show()
                welcome.TextBox1.Text = "pw1"
                welcome.ButScr2.PerformClick()
                Dim record = "pw1,BetaName" & Date.Now.ToString("yyyy/MM/dd") & "0"
                Assert.Equal(record, File.ReadAllText("C:\MainRegistry\DataRegistry"))
                welcome.ButScr2.PerformClick()
                Assert.Equal(record & record, File.ReadAllText("C:\MainRegistry\DataRegistry"))
            End Using
        Finally
            Directory.SetCurrentDirectory(before)
            Directory.Delete(folder, True)
        End Try
    End Sub

End Class
