' Defines a typed data model for relation records: a main table keyed by PKEY that holds
' BEZEICHNUNG and a BACKWARD flag, seven child tables joined back to it through REFPKEY, and a
' view that flattens a main row and its children into named columns. The main table's public
' constructor builds the children and links each one with CreateRelation. Its row class reads
' every child through a get-or-create accessor that adds a GUID-keyed child row the first time it
' is touched. The view's Directed* columns choose the left or the right child value according to
' BACKWARD, and its flag columns turn the relation child's strings into Booleans.
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Common
Imports ObroFen.ValueConverter
Imports ObroFen.ValueConverter.Generic


Namespace BaseTypes.PO.TODO
  Partial Public Class _RELA_RELAView
    Inherits ObroFen.Data.Specialized.ModelView

#Region " Class Module Interface "


    ''' <summary>
    ''' Root view over an existing main table, with no parent row; CreateView uses this overload
    ''' when it receives Nothing as the parent. The name "_RELA_RELA" passed to the base must equal
    ''' the main table's own name, because CreateColumns fetches that table from _tables under the
    ''' same key.
    ''' </summary>
    Public Sub New(ByVal mt As _RELA_RELAView._RELA_RELATable)
      MyBase.New("_RELA_RELA", mt)
    End Sub

    Public Sub New(ByVal parentRow As TODOView.TODORowView, ByVal relation As ModelRelation)
      MyBase.New("_RELA_RELA", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TODOView.TODOTable.TODORow, ByVal relation As ModelRelation)
      MyBase.New("_RELA_RELA", parentRow, relation)
    End Sub

    ''' <summary>
    ''' The parent is a row view of this same model, so one relation row can act as the parent of
    ''' another _RELA_RELA view.
    ''' </summary>
    Public Sub New(ByVal parentRow As _RELA_RELAView._RELA_RELARowView, ByVal relation As ModelRelation)
      MyBase.New("_RELA_RELA", parentRow, relation)
    End Sub

    ''' <summary>
    ''' The parent is a plain _RELA_RELA table row; the last typed branch of CreateView routes here.
    ''' </summary>
    Public Sub New(ByVal parentRow As _RELA_RELAView._RELA_RELATable._RELA_RELARow, ByVal relation As ModelRelation)
      MyBase.New("_RELA_RELA", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Builds the view's flattened column set. Each ModelColumn wraps one source column from the
    ''' main table or from a child table. The first generic argument is the type the view exposes
    ''' and the second is the type of the source column, matching the row view's property types; a
    ''' converter bridges the two where they differ.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' The main table and four children are fetched from _tables by table name and assigned to
      ' typed locals through implicit conversion, so a wrong name or a table of another type fails
      ' here at run time. The two user-data children are not looked up because no view column
      ' reads them.
      Dim ct As _RELA_RELAView._RELA_RELATIONTable = _tables("_RELA_RELATION")
      Dim mt As _RELA_RELAView._RELA_RELATable = _tables("_RELA_RELA")
      Dim ctlp As _RELA_RELAView._RELA_LEFTPKEYTable = _tables("_RELA_LEFTPKEY")
      Dim ctrp As _RELA_RELAView._RELA_RIGHTPKEYTable = _tables("_RELA_RIGHTPKEY")
      Dim ctrc As _RELA_RELAView._RELA_RIGHTCONTEXTTable = _tables("_RELA_RIGHTCONTEXT")
      Dim ctlc As _RELA_RELAView._RELA_LEFTCONTEXTTable = _tables("_RELA_LEFTCONTEXT")

      ' Relation exposes the stored key of the relation child, its VALUEDB, which is the same
      ' value the row's _RELA_RELATION property reads and writes.
      _RelationColumn = New ModelColumn(Of String, String)("Relation", ct.VALUEDBColumn)
      Columns.Add(_RelationColumn)

      ' DirectedRelatedContext reads the main table's BACKWARD flag and hands it to a
      ' SelectCaseConverter. The converter receives the left context's VALUEDB as its first
      ' argument, plus a pair that binds the right context's VALUEDB to the key False; the string
      ' "False" becomes the Boolean False through VB's implicit conversion. So BACKWARD = False is
      ' paired with the right-hand side, and the left-hand column is the converter's other case.
      _DirectedRelatedContextColumn = New ModelColumn(Of Object, Boolean)("DirectedRelatedContext", mt.BACKWARDColumn, New SelectCaseConverter(Of Boolean)(Table("_RELA_LEFTCONTEXT", "VALUEDB"), New KeyValuePair(Of ModelColumn, Boolean)(Table("_RELA_RIGHTCONTEXT", "VALUEDB"), "False")))
      Columns.Add(_DirectedRelatedContextColumn)

      ' The same switch as above, applied to the primary-key children. BACKWARD = False is paired
      ' with the right primary key's VALUEDB, and the left primary key's VALUEDB is the other
      ' case.
      _DirectedRelatedPkeyColumn = New ModelColumn(Of Object, Boolean)("DirectedRelatedPkey", mt.BACKWARDColumn, New SelectCaseConverter(Of Boolean)(Table("_RELA_LEFTPKEY", "VALUEDB"), New KeyValuePair(Of ModelColumn, Boolean)(Table("_RELA_RIGHTPKEY", "VALUEDB"), "False")))
      Columns.Add(_DirectedRelatedPkeyColumn)

      ' DirectedRelatedId is built from exactly the same two columns and the same switch as
      ' DirectedRelatedPkey, so for any row both expose the same value.
      _DirectedRelatedIdColumn = New ModelColumn(Of Object, Boolean)("DirectedRelatedId", mt.BACKWARDColumn, New SelectCaseConverter(Of Boolean)(Table("_RELA_LEFTPKEY", "VALUEDB"), New KeyValuePair(Of ModelColumn, Boolean)(Table("_RELA_RIGHTPKEY", "VALUEDB"), "False")))
      Columns.Add(_DirectedRelatedIdColumn)

      ' Switches between two columns of the same relation child. The key False is paired with
      ' VALUE, the mirror of the relation key. The other case is VALUE1, which the relation
      ' table's AddColumns tags with ColFunction "DESCBW".
      _DirectedRelationTextColumn = New ModelColumn(Of Object, Boolean)("DirectedRelationText", mt.BACKWARDColumn, New SelectCaseConverter(Of Boolean)(Table("_RELA_RELATION", "VALUE1"), New KeyValuePair(Of ModelColumn, Boolean)(Table("_RELA_RELATION", "VALUE"), "False")))
      Columns.Add(_DirectedRelationTextColumn)

      ' Description counterpart of the Pkey switch. It uses the VALUE mirror column of the left
      ' and right primary-key children instead of their stored VALUEDB, so it follows whatever
      ' those mirrors hold.
      _DirectedRelatedDescriptionColumn = New ModelColumn(Of Object, Boolean)("DirectedRelatedDescription", mt.BACKWARDColumn, New SelectCaseConverter(Of Boolean)(Table("_RELA_LEFTPKEY", "VALUE"), New KeyValuePair(Of ModelColumn, Boolean)(Table("_RELA_RIGHTPKEY", "VALUE"), "False")))
      Columns.Add(_DirectedRelatedDescriptionColumn)

      ' The BACKWARD flag itself, exposed as a Boolean with no converter. False goes in the fourth
      ' argument, the slot that IcoIdx and IcoRev fill with their own defaults below.
      _BackwardColumn = New ModelColumn(Of Boolean, Boolean)("Backward", mt.BACKWARDColumn, Nothing, False)
      Columns.Add(_BackwardColumn)

      ' Icon switch on the relation child. False pairs with VALUE3 (tagged "ICOIDX"), and the
      ' other case is VALUE4 (tagged "ICOREV"). These are the same source columns that IcoIdx and
      ' IcoRev expose without switching.
      _DirectedRelationIconColumn = New ModelColumn(Of Object, Boolean)("DirectedRelationIcon", mt.BACKWARDColumn, New SelectCaseConverter(Of Boolean)(Table("_RELA_RELATION", "VALUE4"), New KeyValuePair(Of ModelColumn, Boolean)(Table("_RELA_RELATION", "VALUE3"), "False")))
      Columns.Add(_DirectedRelationIconColumn)

      ' From here on, each column maps one-to-one to a single child column with no switching, so
      ' both the left and the right side stay visible whatever BACKWARD holds.
      _LeftPkeyColumn = New ModelColumn(Of String, String)("LeftPkey", ctlp.VALUEDBColumn)
      Columns.Add(_LeftPkeyColumn)

      _RightPkeyColumn = New ModelColumn(Of String, String)("RightPkey", ctrp.VALUEDBColumn)
      Columns.Add(_RightPkeyColumn)

      ' Descriptions come from the VALUE column. The row's setters overwrite it with the raw key
      ' each time VALUEDB changes, so right after such a change the description equals the key.
      _LeftDescriptionColumn = New ModelColumn(Of String, String)("LeftDescription", ctlp.VALUEColumn)
      Columns.Add(_LeftDescriptionColumn)

      _RightDescriptionColumn = New ModelColumn(Of String, String)("RightDescription", ctrp.VALUEColumn)
      Columns.Add(_RightDescriptionColumn)

      ' Context keys come from VALUEDB of the right and left context children. The extra VALUE1
      ' and VALUE2 columns of those children are not exposed by this view.
      _RightContextColumn = New ModelColumn(Of String, String)("RightContext", ctrc.VALUEDBColumn)
      Columns.Add(_RightContextColumn)

      _LeftContextColumn = New ModelColumn(Of String, String)("LeftContext", ctlc.VALUEDBColumn)
      Columns.Add(_LeftContextColumn)

      ' Apart from the BACKWARD-based columns, this is the only view column that reads the main
      ' table instead of a child.
      _RelationDescriptionColumn = New ModelColumn(Of String, String)("RelationDescription", mt.BEZEICHNUNGColumn)
      Columns.Add(_RelationDescriptionColumn)

      ' The relation child stores its flags as strings; this one is VALUE5, tagged "EQAL".
      ' StringBooleanConverter presents each flag as a Boolean, and False is passed as the fourth
      ' argument for all five flags.
      _EqualColumn = New ModelColumn(Of Boolean, String)("Equal", ct.VALUE5Column, New StringBooleanConverter, False)
      Columns.Add(_EqualColumn)
      ' Bidirectional flag from VALUE2 of the relation child, tagged "BIDI", converted like Equal.
      _RelationBidirectionalColumn = New ModelColumn(Of Boolean, String)("RelationBidirectional", ct.VALUE2Column, New StringBooleanConverter, False)
      Columns.Add(_RelationBidirectionalColumn)
      ' Flag from VALUE6, tagged "UP".
      _UpColumn = New ModelColumn(Of Boolean, String)("Up", ct.VALUE6Column, New StringBooleanConverter, False)
      Columns.Add(_UpColumn)
      ' Flag from VALUE7, tagged "DOWN".
      _DownColumn = New ModelColumn(Of Boolean, String)("Down", ct.VALUE7Column, New StringBooleanConverter, False)
      Columns.Add(_DownColumn)
      ' Flag from VALUE8, tagged "DIRECT". All five flag source columns are set to Nothing by the
      ' row's _RELA_RELATION setter whenever the relation key changes.
      _DirectedColumn = New ModelColumn(Of Boolean, String)("Directed", ct.VALUE8Column, New StringBooleanConverter, False)
      Columns.Add(_DirectedColumn)
      ' Icon index passed through as a raw string from VALUE3, with no converter. CStr(0) supplies
      ' "0" as the fourth argument, while IcoRev below receives "1" from CStr(1).
      _IcoIdxColumn = New ModelColumn(Of String, String)("IcoIdx", ct.VALUE3Column, Nothing, CStr(0))
      Columns.Add(_IcoIdxColumn)
      ' Reverse icon from VALUE4. Like IcoIdx, its source column is reset to Nothing in the
      ' relation child when the relation key changes.
      _IcoRevColumn = New ModelColumn(Of String, String)("IcoRev", ct.VALUE4Column, Nothing, CStr(1))
      Columns.Add(_IcoRevColumn)
    End Sub


