Imports System.ComponentModel
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.Data.Specialized.ModelDocument
Imports ObroFen.ComponentModel
Imports System.Windows.Threading

Namespace PM.DECI

    <ModelDocumentAttribute("PM.DECI")>
    Public Class DECIDocument
        Inherits PO7DataClassLibrary.BaseTypes.PM.DECI.DECIDocument
        Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        '''<summary>
        '''Data Members
        '''</summary>
#Region " Data Members "

        Private _Dispatcher As Dispatcher

#End Region

        '''<summary>
        '''Constructors
        '''</summary>
#Region " Constructors  "

        ''' <summary>
        ''' The dispatcher is read once at construction and kept, and the Dispatcher property
        ''' returns that same instance afterwards.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            'associate the Dispatcher to this modeldocument in order that the BindingManager can use the same context
            _Dispatcher = GetDispatcher()
        End Sub

#End Region

        '''<summary>
        '''CreateMetadataEnvironment creates an RDC Data environment.
        '''</summary>
        Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment

            Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            ' The main row container is a DECIView over a new DECITable that is created for this
            ' document.
            Return New DECIView(Me)
        End Function

#Region " Properties "

        Public ReadOnly Property Dispatcher As Dispatcher Implements IGUIDataEnvironment.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property

        ''' <summary>
        ''' Identifiziert das gesamte Modell als GUI-kompatibel
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

#End Region

    End Class

End Namespace
