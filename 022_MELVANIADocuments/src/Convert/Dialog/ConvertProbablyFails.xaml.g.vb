' The part of ConvertProbablyFails that WPF's markup compiler generates from
' ConvertProbablyFails.xaml (the SDK on Linux does not compile XAML): the window base class and
' InitializeComponent, which loads the compiled markup.
Namespace Convert.Dialog
    Partial Public Class ConvertProbablyFails
        Inherits Global.System.Windows.Window

        Private _contentLoaded As Boolean

        Public Sub InitializeComponent()
            If _contentLoaded Then Return
            _contentLoaded = True
            Global.System.Windows.Application.LoadComponent(Me, New Global.System.Uri("/MELVANIA.Documents.Ext;component/convert/dialog/convertprobablyfails.xaml", Global.System.UriKind.Relative))
        End Sub

    End Class
End Namespace
