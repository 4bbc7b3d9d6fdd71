Partial Public Class frmClock
    Inherits System.Windows.Forms.Form

    'This call is required by the Windows Form Designer.
    Sub New()
        ' The base Form is built first, so InitializeComponent can then add Label1 and
        ' PictureBox1.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

End Class
