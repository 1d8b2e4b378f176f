Namespace Common
''' <summary>
''' Every constructor ends in the full overload, which assigns every field; each shorter overload
''' supplies defaults for the missing parameters. Because the class is Serializable, each field
''' value, including every DocParams entry, must itself be serializable for binary serialization.
''' </summary>
<Serializable()> _
Public Class FieldInfoRequestEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' The shortest overload: following the chain, it ends with tag Nothing, [readOnly] False,
    ''' selectedPkeys Nothing, unique True, hidden False, getListDirectly False, pkeyBezFilter
    ''' Nothing and a new empty Hashtable for DocParams, so only the first nine values come from the
    ''' caller.
    ''' </summary>
    Public Sub New(ByVal context As String, ByVal infoCondParam As String, ByVal multiSelect As Boolean, _
                   ByVal pKey As String, ByVal qMode As String, ByVal rowIdentifier As String, _
                   ByVal columnName As String, ByVal objectIdentifier As String, ByVal fieldInfoType As PatConstants.enumFieldInfoType)
        ' tag defaults to Nothing.
        Me.New(context, infoCondParam, multiSelect, pKey, qMode, rowIdentifier, columnName, objectIdentifier, fieldInfoType, Nothing)
    End Sub

    ''' <summary>
    ''' Adds tag; every later parameter still takes the defaults of the chain, so a call with tag
    ''' "x" gives Tag "x", [ReadOnly] False and Unique True.
    ''' </summary>
    Public Sub New(ByVal context As String, ByVal infoCondParam As String, ByVal multiSelect As Boolean, _
                   ByVal pKey As String, ByVal qMode As String, ByVal rowIdentifier As String, _
                   ByVal columnName As String, ByVal objectIdentifier As String, ByVal fieldInfoType As PatConstants.enumFieldInfoType, ByVal tag As String)
        ' [readOnly] defaults to False here, the only default this overload adds.
        Me.New(context, infoCondParam, multiSelect, pKey, qMode, rowIdentifier, columnName, objectIdentifier, fieldInfoType, tag, False)
    End Sub

    ''' <summary>
    ''' Like each shorter overload, this passes its own arguments through unchanged and appends
    ''' exactly one more, so the argument order must match the full overload position by position.
    ''' </summary>
    Public Sub New(ByVal context As String, ByVal infoCondParam As String, ByVal multiSelect As Boolean, _
                   ByVal pKey As String, ByVal qMode As String, ByVal rowIdentifier As String, _
                   ByVal columnName As String, ByVal objectIdentifier As String, ByVal fieldInfoType As PatConstants.enumFieldInfoType, _
                   ByVal tag As String, ByVal [readOnly] As Boolean)
        ' selectedPkeys defaults to Nothing.
        Me.New(context, infoCondParam, multiSelect, pKey, qMode, rowIdentifier, columnName, objectIdentifier, fieldInfoType, tag, [readOnly], Nothing)
    End Sub

    ''' <summary>
    ''' Because unique comes after selectedPkeys, a caller wanting Unique False must also pass
    ''' selectedPkeys, even if only as Nothing.
    ''' </summary>
    Public Sub New(ByVal context As String, ByVal infoCondParam As String, ByVal multiSelect As Boolean, _
                   ByVal pKey As String, ByVal qMode As String, ByVal rowIdentifier As String, _
                   ByVal columnName As String, ByVal objectIdentifier As String, ByVal fieldInfoType As PatConstants.enumFieldInfoType, _
                   ByVal tag As String, ByVal [readOnly] As Boolean, ByVal selectedPkeys As String)
        ' unique defaults to True.
        Me.New(context, infoCondParam, multiSelect, pKey, qMode, rowIdentifier, columnName, objectIdentifier, fieldInfoType, tag, [readOnly], selectedPkeys, True)
    End Sub

    ''' <summary>
    ''' Passing hidden as True needs this or a longer overload, which also forces explicit
    ''' [readOnly], selectedPkeys and unique values.
    ''' </summary>
    Public Sub New(ByVal context As String, ByVal infoCondParam As String, ByVal multiSelect As Boolean, _
                   ByVal pKey As String, ByVal qMode As String, ByVal rowIdentifier As String, _
                   ByVal columnName As String, ByVal objectIdentifier As String, ByVal fieldInfoType As PatConstants.enumFieldInfoType, _
                   ByVal tag As String, ByVal [readOnly] As Boolean, ByVal selectedPkeys As String, ByVal unique As Boolean)
        ' hidden defaults to False.
        Me.New(context, infoCondParam, multiSelect, pKey, qMode, rowIdentifier, columnName, objectIdentifier, fieldInfoType, tag, [readOnly], selectedPkeys, unique, False)
    End Sub

    Public Sub New(ByVal context As String, ByVal infoCondParam As String, ByVal multiSelect As Boolean, _
                   ByVal pKey As String, ByVal qMode As String, ByVal rowIdentifier As String, _
                   ByVal columnName As String, ByVal objectIdentifier As String, ByVal fieldInfoType As PatConstants.enumFieldInfoType, _
                   ByVal tag As String, ByVal [readOnly] As Boolean, ByVal selectedPkeys As String, ByVal unique As Boolean, ByVal hidden As Boolean)
        ' getListDirectly defaults to False.
        Me.New(context, infoCondParam, multiSelect, pKey, qMode, rowIdentifier, columnName, objectIdentifier, fieldInfoType, tag, [readOnly], selectedPkeys, unique, hidden, False)
    End Sub

    ''' <summary>
    ''' A pkeyBezFilter given here still ends up beside a new empty DocParams table, added by the
    ''' sixteen-parameter overload.
    ''' </summary>
    Public Sub New(ByVal context As String, ByVal infoCondParam As String, ByVal multiSelect As Boolean, _
                   ByVal pKey As String, ByVal qMode As String, ByVal rowIdentifier As String, _
                   ByVal columnName As String, ByVal objectIdentifier As String, ByVal fieldInfoType As PatConstants.enumFieldInfoType, _
                   ByVal tag As String, ByVal [readOnly] As Boolean, ByVal selectedPkeys As String, ByVal unique As Boolean, _
                   ByVal hidden As Boolean, ByVal getListDirectly As Boolean)
        ' pkeyBezFilter defaults to Nothing.
        Me.New(context, infoCondParam, multiSelect, pKey, qMode, rowIdentifier, columnName, objectIdentifier, fieldInfoType, tag, [readOnly], selectedPkeys, unique, hidden, getListDirectly, Nothing)
    End Sub

    Public Sub New(ByVal context As String, ByVal infoCondParam As String, ByVal multiSelect As Boolean, _
                   ByVal pKey As String, ByVal qMode As String, ByVal rowIdentifier As String, _
                   ByVal columnName As String, ByVal objectIdentifier As String, ByVal fieldInfoType As PatConstants.enumFieldInfoType, _
                   ByVal tag As String, ByVal [readOnly] As Boolean, ByVal selectedPkeys As String, ByVal unique As Boolean, _
                   ByVal hidden As Boolean, ByVal getListDirectly As Boolean, ByVal pkeyBezFilter As String)
        ' This is the only place a fresh empty Hashtable is supplied. Passing Nothing to the full
        ' overload leaves DocParams as Nothing.
        Me.New(context, infoCondParam, multiSelect, pKey, qMode, rowIdentifier, columnName, objectIdentifier, fieldInfoType, tag, [readOnly], selectedPkeys, unique, hidden, getListDirectly, pkeyBezFilter, New Hashtable)
    End Sub

    ''' <summary>
    ''' Stores every argument as given with no checks, so any string field, and DocParams, may be
    ''' Nothing.
    ''' </summary>
    Public Sub New(ByVal context As String, ByVal infoCondParam As String, ByVal multiSelect As Boolean, _
                   ByVal pKey As String, ByVal qMode As String, ByVal rowIdentifier As String, _
                   ByVal columnName As String, ByVal objectIdentifier As String, ByVal fieldInfoType As PatConstants.enumFieldInfoType, _
                   ByVal tag As String, ByVal [readOnly] As Boolean, ByVal selectedPkeys As String, ByVal unique As Boolean, _
                   ByVal hidden As Boolean, ByVal getListDirectly As Boolean, ByVal pkeyBezFilter As String, ByVal docParams As Hashtable)
        ' Each parameter maps to the field of the same name and no field depends on another, so
        ' the order of these assignments has no effect.
        _context = context
        _infoCondParam = infoCondParam
        _multiSelect = multiSelect
        _pKey = pKey
        _qMode = qMode
        _rowIdentifier = rowIdentifier
        _columnName = columnName
        _objectIdentifier = objectIdentifier
        _fieldInfoType = fieldInfoType
        _tag = tag
        _readOnly = [readOnly]
        _selectedPkeys = selectedPkeys
        _unique = unique
        _hidden = hidden
        _getListDirectly = getListDirectly
        _pkeyBezFilter = pkeyBezFilter
        ' The caller's table is kept by reference rather than copied, so entries the caller adds
        ' or removes after construction also appear through DocParams.
        _docParams = docParams
    End Sub


    ''' <summary>
    ''' Returns the stored table itself, so changes to its entries are seen by everyone holding this
    ''' instance.
    ''' </summary>
    Public ReadOnly Property DocParams() As Hashtable
        Get
            Return _docParams
        End Get
    End Property

    Public ReadOnly Property GetListDirectly() As Boolean
        Get
            ' False unless an overload with fifteen or more parameters is given True.
            Return _getListDirectly
        End Get
    End Property

    Public ReadOnly Property Hidden() As Boolean
        Get
            ' False unless an overload with fourteen or more parameters is given True.
            Return _hidden
        End Get
    End Property

    Public ReadOnly Property Unique() As Boolean
        Get
            ' True unless an overload with thirteen or more parameters is given False.
            Return _unique
        End Get
    End Property

    ''' <summary>
    ''' SelectedPkeys and PkeyBezFilter are the only writable members. A handler's assignment is
    ''' seen by the raiser, which holds the same instance.
    ''' </summary>
    Public Property SelectedPkeys() As String
        Get
            ' Nothing unless given through an overload with twelve or more parameters or assigned
            ' later through this setter.
            Return _selectedPkeys
        End Get
        Set(ByVal Value As String)
            ' Accepts any value, including Nothing, with no checks.
            _selectedPkeys = Value
        End Set
    End Property

    Public Property PkeyBezFilter() As String
        Get
            ' Nothing unless given through an overload with sixteen or more parameters or assigned
            ' later through this setter.
            Return _pkeyBezFilter
        End Get
        Set(ByVal Value As String)
            ' Accepts any value, including Nothing, with no checks.
            _pkeyBezFilter = Value
        End Set
    End Property

    Public ReadOnly Property ColumnName() As String
        Get
            Return _columnName
        End Get
    End Property

    Public ReadOnly Property Context() As String
        Get
            Return _context
        End Get
    End Property

    Public ReadOnly Property FieldInfoType() As PatConstants.enumFieldInfoType
        Get
            Return _fieldInfoType
        End Get
    End Property

    Public ReadOnly Property InfoCondParam() As String
        Get
            Return _infoCondParam
        End Get
    End Property

    Public ReadOnly Property MultiSelect() As Boolean
        Get
            Return _multiSelect
        End Get
    End Property

    Public ReadOnly Property ObjectIdentifier() As String
        Get
            Return _objectIdentifier
        End Get
    End Property

    Public ReadOnly Property PKey() As String
        Get
            Return _pKey
        End Get
    End Property

    Public ReadOnly Property QMode() As String
        Get
            Return _qMode
        End Get
    End Property

    ''' <summary>
    ''' Bracketed because ReadOnly is a Visual Basic keyword; False unless an overload with eleven
    ''' or more parameters is given True.
    ''' </summary>
    Public ReadOnly Property [ReadOnly]() As Boolean
        Get
            Return _readOnly
        End Get
    End Property

    Public ReadOnly Property RowIdentifier() As String
        Get
            Return _rowIdentifier
        End Get
    End Property


    Public ReadOnly Property Tag() As String
        Get
            ' Nothing when the instance is built with the nine-parameter overload.
            Return _tag
        End Get
    End Property

    ''' <summary>
    ''' The full constructor always overwrites this, even with Nothing, so this initial table is
    ''' never observed. The same holds for the three initializers below.
    ''' </summary>
    Private _docParams As New Hashtable
    Private _getListDirectly As Boolean = False
    Private _hidden As Boolean = False
    Private _unique As Boolean = True

    ''' <summary>
    ''' Has no initializer of its own; every constructor path sets it through the full overload, to
    ''' Nothing unless a value is passed.
    ''' </summary>
    Private _selectedPkeys As String
    Private _pkeyBezFilter As String


    ''' <summary>
    ''' This field and those below it, except _readOnly and _tag, come from the first nine
    ''' parameters, which every overload requires, so they never take a default from the chain.
    ''' </summary>
    Private _columnName As String
    ''' <summary>
    ''' Protected so DocumentRequestEventArgs can assign it.
    ''' </summary>
    Protected _context As String
    Private _fieldInfoType As PatConstants.enumFieldInfoType
    Private _infoCondParam As String
    Private _multiSelect As Boolean
    Private _objectIdentifier As String
    Private _pKey As String
    Private _qMode As String
    Private _readOnly As Boolean
    Private _rowIdentifier As String
    Private _tag As String

End Class
End Namespace
