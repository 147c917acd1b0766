<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Welcome
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtScr1 = New System.Windows.Forms.Label()
        Me.ButScr1 = New System.Windows.Forms.Button()
        Me.TxtScr2_passnomatch = New System.Windows.Forms.Label()
        Me.TxtboxScr2_confpass = New System.Windows.Forms.TextBox()
        Me.TxtboxScr2_pass = New System.Windows.Forms.TextBox()
        Me.TxtboxScr2_name = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ButScr2 = New System.Windows.Forms.Button()
        Me.TxtScr2 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.starttime = New System.Windows.Forms.Timer(Me.components)
        Me.Checktimer = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Light", 26.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(231, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(527, 70)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Welcome to DigiParent"
        '
        'TxtScr1
        '
        Me.TxtScr1.AutoSize = True
        Me.TxtScr1.Font = New System.Drawing.Font("Kristen ITC", 10.5!)
        Me.TxtScr1.Location = New System.Drawing.Point(34, 96)
        Me.TxtScr1.Name = "TxtScr1"
        Me.TxtScr1.Size = New System.Drawing.Size(1135, 58)
        Me.TxtScr1.TabIndex = 1
        Me.TxtScr1.Text = "Thank you for downloading DigiParent.  Before we start can you please enter a pas" & _
    "sword to ensure only you " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "access the parental settings." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.TxtScr1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ButScr1
        '
        Me.ButScr1.Location = New System.Drawing.Point(359, 276)
        Me.ButScr1.Name = "ButScr1"
        Me.ButScr1.Size = New System.Drawing.Size(109, 55)
        Me.ButScr1.TabIndex = 2
        Me.ButScr1.Text = "Let's start"
        Me.ButScr1.UseVisualStyleBackColor = True
        '
        'TxtScr2_passnomatch
        '
        Me.TxtScr2_passnomatch.AutoSize = True
        Me.TxtScr2_passnomatch.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtScr2_passnomatch.ForeColor = System.Drawing.Color.Red
        Me.TxtScr2_passnomatch.Location = New System.Drawing.Point(1329, 338)
        Me.TxtScr2_passnomatch.Name = "TxtScr2_passnomatch"
        Me.TxtScr2_passnomatch.Size = New System.Drawing.Size(219, 25)
        Me.TxtScr2_passnomatch.TabIndex = 22
        Me.TxtScr2_passnomatch.Text = "Passwords did not match"
        Me.TxtScr2_passnomatch.Visible = False
        '
        'TxtboxScr2_confpass
        '
        Me.TxtboxScr2_confpass.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TxtboxScr2_confpass.Location = New System.Drawing.Point(1319, 370)
        Me.TxtboxScr2_confpass.Name = "TxtboxScr2_confpass"
        Me.TxtboxScr2_confpass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtboxScr2_confpass.Size = New System.Drawing.Size(253, 30)
        Me.TxtboxScr2_confpass.TabIndex = 21
        '
        'TxtboxScr2_pass
        '
        Me.TxtboxScr2_pass.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TxtboxScr2_pass.Location = New System.Drawing.Point(1319, 299)
        Me.TxtboxScr2_pass.Name = "TxtboxScr2_pass"
        Me.TxtboxScr2_pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtboxScr2_pass.Size = New System.Drawing.Size(253, 30)
        Me.TxtboxScr2_pass.TabIndex = 20
        '
        'TxtboxScr2_name
        '
        Me.TxtboxScr2_name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TxtboxScr2_name.Location = New System.Drawing.Point(1319, 229)
        Me.TxtboxScr2_name.Name = "TxtboxScr2_name"
        Me.TxtboxScr2_name.Size = New System.Drawing.Size(253, 30)
        Me.TxtboxScr2_name.TabIndex = 19
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(1022, 367)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(207, 32)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Confirm password"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label4.Location = New System.Drawing.Point(1022, 296)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 32)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Password"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label3.Location = New System.Drawing.Point(1022, 226)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(214, 32)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Name (The Parent)"
        '
        'ButScr2
        '
        Me.ButScr2.Location = New System.Drawing.Point(1231, 445)
        Me.ButScr2.Name = "ButScr2"
        Me.ButScr2.Size = New System.Drawing.Size(108, 52)
        Me.ButScr2.TabIndex = 13
        Me.ButScr2.Text = "Done"
        Me.ButScr2.UseVisualStyleBackColor = True
        '
        'TxtScr2
        '
        Me.TxtScr2.AutoSize = True
        Me.TxtScr2.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtScr2.Location = New System.Drawing.Point(1030, 135)
        Me.TxtScr2.Name = "TxtScr2"
        Me.TxtScr2.Size = New System.Drawing.Size(716, 30)
        Me.TxtScr2.TabIndex = 15
        Me.TxtScr2.Text = "Please enter the following information to set-up your digiparent account."
        Me.TxtScr2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 521)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(835, 11)
        Me.ProgressBar1.TabIndex = 3
        Me.ProgressBar1.Visible = False
        '
        'starttime
        '
        Me.starttime.Interval = 1
        '
        'Checktimer
        '
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Light", 26.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(1098, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(527, 70)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Welcome to DigiParent"
        Me.Label2.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(145, 222)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(751, 28)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Please note we haven't yet develloped a foget password function: that is yet to c" & _
    "ome."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Kristen ITC", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(256, 169)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox1.Size = New System.Drawing.Size(309, 37)
        Me.TextBox1.TabIndex = 25
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Label7.Font = New System.Drawing.Font("Kristen ITC", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label7.Location = New System.Drawing.Point(343, 174)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(183, 28)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "Enter a Password"
        '
        'Welcome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(818, 355)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtScr2_passnomatch)
        Me.Controls.Add(Me.TxtboxScr2_confpass)
        Me.Controls.Add(Me.TxtboxScr2_pass)
        Me.Controls.Add(Me.TxtboxScr2_name)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ButScr2)
        Me.Controls.Add(Me.TxtScr2)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.ButScr1)
        Me.Controls.Add(Me.TxtScr1)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Welcome"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Welcome"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtScr1 As System.Windows.Forms.Label
    Friend WithEvents ButScr1 As System.Windows.Forms.Button
    Friend WithEvents TxtScr2_passnomatch As System.Windows.Forms.Label
    Friend WithEvents TxtboxScr2_confpass As System.Windows.Forms.TextBox
    Friend WithEvents TxtboxScr2_pass As System.Windows.Forms.TextBox
    Friend WithEvents TxtboxScr2_name As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButScr2 As System.Windows.Forms.Button
    Friend WithEvents TxtScr2 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents starttime As System.Windows.Forms.Timer
    Friend WithEvents Checktimer As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