#End Region

#Region " Column Properties "

    ''' <summary>
    ''' Each backing field is assigned only in CreateColumns, so until that method has run the field
    ''' and its read-only property are Nothing. The fields are Protected, so a derived view can also
    ''' replace them.
    ''' </summary>
    Protected _RelationColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The row view reaches every column through these properties after casting its container to
    ''' _RELA_RELAView.
    ''' </summary>
    Public ReadOnly Property RelationColumn() As ModelColumn(Of String, String)
      Get
        Return _RelationColumn
      End Get
    End Property

    ''' <summary>
    ''' Typed (Of Object, Boolean): the source is the Boolean BACKWARD column, and the exposed value
    ''' is an Object because it is taken from whichever child column the converter selects.
    ''' </summary>
    Protected _DirectedRelatedContextColumn As ModelColumn(Of Object, Boolean)
    Public ReadOnly Property DirectedRelatedContextColumn() As ModelColumn(Of Object, Boolean)
      Get
        Return _DirectedRelatedContextColumn
      End Get
    End Property

    ''' <summary>
    ''' Same typing as the context column, since its value likewise comes from one of two child
    ''' VALUEDB columns.
    ''' </summary>
    Protected _DirectedRelatedPkeyColumn As ModelColumn(Of Object, Boolean)
    Public ReadOnly Property DirectedRelatedPkeyColumn() As ModelColumn(Of Object, Boolean)
      Get
        Return _DirectedRelatedPkeyColumn
      End Get
    End Property

    Protected _DirectedRelatedIdColumn As ModelColumn(Of Object, Boolean)
    Public ReadOnly Property DirectedRelatedIdColumn() As ModelColumn(Of Object, Boolean)
      Get
        Return _DirectedRelatedIdColumn
      End Get
    End Property

    ''' <summary>
    ''' The exposed Object comes from VALUE1 or VALUE of the relation child, depending on BACKWARD.
    ''' </summary>
    Protected _DirectedRelationTextColumn As ModelColumn(Of Object, Boolean)
    Public ReadOnly Property DirectedRelationTextColumn() As ModelColumn(Of Object, Boolean)
      Get
        Return _DirectedRelationTextColumn
      End Get
    End Property

    Protected _DirectedRelatedDescriptionColumn As ModelColumn(Of Object, Boolean)
    Public ReadOnly Property DirectedRelatedDescriptionColumn() As ModelColumn(Of Object, Boolean)
      Get
        Return _DirectedRelatedDescriptionColumn
      End Get
    End Property

    ''' <summary>
    ''' Unlike the Directed* columns, Backward is Boolean on both sides, which matches the row
    ''' view's Boolean Backward property.
    ''' </summary>
    Protected _BackwardColumn As ModelColumn(Of Boolean, Boolean)
    Public ReadOnly Property BackwardColumn() As ModelColumn(Of Boolean, Boolean)
      Get
        Return _BackwardColumn
      End Get
    End Property

    ''' <summary>
    ''' Object-typed like the other switched columns; its value comes from VALUE3 or VALUE4.
    ''' </summary>
    Protected _DirectedRelationIconColumn As ModelColumn(Of Object, Boolean)
    Public ReadOnly Property DirectedRelationIconColumn() As ModelColumn(Of Object, Boolean)
      Get
        Return _DirectedRelationIconColumn
      End Get
    End Property

    ''' <summary>
    ''' String on both sides. The row view's LeftPkey property reads and writes through this column.
    ''' </summary>
    Protected _LeftPkeyColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LeftPkeyColumn() As ModelColumn(Of String, String)
      Get
        Return _LeftPkeyColumn
      End Get
    End Property

    Protected _RightPkeyColumn As ModelColumn(Of String, String)
    Public ReadOnly Property RightPkeyColumn() As ModelColumn(Of String, String)
      Get
        Return _RightPkeyColumn
      End Get
    End Property

    ''' <summary>
    ''' String on both sides, backed by the VALUE mirror of the left primary-key child.
    ''' </summary>
    Protected _LeftDescriptionColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LeftDescriptionColumn() As ModelColumn(Of String, String)
      Get
        Return _LeftDescriptionColumn
      End Get
    End Property

    Protected _RightDescriptionColumn As ModelColumn(Of String, String)
    Public ReadOnly Property RightDescriptionColumn() As ModelColumn(Of String, String)
      Get
        Return _RightDescriptionColumn
      End Get
    End Property

    ''' <summary>
    ''' String on both sides, backed by VALUEDB of the right context child.
    ''' </summary>
    Protected _RightContextColumn As ModelColumn(Of String, String)
    Public ReadOnly Property RightContextColumn() As ModelColumn(Of String, String)
      Get
        Return _RightContextColumn
      End Get
    End Property

    Protected _LeftContextColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LeftContextColumn() As ModelColumn(Of String, String)
      Get
        Return _LeftContextColumn
      End Get
    End Property

    ''' <summary>
    ''' Backed by BEZEICHNUNG of the main table itself.
    ''' </summary>
    Protected _RelationDescriptionColumn As ModelColumn(Of String, String)
    Public ReadOnly Property RelationDescriptionColumn() As ModelColumn(Of String, String)
      Get
        Return _RelationDescriptionColumn
      End Get
    End Property

    ''' <summary>
    ''' (Of Boolean, String): the view exposes a Boolean while the source is a string, which is why
    ''' Equal and the other four flags need StringBooleanConverter.
    ''' </summary>
    Protected _EqualColumn As ModelColumn(Of Boolean, String)
    Public ReadOnly Property EqualColumn() As ModelColumn(Of Boolean, String)
      Get
        Return _EqualColumn
      End Get
    End Property

    Protected _RelationBidirectionalColumn As ModelColumn(Of Boolean, String)
    Public ReadOnly Property RelationBidirectionalColumn() As ModelColumn(Of Boolean, String)
      Get
        Return _RelationBidirectionalColumn
      End Get
    End Property

    Protected _UpColumn As ModelColumn(Of Boolean, String)
    Public ReadOnly Property UpColumn() As ModelColumn(Of Boolean, String)
      Get
        Return _UpColumn
      End Get
    End Property

    Protected _DownColumn As ModelColumn(Of Boolean, String)
    Public ReadOnly Property DownColumn() As ModelColumn(Of Boolean, String)
      Get
        Return _DownColumn
      End Get
    End Property

    Protected _DirectedColumn As ModelColumn(Of Boolean, String)
    Public ReadOnly Property DirectedColumn() As ModelColumn(Of Boolean, String)
      Get
        Return _DirectedColumn
      End Get
    End Property

    ''' <summary>
    ''' String on both sides: the icon columns pass through without conversion, unlike the switched
    ''' DirectedRelationIcon column.
    ''' </summary>
    Protected _IcoIdxColumn As ModelColumn(Of String, String)
    Public ReadOnly Property IcoIdxColumn() As ModelColumn(Of String, String)
      Get
        Return _IcoIdxColumn
      End Get
    End Property

    Protected _IcoRevColumn As ModelColumn(Of String, String)
    Public ReadOnly Property IcoRevColumn() As ModelColumn(Of String, String)
      Get
        Return _IcoRevColumn
      End Get
    End Property

#End Region

#Region " View Rows "

    ''' <summary>
    ''' Row factory: each row the base view produces is wrapped in _RELA_RELARowView, so that row
    ''' view's typed properties can cast their container back to this view.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New _RELA_RELARowView(Me, innerRow)
    End Function

    ''' <summary>
    ''' Reports _RELA_RELARowView, the class that NewRow above instantiates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(_RELA_RELARowView)
      End Get
    End Property

