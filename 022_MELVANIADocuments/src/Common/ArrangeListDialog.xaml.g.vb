' The part of ArrangeListDialog that WPF's markup compiler generates from ArrangeListDialog.xaml
' (the SDK on Linux does not compile XAML): InitializeComponent loads the compiled markup.
Namespace Common
    Partial Public Class ArrangeListDialog

        Private _contentLoaded As Boolean

        Public Sub InitializeComponent()
            If _contentLoaded Then Return
            _contentLoaded = True
            Global.System.Windows.Application.LoadComponent(Me, New Global.System.Uri("/MELVANIA.Documents.Ext;component/common/arrangelistdialog.xaml", Global.System.UriKind.Relative))
        End Sub

    End Class
End Namespace
