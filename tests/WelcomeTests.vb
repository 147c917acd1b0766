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

End Class
