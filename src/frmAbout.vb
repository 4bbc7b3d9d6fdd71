' An about dialog that closes with an OK result, opens a clock form modally, and hands its two
' link labels to the system shell to open a web page and a new mail message.
Partial Public Class frmAbout
    Inherits System.Windows.Forms.Form

    'This call is required by the Windows Form Designer.
    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnAboutOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAboutOK.Click
        ' On a modal form, setting DialogResult closes it and returns OK to the ShowDialog caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnClock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClock.Click
        Dim orologio As New frmClock
        ' ShowDialog blocks until the clock closes, and a form shown modally is not disposed on
        ' close, so Dispose is called next.
        orologio.ShowDialog()
        orologio.Dispose()

    End Sub

    Private Sub lblLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblLink.LinkClicked
        lblLink.LinkVisited = True
        ' The shell opens the address in its default handler.
        System.Diagnostics.Process.Start("http://www.sitehost.example")
    End Sub

    Private Sub LinkEmail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkEmail.LinkClicked
        LinkEmail.LinkVisited = True
        System.Diagnostics.Process.Start("mailto:info@sitehost.example")
    End Sub
End Class