#End Region

  End Class


  Partial Public Class _RELA_RELAView

    ''' <summary>
    ''' Main table of the model. Its public constructor also creates the seven child tables and
    ''' links each one from PKEY to the child's REFPKEY. Its nested row class reads and writes those
    ''' children through the parent's PKEY.
    ''' </summary>
    Public Class _RELA_RELATable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The columns are ReadOnly fields set in each constructor, so every table instance, clones
      ''' included, owns its own ModelColumn objects. PKEY is the only column flagged IsPKey.
      ''' </summary>
      Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
      Public ReadOnly BEZEICHNUNGColumn As Generic.ModelColumn(Of String)
      Public ReadOnly BACKWARDColumn As Generic.ModelColumn(Of Boolean)
      Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)

      ''' <summary>
      ''' Parameterless constructor, used by Clone through InitClone. It adds the four columns and
      ''' calls InitClass, but it creates no child tables and no relations.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_RELA")
        PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        BEZEICHNUNGColumn = New Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        BACKWARDColumn = New Generic.ModelColumn(Of Boolean)("BACKWARD", Nothing)
        REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        ' Add columns
        AddColumns()
        ' InitClass is called only after AddColumns, so the column container is complete when it
        ' runs.
        InitClass()
      End Sub

      Public Sub New(ByVal parentTable As TODOView.TODOTable)
        MyBase.New("_RELA_RELA", parentTable)

        PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        BEZEICHNUNGColumn = New Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        BACKWARDColumn = New Generic.ModelColumn(Of Boolean)("BACKWARD", Nothing)
        REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        ' Add columns
        AddColumns()

        ' Must come before the CreateRelation calls, because the child REFPKEY columns they name
        ' cannot be resolved until the children exist.
        CreateChildTables()

        ' Add parent column
        CreateRelation("RELA_USERDATZUIDBER", Me.Columns("PKEY"), Me("_RELA_USERDATZUIDBER", "REFPKEY") _
, True)
        ' Each relation runs from this table's PKEY to the REFPKEY of one child, and all seven
        ' pass True as the last argument. The relation names are the child table names without the
        ' leading underscore.
        CreateRelation("RELA_USERDATAENIDBER", Me.Columns("PKEY"), Me("_RELA_USERDATAENIDBER", "REFPKEY") _
, True)
        CreateRelation("RELA_LEFTCONTEXT", Me.Columns("PKEY"), Me("_RELA_LEFTCONTEXT", "REFPKEY") _
, True)
        CreateRelation("RELA_LEFTPKEY", Me.Columns("PKEY"), Me("_RELA_LEFTPKEY", "REFPKEY") _
, True)
        CreateRelation("RELA_RIGHTCONTEXT", Me.Columns("PKEY"), Me("_RELA_RIGHTCONTEXT", "REFPKEY") _
, True)
        CreateRelation("RELA_RIGHTPKEY", Me.Columns("PKEY"), Me("_RELA_RIGHTPKEY", "REFPKEY") _
, True)
        CreateRelation("RELA_RELATION", Me.Columns("PKEY"), Me("_RELA_RELATION", "REFPKEY") _
, True)
        ' Init class
        InitClass()
      End Sub

      ''' <summary>
      ''' Returns a new table built with the protected constructor and finished by InitClone; the
      ''' copy has its own column objects.
      ''' </summary>
      Public Overrides Function Clone() As ModelTable
        Return InitClone(New _RELA_RELATable)
      End Function

      ' Function Add Columns to internal container
      Protected Sub AddColumns()
        ' These are the same four fields that both constructors create, added in this fixed order.
        Columns.Add(PKEYColumn)
        Columns.Add(BEZEICHNUNGColumn)
        Columns.Add(BACKWARDColumn)
        Columns.Add(REFPKEYColumn)

      End Sub

      ''' <summary>
      ''' Overridable, so a derived table can change which children are built. Each child is
      ''' constructed with Me as its parent, and the locals are never used again. The relations and
      ''' the row's child accessors find these tables by name, so the child constructors must attach
      ''' them to this table themselves.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        ' Create child table _RELA_USERDATZUIDBER
        Dim _RELA_USERDATZUIDBERTable As _RELA_USERDATZUIDBERTable = New _RELA_USERDATZUIDBERTable(Me)

        ' Create child table _RELA_USERDATAENIDBER
        Dim _RELA_USERDATAENIDBERTable As _RELA_USERDATAENIDBERTable = New _RELA_USERDATAENIDBERTable(Me)

        ' Create child table _RELA_LEFTCONTEXT
        Dim _RELA_LEFTCONTEXTTable As _RELA_LEFTCONTEXTTable = New _RELA_LEFTCONTEXTTable(Me)

        ' Create child table _RELA_LEFTPKEY
        Dim _RELA_LEFTPKEYTable As _RELA_LEFTPKEYTable = New _RELA_LEFTPKEYTable(Me)

        ' Create child table _RELA_RIGHTCONTEXT
        Dim _RELA_RIGHTCONTEXTTable As _RELA_RIGHTCONTEXTTable = New _RELA_RIGHTCONTEXTTable(Me)

        ' Create child table _RELA_RIGHTPKEY
        Dim _RELA_RIGHTPKEYTable As _RELA_RIGHTPKEYTable = New _RELA_RIGHTPKEYTable(Me)

        ' Create child table _RELA_RELATION
        Dim _RELA_RELATIONTable As _RELA_RELATIONTable = New _RELA_RELATIONTable(Me)

      End Sub

#Region "Create View"

      ''' <summary>
      ''' Chooses the view constructor from the runtime type of parentRow. Nothing yields a root
      ''' view over this table, the four known parent types get a child view under parentRelation,
      ''' and any other type falls through to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        ' A root view never uses parentRelation, even when one is supplied.
        If parentRow Is Nothing Then
          Return New _RELA_RELAView(Me)
        ElseIf TypeOf parentRow Is TODOView.TODORowView Then
          Return New _RELA_RELAView(DirectCast(parentRow, TODOView.TODORowView), parentRelation)
        ElseIf TypeOf parentRow Is TODOView.TODOTable.TODORow Then
          Return New _RELA_RELAView(DirectCast(parentRow, TODOView.TODOTable.TODORow), parentRelation)
        ElseIf TypeOf parentRow Is _RELA_RELARowView Then
          Return New _RELA_RELAView(DirectCast(parentRow, _RELA_RELARowView), parentRelation)
        ElseIf TypeOf parentRow Is _RELA_RELATable._RELA_RELARow Then
          Return New _RELA_RELAView(DirectCast(parentRow, _RELA_RELATable._RELA_RELARow), parentRelation)
        Else
          ' Parent rows of any type not tested above are handled by the base class instead of a
          ' typed _RELA_RELAView.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ' Protected inline function to init a new row
      Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
        ' Seeds the primary-key column with the row's RowIdentifier, so a row already has a key
        ' when NewRow returns. The row class's child accessors then set PKEY of each new child
        ' explicitly to a GUID.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

#End Region

#Region " NewRow Functions "

      ''' <summary>
      ''' Every new row passes through InitRow before the caller sees it. Neither NewRow nor InitRow
      ''' adds the row to the table; the child accessors call AddRow for that step separately.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New _RELA_RELARow(Me))
      End Function

#End Region

#Region " RowType Functions "

      ''' <summary>
      ''' Matches the row class that NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(_RELA_RELARow)
        End Get
      End Property


      ''' <summary>
      ''' The main table reports ONDEMAND, while each of its child tables reports DIRECT.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ONDEMAND
        End Get
      End Property

