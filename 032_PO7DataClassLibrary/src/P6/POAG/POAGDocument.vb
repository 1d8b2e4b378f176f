' Document for the P6.POAG model. It builds its main view as a POAGView and its metadata
' environment as a GUIMetadataEnvironment, and it stores a dispatcher taken at construction.
' Unlike the PAGE document, it does no extra work on load.
Imports System
Imports System.Windows.Forms
Imports System.Windows.Threading

Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Filter
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Namespace P6.POAG
    ' ReSharper disable RedundantOverridenMember
    ' ReSharper disable RedundantUsingDirective
    ' ReSharper disable RedundantNameQualifier
    ' ReSharper disable RedundantNameQualifier
    ' ReSharper disable RedundantImplementsInterface
    <ModelDocument("P6.POAG")>
    Public Class POAGDocument
        Inherits BaseTypes.P6.POAG.POAGDocument
        Implements IGUIDataEnvironment

#Region "Constructor"

        Public Sub New()
            ' Sets the backing field of the read-only Dispatcher property from GetDispatcher, once
            ' per document instance.
            _Dispatcher = GetDispatcher
        End Sub

#End Region

#Region "UI responsive"

        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New POAGView(Me)
        End Function

        ''' <summary>
        ''' Auto-implemented read-only property whose one assignment is in the constructor.
        ''' </summary>
        ReadOnly Property Dispatcher() As Dispatcher Implements IGUIDataEnvironment.Dispatcher

#End Region 'UI responsive

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#Region "Load events"
#End Region

    End Class
End Namespace
