' Document class for TXBSFOBR that can serve a GUI. It captures a dispatcher once, at
' construction, and hands it out through the IGUIDataEnvironment interface. Its main row container
' is a TXBSFOBRView built on this document.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel

Namespace P6.TXBSFOBR

    ''' <summary>
    ''' A (specialized) document class for TXBSFOBR
    ''' </summary>
    ''' <remarks></remarks>
    <ModelDocument("P6.TXBSFOBR")> _
    Public Class TXBSFOBRDocument
        Inherits BaseTypes.P6.TXBSFOBR.TXBSFOBRDocument
        Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

#Region "Private fields"

        ''' <summary>
        ''' Set only in the constructor and never replaced, so every later read returns the same
        ''' dispatcher.
        ''' </summary>
        Private _Dispatcher As System.Windows.Threading.Dispatcher

#End Region

#Region "Konstruktoren"

        Public Sub New()
            _Dispatcher = ModelDocument.GetDispatcher()
        End Sub

#End Region

        Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            ' The metadata environment wraps this document instance.
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function


#Region "Create MainRowContainer"

        Protected Overrides Function CreateMainRowContainer() As Data.ModelRowContainer
            ' The view constructor also creates a fresh TXBSFOBRTable for this document.
            Return New TXBSFOBRView(Me)
        End Function

#End Region ' Create MainRowContainer

#Region "IGUIDataEnvironment"

        Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property

        ''' <summary>
        ''' Always True, and it serves both the base override and the interface member.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.IsGUICompatible
            Get
                Return True
            End Get
        End Property

#End Region ' IGUIDataEnvironment

    End Class

End Namespace