#End Region

      ''' <summary>
      ''' Typed row of the main table. Besides its four plain columns, it offers three members per
      ''' child table: a _Row accessor that finds or creates the child row, a value property over
      ''' the child's VALUEDB, and a _DESC property over its VALUE.
      ''' </summary>
      Public Class _RELA_RELARow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As _RELA_RELATable)
          MyBase.New(table)
        End Sub

#Region " Simple Column Access "
        ''' <summary>
        ''' Every accessor casts _container to _RELA_RELATable and uses that table's column field,
        ''' so the row must belong to an instance of this table class or the cast throws
        ''' InvalidCastException.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RELATable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RELATable).PKEYColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' Backs the view's RelationDescription column.
        ''' </summary>
        Public Property BEZEICHNUNG() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RELATable).BEZEICHNUNGColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RELATable).BEZEICHNUNGColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' The Boolean that the view's Directed* columns use to choose between the left and the
        ''' right child values.
        ''' </summary>
        Public Property BACKWARD() As Boolean
          Get
            Return Me.Get(DirectCast(_container, _RELA_RELATable).BACKWARDColumn)
          End Get
          Set(ByVal value As Boolean)
            Me.Set(DirectCast(_container, _RELA_RELATable).BACKWARDColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' Holds a key pointing upward. This table's relations to its own children run from PKEY,
        ''' not from this column.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RELATable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RELATable).REFPKEYColumn, value)
          End Set
        End Property

#End Region

#Region " Child Access _RELA_USERDATZUIDBER"

        ''' <summary>
        ''' Get-or-create: looks up child rows whose REFPKEY equals this row's PKEY through an index
        ''' on REFPKEY. If any exist, the first is returned. Otherwise a new child row is created,
        ''' keyed by a fresh GUID, linked to this row and added to the child table. Reading this
        ''' property, or any value or _DESC property built on it, can therefore add a row.
        ''' </summary>
        Public ReadOnly Property _RELA_USERDATZUIDBER_Row() As _RELA_USERDATZUIDBERTable._RELA_USERDATZUIDBERRow
          Get
            ' Finds the child table by name; the result is converted implicitly to the typed child
            ' table.
            Dim crz As _RELA_USERDATZUIDBERTable = GetSafeChildTableProperties("_RELA_USERDATZUIDBER")
            ' The index is requested on every access with REFPKEY as its single key column.
            ' Rows(PKEY) returns every child row that carries this parent's key.
            Dim rows As Collections.ModelRowCollection = crz.IndexContainer.GetIndex({crz.REFPKEYColumn}).Rows(PKEY)
            ' Count is an Integer used as a condition, so any non-zero count counts as True. With
            ' two or more matches only the first is ever used; with none, execution continues and
            ' creates a row.
            If rows.Count Then Return rows(0)

            Dim result As _RELA_USERDATZUIDBERTable._RELA_USERDATZUIDBERRow = crz.NewRow
            ' The "N" format gives 32 hexadecimal digits without hyphens. It is set after NewRow,
            ' whose InitRow has already filled the primary-key column with RowIdentifier.
            result.PKEY = System.Guid.NewGuid.ToString("N")
            ' Links the child back to this row. If this row's PKEY changes later, the existing
            ' child no longer matches the lookup, and the next access creates another child.
            result.REFPKEY = PKEY
            ' Adding the row is what lets the next lookup find it instead of creating a second
            ' child.
            crz.AddRow(result)

            Return result

          End Get
        End Property


        ''' <summary>
        ''' Stored value of this child: the getter returns VALUEDB of the child row, creating that
        ''' row first if none exists.
        ''' </summary>
        Public Property _RELA_USERDATZUIDBER() As String
          Get
            Return _RELA_USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With _RELA_USERDATZUIDBER_Row
              ' Writes only when Compare.String reports a difference, so assigning the current
              ' value leaves both VALUEDB and VALUE untouched. On a change, VALUE is overwritten
              ' with the raw value, which discards any description held for the old key.
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                ' Set new value
                .VALUEDB = value
                ' Reset mirror
                .VALUE = value
              End If
            End With
          End Set
        End Property


        ''' <summary>
        ''' Returns VALUE. Right after a change through the setter above, VALUE equals the stored
        ''' value until something else writes to it.
        ''' </summary>
        Public ReadOnly Property _RELA_USERDATZUIDBER_DESC() As String
          Get
            Return _RELA_USERDATZUIDBER_Row.VALUE
          End Get
        End Property


#End Region

#Region " Child Access _RELA_USERDATAENIDBER"

        ''' <summary>
        ''' Same get-or-create pattern as _RELA_USERDATZUIDBER_Row, applied to the second user-data
        ''' child; the first access on a fresh parent row adds the child.
        ''' </summary>
        Public ReadOnly Property _RELA_USERDATAENIDBER_Row() As _RELA_USERDATAENIDBERTable._RELA_USERDATAENIDBERRow
          Get
            Dim crz As _RELA_USERDATAENIDBERTable = GetSafeChildTableProperties("_RELA_USERDATAENIDBER")
            Dim rows As Collections.ModelRowCollection = crz.IndexContainer.GetIndex({crz.REFPKEYColumn}).Rows(PKEY)
            If rows.Count Then Return rows(0)

            Dim result As _RELA_USERDATAENIDBERTable._RELA_USERDATAENIDBERRow = crz.NewRow
            result.PKEY = System.Guid.NewGuid.ToString("N")
            result.REFPKEY = PKEY
            crz.AddRow(result)

            Return result

          End Get
        End Property


        ''' <summary>
        ''' Keeps VALUEDB and its VALUE mirror in step and writes nothing when the value is
        ''' unchanged. The child's ID, IDDB and related columns are never touched here.
        ''' </summary>
        Public Property _RELA_USERDATAENIDBER() As String
          Get
            Return _RELA_USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With _RELA_USERDATAENIDBER_Row
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                ' Set new value
                .VALUEDB = value
                ' Reset mirror
                .VALUE = value
              End If
            End With
          End Set
        End Property


        ''' <summary>
        ''' Mirror of VALUE for the second user-data child; the view exposes no column for it.
        ''' </summary>
        Public ReadOnly Property _RELA_USERDATAENIDBER_DESC() As String
          Get
            Return _RELA_USERDATAENIDBER_Row.VALUE
          End Get
        End Property


#End Region

#Region " Child Access _RELA_LEFTCONTEXT"

        ''' <summary>
        ''' Get-or-create for the left context child. This is the row whose VALUE1 and VALUE2 the
        ''' setter below clears.
        ''' </summary>
        Public ReadOnly Property _RELA_LEFTCONTEXT_Row() As _RELA_LEFTCONTEXTTable._RELA_LEFTCONTEXTRow
          Get
            Dim crz As _RELA_LEFTCONTEXTTable = GetSafeChildTableProperties("_RELA_LEFTCONTEXT")
            Dim rows As Collections.ModelRowCollection = crz.IndexContainer.GetIndex({crz.REFPKEYColumn}).Rows(PKEY)
            If rows.Count Then Return rows(0)

            Dim result As _RELA_LEFTCONTEXTTable._RELA_LEFTCONTEXTRow = crz.NewRow
            result.PKEY = System.Guid.NewGuid.ToString("N")
            result.REFPKEY = PKEY
            crz.AddRow(result)

            Return result

          End Get
        End Property


        ''' <summary>
        ''' For example, with VALUEDB "A", assigning "A" changes nothing. Assigning "B" sets VALUEDB
        ''' and VALUE to "B" and sets VALUE1 and VALUE2 to Nothing.
        ''' </summary>
        Public Property _RELA_LEFTCONTEXT() As String
          Get
            Return _RELA_LEFTCONTEXT_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With _RELA_LEFTCONTEXT_Row
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                ' Set new value
                .VALUEDB = value
                ' Reset mirror
                .VALUE = value
                ' A new context key clears VALUE1 ("GALBETO") and VALUE2 ("QMODE"), so neither keeps
                ' a value set for the previous key.
                .VALUE1 = Nothing
                .VALUE2 = Nothing
              End If
            End With
          End Set
        End Property


        ''' <summary>
        ''' Description of the left context, read from the same child row that the setter above
        ''' maintains.
        ''' </summary>
        Public ReadOnly Property _RELA_LEFTCONTEXT_DESC() As String
          Get
            Return _RELA_LEFTCONTEXT_Row.VALUE
          End Get
        End Property


#End Region

#Region " Child Access _RELA_LEFTPKEY"

        ''' <summary>
        ''' Get-or-create for the left primary-key child. The view reads this table's VALUEDB and
        ''' VALUE directly through its LeftPkey and LeftDescription columns.
        ''' </summary>
        Public ReadOnly Property _RELA_LEFTPKEY_Row() As _RELA_LEFTPKEYTable._RELA_LEFTPKEYRow
          Get
            Dim crz As _RELA_LEFTPKEYTable = GetSafeChildTableProperties("_RELA_LEFTPKEY")
            Dim rows As Collections.ModelRowCollection = crz.IndexContainer.GetIndex({crz.REFPKEYColumn}).Rows(PKEY)
            If rows.Count Then Return rows(0)

            Dim result As _RELA_LEFTPKEYTable._RELA_LEFTPKEYRow = crz.NewRow
            result.PKEY = System.Guid.NewGuid.ToString("N")
            result.REFPKEY = PKEY
            crz.AddRow(result)

            Return result

          End Get
        End Property


        ''' <summary>
        ''' Only VALUEDB and VALUE change here, because the primary-key children have no tagged
        ''' extra columns to reset.
        ''' </summary>
        Public Property _RELA_LEFTPKEY() As String
          Get
            Return _RELA_LEFTPKEY_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With _RELA_LEFTPKEY_Row
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                ' Set new value
                .VALUEDB = value
                ' Reset mirror
                .VALUE = value
              End If
            End With
          End Set
        End Property


        ''' <summary>
        ''' The view's LeftDescription column reads this same VALUE column.
        ''' </summary>
        Public ReadOnly Property _RELA_LEFTPKEY_DESC() As String
          Get
            Return _RELA_LEFTPKEY_Row.VALUE
          End Get
        End Property


#End Region

#Region " Child Access _RELA_RIGHTCONTEXT"

        ''' <summary>
        ''' Get-or-create for the right context child, following the same lookup on REFPKEY and the
        ''' same GUID keying as the other accessors.
        ''' </summary>
        Public ReadOnly Property _RELA_RIGHTCONTEXT_Row() As _RELA_RIGHTCONTEXTTable._RELA_RIGHTCONTEXTRow
          Get
            Dim crz As _RELA_RIGHTCONTEXTTable = GetSafeChildTableProperties("_RELA_RIGHTCONTEXT")
            Dim rows As Collections.ModelRowCollection = crz.IndexContainer.GetIndex({crz.REFPKEYColumn}).Rows(PKEY)
            If rows.Count Then Return rows(0)

            Dim result As _RELA_RIGHTCONTEXTTable._RELA_RIGHTCONTEXTRow = crz.NewRow
            result.PKEY = System.Guid.NewGuid.ToString("N")
            result.REFPKEY = PKEY
            crz.AddRow(result)

            Return result

          End Get
        End Property


        ''' <summary>
        ''' Like the left context setter, this one clears VALUE1 and VALUE2 only when the key
        ''' actually changes.
        ''' </summary>
        Public Property _RELA_RIGHTCONTEXT() As String
          Get
            Return _RELA_RIGHTCONTEXT_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With _RELA_RIGHTCONTEXT_Row
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                ' Set new value
                .VALUEDB = value
                ' Reset mirror
                .VALUE = value
                ' Same reset as for the left context: VALUE1 ("GALBETO") and VALUE2 ("QMODE") are
                ' cleared when the right context key changes.
                .VALUE1 = Nothing
                .VALUE2 = Nothing
              End If
            End With
          End Set
        End Property


        ''' <summary>
        ''' Description of the right context; an access through this property may create the child
        ''' row.
        ''' </summary>
        Public ReadOnly Property _RELA_RIGHTCONTEXT_DESC() As String
          Get
            Return _RELA_RIGHTCONTEXT_Row.VALUE
          End Get
        End Property


#End Region

#Region " Child Access _RELA_RIGHTPKEY"

        ''' <summary>
        ''' Get-or-create for the right primary-key child, which is the side the view's Directed*
        ''' Pkey columns pair with BACKWARD = False.
        ''' </summary>
        Public ReadOnly Property _RELA_RIGHTPKEY_Row() As _RELA_RIGHTPKEYTable._RELA_RIGHTPKEYRow
          Get
            Dim crz As _RELA_RIGHTPKEYTable = GetSafeChildTableProperties("_RELA_RIGHTPKEY")
            Dim rows As Collections.ModelRowCollection = crz.IndexContainer.GetIndex({crz.REFPKEYColumn}).Rows(PKEY)
            If rows.Count Then Return rows(0)

            Dim result As _RELA_RIGHTPKEYTable._RELA_RIGHTPKEYRow = crz.NewRow
            result.PKEY = System.Guid.NewGuid.ToString("N")
            result.REFPKEY = PKEY
            crz.AddRow(result)

            Return result

          End Get
        End Property


        ''' <summary>
        ''' A change replaces VALUEDB and resets VALUE to the same text; no other column of the
        ''' child is touched.
        ''' </summary>
        Public Property _RELA_RIGHTPKEY() As String
          Get
            Return _RELA_RIGHTPKEY_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With _RELA_RIGHTPKEY_Row
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                ' Set new value
                .VALUEDB = value
                ' Reset mirror
                .VALUE = value
              End If
            End With
          End Set
        End Property


        ''' <summary>
        ''' The view's RightDescription column reads this same VALUE column.
        ''' </summary>
        Public ReadOnly Property _RELA_RIGHTPKEY_DESC() As String
          Get
            Return _RELA_RIGHTPKEY_Row.VALUE
          End Get
        End Property


#End Region

#Region " Child Access _RELA_RELATION"

        ''' <summary>
        ''' Get-or-create for the relation child, the only child whose tagged columns feed the
        ''' view's flag and icon columns.
        ''' </summary>
        Public ReadOnly Property _RELA_RELATION_Row() As _RELA_RELATIONTable._RELA_RELATIONRow
          Get
            Dim crz As _RELA_RELATIONTable = GetSafeChildTableProperties("_RELA_RELATION")
            Dim rows As Collections.ModelRowCollection = crz.IndexContainer.GetIndex({crz.REFPKEYColumn}).Rows(PKEY)
            If rows.Count Then Return rows(0)

            Dim result As _RELA_RELATIONTable._RELA_RELATIONRow = crz.NewRow
            result.PKEY = System.Guid.NewGuid.ToString("N")
            result.REFPKEY = PKEY
            crz.AddRow(result)

            Return result

          End Get
        End Property


        ''' <summary>
        ''' Stored relation key, read by the view's Relation column. A change also invalidates every
        ''' column that depends on the chosen relation.
        ''' </summary>
        Public Property _RELA_RELATION() As String
          Get
            Return _RELA_RELATION_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With _RELA_RELATION_Row
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                ' Set new value
                .VALUEDB = value
                ' Reset mirror
                .VALUE = value
                ' Clears all eight tagged columns, so the flags, icons and backward text that the
                ' view derives from them no longer reflect the previous relation.
                .VALUE1 = Nothing
                .VALUE2 = Nothing
                .VALUE3 = Nothing
                .VALUE4 = Nothing
                .VALUE5 = Nothing
                .VALUE6 = Nothing
                .VALUE7 = Nothing
                .VALUE8 = Nothing
              End If
            End With
          End Set
        End Property


        ''' <summary>
        ''' Mirror of the relation key; the view's DirectedRelationText column selects this VALUE
        ''' when BACKWARD is False.
        ''' </summary>
        Public ReadOnly Property _RELA_RELATION_DESC() As String
          Get
            Return _RELA_RELATION_Row.VALUE
          End Get
        End Property


#End Region

      End Class

    End Class

    ''' <summary>
    ''' Child table holding the relation key together with eight tagged attribute columns, all
    ''' stored as strings.
    ''' </summary>
    Public Class _RELA_RELATIONTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
      ''' <summary>
      ''' VALUE1 to VALUE8 are strings even where the view treats them as Booleans or as icon
      ''' values.
      ''' </summary>
      Public ReadOnly VALUE1Column As Generic.ModelColumn(Of String)
      Public ReadOnly VALUE2Column As Generic.ModelColumn(Of String)
      Public ReadOnly VALUE3Column As Generic.ModelColumn(Of String)
      Public ReadOnly VALUE4Column As Generic.ModelColumn(Of String)
      Public ReadOnly VALUE5Column As Generic.ModelColumn(Of String)
      Public ReadOnly VALUE6Column As Generic.ModelColumn(Of String)
      Public ReadOnly VALUE7Column As Generic.ModelColumn(Of String)
      Public ReadOnly VALUE8Column As Generic.ModelColumn(Of String)

      ''' <summary>
      ''' Parameterless constructor used by Clone; it builds the same sixteen columns as the
      ''' parent-taking constructor.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_RELATION")
        PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New Generic.ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New Generic.ModelColumn(Of String)("VALUE2", Nothing)
        VALUE3Column = New Generic.ModelColumn(Of String)("VALUE3", Nothing)
        VALUE4Column = New Generic.ModelColumn(Of String)("VALUE4", Nothing)
        VALUE5Column = New Generic.ModelColumn(Of String)("VALUE5", Nothing)
        VALUE6Column = New Generic.ModelColumn(Of String)("VALUE6", Nothing)
        VALUE7Column = New Generic.ModelColumn(Of String)("VALUE7", Nothing)
        VALUE8Column = New Generic.ModelColumn(Of String)("VALUE8", Nothing)
        ' Add columns
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructed by the main table's CreateChildTables. It creates no children of its own and
      ''' no relations.
      ''' </summary>
      Public Sub New(ByVal parentTable As _RELA_RELATable)
        MyBase.New("_RELA_RELATION", parentTable)

        PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New Generic.ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New Generic.ModelColumn(Of String)("VALUE2", Nothing)
        VALUE3Column = New Generic.ModelColumn(Of String)("VALUE3", Nothing)
        VALUE4Column = New Generic.ModelColumn(Of String)("VALUE4", Nothing)
        VALUE5Column = New Generic.ModelColumn(Of String)("VALUE5", Nothing)
        VALUE6Column = New Generic.ModelColumn(Of String)("VALUE6", Nothing)
        VALUE7Column = New Generic.ModelColumn(Of String)("VALUE7", Nothing)
        VALUE8Column = New Generic.ModelColumn(Of String)("VALUE8", Nothing)
        ' Add columns
        AddColumns()

        ' Init class
        InitClass()
      End Sub

      ''' <summary>
      ''' Returns a copy built with the protected constructor and finished by InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ModelTable
        Return InitClone(New _RELA_RELATIONTable)
      End Function

      ' Function Add Columns to internal container
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
        Columns.Add(VALUE1Column)
        ' Each tagged column is added before its ColFunction extended property is set. The view
        ' reads VALUE1 as backward text, VALUE2 and VALUE5 to VALUE8 as flags, and VALUE3 and
        ' VALUE4 as icon values.
        VALUE1Column.ExtendedProperties("ColFunction") = "DESCBW"
        Columns.Add(VALUE2Column)
        VALUE2Column.ExtendedProperties("ColFunction") = "BIDI"
        Columns.Add(VALUE3Column)
        VALUE3Column.ExtendedProperties("ColFunction") = "ICOIDX"
        Columns.Add(VALUE4Column)
        VALUE4Column.ExtendedProperties("ColFunction") = "ICOREV"
        Columns.Add(VALUE5Column)
        VALUE5Column.ExtendedProperties("ColFunction") = "EQAL"
        Columns.Add(VALUE6Column)
        VALUE6Column.ExtendedProperties("ColFunction") = "UP"
        Columns.Add(VALUE7Column)
        VALUE7Column.ExtendedProperties("ColFunction") = "DOWN"
        Columns.Add(VALUE8Column)
        VALUE8Column.ExtendedProperties("ColFunction") = "DIRECT"
      End Sub

#Region "Create View"


      ' Protected inline function to init a new row
      Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
        ' Seeds the primary key from RowIdentifier; the parent row's accessor then overwrites PKEY
        ' with a GUID.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

#End Region

#Region " NewRow Functions "

      ''' <summary>
      ''' Creates and initializes a relation row without adding it. The parent accessor adds the row
      ''' after setting PKEY and REFPKEY.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New _RELA_RELATIONRow(Me))
      End Function

