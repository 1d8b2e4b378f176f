Namespace Utils
Partial Public Class WebBroser
    Inherits System.Windows.Forms.WebBrowser

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'WebBroser
        '
        Me.AllowNavigation = False
        Me.IsWebBrowserContextMenuEnabled = False
        Me.ScriptErrorsSuppressed = True
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
