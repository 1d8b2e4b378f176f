' Adapts the base K499 document for GUI use: it records a dispatcher when constructed, exposes it
' through IGUIDataEnvironment, supplies a GUI metadata environment wrapping itself, and builds its
' main row container as a K499View.
Imports ObroFen.Data.Common
Imports ObroFen.Data.Update
Imports ObroFen.Data.Retrieve

Namespace P6.K499
<ObroFen.ComponentModel.ModelDocument("P6.K499")> _
Public Class K499Document
	Inherits PO7DataClassLibrary.BaseTypes.P6.K499.K499Document
    Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

#Region "GUI"

    ''' <summary>
    ''' The dispatcher is fetched only here, so the Dispatcher property returns this same object for
    ''' the document's whole lifetime.
    ''' </summary>
    Public Sub New()
        _Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher
    End Sub

    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        ' The view wraps a new K499Table bound to this document, and that table's
        ' CreateChildTables defines the LDSLBER, VG02BER and two user-data subtables.
        Return New K499View(Me)
    End Function

    Private _Dispatcher As System.Windows.Threading.Dispatcher
    Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
        Get
            Return _Dispatcher
        End Get
    End Property

#End Region

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

End Class
End Namespace
