' The LAND document, registered under the model key "P6.LAND", supplies a LANDView as its main row
' container and a GUI metadata environment. It exposes a dispatcher for GUI use. Once loading
' finishes, it refreshes the dynamic area of every main-view row, so each row's key/value list
' reflects the table named in that row.
Imports System.Windows.Threading
Imports ObroFen.Data.Specialized

Namespace P6.LAND
<ObroFen.ComponentModel.ModelDocumentAttribute("P6.LAND")> _
Public Class LANDDocument
    Inherits PO7DataClassLibrary.BaseTypes.P6.LAND.LANDDocument
    Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

#Region "Constructor & Create"

    ''' <summary>
    ''' Captured once when the document is constructed and returned unchanged by the Dispatcher
    ''' property.
    ''' </summary>
    Private _Dispatcher As Dispatcher = ModelDocument.GetDispatcher()

    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        Return New LANDView(Me)
    End Function

#End Region

#Region "ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment Members"

    ''' <summary>
    ''' Known from ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment
    ''' </summary>
    Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
        Get
            Return Me._Dispatcher
        End Get
    End Property

    ''' <summary>
    ''' Gets a value indicating whether the document is gui compatible.
    ''' </summary>
    ''' <value>True.</value>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.IsGUICompatible
        Get
            Return True
        End Get
    End Property

#End Region

    ''' <summary>
    ''' The base handler runs first, so the main view's rows exist before each row's dynamic area is
    ''' rebuilt from its named table.
    ''' </summary>
    Protected Overrides Sub OnLoaded(ByVal sender As Object, ByVal e As LoadEventArgs(Of ObroFen.Data.Specialized.ModelDocument))
        MyBase.OnLoaded(sender, e)

        For Each row As LANDView.LANDRowView In MainView.Rows
            row.UpdateDynamicArea()
        Next

    End Sub

End Class

End Namespace
