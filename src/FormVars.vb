''' <summary>
''' Holds PictureBoxTemp1; a new round copies its image to the play area.
''' </summary>
Public Class FormVars

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

End Class
