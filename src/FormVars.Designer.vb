<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormVars
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents PictureBoxTemp1 As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.PictureBoxTemp1 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'PictureBoxTemp1
        '
        Me.PictureBoxTemp1.Location = New System.Drawing.Point(3, 12)
        Me.PictureBoxTemp1.Name = "PictureBoxTemp1"
        Me.PictureBoxTemp1.Size = New System.Drawing.Size(42, 50)
        '
        'FormVars
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.PictureBoxTemp1)
        Me.Menu = Me.mainMenu1
        Me.Name = "FormVars"
        Me.Text = "Form3"
        Me.ResumeLayout(False)

    End Sub

End Class
