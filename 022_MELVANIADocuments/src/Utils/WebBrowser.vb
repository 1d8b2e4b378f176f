Namespace Utils
Partial Friend Class WebBrowser

    ''' <summary>
    ''' Navigation, drop, context menu and shortcuts are switched off in InitializeComponent.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

End Class
End Namespace
