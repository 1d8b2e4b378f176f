' Holds the parameters that identify one field-info lookup and links it to the form that asked for
' it. The parameters are the row, column, object, query mode, condition, and target firm, context
' and key. The form is held only through a weak reference. Whenever a form is assigned, the sink
' re-subscribes to its EAModeChanged event if it is an IViewPanel, and each such event recomputes
' ReadOnly from that view's edit mode for this row and column. BaseDocument resolves the target
' document through the admin provider by trying a document identifier from DocParams, then the
' view's own document, then the base key. Every constructor overload chains into the longest one,
' the only one that assigns the fields.
Imports CKG = PatConstants
Imports PaC = PatConstantsClt

''' <summary>
''' Kapselt die Parameter und die Kommunikation für einen Zugriff auf ein Minisearch-Fieldinfo und ein Directsearch-Fieldinfo.
''' </summary>
Public Class FieldInfoSink

    Protected _sQMode As String

    Protected _sInfoCondParam As String

    Protected _rowIdentifier As String
    Protected _columnName As String

    ' Einfügen ist ein anderer FIProvider als der Aufrufer. Deshalb müssen einige identifizierende Daten anders versorgt werden.
    Protected _infoContext As String
    ''' <summary>
    ''' The Base values name the record the lookup is made for; BaseDocument and
    ''' TargetDocumentExists both resolve it through GetAdmin with _baseFirm and _baseContext.
    ''' </summary>
    Protected _baseFirm As String
    Protected _baseContext As String
    Protected _infoPKey As String
    Protected _basePkey As String
    ''' <summary>
    ''' Used by BaseDocument; TargetDocumentExists takes its own provider as a parameter instead of
    ''' this one.
    ''' </summary>
    Protected _adminProvider As IAdminProvider

    ' Implementierer der IFieldInfoInsertProvider-Schnittstelle (also jeweils eifnac die Formulare).
    ' Wird häufig für den Dokumentenzugriff benötigt.
    Protected _fIProvider As Lib04.Common.Generic.WeakReference(Of IFieldInfoInsertProvider)

    Protected _readOnly As Boolean

    ' Bezeichner für die Zuordnung von zusätzlichem Inforamtionen
    Protected _objectIdentifier As String

    ' Welchen Typ hat dieser Fieldinfo?
    Protected _fieldInfoType As CKG.enumFieldInfoType

    ' Frei verwendbarer Identifier
    Protected _tag As String

    ''' <summary>
    ''' The full constructor replaces this table with the one passed in, which every shorter
    ''' overload passes as Nothing, so DocParams can return Nothing.
    ''' </summary>
    Private _docParams As New Hashtable()
    Private _getListDirectly As Boolean
    ''' <summary>
    ''' These initial values are likewise overwritten by the full constructor; the overloads restate
    ''' the same defaults: hidden False, multiSelect False, unique True.
    ''' </summary>
    Private _hidden As Boolean = False
    Private _multiSelect As Boolean = False
    Private _unique As Boolean = True

    Private _selectedPkeys As String
    Private _pkeyBezFilter As String

    ''' <summary>
    ''' Returns the live table, not a copy, so entries a caller adds here are what BaseDocument sees
    ''' when it looks for the DOCPARAMS key.
    ''' </summary>
    Public ReadOnly Property DocParams As Hashtable
        Get
            Return _docParams
        End Get
    End Property

    Public ReadOnly Property GetListDirectly As Boolean
        Get
            Return _getListDirectly
        End Get
    End Property

    Public ReadOnly Property Hidden As Boolean
        Get
            Return _hidden
        End Get
    End Property

    Public ReadOnly Property MultiSelect As Boolean
        Get
            Return _multiSelect
        End Get
    End Property

    Public ReadOnly Property Unique As Boolean
        Get
            Return _unique
        End Get
    End Property

    Public Property SelectedPkeys() As String
        Get
            Return _selectedPkeys
        End Get
        Set(ByVal value As String)
            _selectedPkeys = value
        End Set
    End Property

    Public Property PkeyBezFilter As String
        Get
            Return _pkeyBezFilter
        End Get
        Set(value As String)
            _pkeyBezFilter = value
        End Set
    End Property

    ''' <summary>
    ''' Each shorter overload forwards to a longer one and fills the missing trailing arguments: tag
    ''' Nothing, selectedPkeys Nothing, multiSelect False with unique True, hidden False,
    ''' getListDirectly False, pkeyBezFilter Nothing, docParams Nothing.
    ''' </summary>
    Public Sub New(ByVal adminProvider As IAdminProvider, ByVal fIProvider As IFieldInfoInsertProvider, _
                            ByVal rowIdentifier As String, ByVal columnName As String, ByVal objectIdentifier As String, _
                            ByVal baseFirm As String, ByVal baseContext As String, ByVal basePKey As String, ByVal infoContext As String, ByVal qMode As String, ByVal infoCondParam As String, _
                            ByVal infoPkey As String, ByVal [readOnly] As Boolean, ByVal fieldInfoType As PatConstants.enumFieldInfoType)

        Me.New(adminProvider, fIProvider, rowIdentifier, columnName, objectIdentifier, baseFirm, baseContext, basePKey, _
                    infoContext, qMode, infoCondParam, infoPkey, [readOnly], fieldInfoType, Nothing)

    End Sub

    Public Sub New(ByVal adminProvider As IAdminProvider, ByVal fIProvider As IFieldInfoInsertProvider, _
                                    ByVal rowIdentifier As String, ByVal columnName As String, ByVal objectIdentifier As String, _
                                    ByVal baseFirm As String, ByVal baseContext As String, ByVal basePKey As String, ByVal infoContext As String, ByVal qMode As String, ByVal infoCondParam As String, _
                                    ByVal infoPkey As String, ByVal [readOnly] As Boolean, ByVal fieldInfoType As PatConstants.enumFieldInfoType, ByVal tag As String)

        Me.New(adminProvider, fIProvider, rowIdentifier, columnName, objectIdentifier, baseFirm, baseContext, basePKey, _
                    infoContext, qMode, infoCondParam, infoPkey, [readOnly], fieldInfoType, tag, Nothing)

    End Sub

    Public Sub New(ByVal adminProvider As IAdminProvider, ByVal fIProvider As IFieldInfoInsertProvider, _
                   ByVal rowIdentifier As String, ByVal columnName As String, ByVal objectIdentifier As String, _
                   ByVal baseFirm As String, ByVal baseContext As String, ByVal basePKey As String, ByVal infoContext As String, ByVal qMode As String, ByVal infoCondParam As String, _
                   ByVal infoPkey As String, ByVal [readOnly] As Boolean, ByVal fieldInfoType As PatConstants.enumFieldInfoType, ByVal tag As String, ByVal selectedPkeys As String)

        ' Adds two defaults at once, multiSelect False and unique True, landing on the overload
        ' that takes both.
        Me.New(adminProvider, fIProvider, rowIdentifier, columnName, objectIdentifier, baseFirm, baseContext, basePKey, infoContext, qMode, infoCondParam, _
                    infoPkey, [readOnly], fieldInfoType, tag, selectedPkeys, False, True)

    End Sub

    Public Sub New(ByVal adminProvider As IAdminProvider, ByVal fIProvider As IFieldInfoInsertProvider, _
           ByVal rowIdentifier As String, ByVal columnName As String, ByVal objectIdentifier As String, _
           ByVal baseFirm As String, ByVal baseContext As String, ByVal basePKey As String, ByVal infoContext As String, ByVal qMode As String, ByVal infoCondParam As String, _
           ByVal infoPkey As String, ByVal [readOnly] As Boolean, ByVal fieldInfoType As PatConstants.enumFieldInfoType, ByVal tag As String, ByVal selectedPkeys As String, _
           ByVal multiSelect As Boolean, ByVal unique As Boolean)

        Me.New(adminProvider, fIProvider, rowIdentifier, columnName, objectIdentifier, baseFirm, baseContext, basePKey, infoContext, qMode, infoCondParam, _
                                 infoPkey, [readOnly], fieldInfoType, tag, selectedPkeys, multiSelect, unique, False)

    End Sub


    Public Sub New(ByVal adminProvider As IAdminProvider, ByVal fIProvider As IFieldInfoInsertProvider, _
             ByVal rowIdentifier As String, ByVal columnName As String, ByVal objectIdentifier As String, _
             ByVal baseFirm As String, ByVal baseContext As String, ByVal basePKey As String, ByVal infoContext As String, ByVal qMode As String, ByVal infoCondParam As String, _
             ByVal infoPkey As String, ByVal [readOnly] As Boolean, ByVal fieldInfoType As PatConstants.enumFieldInfoType, ByVal tag As String, ByVal selectedPkeys As String, _
             ByVal multiSelect As Boolean, ByVal unique As Boolean, ByVal hidden As Boolean)

        Me.New(adminProvider, fIProvider, rowIdentifier, columnName, objectIdentifier, baseFirm, baseContext, basePKey, infoContext, qMode, infoCondParam, _
                                 infoPkey, [readOnly], fieldInfoType, tag, selectedPkeys, multiSelect, unique, hidden, False)
    End Sub

    Public Sub New(ByVal adminProvider As IAdminProvider, ByVal fIProvider As IFieldInfoInsertProvider, _
            ByVal rowIdentifier As String, ByVal columnName As String, ByVal objectIdentifier As String, _
            ByVal baseFirm As String, ByVal baseContext As String, ByVal basePKey As String, ByVal infoContext As String, ByVal qMode As String, ByVal infoCondParam As String, _
            ByVal infoPkey As String, ByVal [readOnly] As Boolean, ByVal fieldInfoType As PatConstants.enumFieldInfoType, ByVal tag As String, ByVal selectedPkeys As String, _
            ByVal multiSelect As Boolean, ByVal unique As Boolean, ByVal hidden As Boolean, ByVal getListDirectly As Boolean)

        Me.New(adminProvider, fIProvider, rowIdentifier, columnName, objectIdentifier, baseFirm, baseContext, basePKey, infoContext, qMode, infoCondParam, _
                                 infoPkey, [readOnly], fieldInfoType, tag, selectedPkeys, multiSelect, unique, hidden, getListDirectly, Nothing)
    End Sub


    Public Sub New(ByVal adminProvider As IAdminProvider, ByVal fIProvider As IFieldInfoInsertProvider, _
            ByVal rowIdentifier As String, ByVal columnName As String, ByVal objectIdentifier As String, _
            ByVal baseFirm As String, ByVal baseContext As String, ByVal basePKey As String, ByVal infoContext As String, ByVal qMode As String, ByVal infoCondParam As String, _
            ByVal infoPkey As String, ByVal [readOnly] As Boolean, ByVal fieldInfoType As PatConstants.enumFieldInfoType, ByVal tag As String, ByVal selectedPkeys As String, _
            ByVal multiSelect As Boolean, ByVal unique As Boolean, ByVal hidden As Boolean, ByVal getListDirectly As Boolean, ByVal pkeyBezFilter As String)

        Me.New(adminProvider, fIProvider, rowIdentifier, columnName, objectIdentifier, baseFirm, baseContext, basePKey, infoContext, qMode, infoCondParam, _
                                 infoPkey, [readOnly], fieldInfoType, tag, selectedPkeys, multiSelect, unique, hidden, getListDirectly, pkeyBezFilter, Nothing)

    End Sub

    Public Sub New(ByVal adminProvider As IAdminProvider, ByVal fIProvider As IFieldInfoInsertProvider, _
            ByVal rowIdentifier As String, ByVal columnName As String, ByVal objectIdentifier As String, _
            ByVal baseFirm As String, ByVal baseContext As String, ByVal basePKey As String, ByVal infoContext As String, ByVal qMode As String, ByVal infoCondParam As String, _
            ByVal infoPkey As String, ByVal [readOnly] As Boolean, ByVal fieldInfoType As PatConstants.enumFieldInfoType, ByVal tag As String, ByVal selectedPkeys As String, _
            ByVal multiSelect As Boolean, ByVal unique As Boolean, ByVal hidden As Boolean, ByVal getListDirectly As Boolean, ByVal pkeyBezFilter As String, ByVal docParams As Hashtable)
        _adminProvider = adminProvider
        ' Assigned through the property rather than the field, so the setter wraps the provider
        ' and, for an IViewPanel, subscribes to its EAModeChanged event; the handler reads
        ' _rowIdentifier and _columnName only when the event fires, so assigning them afterwards
        ' is fine.
        Me.FIProvider = fIProvider

        _rowIdentifier = rowIdentifier
        _columnName = columnName
        _objectIdentifier = objectIdentifier
        _sQMode = qMode
        _sInfoCondParam = infoCondParam

        _baseFirm = baseFirm
        _baseContext = baseContext
        _basePkey = basePKey

        _infoContext = infoContext
        _infoPKey = infoPkey

        _readOnly = [readOnly]
        _fieldInfoType = fieldInfoType

        _tag = tag

        _selectedPkeys = selectedPkeys
        _multiSelect = multiSelect
        _unique = unique
        _hidden = hidden
        _getListDirectly = getListDirectly

        _pkeyBezFilter = pkeyBezFilter

        _docParams = docParams
    End Sub

    ''' <summary>
    ''' Changing BasePKey, BaseFirm or BaseContext later changes which document BaseDocument and
    ''' TargetDocumentExists find on their next read, because neither caches its result.
    ''' </summary>
    Public Property BasePKey() As String
        Get
            Return _basePkey
        End Get
        Set(value As String)
            _basePkey = value
        End Set
    End Property

    Public Property BaseFirm() As String
        Get
            Return _baseFirm
        End Get
        Set(value As String)
            _baseFirm = value
        End Set
    End Property

    Public Property BaseContext() As String
        Get
            Return _baseContext
        End Get
        Set(value As String)
            _baseContext = value
        End Set
    End Property

    Public ReadOnly Property HasLegalTarget As Boolean
        Get
            ' Only checks for Nothing, so empty strings count as present; e.g. _basePkey = ""
            ' gives True here, while BaseDocument skips its key lookup for that same value.
            Return _baseContext IsNot Nothing AndAlso _basePkey IsNot Nothing
        End Get
    End Property

    Public ReadOnly Property BaseDocument As IDocument
        Get
            ' Looked up afresh on every read; if no admin exists for this firm and context, the
            ' property returns Nothing without trying any of the three sources.
            Dim admin = _adminProvider.GetAdmin(_baseFirm, _baseContext)

            If Not admin Is Nothing Then
                Dim doc As IDocument = Nothing

                ' Zuerst versuchen, den über die DocParams übergebenen Doc zu laden.
                If Not _docParams Is Nothing AndAlso _docParams.ContainsKey("DOCPARAMS") Then
                    Dim docID As Guid = Guid.Empty
                    Guid.TryParse(CStr(_docParams("DOCPARAMS")), docID)
                    doc = admin.GetDocByDocumentIdentifier(docID)
                End If

                ' Als nächstes versuchen wir, mit Hilfe des FIProviders, den Doc zu bekommen.
                ' Das geht nur in einem IViewPanel
                If doc Is Nothing AndAlso TypeOf _fIProvider.Target Is IViewPanel Then
                    doc = DirectCast(_fIProvider.Target, IViewPanel).Document
                End If

                ' Als letzte Möglichkeit versuchen wir es über den Pkey zu laden.
                If doc Is Nothing AndAlso Not String.IsNullOrEmpty(_basePkey) Then
                    ' Uses the same arguments as TargetDocumentExists, so both resolve a key the
                    ' same way.
                    doc = admin.GetDocByPKey(_basePkey, False, DataRowVersion.Default)
                End If

                ' Zum Schluss abliefern...
                Return doc
            Else
                Return Nothing
            End If
        End Get
    End Property

    Public Property FIProvider() As IFieldInfoInsertProvider
        Get
            ' Returns whatever the weak reference still holds; the other members treat this as
            ' possibly Nothing.
            Return _fIProvider.Target
        End Get
        Set(ByVal Value As IFieldInfoInsertProvider)
            ' The old subscription is detached first so a replaced form no longer drives ReadOnly;
            ' AddViewHandler repeats this call, which does nothing because _wep is already
            ' cleared.
            RemoveViewHandler()

            ' A new wrapper is created even for Nothing, so after construction only its Target,
            ' not _fIProvider itself, can be Nothing.
            Me._fIProvider = New Lib04.Common.Generic.WeakReference(Of IFieldInfoInsertProvider)(Value)

            AddViewHandler()
        End Set
    End Property

    Public Property QMode() As String
        Get
            Return Me._sQMode
        End Get
        Set(ByVal Value As String)
            Me._sQMode = Value
        End Set
    End Property

    Public Property InfoCondParam() As String
        Get
            Return Me._sInfoCondParam
        End Get
        Set(ByVal Value As String)
            Me._sInfoCondParam = Value
        End Set
    End Property

    Public Property RowIdentifier() As String
        Get
            Return Me._rowIdentifier
        End Get
        Set(ByVal Value As String)
            Me._rowIdentifier = Value
        End Set
    End Property

    Public Property ColumnName() As String
        Get
            Return Me._columnName
        End Get
        Set(ByVal Value As String)
            Me._columnName = Value
        End Set
    End Property

    Public Property ObjectIdentifier() As String
        Get
            Return Me._objectIdentifier
        End Get
        Set(ByVal Value As String)
            Me._objectIdentifier = Value
        End Set
    End Property

    Public Property [ReadOnly]() As Boolean
        Get
            Return Me._readOnly
        End Get
        Set(ByVal value As Boolean)
            ' Raises ReadOnlyChanged only when the value actually flips, so repeated EAModeChanged
            ' events with the same mode stay silent.
            If Not Me._readOnly = value Then
                Me._readOnly = value

                RaiseEvent ReadOnlyChanged(Me, New EventArgs)
            End If
        End Set
    End Property

    Public Property FieldInfoType() As PatConstants.enumFieldInfoType
        Get
            Return _fieldInfoType
        End Get
        Set(ByVal value As PatConstants.enumFieldInfoType)
            _fieldInfoType = value
        End Set
    End Property

    Public Property InfoContext() As String
        Get
            Return Me._infoContext
        End Get
        Set(ByVal Value As String)
            Me._infoContext = Value
        End Set
    End Property

    Public Property PKey() As String
        Get
            Return Me._infoPKey
        End Get
        Set(ByVal Value As String)
            Me._infoPKey = Value
        End Set
    End Property

    Public Property Tag() As String
        Get
            Return Me._tag
        End Get
        Set(ByVal Value As String)
            _tag = Value
        End Set
    End Property

    Public ReadOnly Property TargetViewExists() As Boolean
        Get
            ' The same test BaseDocument and AddViewHandler use: True only while the weakly held
            ' form is alive and is an IViewPanel.
            Return If(_fIProvider IsNot Nothing AndAlso _fIProvider.Target IsNot Nothing AndAlso TypeOf _fIProvider.Target Is IViewPanel, True, False)
        End Get
    End Property

    Public ReadOnly Property TargetDocumentExists(ByVal adminProvider As IAdminProvider) As Boolean
        Get
            ' Unlike BaseDocument, this ignores DocParams and the view and uses only the base key,
            ' with the admin provider passed in rather than the stored one; a missing admin gives
            ' False.
            Dim admin = adminProvider.GetAdmin(_baseFirm, _baseContext)

            If Not admin Is Nothing Then
                Return Not admin.GetDocByPKey(_basePkey, False, DataRowVersion.Default) Is Nothing
            Else
                Return False
            End If

        End Get
    End Property
    ''' <summary>
    ''' Wenn sich der FieldInfoSink auf ein Feld im Baseview bezieht, können wir dort den
    ''' Readonly-Modus abgreifen
    ''' </summary>
    Private Sub _view_EAModeChanged(sender As Object, e As EventArgs)
        Dim view As IViewPanel = Nothing


        ' The sender is not used; the view is read again from the weak reference and may already
        ' be gone, in which case nothing changes.
        If _fIProvider IsNot Nothing AndAlso _fIProvider.Target IsNot Nothing AndAlso TypeOf _fIProvider.Target Is IViewPanel Then
            view = DirectCast(_fIProvider.Target, IViewPanel)
        End If

        If view IsNot Nothing Then
            Dim eaMode As PatConstants.enumEAMode

            ' Mode of this sink's own cell, found by the row identifier and column name given at
            ' construction.
            eaMode = view.EAMode(_rowIdentifier, _columnName)

            ' NotSet leaves ReadOnly unchanged, so a view with no mode for this cell does not
            ' force either state.
            If eaMode <> PatConstants.enumEAMode.NotSet Then
                ' ReadOnly becomes True when masking the mode with Insert, Change, Search and Init
                ' leaves NotSet; e.g. a mode that includes Change keeps that bit after masking, so
                ' ReadOnly becomes False and ReadOnlyChanged fires if it was True.
                Me.[ReadOnly] = ((eaMode And (PatConstants.enumEAMode.Insert Or PatConstants.enumEAMode.Change Or PatConstants.enumEAMode.Search Or PatConstants.enumEAMode.Init)) = PatConstants.enumEAMode.NotSet)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Holds the current subscription to the view's EAModeChanged event; Nothing means there is
    ''' none.
    ''' </summary>
    Private _wep As Lib04.Common.Generic.WeakEventHandlerProxy(Of EventArgs)
    ''' <summary>
    ''' Created once per instance, so each new proxy gets the same delegate; instance field
    ''' initializers run before the full constructor's body, so it already exists when the
    ''' constructor assigns FIProvider.
    ''' </summary>
    Private _eaModeChangedMethod As EventHandler(Of EventArgs) = _
            New EventHandler(Of EventArgs)(AddressOf _view_EAModeChanged)

    ''' <summary>
    ''' Subscribes only when the form is an IViewPanel; for any other provider _wep stays Nothing,
    ''' and ReadOnly changes only through its setter.
    ''' </summary>
    Private Sub AddViewHandler()
        RemoveViewHandler()

        If _fIProvider IsNot Nothing AndAlso _fIProvider.Target IsNot Nothing AndAlso TypeOf _fIProvider.Target Is IViewPanel Then
            Dim view As IViewPanel = DirectCast(_fIProvider.Target, IViewPanel)

            If view IsNot Nothing Then
                ' The event is looked up by name through reflection, so renaming EAModeChanged on
                ' IViewPanel makes GetEvent return Nothing at runtime instead of failing at
                ' compile time.
                Dim ei = GetType(IViewPanel).GetEvent("EAModeChanged")

                ' Kept in _wep so RemoveViewHandler can later call RemoveHandler on it when the
                ' form is replaced.
                _wep = New Lib04.Common.Generic.WeakEventHandlerProxy(Of EventArgs)(ei, view, _eaModeChangedMethod, True)
            End If
        End If
    End Sub

    Private Sub RemoveViewHandler()
        ' Clearing _wep after detaching makes a second call do nothing, which matters because the
        ' FIProvider setter and AddViewHandler both call this.
        If _wep IsNot Nothing Then
            _wep.RemoveHandler()
            _wep = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Raised only from the ReadOnly setter, which both outside callers and _view_EAModeChanged go
    ''' through.
    ''' </summary>
    Public Event ReadOnlyChanged As EventHandler(Of EventArgs)
End Class
