' Client-side variant that captures a WPF Dispatcher at construction and exposes it through
' IGUIDataEnvironment. It swaps in the client UniversalView as the main container and a
' GUIMetadataEnvironment for metadata, and it reports itself as GUI compatible.
Imports System.ComponentModel
Imports System.Data
Imports System.Windows.Threading

Namespace Data.Specialized

''' <summary>
''' This is client side universal document allowing for easy binding to xaml GUI controls
''' </summary>
''' <remarks></remarks>
Public Class UniversalDocument
    Inherits Server.UniversalDocument
    Implements Interfaces.IGUIDataEnvironment

    Private _Dispatcher As Dispatcher

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Sub New()
        MyBase.New(CType(Nothing, System.Data.DataSet), Nothing)
        ' _Dispatcher is assigned only after the base constructor has run Load. That Load may
        ' already have built the main view through the overridden CreateMainViewCore, so the view
        ' is created while _Dispatcher is still Nothing.
        _Dispatcher = GetDispatcher()
    End Sub

    Public Sub New(dataSet As System.Data.DataSet, mainTableName As String)
        MyBase.New(dataSet, mainTableName)
        _Dispatcher = GetDispatcher()
    End Sub

    Public Sub New(source As ObroFen.Data.DataSource.JSONProvider.Source, mainTableName As String)
        MyBase.New(source, mainTableName)
        _Dispatcher = GetDispatcher()
    End Sub

    ''' <summary>
    ''' Returns the client UniversalView from CreateMainViewCore in place of the base
    ''' UniversalTable.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        If MainDataTable IsNot Nothing Then
            Return CreateMainViewCore()
        End If
        Return Nothing
    End Function

    Protected Overrides Function CreateMainViewCore() As Server.UniversalView
        Return New UniversalView(Me)
    End Function

    Public Overrides Function CreateMetadataEnvironment() As Interfaces.IDataEnvironment
        Return New GUIMetadataEnvironment(Me)
    End Function


    Public ReadOnly Property Dispatcher As Dispatcher Implements Interfaces.IGUIDataEnvironment.Dispatcher
        Get
            Return _Dispatcher
        End Get
    End Property

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property
End Class

End Namespace
