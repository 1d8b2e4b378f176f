' Document class registered under the key "PS.MBAR". It captures a dispatcher when it is
' constructed, supplies a GUI metadata environment, and uses an MBARView as its main row
' container. It also holds a page row filter that callers set through OnPageRowFilterChanged,
' which announces each change with the PageRowFilterChanged event.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace PS.MBAR
    <ObroFen.ComponentModel.ModelDocument("PS.MBAR")> _
    Public Class MBARDocument
        Inherits BaseTypes.PS.MBAR.MBARDocument
        Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        Public Sub New()
            MyBase.New()
            ' Obtained once at construction and returned unchanged by the Dispatcher property
            ' afterwards.
            _Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher
        End Sub

        Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' The MBARView constructor builds a new MBARTable for this document, so each call
            ' produces a separate table.
            Return New MBARView(Me)
        End Function

#Region "IGUIDataEnvironment"

        Private _Dispatcher As System.Windows.Threading.Dispatcher
        Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Plain flag that is read and written only through the property. Nothing in this class
        ''' acts on it.
        ''' </summary>
        Private _FromDataManagement As Boolean
        Public Property FromDataManagement As Boolean
            Get
                Return _FromDataManagement
            End Get
            Set(value As Boolean)
                _FromDataManagement = value
            End Set
        End Property

        ''' <summary>
        ''' The filter is stored before the event is raised, so handlers that read PageRowFilter see
        ''' the new value. The event is raised even when the filter has not changed, and Nothing is
        ''' accepted.
        ''' </summary>
        Public Sub OnPageRowFilterChanged(filter As String)
            _PageRowFilter = filter
            RaiseEvent PageRowFilterChanged(Me, EventArgs.Empty)
        End Sub

        Public Event PageRowFilterChanged(sender As Object, e As EventArgs)
        Private _PageRowFilter As String
        Public ReadOnly Property PageRowFilter As String
            Get
                Return _PageRowFilter
            End Get
        End Property

    End Class
End Namespace
