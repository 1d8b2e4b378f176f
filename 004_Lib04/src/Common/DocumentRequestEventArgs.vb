' Carries a document request as event data. It builds on the field-info request data passed to the
' base class and adds a filter, a filter value and a document info type, all read-only after
' construction. Each short constructor forwards to its longer twin with docParams set to Nothing.
' The first pair gives the base only the context, field info type and document parameters. The
' second pair also passes the caller's info condition, selection mode, key, query mode and row,
' column and object identifiers.
Namespace Common
Public Class DocumentRequestEventArgs
    Inherits FieldInfoRequestEventArgs

    ''' <summary>
    ''' Shortest form: forwards to the next constructor with no document parameters.
    ''' </summary>
    Public Sub New(ByVal context As String, ByVal filterValue As String, ByVal addCurrentDocWithInfoType As PatConstants.enumDocInfoType, ByVal filter As String, ByVal fieldinfotype As PatConstants.enumFieldInfoType)
        Me.New(context, filterValue, addCurrentDocWithInfoType, filter, fieldinfotype, Nothing)
    End Sub

    Public Sub New(ByVal context As String, ByVal filterValue As String, ByVal addCurrentDocWithInfoType As PatConstants.enumDocInfoType, ByVal filter As String, ByVal fieldinfotype As PatConstants.enumFieldInfoType, ByVal docParams As Hashtable)
        ' Every other base argument is passed as Nothing or False, so only context, fieldinfotype
        ' and docParams come from the caller.
        MyBase.New(context, Nothing, False, Nothing, Nothing, Nothing, Nothing, Nothing, fieldinfotype, Nothing, False, Nothing, False, False, False, Nothing, docParams)
        ' VB runs MyBase.New first, so these assignments come after the base constructor and
        ' decide the final values of these fields.
        _context = context
        _filterValue = filterValue
        _addCurrentDocWithInfoType = addCurrentDocWithInfoType
        _filter = filter
    End Sub


    ''' <summary>
    ''' Full-identification form without document parameters; it forwards with docParams set to
    ''' Nothing.
    ''' </summary>
    Public Sub New(ByVal context As String, ByVal infoCondParam As String, ByVal multiSelect As Boolean, ByVal pKey As String, ByVal qMode As String, ByVal rowIdentifier As String, ByVal columnName As String, ByVal objectIdentifier As String, ByVal filterValue As String, ByVal addCurrentDocWithInfoType As PatConstants.enumDocInfoType, ByVal filter As String, ByVal fieldinfotype As PatConstants.enumFieldInfoType)
        Me.New(context, infoCondParam, multiSelect, pKey, qMode, rowIdentifier, columnName, objectIdentifier, filterValue, addCurrentDocWithInfoType, filter, fieldinfotype, Nothing)
    End Sub


    Public Sub New(ByVal context As String, ByVal infoCondParam As String, ByVal multiSelect As Boolean, ByVal pKey As String, ByVal qMode As String, ByVal rowIdentifier As String, ByVal columnName As String, ByVal objectIdentifier As String, ByVal filterValue As String, ByVal addCurrentDocWithInfoType As PatConstants.enumDocInfoType, ByVal filter As String, ByVal fieldinfotype As PatConstants.enumFieldInfoType, ByVal docParams As Hashtable)
        ' The caller's identification values reach the base, but the base arguments between
        ' fieldinfotype and docParams are still Nothing or False.
        MyBase.New(context, infoCondParam, multiSelect, pKey, qMode, rowIdentifier, columnName, objectIdentifier, fieldinfotype, Nothing, False, Nothing, False, False, False, Nothing, docParams)
        _context = context
        _filterValue = filterValue
        _addCurrentDocWithInfoType = addCurrentDocWithInfoType
        _filter = filter
    End Sub


    Public ReadOnly Property AddCurrentDocWithInfoType() As PatConstants.enumDocInfoType
        Get
            Return _addCurrentDocWithInfoType
        End Get
    End Property

    Public ReadOnly Property FilterValue() As String
        Get
            Return _filterValue
        End Get
    End Property

    Public ReadOnly Property Filter() As String
        Get
            Return _filter
        End Get
    End Property

    ''' <summary>
    ''' Starts as NotSet, but every constructor then overwrites it with the caller's value.
    ''' </summary>
    Private _addCurrentDocWithInfoType As PatConstants.enumDocInfoType = PatConstants.enumDocInfoType.NotSet
    Private _filterValue As String
    Private _filter As String
End Class
End Namespace
