Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports System
Imports System.Windows.Threading
Imports System.Data
Imports PO7DataClassLibrary.PS.CNST.CNSTView
Imports ObroFen
Imports ObroFen.Data.Specialized.Interfaces


Namespace PS.CNST
    <ModelDocument("PS.CNST")>
    Public Class CNSTDocument
	#Region "Inherited overridables"

        Inherits Global.PO7DataClassLibrary.BaseTypes.PS.CNST.CNSTDocument

        Implements IGUIDataEnvironment


		''' <summary>
		''' Creates a new dataset used for metadat specification, based on the current document.
		''' </summary>
        Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            ' Each call builds a new metadata environment around this document. Nothing is cached
            ' here.
            Return New GUIMetadataEnvironment(Me)
        End Function


        Protected Overrides Function CreateMainRowContainer() As Global.ObroFen.Data.ModelRowContainer
            ' The main row container is a CNSTView over a new CNSTTable, built through CNSTView's
            ' document constructor.
            Return New CNSTView(Me)
        End Function
	#End Region


	#Region "Inherited overridables GUI"

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
		
	#End Region

#Region "GUI Control"

        ''' <summary>
        ''' Dispatcher bound to this document
        ''' </summary>
        Private _Dispatcher As Windows.Threading.Dispatcher = GetDispatcher()

        ''' <summary>
        ''' Gets the dispatcher used for synchronous call to the user interface thread
        ''' </summary>
        Public ReadOnly Property Dispatcher As Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher
            Get
                ' Returns the dispatcher captured by the field initializer when the document was
                ' constructed. The shown code never reassigns it.
                Return _Dispatcher
            End Get
        End Property

        ''' <summary>
        ''' Table bound to be used by GUI View
        ''' </summary>
        Public Property TmplTable() As DataTable

#End Region

		
    End Class
	
End Namespace
