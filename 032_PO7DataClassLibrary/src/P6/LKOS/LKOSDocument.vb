' Presents the LKOS document to GUI code: the constructor captures a dispatcher that the
' IGUIDataEnvironment Dispatcher property returns, metadata is served by a GUI metadata
' environment bound to this document, and the main row container is an LKOSView.
#Region " Imports "

Imports System.Windows.Threading

Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Imports PO7DataClassLibrary.BaseTypeBase

#End Region

Namespace P6.LKOS

    ''' <summary>
    ''' Represents a LKOSDocument in a GUI compatible way.
    ''' </summary>
    <ModelDocument("P6.LKOS")> _
    Public Class LKOSDocument : Inherits BaseTypes.P6.LKOS.LKOSDocument : Implements IGUIDataEnvironment

        Private _Dispatcher As Dispatcher

#Region " Constructors "

        Public Sub New()
            MyBase.New()

            ' Assigned only after MyBase.New returns, so a Dispatcher read during the base
            ' constructor gets Nothing.
            _Dispatcher = ModelDocument.GetDispatcher()
        End Sub

#End Region

        Public Overrides Function CreateMetadataEnvironment() As Data.Specialized.Interfaces.IDataEnvironment

            Return New ModelDocument.GUIMetadataEnvironment(Me)

        End Function


        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer

            ' The LKOSView(document) constructor wraps a new LKOSTable created for this document.
            Return New LKOSView(Me)

        End Function

        Public ReadOnly Property Dispatcher As Dispatcher Implements IGUIDataEnvironment.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property

        ''' <summary>
        ''' Indicates the ability to use a GUI based data access & reference.
        ''' </summary>
        ''' <value>True.</value>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

    End Class

End Namespace