#End Region

#Region " RowType Functions "

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(_RELA_RELATIONRow)
        End Get
      End Property


      ''' <summary>
      ''' DIRECT, like every other child table in this model.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.DIRECT
        End Get
      End Property

#End Region

      ''' <summary>
      ''' Typed row of the relation child. Every property casts _container to _RELA_RELATIONTable,
      ''' so the row must belong to that table.
      ''' </summary>
      Public Class _RELA_RELATIONRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As _RELA_RELATIONTable)
          MyBase.New(table)
        End Sub

#Region " Simple Column Access "
        Public Property PKEY() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RELATIONTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RELATIONTable).PKEYColumn, value)
          End Set
        End Property


        Public Property REFPKEY() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RELATIONTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RELATIONTable).REFPKEYColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' IDX is the only Integer column; every other column of this row is a string.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.Get(DirectCast(_container, _RELA_RELATIONTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(DirectCast(_container, _RELA_RELATIONTable).IDXColumn, value)
          End Set
        End Property


        Public Property VALUE() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RELATIONTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RELATIONTable).VALUEColumn, value)
          End Set
        End Property


        Public Property VALUEFIC() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RELATIONTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RELATIONTable).VALUEFICColumn, value)
          End Set
        End Property


        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RELATIONTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RELATIONTable).VALUEQMODEColumn, value)
          End Set
        End Property


        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RELATIONTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RELATIONTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' The stored relation key, which the parent's _RELA_RELATION setter compares before
        ''' writing.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RELATIONTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RELATIONTable).VALUEDBColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' Tagged "DESCBW"; the view's DirectedRelationText returns it as the alternative to VALUE.
        ''' </summary>
        Public Property VALUE1() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RELATIONTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RELATIONTable).VALUE1Column, value)
          End Set
        End Property


        ''' <summary>
        ''' Tagged "BIDI"; read as a string and shown as a Boolean by the view.
        ''' </summary>
        Public Property VALUE2() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RELATIONTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RELATIONTable).VALUE2Column, value)
          End Set
        End Property


        ''' <summary>
        ''' Tagged "ICOIDX"; a source for both IcoIdx and DirectedRelationIcon.
        ''' </summary>
        Public Property VALUE3() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RELATIONTable).VALUE3Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RELATIONTable).VALUE3Column, value)
          End Set
        End Property


        ''' <summary>
        ''' Tagged "ICOREV"; a source for both IcoRev and DirectedRelationIcon.
        ''' </summary>
        Public Property VALUE4() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RELATIONTable).VALUE4Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RELATIONTable).VALUE4Column, value)
          End Set
        End Property


        Public Property VALUE5() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RELATIONTable).VALUE5Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RELATIONTable).VALUE5Column, value)
          End Set
        End Property


        Public Property VALUE6() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RELATIONTable).VALUE6Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RELATIONTable).VALUE6Column, value)
          End Set
        End Property


        Public Property VALUE7() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RELATIONTable).VALUE7Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RELATIONTable).VALUE7Column, value)
          End Set
        End Property


        Public Property VALUE8() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RELATIONTable).VALUE8Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RELATIONTable).VALUE8Column, value)
          End Set
        End Property

#End Region

      End Class

    End Class

    ''' <summary>
    ''' Child table for the left primary key: eight columns and no tagged extras.
    ''' </summary>
    Public Class _RELA_LEFTPKEYTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)

      ''' <summary>
      ''' Parameterless constructor used only by Clone through InitClone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_LEFTPKEY")
        PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        ' Add columns
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructed by the main table's CreateChildTables; the relation RELA_LEFTPKEY then links
      ''' its REFPKEY to the parent's PKEY.
      ''' </summary>
      Public Sub New(ByVal parentTable As _RELA_RELATable)
        MyBase.New("_RELA_LEFTPKEY", parentTable)

        PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        ' Add columns
        AddColumns()

        ' Init class
        InitClass()
      End Sub

      ''' <summary>
      ''' Copy built with the protected constructor and finished by InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ModelTable
        Return InitClone(New _RELA_LEFTPKEYTable)
      End Function

      ' Function Add Columns to internal container
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

