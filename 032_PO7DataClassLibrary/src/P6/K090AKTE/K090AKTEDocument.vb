' Binds the P6.K090AKTE model document to a GUI context. It captures a WPF dispatcher at
' construction and supplies a GUI metadata environment built around itself. Its main row container
' is a K090AKTEView wrapping a new K090AKTETable. IsGUICompatible always reports True.
Imports ObroFen

Namespace P6.K090AKTE

    '------------------------------------------------------
    ''' <summary>
    ''' <para>PO7 Modeling</para>
    ''' <para>Datei: P6K090AKTEDocument.vb</para>
    ''' <para>Datenmodell: Mo 30.09.2024 18:53:14 (PO7-K090AKTE)</para>
    ''' </summary>
    '''
    '''-------------------------------------------------------	
    <ObroFen.ComponentModel.ModelDocumentAttribute("P6.K090AKTE")> _
    Public Class K090AKTEDocument
        Inherits PO7DataClassLibrary.BaseTypes.P6.K090AKTE.K090AKTEDocument
        Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        ''' <summary>
        ''' Written once, in the constructor. The Dispatcher property hands back this same instance
        ''' for the document's whole lifetime.
        ''' </summary>
        Private _Dispatcher As System.Windows.Threading.Dispatcher

        Public Sub New()
            MyBase.New()
            ' Runs only after MyBase.New has finished, so the field is Nothing during base
            ' construction.
            _Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()
        End Sub

        Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            ' Every call creates a fresh K090AKTETable for this document and a fresh view over it,
            ' with nothing shared between calls.
            Return New K090AKTEView(Me)
        End Function

    #Region "IGUIDataEnvironment"
        Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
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

    End Class '---------------------------------------------------------------------
End Namespace
