' Describes what to print: a WinForms control and page settings, plus origin, origin URL, title
' and logo.
Imports System.Drawing.Printing
Imports System.Windows.Forms

Public Interface IPrintable
    Property ControlToPrint() As Control
    Property PageSettings() As PageSettings
    'Interface Extensive Interface
    Property Origin() As String
    Property OriginUrl() As String
    Property Title() As String
    Property Logo() As System.Drawing.Image
End Interface