#Region "Create View"


      ' Protected inline function to init a new row
      Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
        ' Sets the primary key from RowIdentifier before the parent accessor assigns a GUID to
        ' PKEY.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

#End Region

#Region " NewRow Functions "

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New _RELA_LEFTPKEYRow(Me))
      End Function

#End Region

#Region " RowType Functions "

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(_RELA_LEFTPKEYRow)
        End Get
      End Property


      ''' <summary>
      ''' DIRECT, like every other child table in this model.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.DIRECT
        End Get
      End Property

#End Region

      ''' <summary>
      ''' Typed row of the left primary-key child, read by the parent's _RELA_LEFTPKEY properties.
      ''' </summary>
      Public Class _RELA_LEFTPKEYRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As _RELA_LEFTPKEYTable)
          MyBase.New(table)
        End Sub

#Region " Simple Column Access "
        Public Property PKEY() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_LEFTPKEYTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_LEFTPKEYTable).PKEYColumn, value)
          End Set
        End Property


        Public Property REFPKEY() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_LEFTPKEYTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_LEFTPKEYTable).REFPKEYColumn, value)
          End Set
        End Property


        Public Property IDX() As Integer
          Get
            Return Me.Get(DirectCast(_container, _RELA_LEFTPKEYTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(DirectCast(_container, _RELA_LEFTPKEYTable).IDXColumn, value)
          End Set
        End Property


        Public Property VALUE() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_LEFTPKEYTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_LEFTPKEYTable).VALUEColumn, value)
          End Set
        End Property


        Public Property VALUEFIC() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_LEFTPKEYTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_LEFTPKEYTable).VALUEFICColumn, value)
          End Set
        End Property


        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_LEFTPKEYTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_LEFTPKEYTable).VALUEQMODEColumn, value)
          End Set
        End Property


        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_LEFTPKEYTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_LEFTPKEYTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' Backs the view's LeftPkey column and one case of the Directed* Pkey and Id switches.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_LEFTPKEYTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_LEFTPKEYTable).VALUEDBColumn, value)
          End Set
        End Property

#End Region

      End Class

    End Class

    ''' <summary>
    ''' Child table for the right primary key, with the same eight columns as the left one.
    ''' </summary>
    Public Class _RELA_RIGHTPKEYTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)

      Protected Sub New()
        MyBase.New("_RELA_RIGHTPKEY")
        PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        ' Add columns
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructed by the main table's CreateChildTables; the relation RELA_RIGHTPKEY then links
      ''' it.
      ''' </summary>
      Public Sub New(ByVal parentTable As _RELA_RELATable)
        MyBase.New("_RELA_RIGHTPKEY", parentTable)

        PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        ' Add columns
        AddColumns()

        ' Init class
        InitClass()
      End Sub

      Public Overrides Function Clone() As ModelTable
        Return InitClone(New _RELA_RIGHTPKEYTable)
      End Function

      ' Function Add Columns to internal container
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

#Region "Create View"


      ' Protected inline function to init a new row
      Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
        ' Sets the primary key from RowIdentifier; the parent accessor later sets PKEY to a GUID.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

#End Region

#Region " NewRow Functions "

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New _RELA_RIGHTPKEYRow(Me))
      End Function

#End Region

#Region " RowType Functions "

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(_RELA_RIGHTPKEYRow)
        End Get
      End Property


      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.DIRECT
        End Get
      End Property

#End Region

      ''' <summary>
      ''' Typed row of the right primary-key child; its properties cast _container to
      ''' _RELA_RIGHTPKEYTable.
      ''' </summary>
      Public Class _RELA_RIGHTPKEYRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As _RELA_RIGHTPKEYTable)
          MyBase.New(table)
        End Sub

#Region " Simple Column Access "
        Public Property PKEY() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RIGHTPKEYTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RIGHTPKEYTable).PKEYColumn, value)
          End Set
        End Property


        Public Property REFPKEY() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RIGHTPKEYTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RIGHTPKEYTable).REFPKEYColumn, value)
          End Set
        End Property


        Public Property IDX() As Integer
          Get
            Return Me.Get(DirectCast(_container, _RELA_RIGHTPKEYTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(DirectCast(_container, _RELA_RIGHTPKEYTable).IDXColumn, value)
          End Set
        End Property


        Public Property VALUE() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RIGHTPKEYTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RIGHTPKEYTable).VALUEColumn, value)
          End Set
        End Property


        Public Property VALUEFIC() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RIGHTPKEYTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RIGHTPKEYTable).VALUEFICColumn, value)
          End Set
        End Property


        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RIGHTPKEYTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RIGHTPKEYTable).VALUEQMODEColumn, value)
          End Set
        End Property


        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RIGHTPKEYTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RIGHTPKEYTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' Backs the view's RightPkey column, and it is the column paired with BACKWARD = False in
        ''' the Pkey and Id switches.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RIGHTPKEYTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RIGHTPKEYTable).VALUEDBColumn, value)
          End Set
        End Property

#End Region

      End Class

    End Class

    ''' <summary>
    ''' Child table for the right context. VALUE1 ("GALBETO") and VALUE2 ("QMODE") are cleared whenever
    ''' the context key changes.
    ''' </summary>
    Public Class _RELA_RIGHTCONTEXTTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Eight base columns plus two tagged extras; the extras are what distinguishes the context
      ''' tables from the primary-key tables.
      ''' </summary>
      Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
      ''' <summary>
      ''' Cleared by the parent row's _RELA_RIGHTCONTEXT setter whenever the context key changes.
      ''' </summary>
      Public ReadOnly VALUE1Column As Generic.ModelColumn(Of String)
      Public ReadOnly VALUE2Column As Generic.ModelColumn(Of String)

      Protected Sub New()
        MyBase.New("_RELA_RIGHTCONTEXT")
        PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New Generic.ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New Generic.ModelColumn(Of String)("VALUE2", Nothing)
        ' Add columns
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructed by the main table's CreateChildTables and linked by the relation
      ''' RELA_RIGHTCONTEXT.
      ''' </summary>
      Public Sub New(ByVal parentTable As _RELA_RELATable)
        MyBase.New("_RELA_RIGHTCONTEXT", parentTable)

        PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New Generic.ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New Generic.ModelColumn(Of String)("VALUE2", Nothing)
        ' Add columns
        AddColumns()

        ' Init class
        InitClass()
      End Sub

      Public Overrides Function Clone() As ModelTable
        Return InitClone(New _RELA_RIGHTCONTEXTTable)
      End Function

      ' Function Add Columns to internal container
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
        Columns.Add(VALUE1Column)
        ' Same two tags as the left context table; each tag is set on its column after the column
        ' has been added.
        VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
        Columns.Add(VALUE2Column)
        VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
      End Sub

