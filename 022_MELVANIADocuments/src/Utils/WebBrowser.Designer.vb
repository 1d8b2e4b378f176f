Imports System.ComponentModel

Namespace Utils
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class WebBrowser
    Inherits System.Windows.Forms.WebBrowser

    'Component overrides dispose to clean up the component list.
    <DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <DebuggerStepThrough()>
    Private Sub InitializeComponent()
        SuspendLayout()
        ' 
        ' WebBrowser
        ' 
        AllowNavigation = False
        AllowWebBrowserDrop = False
        Dock = DockStyle.Fill
        IsWebBrowserContextMenuEnabled = False
        ScriptErrorsSuppressed = True
        TabStop = False
        WebBrowserShortcutsEnabled = False
        ResumeLayout(False)

    End Sub


End Class
End Namespace
