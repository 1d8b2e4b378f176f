Imports System.Windows.Threading
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel
Imports ObroFen.Logging

Namespace P6.K015

    ''' <summary>
    ''' Represents an instance of a document.
    ''' </summary>
    <ModelDocumentAttribute("P6.K015")> _
    Public Class K015Document
        Inherits BaseTypes.P6.K015.K015Document
        Implements IGUIDataEnvironment

#Region "Fields"

        Dim _Dispatcher As Dispatcher

#End Region

#Region "Constructors"

        ''' <summary>
        ''' creates a new instance of a document.
        ''' </summary>
        Public Sub New()
            ' Set once here and returned unchanged by Dispatcher, so screen updates go to the
            ' dispatcher obtained when this document was created.
            _Dispatcher = GetDispatcher()
        End Sub

#End Region

        ''' <summary>
        ''' Creates a metadata environment instance.
        ''' </summary>
        ''' <returns>A metadata environment instance.</returns>
        ''' <remarks>If overwritten in derived class allows creation of custom metadata environment.</remarks>
        Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            ' GUI variant of the metadata environment, built over this document.
            Return New GUIMetadataEnvironment(Me)
        End Function

        ''' <summary>
        ''' Creates a main row container instance.
        ''' </summary>
        ''' <returns>The main row container instance.</returns>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Each call creates a new K015View for this document.
            Return New K015View(Me)
        End Function

#Region "IGUIDataEnvironment"

        ''' <summary>
        ''' Gets the dispatcher associated with this instance.
        ''' </summary>
        Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property

        ''' <summary>
        ''' True marks the document usable by the user interface.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#End Region

    End Class

End Namespace