#Region "Create View"


      ' Protected inline function to init a new row
      Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
        ' Seeds the primary key from RowIdentifier, as in every table of this model.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

#End Region

#Region " NewRow Functions "

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New _RELA_RIGHTCONTEXTRow(Me))
      End Function

#End Region

#Region " RowType Functions "

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(_RELA_RIGHTCONTEXTRow)
        End Get
      End Property


      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.DIRECT
        End Get
      End Property

#End Region

      ''' <summary>
      ''' Typed row of the right context child; the parent accessor creates one on first access.
      ''' </summary>
      Public Class _RELA_RIGHTCONTEXTRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As _RELA_RIGHTCONTEXTTable)
          MyBase.New(table)
        End Sub

#Region " Simple Column Access "
        Public Property PKEY() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RIGHTCONTEXTTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RIGHTCONTEXTTable).PKEYColumn, value)
          End Set
        End Property


        Public Property REFPKEY() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RIGHTCONTEXTTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RIGHTCONTEXTTable).REFPKEYColumn, value)
          End Set
        End Property


        Public Property IDX() As Integer
          Get
            Return Me.Get(DirectCast(_container, _RELA_RIGHTCONTEXTTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(DirectCast(_container, _RELA_RIGHTCONTEXTTable).IDXColumn, value)
          End Set
        End Property


        Public Property VALUE() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUEColumn, value)
          End Set
        End Property


        Public Property VALUEFIC() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUEFICColumn, value)
          End Set
        End Property


        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUEQMODEColumn, value)
          End Set
        End Property


        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' Backs the view's RightContext column and the case of DirectedRelatedContext paired with
        ''' BACKWARD = False.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUEDBColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' Reset to Nothing along with VALUE2 by the parent's setter when VALUEDB changes.
        ''' </summary>
        Public Property VALUE1() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUE1Column, value)
          End Set
        End Property


        Public Property VALUE2() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_RIGHTCONTEXTTable).VALUE2Column, value)
          End Set
        End Property

#End Region

      End Class

    End Class

    ''' <summary>
    ''' Child table for the left context, with the same ten columns as the right context table.
    ''' </summary>
    Public Class _RELA_LEFTCONTEXTTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUE1Column As Generic.ModelColumn(Of String)
      Public ReadOnly VALUE2Column As Generic.ModelColumn(Of String)

      Protected Sub New()
        MyBase.New("_RELA_LEFTCONTEXT")
        PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New Generic.ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New Generic.ModelColumn(Of String)("VALUE2", Nothing)
        ' Add columns
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructed by the main table's CreateChildTables and linked by the relation
      ''' RELA_LEFTCONTEXT.
      ''' </summary>
      Public Sub New(ByVal parentTable As _RELA_RELATable)
        MyBase.New("_RELA_LEFTCONTEXT", parentTable)

        PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New Generic.ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New Generic.ModelColumn(Of String)("VALUE2", Nothing)
        ' Add columns
        AddColumns()

        ' Init class
        InitClass()
      End Sub

      Public Overrides Function Clone() As ModelTable
        Return InitClone(New _RELA_LEFTCONTEXTTable)
      End Function

      ' Function Add Columns to internal container
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
        Columns.Add(VALUE1Column)
        ' Tags the two extra columns exactly as the right context table does.
        VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
        Columns.Add(VALUE2Column)
        VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
      End Sub

#Region "Create View"


      ' Protected inline function to init a new row
      Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
        ' Seeds the primary key from RowIdentifier before the parent accessor sets PKEY.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

#End Region

#Region " NewRow Functions "

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New _RELA_LEFTCONTEXTRow(Me))
      End Function

#End Region

#Region " RowType Functions "

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(_RELA_LEFTCONTEXTRow)
        End Get
      End Property


      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.DIRECT
        End Get
      End Property

#End Region

      ''' <summary>
      ''' Typed row of the left context child; all of its properties cast _container to
      ''' _RELA_LEFTCONTEXTTable.
      ''' </summary>
      Public Class _RELA_LEFTCONTEXTRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As _RELA_LEFTCONTEXTTable)
          MyBase.New(table)
        End Sub

#Region " Simple Column Access "
        Public Property PKEY() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_LEFTCONTEXTTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_LEFTCONTEXTTable).PKEYColumn, value)
          End Set
        End Property


        Public Property REFPKEY() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_LEFTCONTEXTTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_LEFTCONTEXTTable).REFPKEYColumn, value)
          End Set
        End Property


        Public Property IDX() As Integer
          Get
            Return Me.Get(DirectCast(_container, _RELA_LEFTCONTEXTTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(DirectCast(_container, _RELA_LEFTCONTEXTTable).IDXColumn, value)
          End Set
        End Property


        Public Property VALUE() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUEColumn, value)
          End Set
        End Property


        Public Property VALUEFIC() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUEFICColumn, value)
          End Set
        End Property


        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUEQMODEColumn, value)
          End Set
        End Property


        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' Backs the view's LeftContext column and the other case of DirectedRelatedContext.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUEDBColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' Cleared by the parent's _RELA_LEFTCONTEXT setter when the key changes, along with
        ''' VALUE2.
        ''' </summary>
        Public Property VALUE1() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUE1Column, value)
          End Set
        End Property


        Public Property VALUE2() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_LEFTCONTEXTTable).VALUE2Column, value)
          End Set
        End Property

#End Region

      End Class

    End Class

    ''' <summary>
    ''' First user-data child. Besides the usual VALUE* columns it carries a parallel set of ID*
    ''' columns, but the parent row and the view use only VALUEDB and VALUE.
    ''' </summary>
    Public Class _RELA_USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
      ''' <summary>
      ''' The ID* columns follow the same naming as the VALUE* set; no member shown here reads or
      ''' writes them.
      ''' </summary>
      Public ReadOnly IDColumn As Generic.ModelColumn(Of String)
      Public ReadOnly IDFICColumn As Generic.ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As Generic.ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
      Public ReadOnly IDDBColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)

      Protected Sub New()
        MyBase.New("_RELA_USERDATZUIDBER")
        PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
        IDColumn = New Generic.ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New Generic.ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        ' Add columns
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructed by the main table's CreateChildTables and linked by the relation
      ''' RELA_USERDATZUIDBER.
      ''' </summary>
      Public Sub New(ByVal parentTable As _RELA_RELATable)
        MyBase.New("_RELA_USERDATZUIDBER", parentTable)

        PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
        IDColumn = New Generic.ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New Generic.ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        ' Add columns
        AddColumns()

        ' Init class
        InitClass()
      End Sub

      ''' <summary>
      ''' Copy built with the protected constructor and finished by InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ModelTable
        Return InitClone(New _RELA_USERDATZUIDBERTable)
      End Function

      ' Function Add Columns to internal container
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(IDColumn)
        Columns.Add(IDFICColumn)
        Columns.Add(IDQMODEColumn)
        Columns.Add(IDINFOCONDPARAMColumn)
        Columns.Add(IDDBColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

#Region "Create View"


      ' Protected inline function to init a new row
      Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
        ' Seeds the primary key from RowIdentifier, as the other tables do.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

#End Region

#Region " NewRow Functions "

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New _RELA_USERDATZUIDBERRow(Me))
      End Function

#End Region

#Region " RowType Functions "

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(_RELA_USERDATZUIDBERRow)
        End Get
      End Property


      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.DIRECT
        End Get
      End Property

#End Region

      ''' <summary>
      ''' Typed row of the first user-data child; its properties cast _container to
      ''' _RELA_USERDATZUIDBERTable.
      ''' </summary>
      Public Class _RELA_USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As _RELA_USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub

