' Document that reports itself as GUI-compatible. It captures a dispatcher once, at construction,
' and exposes it through IGUIDataEnvironment. It supplies a CANAView as its main row container and
' a GUIMetadataEnvironment bound to itself.
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Namespace PI.CANA
    <Global.ObroFen.ComponentModel.ModelDocument("PI.CANA")>
    Public Class CANADocument
        Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.CANADocument
        Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        Public Sub New()
            MyBase.New()
            ' Assigns the backing field of the read-only auto-property Dispatcher, and this
            ' constructor is the only place it is set.
            _Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher
        End Sub

        Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            ' The CANAView constructor that takes a document builds a fresh CANATable for this
            ' document.
            Return New CANAView(Me)
        End Function

        Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher


        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

    End Class

End Namespace
