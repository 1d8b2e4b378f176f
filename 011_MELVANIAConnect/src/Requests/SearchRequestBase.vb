' SearchRequestBase extends Request with the FilterText to search for and raises PropertyChanged
' through OnPropertyChanged. Its constructors build on one another: the context constructor sets
' Context and resolves the default search list definition for that context, and the text and sql
' variants then add FilterText and FilterSql in turn. Copying from a Request takes its four base
' properties, and copying from a SearchRequest also takes FilterText.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports MELVANIA.Connect.Requests.ListDefinitionExtensions

Namespace Requests

    Public MustInherit Class SearchRequestBase
        Inherits Request
        Implements INotifyPropertyChanged

        Public Sub New()
        End Sub

        Public Sub New(context As String)
            MyBase.Context = context
            Me.ListDefinition = Requests.SearchRequest.DefaultListDefinition.Resolve(context)
        End Sub

        Public Sub New(context As String, text As String)
            ' MyClass.New runs this class's context constructor, so ListDefinition is resolved
            ' before FilterText is set.
            MyClass.New(context)
            Me.FilterText = text
        End Sub

        Friend Sub New(context As String, text As String, sql As String)
            MyClass.New(context, text)
            Me.FilterSql = sql
        End Sub

        Public Sub New(request As Request)
            MyClass.New()
            Me.Context = request.Context
            Me.Limit = request.Limit
            Me.FilterSql = request.FilterSql
            Me.ListDefinition = request.ListDefinition
        End Sub

        Public Sub New(request As SearchRequest)
            MyClass.New(CType(request, Request))
            Me.FilterText = request.FilterText
        End Sub

        ''' <summary>
        ''' Hiermit wird der Text angegeben, nach dem gsucht werden soll!
        ''' </summary>
        Public Overridable Property FilterText As String

        Protected Sub OnPropertyChanged(<CallerMemberName> Optional propertyName As String = Nothing)
            ' CallerMemberName fills in the calling property's name, so SearchRequest's FilterText
            ' setter raises the event for FilterText without passing a string.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    End Class

End Namespace
