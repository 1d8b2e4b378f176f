' Declares the GUI-capable document for P6.K046: it captures a dispatcher when it is constructed,
' reports itself GUI-compatible, and supplies a new GUIMetadataEnvironment and a K046View as its
' main row container.
Imports ObroFen
Imports ObroFen.ComponentModel

Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces


Namespace P6.K046

    <ModelDocument("P6.K046")>
    Public Class K046Document
        Inherits BaseTypes.P6.K046.K046Document
        Implements IGUIDataEnvironment


        ''' <summary>
        ''' Captured once per document, after MyBase.New has returned, and never reassigned
        ''' afterwards.
        ''' </summary>
        Private _Dispatcher As System.Windows.Threading.Dispatcher = Data.Specialized.ModelDocument.GetDispatcher
        Public ReadOnly Property Dispatcher As Global.System.Windows.Threading.Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property
#Region "original"
        Public Sub New()

            MyBase.New()
        End Sub


#End Region
#Region "overloaded"
        Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            ' A new environment bound to this document is built on each call.
            Return New GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As Data.ModelRowContainer

            Return New K046View(Me)


        End Function


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
#End Region
#Region "new"

#End Region

    End Class


End Namespace