#Region " Simple Column Access "
        Public Property PKEY() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property


        Public Property REFPKEY() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property


        Public Property IDX() As Integer
          Get
            Return Me.Get(DirectCast(_container, _RELA_USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(DirectCast(_container, _RELA_USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property


        Public Property ID() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_USERDATZUIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property


        Public Property IDFIC() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property


        Public Property IDQMODE() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property


        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property


        Public Property IDDB() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property


        Public Property VALUE() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property


        Public Property VALUEFIC() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property


        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property


        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' The column the parent's _RELA_USERDATZUIDBER property reads and compares before writing.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

#End Region

      End Class

    End Class

    ''' <summary>
    ''' Second user-data child, with the same thirteen columns as the first.
    ''' </summary>
    Public Class _RELA_USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
      Public ReadOnly IDColumn As Generic.ModelColumn(Of String)
      Public ReadOnly IDFICColumn As Generic.ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As Generic.ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
      Public ReadOnly IDDBColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)

      Protected Sub New()
        MyBase.New("_RELA_USERDATAENIDBER")
        PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
        IDColumn = New Generic.ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New Generic.ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        ' Add columns
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(ByVal parentTable As _RELA_RELATable)
        MyBase.New("_RELA_USERDATAENIDBER", parentTable)

        ' Constructed by the main table's CreateChildTables and linked by the relation
        ' RELA_USERDATAENIDBER.
        PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

        REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
        IDColumn = New Generic.ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New Generic.ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        ' Add columns
        AddColumns()

        ' Init class
        InitClass()
      End Sub

      Public Overrides Function Clone() As ModelTable
        Return InitClone(New _RELA_USERDATAENIDBERTable)
      End Function

      ' Function Add Columns to internal container
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(IDColumn)
        Columns.Add(IDFICColumn)
        Columns.Add(IDQMODEColumn)
        Columns.Add(IDINFOCONDPARAMColumn)
        Columns.Add(IDDBColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

#Region "Create View"


      ' Protected inline function to init a new row
      Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
        ' Seeds the primary key from RowIdentifier; the parent accessor then sets PKEY to a GUID.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

#End Region

#Region " NewRow Functions "

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New _RELA_USERDATAENIDBERRow(Me))
      End Function

#End Region

#Region " RowType Functions "

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(_RELA_USERDATAENIDBERRow)
        End Get
      End Property


      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.DIRECT
        End Get
      End Property

#End Region

      ''' <summary>
      ''' Typed row of the second user-data child; its properties cast _container to
      ''' _RELA_USERDATAENIDBERTable.
      ''' </summary>
      Public Class _RELA_USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As _RELA_USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub

#Region " Simple Column Access "
        Public Property PKEY() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property


        Public Property REFPKEY() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property


        Public Property IDX() As Integer
          Get
            Return Me.Get(DirectCast(_container, _RELA_USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(DirectCast(_container, _RELA_USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property


        Public Property ID() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_USERDATAENIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property


        Public Property IDFIC() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property


        Public Property IDQMODE() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property


        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property


        Public Property IDDB() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property


        Public Property VALUE() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property


        Public Property VALUEFIC() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property


        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property


        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' Read and written by the parent's _RELA_USERDATAENIDBER property, which keeps VALUE equal
        ''' to it after each change.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(DirectCast(_container, _RELA_USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, _RELA_USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

#End Region

      End Class

    End Class


    Partial Public Class _RELA_RELARowView
      Inherits ObroFen.Data.ModelRowView

#Region " Strongly typed column access properties "

      ''' <summary>
      ''' Every property of this row view casts _container to _RELA_RELAView and goes through the
      ''' matching column property, so the row must belong to such a view.
      ''' </summary>
      <System.ComponentModel.DisplayName("Relation")> _
      Public Property Relation() As String
        Get
          Return Me.Get(DirectCast(_container, _RELA_RELAView).RelationColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(_container, _RELA_RELAView).RelationColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Object-typed because the value comes from the left or right context column, selected by
      ''' BACKWARD.
      ''' </summary>
      <System.ComponentModel.DisplayName("DirectedRelatedContext")> _
      Public Property DirectedRelatedContext() As Object
        Get
          Return Me.Get(DirectCast(_container, _RELA_RELAView).DirectedRelatedContextColumn)
        End Get
        Set(ByVal Value As Object)
          Me.Set(DirectCast(_container, _RELA_RELAView).DirectedRelatedContextColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Object-typed, with the value selected by BACKWARD between the two primary-key VALUEDB
      ''' columns.
      ''' </summary>
      <System.ComponentModel.DisplayName("DirectedRelatedPkey")> _
      Public Property DirectedRelatedPkey() As Object
        Get
          Return Me.Get(DirectCast(_container, _RELA_RELAView).DirectedRelatedPkeyColumn)
        End Get
        Set(ByVal Value As Object)
          Me.Set(DirectCast(_container, _RELA_RELAView).DirectedRelatedPkeyColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Returns the same value as DirectedRelatedPkey, since both columns are built from the same
      ''' sources.
      ''' </summary>
      <System.ComponentModel.DisplayName("DirectedRelatedId")> _
      Public Property DirectedRelatedId() As Object
        Get
          Return Me.Get(DirectCast(_container, _RELA_RELAView).DirectedRelatedIdColumn)
        End Get
        Set(ByVal Value As Object)
          Me.Set(DirectCast(_container, _RELA_RELAView).DirectedRelatedIdColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Text from VALUE or VALUE1 of the relation child, selected by BACKWARD.
      ''' </summary>
      <System.ComponentModel.DisplayName("DirectedRelationText")> _
      Public Property DirectedRelationText() As Object
        Get
          Return Me.Get(DirectCast(_container, _RELA_RELAView).DirectedRelationTextColumn)
        End Get
        Set(ByVal Value As Object)
          Me.Set(DirectCast(_container, _RELA_RELAView).DirectedRelationTextColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DirectedRelatedDescription")> _
      Public Property DirectedRelatedDescription() As Object
        Get
          Return Me.Get(DirectCast(_container, _RELA_RELAView).DirectedRelatedDescriptionColumn)
        End Get
        Set(ByVal Value As Object)
          Me.Set(DirectCast(_container, _RELA_RELAView).DirectedRelatedDescriptionColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' The only Boolean here that comes straight from the main table, unconverted.
      ''' </summary>
      <System.ComponentModel.DisplayName("Backward")> _
      Public Property Backward() As Boolean
        Get
          Return Me.Get(DirectCast(_container, _RELA_RELAView).BackwardColumn)
        End Get
        Set(ByVal Value As Boolean)
          Me.Set(DirectCast(_container, _RELA_RELAView).BackwardColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Icon value from VALUE3 or VALUE4 of the relation child, selected by BACKWARD.
      ''' </summary>
      <System.ComponentModel.DisplayName("DirectedRelationIcon")> _
      Public Property DirectedRelationIcon() As Object
        Get
          Return Me.Get(DirectCast(_container, _RELA_RELAView).DirectedRelationIconColumn)
        End Get
        Set(ByVal Value As Object)
          Me.Set(DirectCast(_container, _RELA_RELAView).DirectedRelationIconColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Unswitched access to the left primary key, whatever BACKWARD holds.
      ''' </summary>
      <System.ComponentModel.DisplayName("LeftPkey")> _
      Public Property LeftPkey() As String
        Get
          Return Me.Get(DirectCast(_container, _RELA_RELAView).LeftPkeyColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(_container, _RELA_RELAView).LeftPkeyColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RightPkey")> _
      Public Property RightPkey() As String
        Get
          Return Me.Get(DirectCast(_container, _RELA_RELAView).RightPkeyColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(_container, _RELA_RELAView).RightPkeyColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LeftDescription")> _
      Public Property LeftDescription() As String
        Get
          Return Me.Get(DirectCast(_container, _RELA_RELAView).LeftDescriptionColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(_container, _RELA_RELAView).LeftDescriptionColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RightDescription")> _
      Public Property RightDescription() As String
        Get
          Return Me.Get(DirectCast(_container, _RELA_RELAView).RightDescriptionColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(_container, _RELA_RELAView).RightDescriptionColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RightContext")> _
      Public Property RightContext() As String
        Get
          Return Me.Get(DirectCast(_container, _RELA_RELAView).RightContextColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(_container, _RELA_RELAView).RightContextColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LeftContext")> _
      Public Property LeftContext() As String
        Get
          Return Me.Get(DirectCast(_container, _RELA_RELAView).LeftContextColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(_container, _RELA_RELAView).LeftContextColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Reads BEZEICHNUNG of the main table through the view's column.
      ''' </summary>
      <System.ComponentModel.DisplayName("RelationDescription")> _
      Public Property RelationDescription() As String
        Get
          Return Me.Get(DirectCast(_container, _RELA_RELAView).RelationDescriptionColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(_container, _RELA_RELAView).RelationDescriptionColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' The five flag properties carry an empty DisplayName, unlike the named properties above.
      ''' Each is a Boolean converted from a string column of the relation child.
      ''' </summary>
      <System.ComponentModel.DisplayName("")> _
      Public Property Equal() As Boolean
        Get
          Return Me.Get(DirectCast(_container, _RELA_RELAView).EqualColumn)
        End Get
        Set(ByVal Value As Boolean)
          Me.Set(DirectCast(_container, _RELA_RELAView).EqualColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("")> _
      Public Property RelationBidirectional() As Boolean
        Get
          Return Me.Get(DirectCast(_container, _RELA_RELAView).RelationBidirectionalColumn)
        End Get
        Set(ByVal Value As Boolean)
          Me.Set(DirectCast(_container, _RELA_RELAView).RelationBidirectionalColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("")> _
      Public Property Up() As Boolean
        Get
          Return Me.Get(DirectCast(_container, _RELA_RELAView).UpColumn)
        End Get
        Set(ByVal Value As Boolean)
          Me.Set(DirectCast(_container, _RELA_RELAView).UpColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("")> _
      Public Property Down() As Boolean
        Get
          Return Me.Get(DirectCast(_container, _RELA_RELAView).DownColumn)
        End Get
        Set(ByVal Value As Boolean)
          Me.Set(DirectCast(_container, _RELA_RELAView).DownColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("")> _
      Public Property Directed() As Boolean
        Get
          Return Me.Get(DirectCast(_container, _RELA_RELAView).DirectedColumn)
        End Get
        Set(ByVal Value As Boolean)
          Me.Set(DirectCast(_container, _RELA_RELAView).DirectedColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Raw icon index string from VALUE3, with "0" as the column's fourth argument.
      ''' </summary>
      <System.ComponentModel.DisplayName("")> _
      Public Property IcoIdx() As String
        Get
          Return Me.Get(DirectCast(_container, _RELA_RELAView).IcoIdxColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(_container, _RELA_RELAView).IcoIdxColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Raw reverse-icon string from VALUE4, with "1" as the column's fourth argument.
      ''' </summary>
      <System.ComponentModel.DisplayName("")> _
      Public Property IcoRev() As String
        Get
          Return Me.Get(DirectCast(_container, _RELA_RELAView).IcoRevColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(_container, _RELA_RELAView).IcoRevColumn, Value)
        End Set
      End Property

#End Region

    End Class
  End Class
End Namespace
