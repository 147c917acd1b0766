Imports System.IO
Imports System.Security.Cryptography

Public Class Welcome
    Private Sub Label1_Click(sender As Object, e As EventArgs)


    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs)

        ' Creates the folder before the StreamWriter opens a file inside it; the path is fixed, so
        ' every run shares one file.
        If Not Directory.Exists("C:\MainRegistry\DataRegistry") Then
            Directory.CreateDirectory("C:\MainRegistry\DataRegistry")
        End If
        ' The True argument opens the file in append mode, so earlier entries are kept. Write adds
        ' no line break, so each new entry follows the previous text directly.
        Dim dataRegistry_Username As New StreamWriter("C:\MainRegistry\DataRegistry\DataRegistry.txt", True)
        dataRegistry_Username.Write(TxtboxScr2_name.ToString & "," & TxtboxScr2_confpass.ToString)
        dataRegistry_Username.Close()
        ' The message box is modal, so the form closes only after the user dismisses it.
        MessageBox.Show("Thank you for downloading DigiParent!!  DigiParent is currently in its beta stages meaning that there is still many bugs and functionality to be worked out and fixed.  We appreciate any feedback you may have.  Our biggest issue right now is getting the word out, please share this with your friends and family and let us know if something isn’t working as it should.")
        Me.Close()

    End Sub

    Private Sub Welcome_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Label9_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Usernamebutton_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label10_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label1_Click_1(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub ButScr1_Click(sender As Object, e As EventArgs) Handles ButScr1.Click

        ' Show opens Set_up without blocking, and this form stays open behind it.
        Set_up.Show()

    End Sub

    Private Sub ButScr2_Click(sender As Object, e As EventArgs) Handles ButScr2.Click

        ' A mismatch shows the warning and returns before any folder or file is touched, so
        ' nothing is written unless both password boxes hold the same text.
        If TxtboxScr2_pass.Text <> TxtboxScr2_confpass.Text Then
            TxtScr2_passnomatch.Visible = True
            Exit Sub
        End If
        If Not Directory.Exists("C:\MainRegistry") Then
            Directory.CreateDirectory("C:\MainRegistry")
        End If
        ' Opens "DataRegistry" under the root folder in append mode. Each click adds one line and
        ' never overwrites older ones.
        Dim dataRegistry_Username As New StreamWriter("C:\MainRegistry\DataRegistry", True)
        ' Passing a salt size of 16 makes the class generate a random 16-byte salt. The key is
        ' derived from TextBox1's text with 100000 PBKDF2 iterations over SHA256. Checking a
        ' password later needs the same salt, iteration count and algorithm.
        Dim passwordHash As New Rfc2898DeriveBytes(TextBox1.Text, 16, 100000, HashAlgorithmName.SHA256)
        ' The line reads salt:hash,BetaName, then the date, then the digit 0. Base64 turns the
        ' 16-byte salt into 24 characters and the 32-byte key into 44 characters. The "/" in the
        ' date format is replaced by the current culture's date separator. Appending 0 adds the
        ' character "0" right after the date.
        dataRegistry_Username.WriteLine(Convert.ToBase64String(passwordHash.Salt) & ":" & Convert.ToBase64String(passwordHash.GetBytes(32)) & ",BetaName" & Date.Now.ToString("yyyy/MM/dd") & 0)
        dataRegistry_Username.Close()


    End Sub

    Private Sub TxtboxScr2_pass_TextChanged(sender As Object, e As EventArgs) Handles TxtboxScr2_pass.TextChanged
        ' Only edits to the first password box hide the warning. Changing the confirmation box
        ' leaves it showing.
        TxtScr2_passnomatch.Visible = False
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Each tick slides the listed controls 30 pixels left together. The stop test runs after
    ''' Label2 moves but before the others, so on the last tick every control still moves and they
    ''' stay aligned. For example, with Label2 at 100 and Label1 at 10, Label2 moves to 70, then 40,
    ''' then 10, and the timer stops after three ticks with each control moved 90 pixels.
    ''' </summary>
    Private Sub starttime_Tick(sender As Object, e As EventArgs) Handles starttime.Tick
        Label2.Left -= 30
        If Label2.Left <= Label1.Left Then
            starttime.Stop()
        End If
        TxtboxScr2_pass.Left -= 30
        TxtboxScr2_confpass.Left -= 30
        TxtScr2.Left -= 30
        TxtScr2_passnomatch.Left -= 30
        TxtboxScr2_name.Left -= 30
        Label3.Left -= 30
        Label4.Left -= 30
        Label5.Left -= 30
        ButScr2.Left -= 30
        TxtScr1.Left -= 30
        ButScr1.Left -= 30

    End Sub

    Private Sub Checktimer_Tick(sender As Object, e As EventArgs) Handles Checktimer.Tick

    End Sub

    Private Sub Label16_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label15_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label14_Click(sender As Object, e As EventArgs)

    End Sub



    Private Sub Label13_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label6_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label7_Click(sender As Object, e As EventArgs)

    End Sub



    Private Sub frihour_ValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub thuhour_ValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub wedhour_ValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub tuehour_ValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub monmin_ValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub frimin_ValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub thumin_ValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub wedmin_ValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub tuemin_ValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox7_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label10_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label9_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub sunhour_ValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub sathour_ValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub sunmin_ValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub satmin_ValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label8_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label11_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label12_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox5_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox6_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label7_Click_1(sender As Object, e As EventArgs) Handles Label7.Click

        ' Clicking the label hands keyboard focus to TextBox1.
        TextBox1.Select()

    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

        ' Label7 shows only while TextBox1 is empty and hides as soon as any text is typed.
        If TextBox1.Text = "" Then
            Label7.Visible = True
        Else
            Label7.Visible = False
        End If

    End Sub
End Class
