' Describes a splash window that the caller drives: title, image and text setters, showing at a
' point, an optional cancel button with its event, and a control to focus after closing.
Imports System.Windows.Forms.Control
Imports System.Windows.Forms.Form
Imports System.Drawing.Image
Imports System.Drawing.Point

Public Interface ISplashForm

#Region "Implementation"

    Sub SetTitle(title As String)
    Function GetTitle() As String
    Sub SetImage(image As Image)
    Sub SetText(text As String)
    Property AfterCloseFocusedControl() As Control

    Sub Close()

    Property TopMost() As Boolean
    ''' <summary>
    ''' Visible is write-only, so callers cannot read back whether the splash is showing.
    ''' </summary>
    WriteOnly Property Visible() As Boolean

    Function Handle() As IntPtr

    Sub Show(location As Point)

    Sub ShowCancelButton(show As Boolean)

    Event CancelPressed(sender As Object, e As EventArgs)

#End Region 'Implementation

End Interface
