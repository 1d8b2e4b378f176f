' Document for the P6.PAGE model. It builds its main view as a PAGEView and its metadata
' environment as a GUIMetadataEnvironment, and it keeps a dispatcher taken at construction. On
' load it pads the PAGE_BV_PREISBER detail view of the main row with new rows, then hands on to
' the base load handling.
Imports System
Imports System.Windows.Forms
Imports System.Windows.Threading

Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Filter
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Namespace P6.PAGE
    ' ReSharper disable RedundantOverridenMember
    ' ReSharper disable RedundantUsingDirective
    ' ReSharper disable RedundantNameQualifier
    ' ReSharper disable RedundantNameQualifier
    ' ReSharper disable RedundantImplementsInterface
    <ModelDocument("P6.PAGE")>
    Public Class PAGEDocument
        Inherits BaseTypes.P6.PAGE.PAGEDocument
        Implements IGUIDataEnvironment

#Region "Constructor"

        Public Sub New()
            ' Fills the backing field of the read-only Dispatcher auto-property with whatever
            ' GetDispatcher returns when the document is created.
            _Dispatcher = GetDispatcher
        End Sub

#End Region

#Region "UI responsive"

        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New PAGEView(Me)
        End Function

        ReadOnly Property Dispatcher() As Dispatcher Implements IGUIDataEnvironment.Dispatcher

#End Region 'UI responsive

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#Region "Load events"

        Protected Overrides Sub OnLoaded(ByVal sender As Object, ByVal e As LoadEventArgs(Of ModelDocument))
            If MainView.MainRow IsNot Nothing Then
                ' wenn kein Preisberechnung Segement vorhanden ist so wird einfach ein leeres erzeugt
                ' ansonsten ist die Anzahl der Preisberechnungen immer mindestens 20
                Dim bv_preisberName As String = "PAGE_BV_PREISBER"
                ' Adds rows until the count reaches 21. For example, 5 existing rows lead to 16
                ' AddNew calls, and 21 or more lead to none. The padding is done before
                ' MyBase.OnLoaded runs.
                While MainView.MainRow.DetailView(bv_preisberName).Rows.Count() < 21
                    MainView.MainRow.DetailView(bv_preisberName).AddNew()
                End While
            End If
            MyBase.OnLoaded(sender, e)
        End Sub

#End Region

    End Class
End Namespace
