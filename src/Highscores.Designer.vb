<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Highscores
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.Label1n = New System.Windows.Forms.Label
        Me.Label2n = New System.Windows.Forms.Label
        Me.Label3n = New System.Windows.Forms.Label
        Me.Label4n = New System.Windows.Forms.Label
        Me.Label5n = New System.Windows.Forms.Label
        Me.Label6n = New System.Windows.Forms.Label
        Me.Label1s = New System.Windows.Forms.Label
        Me.Label2s = New System.Windows.Forms.Label
        Me.Label3s = New System.Windows.Forms.Label
        Me.Label4s = New System.Windows.Forms.Label
        Me.Label5s = New System.Windows.Forms.Label
        Me.Label6s = New System.Windows.Forms.Label
        Me.button1 = New System.Windows.Forms.Button
        Me.Panelhighscore = New System.Windows.Forms.Panel
        Me.Button2 = New System.Windows.Forms.Button
        Me.Labelhighscore = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxhighscore = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panelhighscore.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1n
        '
        Me.Label1n.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.Label1n.Location = New System.Drawing.Point(18, 21)
        Me.Label1n.Name = "Label1n"
        Me.Label1n.Size = New System.Drawing.Size(80, 20)
        Me.Label1n.Text = "Label2"
        '
        'Label2n
        '
        Me.Label2n.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.Label2n.Location = New System.Drawing.Point(18, 41)
        Me.Label2n.Name = "Label2n"
        Me.Label2n.Size = New System.Drawing.Size(80, 20)
        Me.Label2n.Text = "Label2"
        '
        'Label3n
        '
        Me.Label3n.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.Label3n.Location = New System.Drawing.Point(18, 61)
        Me.Label3n.Name = "Label3n"
        Me.Label3n.Size = New System.Drawing.Size(80, 20)
        Me.Label3n.Text = "Label2"
        '
        'Label4n
        '
        Me.Label4n.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.Label4n.Location = New System.Drawing.Point(18, 81)
        Me.Label4n.Name = "Label4n"
        Me.Label4n.Size = New System.Drawing.Size(80, 20)
        Me.Label4n.Text = "Label2"
        '
        'Label5n
        '
        Me.Label5n.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.Label5n.Location = New System.Drawing.Point(18, 101)
        Me.Label5n.Name = "Label5n"
        Me.Label5n.Size = New System.Drawing.Size(80, 20)
        Me.Label5n.Text = "Label2"
        '
        'Label6n
        '
        Me.Label6n.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.Label6n.Location = New System.Drawing.Point(18, 121)
        Me.Label6n.Name = "Label6n"
        Me.Label6n.Size = New System.Drawing.Size(80, 20)
        Me.Label6n.Text = "Label2"
        '
        'Label1s
        '
        Me.Label1s.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label1s.ForeColor = System.Drawing.Color.DarkRed
        Me.Label1s.Location = New System.Drawing.Point(140, 21)
        Me.Label1s.Name = "Label1s"
        Me.Label1s.Size = New System.Drawing.Size(80, 20)
        Me.Label1s.Text = "Label2"
        '
        'Label2s
        '
        Me.Label2s.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label2s.ForeColor = System.Drawing.Color.DarkRed
        Me.Label2s.Location = New System.Drawing.Point(140, 41)
        Me.Label2s.Name = "Label2s"
        Me.Label2s.Size = New System.Drawing.Size(80, 20)
        Me.Label2s.Text = "Label2"
        '
        'Label3s
        '
        Me.Label3s.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label3s.ForeColor = System.Drawing.Color.DarkRed
        Me.Label3s.Location = New System.Drawing.Point(140, 61)
        Me.Label3s.Name = "Label3s"
        Me.Label3s.Size = New System.Drawing.Size(80, 20)
        Me.Label3s.Text = "Label2"
        '
        'Label4s
        '
        Me.Label4s.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label4s.ForeColor = System.Drawing.Color.DarkRed
        Me.Label4s.Location = New System.Drawing.Point(140, 81)
        Me.Label4s.Name = "Label4s"
        Me.Label4s.Size = New System.Drawing.Size(80, 20)
        Me.Label4s.Text = "Label2"
        '
        'Label5s
        '
        Me.Label5s.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label5s.ForeColor = System.Drawing.Color.DarkRed
        Me.Label5s.Location = New System.Drawing.Point(140, 101)
        Me.Label5s.Name = "Label5s"
        Me.Label5s.Size = New System.Drawing.Size(80, 20)
        Me.Label5s.Text = "Label2"
        '
        'Label6s
        '
        Me.Label6s.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label6s.ForeColor = System.Drawing.Color.DarkRed
        Me.Label6s.Location = New System.Drawing.Point(140, 121)
        Me.Label6s.Name = "Label6s"
        Me.Label6s.Size = New System.Drawing.Size(80, 20)
        Me.Label6s.Text = "Label2"
        '
        'button1
        '
        Me.button1.Location = New System.Drawing.Point(82, 144)
        Me.button1.Name = "button1"
        Me.button1.Size = New System.Drawing.Size(44, 20)
        Me.button1.TabIndex = 24
        Me.button1.Text = "OK"
        '
        'Panelhighscore
        '
        Me.Panelhighscore.Controls.Add(Me.Button2)
        Me.Panelhighscore.Controls.Add(Me.Labelhighscore)
        Me.Panelhighscore.Controls.Add(Me.Label3)
        Me.Panelhighscore.Controls.Add(Me.Label2)
        Me.Panelhighscore.Controls.Add(Me.TextBoxhighscore)
        Me.Panelhighscore.Controls.Add(Me.Label1)
        Me.Panelhighscore.Location = New System.Drawing.Point(3, 3)
        Me.Panelhighscore.Name = "Panelhighscore"
        Me.Panelhighscore.Size = New System.Drawing.Size(234, 141)
        Me.Panelhighscore.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(150, 84)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(31, 20)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "OK"
        '
        'Labelhighscore
        '
        Me.Labelhighscore.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Labelhighscore.Location = New System.Drawing.Point(62, 43)
        Me.Labelhighscore.Name = "Labelhighscore"
        Me.Labelhighscore.Size = New System.Drawing.Size(100, 18)
        Me.Labelhighscore.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(33, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 18)
        Me.Label3.Text = "Game Over"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(36, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 18)
        Me.Label2.Text = "You have a new high score"
        '
        'TextBoxhighscore
        '
        Me.TextBoxhighscore.Location = New System.Drawing.Point(47, 84)
        Me.TextBoxhighscore.Name = "TextBoxhighscore"
        Me.TextBoxhighscore.Size = New System.Drawing.Size(100, 21)
        Me.TextBoxhighscore.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(69, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 18)
        Me.Label1.Text = "Enter your name"
        '
        'Highscores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panelhighscore)
        Me.Controls.Add(Me.button1)
        Me.Controls.Add(Me.Label6s)
        Me.Controls.Add(Me.Label5s)
        Me.Controls.Add(Me.Label4s)
        Me.Controls.Add(Me.Label3s)
        Me.Controls.Add(Me.Label2s)
        Me.Controls.Add(Me.Label1s)
        Me.Controls.Add(Me.Label6n)
        Me.Controls.Add(Me.Label5n)
        Me.Controls.Add(Me.Label4n)
        Me.Controls.Add(Me.Label3n)
        Me.Controls.Add(Me.Label2n)
        Me.Controls.Add(Me.Label1n)
        Me.Menu = Me.mainMenu1
        Me.Name = "Highscores"
        Me.Text = "Highscores"
        Me.Panelhighscore.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents Label1n As System.Windows.Forms.Label
    Friend WithEvents Label2n As System.Windows.Forms.Label
    Friend WithEvents Label3n As System.Windows.Forms.Label
    Friend WithEvents Label4n As System.Windows.Forms.Label
    Friend WithEvents Label5n As System.Windows.Forms.Label
    Friend WithEvents Label6n As System.Windows.Forms.Label
    Friend WithEvents Label1s As System.Windows.Forms.Label
    Friend WithEvents Label2s As System.Windows.Forms.Label
    Friend WithEvents Label3s As System.Windows.Forms.Label
    Friend WithEvents Label4s As System.Windows.Forms.Label
    Friend WithEvents Label5s As System.Windows.Forms.Label
    Friend WithEvents Label6s As System.Windows.Forms.Label
    Friend WithEvents button1 As System.Windows.Forms.Button
    Friend WithEvents Panelhighscore As System.Windows.Forms.Panel
    Friend WithEvents TextBoxhighscore As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Labelhighscore As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
