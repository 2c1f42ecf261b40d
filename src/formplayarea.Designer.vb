<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formplayarea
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
        Me.Labelstatus = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItemtimerlabel = New System.Windows.Forms.MenuItem
        Me.MenuItemtimer = New System.Windows.Forms.MenuItem
        Me.MenuItempause = New System.Windows.Forms.MenuItem
        Me.MenuItemquit = New System.Windows.Forms.MenuItem
        Me.Timer1 = New System.Windows.Forms.Timer
        Me.Buttonpassscore = New System.Windows.Forms.Button
        Me.Buttongameover = New System.Windows.Forms.Button
        Me.Buttonyes = New System.Windows.Forms.Button
        Me.Buttonno = New System.Windows.Forms.Button
        Me.Buttonnextlevel = New System.Windows.Forms.Button
        Me.Buttonnextlevelscore = New System.Windows.Forms.Button
        Me.Buttonlabelscore = New System.Windows.Forms.Button
        Me.Buttonscore = New System.Windows.Forms.Button
        Me.PictureBoxcopy = New System.Windows.Forms.PictureBox
        Me.PictureBoxbackground = New System.Windows.Forms.PictureBox
        Me.PictureBoxcardback = New System.Windows.Forms.PictureBox
        Me.PictureBoxcol4_5 = New System.Windows.Forms.PictureBox
        Me.PictureBoxcol4_4 = New System.Windows.Forms.PictureBox
        Me.PictureBoxcol4_3 = New System.Windows.Forms.PictureBox
        Me.PictureBoxcol4_2 = New System.Windows.Forms.PictureBox
        Me.PictureBoxcol4_1 = New System.Windows.Forms.PictureBox
        Me.PictureBoxcol3_5 = New System.Windows.Forms.PictureBox
        Me.PictureBoxcol3_4 = New System.Windows.Forms.PictureBox
        Me.PictureBoxcol3_3 = New System.Windows.Forms.PictureBox
        Me.PictureBoxcol3_2 = New System.Windows.Forms.PictureBox
        Me.PictureBoxcol3_1 = New System.Windows.Forms.PictureBox
        Me.PictureBoxcol2_5 = New System.Windows.Forms.PictureBox
        Me.PictureBoxcol2_4 = New System.Windows.Forms.PictureBox
        Me.PictureBoxcol2_3 = New System.Windows.Forms.PictureBox
        Me.PictureBoxcol2_2 = New System.Windows.Forms.PictureBox
        Me.PictureBoxcol2_1 = New System.Windows.Forms.PictureBox
        Me.PictureBoxcol1_5 = New System.Windows.Forms.PictureBox
        Me.PictureBoxcol1_4 = New System.Windows.Forms.PictureBox
        Me.PictureBoxcol1_3 = New System.Windows.Forms.PictureBox
        Me.PictureBoxdispcard = New System.Windows.Forms.PictureBox
        Me.PictureBoxcol1_2 = New System.Windows.Forms.PictureBox
        Me.PictureBoxcol1_1 = New System.Windows.Forms.PictureBox
        Me.Buttoncardsleft = New System.Windows.Forms.Button
        Me.Timer2 = New System.Windows.Forms.Timer
        Me.PictureBoxstatus = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'Labelstatus
        '
        Me.Labelstatus.BackColor = System.Drawing.Color.Transparent
        Me.Labelstatus.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold)
        Me.Labelstatus.Location = New System.Drawing.Point(32, 70)
        Me.Labelstatus.Name = "Labelstatus"
        Me.Labelstatus.Size = New System.Drawing.Size(175, 50)
        Me.Labelstatus.Text = "status"
        Me.Labelstatus.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Labelstatus.Visible = False
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.MenuItemtimerlabel)
        Me.MainMenu1.MenuItems.Add(Me.MenuItemtimer)
        Me.MainMenu1.MenuItems.Add(Me.MenuItempause)
        Me.MainMenu1.MenuItems.Add(Me.MenuItemquit)
        '
        'MenuItemtimerlabel
        '
        Me.MenuItemtimerlabel.Text = "Timer :"
        '
        'MenuItemtimer
        '
        Me.MenuItemtimer.Text = "180"
        '
        'MenuItempause
        '
        Me.MenuItempause.Text = "   Pause"
        '
        'MenuItemquit
        '
        Me.MenuItemquit.Text = "   Quit"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Buttonpassscore
        '
        Me.Buttonpassscore.Font = New System.Drawing.Font("Segoe Condensed", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Buttonpassscore.Location = New System.Drawing.Point(94, 124)
        Me.Buttonpassscore.Name = "Buttonpassscore"
        Me.Buttonpassscore.Size = New System.Drawing.Size(37, 15)
        Me.Buttonpassscore.TabIndex = 52
        Me.Buttonpassscore.TabStop = False
        Me.Buttonpassscore.Text = "-10"
        Me.Buttonpassscore.Visible = False
        '
        'Buttongameover
        '
        Me.Buttongameover.Location = New System.Drawing.Point(36, 18)
        Me.Buttongameover.Name = "Buttongameover"
        Me.Buttongameover.Size = New System.Drawing.Size(129, 20)
        Me.Buttongameover.TabIndex = 53
        Me.Buttongameover.TabStop = False
        Me.Buttongameover.Text = "Game Over, again ?"
        Me.Buttongameover.Visible = False
        '
        'Buttonyes
        '
        Me.Buttonyes.Location = New System.Drawing.Point(45, 48)
        Me.Buttonyes.Name = "Buttonyes"
        Me.Buttonyes.Size = New System.Drawing.Size(44, 20)
        Me.Buttonyes.TabIndex = 54
        Me.Buttonyes.Text = "Yes"
        Me.Buttonyes.Visible = False
        '
        'Buttonno
        '
        Me.Buttonno.Location = New System.Drawing.Point(95, 48)
        Me.Buttonno.Name = "Buttonno"
        Me.Buttonno.Size = New System.Drawing.Size(44, 20)
        Me.Buttonno.TabIndex = 55
        Me.Buttonno.Text = "No"
        Me.Buttonno.Visible = False
        '
        'Buttonnextlevel
        '
        Me.Buttonnextlevel.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Buttonnextlevel.Location = New System.Drawing.Point(3, 140)
        Me.Buttonnextlevel.Name = "Buttonnextlevel"
        Me.Buttonnextlevel.Size = New System.Drawing.Size(59, 18)
        Me.Buttonnextlevel.TabIndex = 81
        Me.Buttonnextlevel.TabStop = False
        Me.Buttonnextlevel.Text = "Next Level"
        '
        'Buttonnextlevelscore
        '
        Me.Buttonnextlevelscore.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Buttonnextlevelscore.Location = New System.Drawing.Point(6, 160)
        Me.Buttonnextlevelscore.Name = "Buttonnextlevelscore"
        Me.Buttonnextlevelscore.Size = New System.Drawing.Size(59, 18)
        Me.Buttonnextlevelscore.TabIndex = 82
        Me.Buttonnextlevelscore.TabStop = False
        Me.Buttonnextlevelscore.Text = "500"
        '
        'Buttonlabelscore
        '
        Me.Buttonlabelscore.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Buttonlabelscore.Location = New System.Drawing.Point(170, 140)
        Me.Buttonlabelscore.Name = "Buttonlabelscore"
        Me.Buttonlabelscore.Size = New System.Drawing.Size(59, 18)
        Me.Buttonlabelscore.TabIndex = 83
        Me.Buttonlabelscore.TabStop = False
        Me.Buttonlabelscore.Text = "Score"
        '
        'Buttonscore
        '
        Me.Buttonscore.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Buttonscore.Location = New System.Drawing.Point(170, 161)
        Me.Buttonscore.Name = "Buttonscore"
        Me.Buttonscore.Size = New System.Drawing.Size(59, 18)
        Me.Buttonscore.TabIndex = 84
        Me.Buttonscore.TabStop = False
        Me.Buttonscore.Text = "0"
        '
        'PictureBoxcopy
        '
        Me.PictureBoxcopy.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxcopy.Location = New System.Drawing.Point(121, 208)
        Me.PictureBoxcopy.Name = "PictureBoxcopy"
        Me.PictureBoxcopy.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxcopy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxcopy.Visible = False
        '
        'PictureBoxbackground
        '
        Me.PictureBoxbackground.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxbackground.Location = New System.Drawing.Point(195, 215)
        Me.PictureBoxbackground.Name = "PictureBoxbackground"
        Me.PictureBoxbackground.Size = New System.Drawing.Size(42, 50)
        Me.PictureBoxbackground.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'PictureBoxcardback
        '
        Me.PictureBoxcardback.Location = New System.Drawing.Point(116, 130)
        Me.PictureBoxcardback.Name = "PictureBoxcardback"
        Me.PictureBoxcardback.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxcardback.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxcardback.Tag = ""
        '
        'PictureBoxcol4_5
        '
        Me.PictureBoxcol4_5.Location = New System.Drawing.Point(179, 63)
        Me.PictureBoxcol4_5.Name = "PictureBoxcol4_5"
        Me.PictureBoxcol4_5.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxcol4_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxcol4_5.Tag = ""
        Me.PictureBoxcol4_5.Visible = False
        '
        'PictureBoxcol4_4
        '
        Me.PictureBoxcol4_4.Location = New System.Drawing.Point(179, 48)
        Me.PictureBoxcol4_4.Name = "PictureBoxcol4_4"
        Me.PictureBoxcol4_4.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxcol4_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxcol4_4.Tag = ""
        Me.PictureBoxcol4_4.Visible = False
        '
        'PictureBoxcol4_3
        '
        Me.PictureBoxcol4_3.Location = New System.Drawing.Point(179, 33)
        Me.PictureBoxcol4_3.Name = "PictureBoxcol4_3"
        Me.PictureBoxcol4_3.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxcol4_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxcol4_3.Tag = ""
        Me.PictureBoxcol4_3.Visible = False
        '
        'PictureBoxcol4_2
        '
        Me.PictureBoxcol4_2.Location = New System.Drawing.Point(179, 18)
        Me.PictureBoxcol4_2.Name = "PictureBoxcol4_2"
        Me.PictureBoxcol4_2.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxcol4_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxcol4_2.Tag = ""
        Me.PictureBoxcol4_2.Visible = False
        '
        'PictureBoxcol4_1
        '
        Me.PictureBoxcol4_1.Location = New System.Drawing.Point(179, 3)
        Me.PictureBoxcol4_1.Name = "PictureBoxcol4_1"
        Me.PictureBoxcol4_1.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxcol4_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxcol4_1.Tag = ""
        Me.PictureBoxcol4_1.Visible = False
        '
        'PictureBoxcol3_5
        '
        Me.PictureBoxcol3_5.Location = New System.Drawing.Point(121, 63)
        Me.PictureBoxcol3_5.Name = "PictureBoxcol3_5"
        Me.PictureBoxcol3_5.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxcol3_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxcol3_5.Tag = ""
        Me.PictureBoxcol3_5.Visible = False
        '
        'PictureBoxcol3_4
        '
        Me.PictureBoxcol3_4.Location = New System.Drawing.Point(121, 48)
        Me.PictureBoxcol3_4.Name = "PictureBoxcol3_4"
        Me.PictureBoxcol3_4.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxcol3_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxcol3_4.Tag = ""
        Me.PictureBoxcol3_4.Visible = False
        '
        'PictureBoxcol3_3
        '
        Me.PictureBoxcol3_3.Location = New System.Drawing.Point(121, 33)
        Me.PictureBoxcol3_3.Name = "PictureBoxcol3_3"
        Me.PictureBoxcol3_3.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxcol3_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxcol3_3.Tag = ""
        Me.PictureBoxcol3_3.Visible = False
        '
        'PictureBoxcol3_2
        '
        Me.PictureBoxcol3_2.Location = New System.Drawing.Point(121, 18)
        Me.PictureBoxcol3_2.Name = "PictureBoxcol3_2"
        Me.PictureBoxcol3_2.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxcol3_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxcol3_2.Tag = ""
        Me.PictureBoxcol3_2.Visible = False
        '
        'PictureBoxcol3_1
        '
        Me.PictureBoxcol3_1.Location = New System.Drawing.Point(121, 3)
        Me.PictureBoxcol3_1.Name = "PictureBoxcol3_1"
        Me.PictureBoxcol3_1.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxcol3_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxcol3_1.Tag = ""
        Me.PictureBoxcol3_1.Visible = False
        '
        'PictureBoxcol2_5
        '
        Me.PictureBoxcol2_5.Location = New System.Drawing.Point(66, 63)
        Me.PictureBoxcol2_5.Name = "PictureBoxcol2_5"
        Me.PictureBoxcol2_5.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxcol2_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxcol2_5.Tag = ""
        Me.PictureBoxcol2_5.Visible = False
        '
        'PictureBoxcol2_4
        '
        Me.PictureBoxcol2_4.Location = New System.Drawing.Point(66, 48)
        Me.PictureBoxcol2_4.Name = "PictureBoxcol2_4"
        Me.PictureBoxcol2_4.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxcol2_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxcol2_4.Tag = ""
        Me.PictureBoxcol2_4.Visible = False
        '
        'PictureBoxcol2_3
        '
        Me.PictureBoxcol2_3.Location = New System.Drawing.Point(66, 33)
        Me.PictureBoxcol2_3.Name = "PictureBoxcol2_3"
        Me.PictureBoxcol2_3.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxcol2_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxcol2_3.Tag = ""
        Me.PictureBoxcol2_3.Visible = False
        '
        'PictureBoxcol2_2
        '
        Me.PictureBoxcol2_2.Location = New System.Drawing.Point(66, 18)
        Me.PictureBoxcol2_2.Name = "PictureBoxcol2_2"
        Me.PictureBoxcol2_2.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxcol2_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxcol2_2.Tag = ""
        Me.PictureBoxcol2_2.Visible = False
        '
        'PictureBoxcol2_1
        '
        Me.PictureBoxcol2_1.Location = New System.Drawing.Point(66, 3)
        Me.PictureBoxcol2_1.Name = "PictureBoxcol2_1"
        Me.PictureBoxcol2_1.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxcol2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxcol2_1.Tag = ""
        Me.PictureBoxcol2_1.Visible = False
        '
        'PictureBoxcol1_5
        '
        Me.PictureBoxcol1_5.Location = New System.Drawing.Point(11, 63)
        Me.PictureBoxcol1_5.Name = "PictureBoxcol1_5"
        Me.PictureBoxcol1_5.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxcol1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxcol1_5.Tag = ""
        Me.PictureBoxcol1_5.Visible = False
        '
        'PictureBoxcol1_4
        '
        Me.PictureBoxcol1_4.Location = New System.Drawing.Point(11, 48)
        Me.PictureBoxcol1_4.Name = "PictureBoxcol1_4"
        Me.PictureBoxcol1_4.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxcol1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxcol1_4.Tag = ""
        Me.PictureBoxcol1_4.Visible = False
        '
        'PictureBoxcol1_3
        '
        Me.PictureBoxcol1_3.Location = New System.Drawing.Point(11, 33)
        Me.PictureBoxcol1_3.Name = "PictureBoxcol1_3"
        Me.PictureBoxcol1_3.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxcol1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxcol1_3.Tag = ""
        Me.PictureBoxcol1_3.Visible = False
        '
        'PictureBoxdispcard
        '
        Me.PictureBoxdispcard.Location = New System.Drawing.Point(66, 130)
        Me.PictureBoxdispcard.Name = "PictureBoxdispcard"
        Me.PictureBoxdispcard.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxdispcard.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxdispcard.Tag = ""
        '
        'PictureBoxcol1_2
        '
        Me.PictureBoxcol1_2.Location = New System.Drawing.Point(11, 18)
        Me.PictureBoxcol1_2.Name = "PictureBoxcol1_2"
        Me.PictureBoxcol1_2.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxcol1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxcol1_2.Tag = ""
        Me.PictureBoxcol1_2.Visible = False
        '
        'PictureBoxcol1_1
        '
        Me.PictureBoxcol1_1.Location = New System.Drawing.Point(11, 3)
        Me.PictureBoxcol1_1.Name = "PictureBoxcol1_1"
        Me.PictureBoxcol1_1.Size = New System.Drawing.Size(44, 57)
        Me.PictureBoxcol1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxcol1_1.Tag = ""
        Me.PictureBoxcol1_1.Visible = False
        '
        'Buttoncardsleft
        '
        Me.Buttoncardsleft.Font = New System.Drawing.Font("Segoe Condensed", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Buttoncardsleft.Location = New System.Drawing.Point(129, 167)
        Me.Buttoncardsleft.Name = "Buttoncardsleft"
        Me.Buttoncardsleft.Size = New System.Drawing.Size(20, 18)
        Me.Buttoncardsleft.TabIndex = 110
        Me.Buttoncardsleft.TabStop = False
        Me.Buttoncardsleft.Text = "52"
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        '
        'PictureBoxstatus
        '
        Me.PictureBoxstatus.Location = New System.Drawing.Point(71, 130)
        Me.PictureBoxstatus.Name = "PictureBoxstatus"
        Me.PictureBoxstatus.Size = New System.Drawing.Size(85, 51)
        Me.PictureBoxstatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxstatus.Visible = False
        '
        'formplayarea
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBoxstatus)
        Me.Controls.Add(Me.Buttoncardsleft)
        Me.Controls.Add(Me.Buttonscore)
        Me.Controls.Add(Me.Buttonlabelscore)
        Me.Controls.Add(Me.Buttonnextlevelscore)
        Me.Controls.Add(Me.Buttonnextlevel)
        Me.Controls.Add(Me.Buttonno)
        Me.Controls.Add(Me.Buttonyes)
        Me.Controls.Add(Me.Buttongameover)
        Me.Controls.Add(Me.Buttonpassscore)
        Me.Controls.Add(Me.PictureBoxcopy)
        Me.Controls.Add(Me.Labelstatus)
        Me.Controls.Add(Me.PictureBoxbackground)
        Me.Controls.Add(Me.PictureBoxcardback)
        Me.Controls.Add(Me.PictureBoxcol4_5)
        Me.Controls.Add(Me.PictureBoxcol4_4)
        Me.Controls.Add(Me.PictureBoxcol4_3)
        Me.Controls.Add(Me.PictureBoxcol4_2)
        Me.Controls.Add(Me.PictureBoxcol4_1)
        Me.Controls.Add(Me.PictureBoxcol3_5)
        Me.Controls.Add(Me.PictureBoxcol3_4)
        Me.Controls.Add(Me.PictureBoxcol3_3)
        Me.Controls.Add(Me.PictureBoxcol3_2)
        Me.Controls.Add(Me.PictureBoxcol3_1)
        Me.Controls.Add(Me.PictureBoxcol2_5)
        Me.Controls.Add(Me.PictureBoxcol2_4)
        Me.Controls.Add(Me.PictureBoxcol2_3)
        Me.Controls.Add(Me.PictureBoxcol2_2)
        Me.Controls.Add(Me.PictureBoxcol2_1)
        Me.Controls.Add(Me.PictureBoxcol1_5)
        Me.Controls.Add(Me.PictureBoxcol1_4)
        Me.Controls.Add(Me.PictureBoxcol1_3)
        Me.Controls.Add(Me.PictureBoxdispcard)
        Me.Controls.Add(Me.PictureBoxcol1_2)
        Me.Controls.Add(Me.PictureBoxcol1_1)
        Me.KeyPreview = True
        Me.Menu = Me.MainMenu1
        Me.Name = "formplayarea"
        Me.Text = "BrariVio Turbo 21"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBoxdispcard As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxcol1_3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxcol1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxcol1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxcol1_4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxcol1_5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxcol2_5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxcol2_4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxcol2_3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxcol2_2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxcol2_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxcol3_5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxcol3_4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxcol3_3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxcol3_2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxcol3_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxcol4_5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxcol4_4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxcol4_3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxcol4_2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxcol4_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxcardback As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxbackground As System.Windows.Forms.PictureBox
    Friend WithEvents Labelstatus As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItemtimerlabel As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBoxcopy As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItemtimer As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItempause As System.Windows.Forms.MenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Buttonpassscore As System.Windows.Forms.Button
    Friend WithEvents Buttongameover As System.Windows.Forms.Button
    Friend WithEvents Buttonyes As System.Windows.Forms.Button
    Friend WithEvents Buttonno As System.Windows.Forms.Button
    Friend WithEvents Buttonnextlevel As System.Windows.Forms.Button
    Friend WithEvents Buttonnextlevelscore As System.Windows.Forms.Button
    Friend WithEvents Buttonlabelscore As System.Windows.Forms.Button
    Friend WithEvents Buttonscore As System.Windows.Forms.Button
    Friend WithEvents MenuItemquit As System.Windows.Forms.MenuItem
    Friend WithEvents Buttoncardsleft As System.Windows.Forms.Button
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents PictureBoxstatus As System.Windows.Forms.PictureBox
End Class
