Imports System.Windows.Forms
Imports System.ServiceModel

Namespace Communication.UI

''' <summary>
''' Provides an awaiter that keeps a Windows Forms UI responsive while waiting.
''' </summary>
Public Class WinFormsAwaiter
    Inherits UIAwaiter

    Public Shared ReadOnly Instance As New WinFormsAwaiter()

    Private Sub New()

        MyBase.New(True) ' WinForms supports DoEvents

    End Sub

    Protected Overrides Sub DoEvents()

        ' This pumps pending window messages. Event handlers can run again while the wait is in
        ' progress.
        Application.DoEvents()

    End Sub

End Class

End Namespace
