<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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

    Friend WithEvents LinkEmail As System.Windows.Forms.LinkLabel
    Friend WithEvents btnAboutOK As System.Windows.Forms.Button
    Friend WithEvents btnClock As System.Windows.Forms.Button
    Friend WithEvents lblLink As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelDM As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.LabelDM = New System.Windows.Forms.Label()
        Me.lblLink = New System.Windows.Forms.LinkLabel()
        Me.LinkEmail = New System.Windows.Forms.LinkLabel()
        Me.btnClock = New System.Windows.Forms.Button()
        Me.btnAboutOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelDM
        '
        Me.LabelDM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDM.Location = New System.Drawing.Point(8, 16)
        Me.LabelDM.Name = "LabelDM"
        Me.LabelDM.Size = New System.Drawing.Size(72, 32)
        Me.LabelDM.TabIndex = 0
        Me.LabelDM.Text = "GoodTime!"
        '
        'lblLink
        '
        Me.lblLink.Location = New System.Drawing.Point(88, 208)
        Me.lblLink.Name = "lblLink"
        Me.lblLink.Size = New System.Drawing.Size(280, 16)
        Me.lblLink.TabIndex = 1
        Me.lblLink.TabStop = True
        Me.lblLink.Text = "www.sitehost.example"
        '
        'LinkEmail
        '
        Me.LinkEmail.Location = New System.Drawing.Point(88, 228)
        Me.LinkEmail.Name = "LinkEmail"
        Me.LinkEmail.Size = New System.Drawing.Size(280, 16)
        Me.LinkEmail.TabIndex = 2
        Me.LinkEmail.TabStop = True
        Me.LinkEmail.Text = "info@sitehost.example"
        '
        'btnClock
        '
        Me.btnClock.Location = New System.Drawing.Point(88, 256)
        Me.btnClock.Name = "btnClock"
        Me.btnClock.Size = New System.Drawing.Size(88, 24)
        Me.btnClock.TabIndex = 3
        Me.btnClock.Text = "Clock..."
        '
        'btnAboutOK
        '
        Me.btnAboutOK.Location = New System.Drawing.Point(280, 256)
        Me.btnAboutOK.Name = "btnAboutOK"
        Me.btnAboutOK.Size = New System.Drawing.Size(88, 24)
        Me.btnAboutOK.TabIndex = 4
        Me.btnAboutOK.Text = "OK"
        '
        'frmAbout
        '
        Me.AcceptButton = Me.btnAboutOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(376, 292)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnAboutOK, Me.btnClock, Me.LinkEmail, Me.lblLink, Me.LabelDM})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About GoodTime!"
        Me.ResumeLayout(False)

    End Sub
End Class
