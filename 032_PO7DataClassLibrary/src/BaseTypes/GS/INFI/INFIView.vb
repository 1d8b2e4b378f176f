' Defines a typed view over the INFI model table, along with the table itself, its two child
' tables and a typed row class for each. INFIView builds its own INFI_-prefixed columns in
' CreateColumns, each wrapping one of the six string columns of INFITable. It also wraps each
' inner INFIRow in an INFIRowView, so reads and writes go through the view's columns. INFITable's
' document constructor registers its columns, creates both child tables and then relates its PKEY
' to each child's REFPKEY. The two child tables share one thirteen-column layout. INFIRow's
' LastModifiedBy and Author properties find or create the first child row linked to the current
' PKEY and keep its VALUEDB and VALUE columns in step.
Imports System.ComponentModel
Imports ObroFen.Collections.Generic
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.GS.INFI

	''' <summary>
	''' Represents a view of the ModelTable "INFI".
	''' </summary>
    Partial Public Class INFIView
        Inherits ObroFen.Data.Specialized.ModelView

#Region " Column Declarations "

        ''' <summary>
        ''' These are the column objects this view owns. They are assigned only in CreateColumns, so
        ''' they hold Nothing until that method has run. INFIRowView reads these fields directly
        ''' rather than through the public properties, so renaming one also means updating the
        ''' matching row-view property.
        ''' </summary>
        Protected _INFI_BASECONTEXTColumn As ModelColumn(Of String, String)
        Protected _INFI_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _INFI_INFOCONTEXTColumn As ModelColumn(Of String, String)
        Protected _INFI_LISTPKEYColumn As ModelColumn(Of String, String)
        Protected _INFI_PKEYColumn As ModelColumn(Of String, String)
        Protected _INFI_QMODEColumn As ModelColumn(Of String, String)

#End Region 'Column Declarations

#Region " Constructors "

        ''' <summary>
        ''' This is the path for a whole document. It builds a fresh INFITable, whose document
        ''' constructor also creates both child tables and their relations, and then hands that
        ''' table to the constructor below.
        ''' </summary>
        Public Sub New(ByVal document As INFIDocument)
            Me.New(New INFITable(document))
        End Sub

        ''' <summary>
        ''' The view is registered under the name "INFI". CreateColumns later fetches the table from
        ''' _tables under that same key, which is also the table's own name, so the two strings must
        ''' stay equal.
        ''' </summary>
        Public Sub New(ByVal mt As INFITable)
            MyBase.New("INFI", mt)
        End Sub

        ''' <summary>
        ''' This builds a view of INFI rows reached from a parent row through the given relation.
        ''' The overload below takes a table row instead of a row view and passes the same name and
        ''' relation to the base.
        ''' </summary>
        Public Sub New(ByVal parentRow As INFIRowView, ByVal relation As ModelRelation)
            MyBase.New("INFI", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As INFITable.INFIRow, ByVal relation As ModelRelation)
            MyBase.New("INFI", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates the columns of this view.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' Every view column created below wraps a column object of this one table instance, so
            ' the view reads and writes exactly that table's data.
            Dim _meMT As INFITable = _tables("INFI")

            ' Each view column gets a prefixed name and the table column it maps to. The view adds
            ' its columns in alphabetical order of the suffix, while the table lists PKEY first.
            ' Positions therefore differ between view and table, so look columns up by name rather
            ' than by index.
            _INFI_BASECONTEXTColumn = New ModelColumn(Of String, String)("INFI_BASECONTEXT", _meMT.BASECONTEXTColumn)
            Columns.Add(_INFI_BASECONTEXTColumn)
            _INFI_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("INFI_BEZEICHNUNG", _meMT.BEZEICHNUNGColumn)
            Columns.Add(_INFI_BEZEICHNUNGColumn)
            _INFI_INFOCONTEXTColumn = New ModelColumn(Of String, String)("INFI_INFOCONTEXT", _meMT.INFOCONTEXTColumn)
            Columns.Add(_INFI_INFOCONTEXTColumn)
            _INFI_LISTPKEYColumn = New ModelColumn(Of String, String)("INFI_LISTPKEY", _meMT.LISTPKEYColumn)
            Columns.Add(_INFI_LISTPKEYColumn)
            _INFI_PKEYColumn = New ModelColumn(Of String, String)("INFI_PKEY", _meMT.PKEYColumn)
            Columns.Add(_INFI_PKEYColumn)
            _INFI_QMODEColumn = New ModelColumn(Of String, String)("INFI_QMODE", _meMT.QMODEColumn)
            Columns.Add(_INFI_QMODEColumn)

        End Sub

#End Region 'Constructors

#Region " Properties "

        ''' <summary>
        ''' Provides strong typed access to the Column "INFI_BASECONTEXT".
        ''' </summary>
        Public ReadOnly Property INFI_BASECONTEXTColumn As ModelColumn(Of String, String)
            Get
                ' This returns the field as it stands, so it yields Nothing if read before
                ' CreateColumns has run.
                Return _INFI_BASECONTEXTColumn
            End Get
        End Property

        ''' <summary>
        ''' Provides strong typed access to the Column "INFI_BEZEICHNUNG".
        ''' </summary>
        Public ReadOnly Property INFI_BEZEICHNUNGColumn As ModelColumn(Of String, String)
            Get
                Return _INFI_BEZEICHNUNGColumn
            End Get
        End Property

        ''' <summary>
        ''' Provides strong typed access to the Column "INFI_INFOCONTEXT".
        ''' </summary>
        Public ReadOnly Property INFI_INFOCONTEXTColumn As ModelColumn(Of String, String)
            Get
                Return _INFI_INFOCONTEXTColumn
            End Get
        End Property

        ''' <summary>
        ''' Provides strong typed access to the Column "INFI_LISTPKEY".
        ''' </summary>
        Public ReadOnly Property INFI_LISTPKEYColumn As ModelColumn(Of String, String)
            Get
                Return _INFI_LISTPKEYColumn
            End Get
        End Property

        ''' <summary>
        ''' Provides strong typed access to the Column "INFI_PKEY".
        ''' </summary>
        Public ReadOnly Property INFI_PKEYColumn As ModelColumn(Of String, String)
            Get
                Return _INFI_PKEYColumn
            End Get
        End Property

        ''' <summary>
        ''' Provides strong typed access to the Column "INFI_QMODE".
        ''' </summary>
        Public ReadOnly Property INFI_QMODEColumn As ModelColumn(Of String, String)
            Get
                Return _INFI_QMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Creates a new row view wrapping the given inner row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' DirectCast requires the inner row to be an INFITable.INFIRow and throws
            ' InvalidCastException for any other row type. Rows shown through this view must
            ' therefore come from an INFITable.
            Return New INFIRowView(Me, DirectCast(innerRow, INFITable.INFIRow))
        End Function

        ''' <summary>
        ''' Provides access to the actual RowType.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' This reports INFIRowView, the type NewRow creates. The two must be changed
                ' together.
                Return GetType(INFIRowView)
            End Get
        End Property

#End Region 'Properties

#Region " Row class declaration "

        ''' <summary>
        ''' Represents the Table "INFI".
        ''' </summary>
        Public Class INFITable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region " Column Declarations "

            ''' <summary>
            ''' These field initializers run after the base constructor call and before the rest of
            ''' each constructor body, so AddColumns always finds them set. Every table instance
            ''' gets its own column objects. PKEY is the only column flagged as primary key, and the
            ''' document constructor links it to each child's REFPKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEZEICHNUNG")
            Public ReadOnly QMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("QMODE")
            Public ReadOnly BASECONTEXTColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BASECONTEXT")
            Public ReadOnly INFOCONTEXTColumn As ModelColumn(Of String) = New ModelColumn(Of String)("INFOCONTEXT")
            Public ReadOnly LISTPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("LISTPKEY")

#End Region 'Column Declarations

#Region " Constructors "

            ''' <summary>
            ''' This registers columns and initialises, but creates no child tables and no
            ''' relations. A table built here has only INFI's own six columns.
            ''' </summary>
            Protected Sub New()
                ' only used internal during cloning -> copies structural properties only
                MyBase.New("INFI")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The order of steps matters here. Columns come first because the relations look up
            ''' Columns("PKEY"). The child tables must exist before the relations, because
            ''' Me("USERDATAENIDBER", "REFPKEY") resolves each child's REFPKEY column by table and
            ''' column name.
            ''' </summary>
            Public Sub New(ByVal document As INFIDocument)
                MyBase.New("INFI", document)

                AddColumns()

                CreateChildTables()

                ' Each relation is named by joining the parent and child table names with an
                ' underscore. Both relations go from this table's PKEY to a child's REFPKEY and
                ' pass the same final flag.
                CreateRelation("INFI_USERDATAENIDBER", Columns("PKEY"), Me("USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("INFI_USERDATZUIDBER", Columns("PKEY"), Me("USERDATZUIDBER", "REFPKEY"), True)

                ' InitClass runs last, once columns, child tables and relations are in place, as
                ' in every constructor in this file.
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates a new instance of the ModelTable but containing only the structure and none of the original data.
            ''' </summary>
            ''' <returns>A new ModelTable instance containing only copy of the original structure. Data is not copied.</returns>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' InitClone receives a table built by the parameterless constructor. The copy
                ' therefore starts with INFI's columns but with no child tables or relations.
                Return InitClone(New INFITable())
            End Function

            ''' <summary>
            ''' This registers the six field-initialised columns in a fixed order: PKEY,
            ''' BEZEICHNUNG, QMODE, BASECONTEXT, INFOCONTEXT, LISTPKEY.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(BEZEICHNUNGColumn)
                Columns.Add(QMODEColumn)
                Columns.Add(BASECONTEXTColumn)
                Columns.Add(INFOCONTEXTColumn)
                Columns.Add(LISTPKEYColumn)
            End Sub

            ''' <summary>
            ''' Creates all child tables
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' The locals are never read again. Passing Me into each child constructor is what
                ' ties the child to this table, and the children are later reached by name through
                ' Me(...) in the constructor and through GetSafeChildTableProperties in INFIRow.
                ' An override must still provide tables under both names, because the relations in
                ' the constructor ask for them.
                Dim _childTable As New USERDATAENIDBERTable(Me)
                Dim _childTable2 As New USERDATZUIDBERTable(Me)
            End Sub


            ''' <summary>
            ''' Creates a new ModelView on a chain of relation.
            ''' </summary>
            ''' <param name="parentRelation"></param>
            ''' <returns></returns>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' This returns a view over the whole table. parentRelation and parentRow are not
                ' passed on, so the result is built the same way whatever the arguments are.
                Return New INFIView(Me)
            End Function

            ''' <summary>
            ''' Initializes a new row as part of the NewRow() methods.
            ''' </summary>
            ''' <param name="result"></param>
            ''' <returns></returns>
            Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
                ' Each new INFI row starts with its primary key set to initialPrimaryKeyValue.
                ' Child lookups in INFIRow match REFPKEY against the current PKEY, so a row keeps
                ' that starting value as its key until PKEY is assigned.
                result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' Creates a new row in "Detached State".  To attach this row use the AddRow/AttachRow Method.
            ''' </summary>
            ''' <returns>The new created row.</returns>
            Public Overrides Function [NewRow]() As ModelRowBase
                ' Constructing INFIRow with Me gives the row its container. Each typed property of
                ' INFIRow casts that container back to INFITable to reach its column objects.
                Return InitRow(New INFIRow(Me))
            End Function

            ''' <summary>
            ''' Provides access to the actual RowType.
            ''' </summary>
            ''' <value></value>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(INFIRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns the TableKind of this class
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' INFI reports the master kind, while both child tables in this file report
                    ' PatTKUserdata.
                    Return PatConstants.enumTableKind.PatTKMaster
                End Get
            End Property

#End Region 'Constructors

#Region " RowClass "

            ''' <summary>
            ''' Represents a single row of the Table "INFI".
            ''' </summary>
            Public Class INFIRow
                Inherits ModelRow

                Public Sub New(ByVal table As INFITable)
                    MyBase.New(table)
                End Sub

#Region " Properties "

                ''' <summary>
                ''' Each typed property goes through the container's column objects. If a row's
                ''' container is not an INFITable, the CType cast throws on the first access.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, INFITable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, INFITable).PKEYColumn, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG As String
                    Get
                        Return [Get](CType(_container, INFITable).BEZEICHNUNGColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, INFITable).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                Public Property QMODE As String
                    Get
                        Return [Get](CType(_container, INFITable).QMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, INFITable).QMODEColumn, value)
                    End Set
                End Property

                Public Property BASECONTEXT As String
                    Get
                        Return [Get](CType(_container, INFITable).BASECONTEXTColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, INFITable).BASECONTEXTColumn, value)
                    End Set
                End Property

                Public Property INFOCONTEXT As String
                    Get
                        Return [Get](CType(_container, INFITable).INFOCONTEXTColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, INFITable).INFOCONTEXTColumn, value)
                    End Set
                End Property

                Public Property LISTPKEY As String
                    Get
                        Return [Get](CType(_container, INFITable).LISTPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, INFITable).LISTPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This returns the first USERDATAENIDBER row whose REFPKEY equals this row's PKEY,
                ''' and creates and adds one when none exists. Even a plain read of this property or
                ''' of LastModifiedBy can therefore add a row to the child table.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim _ChildTable As USERDATAENIDBERTable = GetSafeChildTableProperties("USERDATAENIDBER")
                        ' The lookup uses an index on the child's REFPKEY column, keyed by the
                        ' current PKEY value. When several child rows share that key, only the
                        ' first in the returned collection is used and the rest are left alone.
                        Dim _ChildRows As ModelRowCollection = _ChildTable.IndexContainer.GetIndex(_ChildTable.REFPKEYColumn).Rows(PKEY)

                        Dim _result As USERDATAENIDBERTable.USERDATAENIDBERRow

                        If (_ChildRows.Count <> 0) Then
                            _result = DirectCast(_ChildRows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            ' NewRow runs the child table's InitRow, which sets PKEY to
                            ' RowIdentifier. The next line replaces that value.
                            _result = DirectCast(_ChildTable.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                            ' Format "N" writes the GUID as 32 lowercase hexadecimal digits with
                            ' no hyphens or braces.
                            _result.PKEY = System.Guid.NewGuid.ToString("N") ' Create new GUID
                            ' Setting REFPKEY to this row's PKEY is what lets the index lookup
                            ' above match this child on later reads, once AddRow has placed it in
                            ' the table.
                            _result.REFPKEY = PKEY
                            _ChildTable.AddRow(_result)
                        End If

                        Return _result
                    End Get
                End Property

                ''' <summary>
                ''' The property "LastModifiedBy". Value will be stored to database when table is saved
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        ' Reads go through USERDATAENIDBER_Row. On a row with no linked child yet,
                        ' a new child row is added and whatever its fresh VALUEDB holds is
                        ' returned.
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get

                    Set(ByVal value As String)
                        ' The child row is fetched once and reused for the comparison and both
                        ' writes. A single set therefore creates at most one child row.
                        Dim _rw = USERDATAENIDBER_Row
                        ' Writes happen only when Compare.String finds VALUEDB different from the
                        ' new value. For example, if VALUEDB holds "X" and "X" is assigned,
                        ' nothing is written. Assigning "Y" instead sets both VALUEDB and VALUE to
                        ' "Y".
                        If Not CommonFunctions.Compare.String(_rw.VALUEDB, value) Then
                            ' VALUE is overwritten along with VALUEDB, so right after a set
                            ' LastModifiedBy and LastModifiedBy_DESC return the same text.
                            _rw.VALUEDB = value
                            _rw.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' The property "LastModifiedBy" readonly since not for database
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC() As String
                    Get
                        ' This reads VALUE rather than VALUEDB. The two agree after any set
                        ' through LastModifiedBy, but can differ if the child row's columns are
                        ' written directly or loaded with different contents.
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' This applies the same find-or-create logic as USERDATAENIDBER_Row to the
                ''' USERDATZUIDBER child table. A change to one accessor normally needs the same
                ''' change in the other.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim _ChildTable As USERDATZUIDBERTable = GetSafeChildTableProperties("USERDATZUIDBER")
                        ' This is an index lookup on REFPKEY with the current PKEY, and the first
                        ' match wins.
                        Dim _ChildRows As ModelRowCollection = _ChildTable.IndexContainer.GetIndex(_ChildTable.REFPKEYColumn).Rows(PKEY)

                        Dim _result As USERDATZUIDBERTable.USERDATZUIDBERRow

                        If (_ChildRows.Count <> 0) Then
                            _result = DirectCast(_ChildRows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            _result = DirectCast(_ChildTable.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                            ' As above, the RowIdentifier key set by InitRow is replaced by a
                            ' fresh 32-digit "N" format GUID.
                            _result.PKEY = System.Guid.NewGuid.ToString("N") ' Create new GUID
                            _result.REFPKEY = PKEY
                            ' Adding the row makes later reads of Author find this child instead
                            ' of creating another one.
                            _ChildTable.AddRow(_result)
                        End If

                        Return _result
                    End Get
                End Property

                ''' <summary>
                ''' The property "Author". Value will be stored to database when table is saved
                ''' </summary>
                Public Property Author As String
                    Get
                        ' Author reads VALUEDB of the USERDATZUIDBER child row, first creating and
                        ' adding that row if none is linked yet.
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get

                    Set(ByVal value As String)
                        ' As with LastModifiedBy, both VALUEDB and VALUE are written only when
                        ' Compare.String finds the stored VALUEDB different from the new value.
                        Dim _rw = USERDATZUIDBER_Row
                        If Not CommonFunctions.Compare.String(_rw.VALUEDB, value) Then
                            _rw.VALUEDB = value
                            _rw.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' The property "Author" readonly since not for database
                ''' </summary>
                Public ReadOnly Property Author_DESC() As String
                    Get
                        ' This returns VALUE, which matches Author after any set made through that
                        ' property.
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

#End Region 'Properties

            End Class    ' INFIRow

#End Region 'RowClass

        End Class    ' INFITable

#End Region 'Row class declaration

#Region " Child classes "

        ''' <summary>
        ''' Represents the Table "USERDATAENIDBER".
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Declarations"

            ''' <summary>
            ''' Both child tables declare these same thirteen columns. Of them, INFIRow uses only
            ''' PKEY, REFPKEY, VALUE and VALUEDB.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' IDX is the only Integer column and the only one given a second constructor argument,
            ''' 0.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID")
            Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC")
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE")
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM")
            Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB")
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

#End Region 'Column Declarations

#Region "Constructors"

            ''' <summary>
            ''' This clone path for the child table passes no parent table, unlike the constructor
            ''' below.
            ''' </summary>
            Protected Sub New()
                ' only used internal during cloning -> copies structural properties only
                MyBase.New("USERDATAENIDBER")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Passing the parent INFITable to the base is what makes this table reachable from it
            ''' under the name "USERDATAENIDBER". The INFI relations and INFIRow's
            ''' GetSafeChildTableProperties call both look it up by that name.
            ''' </summary>
            Public Sub New(ByVal parentTable As INFITable)
                MyBase.New("USERDATAENIDBER", parentTable)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates a new instance of the ModelTable but containing only the structure and none of the original data.
            ''' </summary>
            ''' <returns>A new ModelTable instance containing only copy of the original structure. Data is not copied.</returns>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' This is a structure-only copy built by the parameterless constructor, so the
                ' clone has no parent table.
                Return InitClone(New USERDATAENIDBERTable)
            End Function

            ''' <summary>
            ''' Adds columns to the table.  Used by the constructors.
            ''' </summary>
            Protected Sub AddColumns()
                ' This order defines the row layout: PKEY, REFPKEY, IDX, then ID and its four
                ' variants, then VALUE and its four variants. The ID and VALUE groups mirror each
                ' other and each ends with its DB column.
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

            ''' <summary>
            ''' Initializes a new row as part of the NewRow() methods.
            ''' </summary>
            ''' <param name="result"></param>
            ''' <returns></returns>
            Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
                ' Child rows start with RowIdentifier as their primary key, unlike INFI rows.
                ' INFIRow's find-or-create accessors overwrite it with a GUID right after calling
                ' NewRow.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a new row in "Detached State".  To attach this row use the AddRow/AttachRow Method.
            ''' </summary>
            ''' <returns>The new created row.</returns>
            Public Overrides Function [NewRow]() As ModelRowBase
                ' Rows are built with Me as their container, so their typed properties can cast it
                ' back to USERDATAENIDBERTable.
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Provides access to the actual RowType.
            ''' </summary>
            ''' <value></value>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns the TableKind of this class
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' This is the userdata kind, the same as the sibling USERDATZUIDBER table and
                    ' different from INFITable's master kind.
                    Return PatConstants.enumTableKind.PatTKUserdata
                End Get
            End Property

#End Region 'Constructors

#Region "Row class Declaration"

            ''' <summary>
            ''' Represents a single row of the Table "USERDATAENIDBER".
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ModelRow

                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

#Region "Properties"

                ''' <summary>
                ''' As in INFIRow, each property goes through the container's column object. The
                ''' container must be a USERDATAENIDBERTable or the CType cast throws.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY holds the owning INFI row's PKEY. INFIRow sets it when creating a child
                ''' and looks children up by it.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is typed Integer from column to property, while every other property of this
                ''' row is String.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is written together with VALUEDB by INFIRow.LastModifiedBy, and read alone
                ''' by LastModifiedBy_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what LastModifiedBy returns and what its setter compares against
                ''' before writing.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region 'Properties

            End Class ' USERDATAENIDBERRow

#End Region 'Row class Declaration

        End Class ' USERDATAENIDBERTable

        ''' <summary>
        ''' Represents the Table "USERDATZUIDBER".
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Declarations"

            ''' <summary>
            ''' These are the same thirteen columns as USERDATAENIDBERTable. INFIRow uses this table
            ''' for Author and Author_DESC through the same four columns.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID")
            Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC")
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE")
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM")
            Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB")
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

#End Region 'Column Declarations

#Region "Constructors"

            ''' <summary>
            ''' This is the structure-only constructor used by Clone, without a parent table.
            ''' </summary>
            Protected Sub New()
                ' only used internal during cloning -> copies structural properties only
                MyBase.New("USERDATZUIDBER")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The parent link made here is what the INFI_USERDATZUIDBER relation and
            ''' GetSafeChildTableProperties("USERDATZUIDBER") depend on.
            ''' </summary>
            Public Sub New(ByVal parentTable As INFITable)
                MyBase.New("USERDATZUIDBER", parentTable)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates a new instance of the ModelTable but containing only the structure and none of the original data.
            ''' </summary>
            ''' <returns>A new ModelTable instance containing only copy of the original structure. Data is not copied.</returns>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable)
            End Function

            ''' <summary>
            ''' Adds columns to the table.  Used by the constructors.
            ''' </summary>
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

            ''' <summary>
            ''' Initializes a new row as part of the NewRow() methods.
            ''' </summary>
            ''' <param name="result"></param>
            ''' <returns></returns>
            Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
                ' USERDATZUIDBER_Row replaces this RowIdentifier key with a GUID whenever it
                ' creates a row.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a new row in "Detached State".  To attach this row use the AddRow/AttachRow Method.
            ''' </summary>
            ''' <returns>The new created row.</returns>
            Public Overrides Function [NewRow]() As ModelRowBase
                ' Rows receive Me as their container for typed column access.
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Provides access to the actual RowType.
            ''' </summary>
            ''' <value></value>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns the TableKind of this class
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' This is the userdata kind, matching USERDATAENIDBERTable.
                    Return PatConstants.enumTableKind.PatTKUserdata
                End Get
            End Property

#End Region 'Constructors

#Region "Row class Declaration"

            ''' <summary>
            ''' Represents a single row of the Table "USERDATZUIDBER".
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ModelRow

                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

#Region "Properties"

                ''' <summary>
                ''' Access goes through the container cast to USERDATZUIDBERTable, and that cast
                ''' throws if the container is of any other type.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY matches the owning INFI row's PKEY and is the key of the index lookup in
                ''' USERDATZUIDBER_Row.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is written alongside VALUEDB by the Author setter and read alone by
                ''' Author_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is read by Author and compared before every write through it.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region 'Properties

            End Class ' USERDATZUIDBERRow

#End Region 'Row class Declaration

        End Class ' USERDATZUIDBERTable

#End Region 'Child classes

#Region " RowView class declaration "

        ''' <summary>
        ''' Represents the ModelView "INFI".
        ''' </summary>
        Partial Public Class INFIRowView
            Inherits ModelRowView

#Region " Properties "

            ''' <summary>
            ''' DisplayName from System.ComponentModel supplies the name without the INFI_ prefix to
            ''' anything that reads that metadata, such as property grids and data binding.
            ''' </summary>
            <DisplayName("BASECONTEXT")>
            Public Property INFI_BASECONTEXT As String
                Get
                    ' This goes through the view's own column, which wraps
                    ' INFITable.BASECONTEXTColumn, instead of the table column. The container must
                    ' be an INFIView for the cast to succeed.
                    Return [Get](CType(_container, INFIView)._INFI_BASECONTEXTColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, INFIView)._INFI_BASECONTEXTColumn, value)
                End Set
            End Property

            <DisplayName("BEZEICHNUNG")>
            Public Property INFI_BEZEICHNUNG As String
                Get
                    Return [Get](CType(_container, INFIView)._INFI_BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, INFIView)._INFI_BEZEICHNUNGColumn, value)
                End Set
            End Property

            <DisplayName("INFOCONTEXT")>
            Public Property INFI_INFOCONTEXT As String
                Get
                    Return [Get](CType(_container, INFIView)._INFI_INFOCONTEXTColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, INFIView)._INFI_INFOCONTEXTColumn, value)
                End Set
            End Property

            <DisplayName("LISTPKEY")>
            Public Property INFI_LISTPKEY As String
                Get
                    Return [Get](CType(_container, INFIView)._INFI_LISTPKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, INFIView)._INFI_LISTPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This is the primary key column seen through the view. Writing it changes the PKEY
            ''' that INFIRow's child lookups match against REFPKEY.
            ''' </summary>
            <DisplayName("PKEY")>
            Public Property INFI_PKEY As String
                Get
                    Return [Get](CType(_container, INFIView)._INFI_PKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, INFIView)._INFI_PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' All six row-view properties follow this pattern. Adding a column means adding a
            ''' field, a CreateColumns entry, a public column property and a property here.
            ''' </summary>
            <DisplayName("QMODE")>
            Public Property INFI_QMODE As String
                Get
                    Return [Get](CType(_container, INFIView)._INFI_QMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, INFIView)._INFI_QMODEColumn, value)
                End Set
            End Property

#End Region 'Properties

        End Class ' INFIRowView

#End Region ' RowView class declaration

    End Class ' INFIView

End Namespace ' PO7DataClassLibrary.BaseTypes.GS.INFI
