Partial Public Class GOODTIME
    Inherits System.Windows.Forms.Form

#Region " Global "
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, meaning Dispose was called
        ' from code rather than the finalizer.
        If disposing Then
            ' The components field stays Nothing unless it is assigned, so this check avoids a
            ' NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths so the form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
