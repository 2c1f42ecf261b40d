<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bonushl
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
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.PictureBoxcardback = New System.Windows.Forms.PictureBox()
        Me.PictureBoxhl1 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxhl2 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxhl3 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxhl4 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxhl5 = New System.Windows.Forms.PictureBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer()
        Me.Buttonchangecard = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Bonus :"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = " 0"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 268)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(44, 114)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 20)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Higher"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(132, 114)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(60, 20)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Lower"
        '
        'PictureBoxcardback
        '
        Me.PictureBoxcardback.Location = New System.Drawing.Point(35, 54)
        Me.PictureBoxcardback.Name = "PictureBoxcardback"
        Me.PictureBoxcardback.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxcardback.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxcardback.Tag = ""
        '
        'PictureBoxhl1
        '
        Me.PictureBoxhl1.Location = New System.Drawing.Point(85, 54)
        Me.PictureBoxhl1.Name = "PictureBoxhl1"
        Me.PictureBoxhl1.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxhl1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxhl1.Tag = ""
        '
        'PictureBoxhl2
        '
        Me.PictureBoxhl2.Location = New System.Drawing.Point(101, 54)
        Me.PictureBoxhl2.Name = "PictureBoxhl2"
        Me.PictureBoxhl2.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxhl2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxhl2.Tag = ""
        Me.PictureBoxhl2.Visible = False
        '
        'PictureBoxhl3
        '
        Me.PictureBoxhl3.Location = New System.Drawing.Point(120, 54)
        Me.PictureBoxhl3.Name = "PictureBoxhl3"
        Me.PictureBoxhl3.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxhl3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxhl3.Tag = ""
        Me.PictureBoxhl3.Visible = False
        '
        'PictureBoxhl4
        '
        Me.PictureBoxhl4.Location = New System.Drawing.Point(140, 54)
        Me.PictureBoxhl4.Name = "PictureBoxhl4"
        Me.PictureBoxhl4.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxhl4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxhl4.Tag = ""
        Me.PictureBoxhl4.Visible = False
        '
        'PictureBoxhl5
        '
        Me.PictureBoxhl5.Location = New System.Drawing.Point(160, 54)
        Me.PictureBoxhl5.Name = "PictureBoxhl5"
        Me.PictureBoxhl5.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxhl5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxhl5.Tag = ""
        Me.PictureBoxhl5.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(106, 114)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(24, 20)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "OK"
        Me.Button3.Visible = False
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Button4.Location = New System.Drawing.Point(87, 73)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(72, 20)
        Me.Button4.TabIndex = 15
        Me.Button4.Visible = False
        '
        'Buttonchangecard
        '
        Me.Buttonchangecard.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Buttonchangecard.Location = New System.Drawing.Point(81, 136)
        Me.Buttonchangecard.Name = "Buttonchangecard"
        Me.Buttonchangecard.Size = New System.Drawing.Size(78, 20)
        Me.Buttonchangecard.TabIndex = 23
        Me.Buttonchangecard.Text = "Change Card"
        '
        'bonushl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.Buttonchangecard)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.PictureBoxhl5)
        Me.Controls.Add(Me.PictureBoxhl4)
        Me.Controls.Add(Me.PictureBoxhl3)
        Me.Controls.Add(Me.PictureBoxhl2)
        Me.Controls.Add(Me.PictureBoxhl1)
        Me.Controls.Add(Me.PictureBoxcardback)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Menu = Me.mainMenu1
        Me.Name = "bonushl"
        Me.Text = "Bonus Round"
        Me.ResumeLayout(False)

    End Sub

    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PictureBoxcardback As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxhl1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxhl2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxhl3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxhl4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxhl5 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Buttonchangecard As System.Windows.Forms.Button

End Class
