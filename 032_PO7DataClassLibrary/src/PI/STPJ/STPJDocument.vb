Imports PO7DataClassLibrary.BaseTypes.PI.STPJ
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel
Imports System.Windows.Threading


Namespace PI.STPJ

    ''' <summary>
    ''' Documento principale di gestione del PI di tipo Sottoprogetto "STPJ".
    ''' </summary>
    ''' <remarks>Gestore specializzato della struttura dati del PI di tipo Sottoprogetto.</remarks>
    <ModelDocumentAttribute("PI.STPJ")>
    Public Class STPJDocument
        Inherits BaseTypes.PI.STPJ.STPJDocument
        Implements IGUIDataEnvironment


#Region "Fields"

        ''' <summary>
        ''' Gestore di Dispatcher da utilizzare per l'esecuzione di operazioni di lettura/scrittura in 
        ''' multi-thread con sincronizzazione sul Thread della GUI.
        ''' </summary>
        Private _Dispatcher As Dispatcher

#End Region


#Region "Constructors"

        ''' <summary>
        ''' The dispatcher is read only once, here. It is never reassigned afterwards, so Dispatcher
        ''' returns this same instance for the whole life of the document.
        ''' </summary>
        Public Sub New()
            MyBase.New
            _Dispatcher = GetDispatcher()
        End Sub

#End Region


#Region "Methods"

        ''' <summary>
        ''' The metadata environment is a GUI environment bound to this document.
        ''' </summary>
        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function

        ''' <summary>
        ''' The main row container is an STPJView over this document.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New STPJView(Me)
        End Function

#End Region


#Region "Interface Implementation"

#Region "IGUIDataEnvironment"

        ''' <summary>
        ''' Returns the dispatcher captured in the constructor, without reading it again.
        ''' </summary>
        Public ReadOnly Property Dispatcher As Dispatcher Implements IGUIDataEnvironment.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property

#End Region

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

#End Region

    End Class

End Namespace
