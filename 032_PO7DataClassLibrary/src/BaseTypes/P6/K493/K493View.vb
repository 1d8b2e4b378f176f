' Defines an in-memory data model for K493 records in three layers. K493Table stores the columns,
' K493View exposes each one as a view column with a K493_ prefix, and K493RowView gives typed
' access to a row through that view. A K493Table built from a document also owns two child tables,
' USERDATAENIDBERTable and USERDATZUIDBERTable, each linked from the parent PKEY to the child
' REFPKEY. Each K493Row reaches its child row in each table through a property that creates the
' row if it is missing, and LastModifiedBy and Author are stored there. Values travel from a
' K493RowView property to a view column, then to the table column it wraps.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K493
Partial Public Class K493View
    Inherits ModelView

#Region "Constructor"

    ''' <summary>
    ''' Builds a new K493Table for the document and then delegates to the table constructor, so the
    ''' view's table already has its two child tables and relations.
    ''' </summary>
    Public Sub New(document As K493Document)
        MyClass.New(New K493Table(document))
    End Sub

    ''' <summary>
    ''' Wraps an existing table and passes the base constructor the same K493 string that
    ''' CreateColumns later uses as the key into _tables.
    ''' </summary>
    Public Sub New(mt As K493Table)
        MyBase.New("K493", mt)
    End Sub

    ''' <summary>
    ''' Creates a view tied to a parent row view through the given relation; this class only
    ''' supplies the K493 name, and the base constructor handles the relation.
    ''' </summary>
    Public Sub New(parentRow As K493RowView, relation As Data.ModelRelation)
        MyBase.New("K493", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the previous constructor, except the parent is a raw K493Row rather than a row view.
    ''' </summary>
    Public Sub New(parentRow As K493Table.K493Row, relation As Data.ModelRelation)
        MyBase.New("K493", parentRow, relation)
    End Sub

#End Region

#Region "Overrides"

    ''' <summary>
    ''' Creates one view column for each table column, named with a K493_ prefix and wrapping the
    ''' matching K493Table column, so reads and writes through the view reach the table's storage.
    ''' The view adds its columns in alphabetical order, while the table adds PKEY first, so a
    ''' column's position differs between the two collections.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

        ' The table is looked up under the K493 key; if nothing is stored there, the first column
        ' access below throws a NullReferenceException.
        Dim l_mta As K493Table = _tables("K493")

        _K493_BEZEICHNUNGColumn = New Data.Generic.ModelColumn(Of String, String)("K493_BEZEICHNUNG", l_mta.BEZEICHNUNGColumn)
        Columns.Add(_K493_BEZEICHNUNGColumn)

        _K493_BEZENGLISCHColumn = New Data.Generic.ModelColumn(Of String, String)("K493_BEZENGLISCH", l_mta.BEZENGLISCHColumn)
        Columns.Add(_K493_BEZENGLISCHColumn)

        ' GILTALSGESCHL, MITDATUM and STANDARD are the only Integer columns of the seven; the
        ' other four are String, both here and in K493Table.
        _K493_GILTALSGESCHLColumn = New Data.Generic.ModelColumn(Of Integer, Integer)("K493_GILTALSGESCHL", l_mta.GILTALSGESCHLColumn)
        Columns.Add(_K493_GILTALSGESCHLColumn)

        _K493_HINWEISTXTColumn = New Data.Generic.ModelColumn(Of String, String)("K493_HINWEISTXT", l_mta.HINWEISTXTColumn)
        Columns.Add(_K493_HINWEISTXTColumn)

        _K493_MITDATUMColumn = New Data.Generic.ModelColumn(Of Integer, Integer)("K493_MITDATUM", l_mta.MITDATUMColumn)
        Columns.Add(_K493_MITDATUMColumn)

        ' This view column wraps the table column flagged IsPKey, so K493RowView.K493_PKEY reaches
        ' the same key that K493Row.PKEY reads.
        _K493_PKEYColumn = New Data.Generic.ModelColumn(Of String, String)("K493_PKEY", l_mta.PKEYColumn)
        Columns.Add(_K493_PKEYColumn)

        _K493_STANDARDColumn = New Data.Generic.ModelColumn(Of Integer, Integer)("K493_STANDARD", l_mta.STANDARDColumn)
        Columns.Add(_K493_STANDARDColumn)

    End Sub

    ''' <summary>
    ''' Wraps each inner row in a K493RowView, so callers can cast rows from this view to that type;
    ''' RowType below must report the same type.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As Data.ModelRowBase) As Data.ModelRowBase

        Return New K493RowView(Me, innerRow)

    End Function

    ''' <summary>
    ''' Must stay in step with the type NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(K493RowView)
        End Get
    End Property

#End Region

#Region "Column definitions" 


    ''' <summary>
    ''' Each backing field in this region is set in CreateColumns, and its property returns Nothing
    ''' until that method has run.
    ''' </summary>
    Protected _K493_BEZEICHNUNGColumn As Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property K493_BEZEICHNUNGColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _K493_BEZEICHNUNGColumn
        End Get
    End Property

    Protected _K493_BEZENGLISCHColumn As Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property K493_BEZENGLISCHColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _K493_BEZENGLISCHColumn
        End Get
    End Property

    Protected _K493_GILTALSGESCHLColumn As Data.Generic.ModelColumn(Of Integer, Integer)
    Public ReadOnly Property K493_GILTALSGESCHLColumn As Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            Return _K493_GILTALSGESCHLColumn
        End Get
    End Property

    Protected _K493_HINWEISTXTColumn As Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property K493_HINWEISTXTColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _K493_HINWEISTXTColumn
        End Get
    End Property

    Protected _K493_MITDATUMColumn As Data.Generic.ModelColumn(Of Integer, Integer)
    Public ReadOnly Property K493_MITDATUMColumn As Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            Return _K493_MITDATUMColumn
        End Get
    End Property

    ''' <summary>
    ''' K493RowView.K493_PKEY reads and writes through this column.
    ''' </summary>
    Protected _K493_PKEYColumn As Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property K493_PKEYColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _K493_PKEYColumn
        End Get
    End Property

    Protected _K493_STANDARDColumn As Data.Generic.ModelColumn(Of Integer, Integer)
    Public ReadOnly Property K493_STANDARDColumn As Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            Return _K493_STANDARDColumn
        End Get
    End Property

#End Region

#Region "K493Table Definition"
    Partial Public Class K493Table
        Inherits Data.Specialized.ModelTable

        ''' <summary>
        ''' Used by Clone: it builds the columns only, with no child tables and no relations, and
        ''' InitClone then works on the resulting instance.
        ''' </summary>
        Protected Sub New()
            MyBase.New("K493")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Full construction for a document. The child tables are created before the relations
        ''' because each CreateRelation call names a child table's REFPKEY column by table name, and
        ''' InitClass runs last, once columns, children and relations exist.
        ''' </summary>
        Public Sub New(document As K493Document)
            MyBase.New("K493", document)
            AddColumns()
            CreateChildTables()
            ' Links this table's PKEY to USERDATAENIDBER.REFPKEY; K493Row.USERDATAENIDBER_Row
            ' relies on the same pairing when it searches the child index by PKEY.
            CreateRelation("K493_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
            ' Same link for USERDATZUIDBER, which K493Row.USERDATZUIDBER_Row and Author rely on.
            CreateRelation("K493_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
            InitClass()
        End Sub

#Region "Columns" 

        ''' <summary>
        ''' The one column flagged IsPKey among the seven; InitRow fills it for every new row.
        ''' </summary>
        Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly BEZEICHNUNGColumn As New Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
        Public ReadOnly BEZENGLISCHColumn As New Data.Generic.ModelColumn(Of String)("BEZENGLISCH")
        Public ReadOnly HINWEISTXTColumn As New Data.Generic.ModelColumn(Of String)("HINWEISTXT")
        Public ReadOnly STANDARDColumn As New Data.Generic.ModelColumn(Of Integer)("STANDARD")
        Public ReadOnly MITDATUMColumn As New Data.Generic.ModelColumn(Of Integer)("MITDATUM")
        Public ReadOnly GILTALSGESCHLColumn As New Data.Generic.ModelColumn(Of Integer)("GILTALSGESCHL")

        ''' <summary>
        ''' Registers the seven column fields with the base collection. In VB, field initializers
        ''' run right after the base constructor call, so the fields are already set when the
        ''' constructors call this method.
        ''' </summary>
        Protected Sub AddColumns()

            Columns.Add(PKEYColumn)
            Columns.Add(BEZEICHNUNGColumn)
            Columns.Add(BEZENGLISCHColumn)
            Columns.Add(HINWEISTXTColumn)
            Columns.Add(STANDARDColumn)
            Columns.Add(MITDATUMColumn)
            Columns.Add(GILTALSGESCHLColumn)

        End Sub

#End Region

#Region "Relations"

#End Region ' Relations

#Region "Child Tables"

        ''' <summary>
        ''' Each child table receives this table as its parent argument. Because this method is
        ''' Overridable, a subclass can change which children a document-built table gets, but the
        ''' two CreateRelation calls in the constructor still look up USERDATAENIDBER and
        ''' USERDATZUIDBER by name.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()

            Dim mt As Data.Specialized.ModelTable
            mt = New K493View.USERDATAENIDBERTable(Me)
            mt = New K493View.USERDATZUIDBERTable(Me)

        End Sub

#End Region ' Child Tables

#Region "Overrides"

        ''' <summary>
        ''' Starts from the protected constructor, so the new instance has columns but no child
        ''' tables or relations before InitClone runs.
        ''' </summary>
        Public Overrides Function Clone() As Data.ModelTable

            Return InitClone(New K493Table())

        End Function

        ''' <summary>
        ''' Both arguments are ignored: the returned view wraps this table alone, whatever relation
        ''' or parent row the caller passes.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As Data.ModelRelation, parentRow As Data.ModelRowBase) As Data.ModelView

            Return New K493View(Me)

        End Function

        ''' <summary>
        ''' Every new K493 row starts with the base-class value initialPrimaryKeyValue as its PKEY,
        ''' whereas the child tables below take their keys from RowIdentifier.
        ''' </summary>
        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow

            result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result

        End Function

        ''' <summary>
        ''' Creates and initialises a row but does not add it to the table; callers must add it
        ''' themselves, as USERDATAENIDBER_Row does with AddRow for child rows.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase

            Return InitRow(New K493Row(Me))

        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(K493Row)
            End Get
        End Property

        ''' <summary>
        ''' Standard here, while both child tables report UserData.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Standard
            End Get
        End Property


        ''' <summary>
        ''' Typed row for K493Table. Every property reaches its column through the owning table, so
        ''' _container must be a K493Table, or the CType casts throw InvalidCastException.
        ''' </summary>
        Public Class K493Row
            Inherits Data.ModelRow

            Public Sub New(table As K493Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(CType(_container, K493Table).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, K493Table).PKEYColumn, value)
                End Set
            End Property

            Public Property BEZEICHNUNG As String
                Get
                    Return Me.Get(CType(_container, K493Table).BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, K493Table).BEZEICHNUNGColumn, value)
                End Set
            End Property

            Public Property BEZENGLISCH As String
                Get
                    Return Me.Get(CType(_container, K493Table).BEZENGLISCHColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, K493Table).BEZENGLISCHColumn, value)
                End Set
            End Property

            Public Property HINWEISTXT As String
                Get
                    Return Me.Get(CType(_container, K493Table).HINWEISTXTColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, K493Table).HINWEISTXTColumn, value)
                End Set
            End Property

            Public Property STANDARD As Integer
                Get
                    Return Me.Get(CType(_container, K493Table).STANDARDColumn)
                End Get
                Set(value As Integer)
                    Me.Set(CType(_container, K493Table).STANDARDColumn, value)
                End Set
            End Property

            Public Property MITDATUM As Integer
                Get
                    Return Me.Get(CType(_container, K493Table).MITDATUMColumn)
                End Get
                Set(value As Integer)
                    Me.Set(CType(_container, K493Table).MITDATUMColumn, value)
                End Set
            End Property

            Public Property GILTALSGESCHL As Integer
                Get
                    Return Me.Get(CType(_container, K493Table).GILTALSGESCHLColumn)
                End Get
                Set(value As Integer)
                    Me.Set(CType(_container, K493Table).GILTALSGESCHLColumn, value)
                End Set
            End Property

#Region "Child relations"

            ''' <summary>
            ''' Returns the USERDATAENIDBER row linked to this row and creates it if none exists, so
            ''' even reading this property can add a row to the child table. The lookup uses an
            ''' index on REFPKEY keyed by this row's PKEY; if several rows match, only the first is
            ''' returned and the others are left untouched.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                Get

                    Dim l_ChildTable As USERDATAENIDBERTable = GetSafeChildTableProperties("USERDATAENIDBER")

                    ' The match is by value, so the child's REFPKEY must equal the current PKEY;
                    ' once PKEY has changed, the earlier child no longer matches here, and a new
                    ' row is added.
                    Dim l_Rows As Data.Collections.ModelRowCollection = l_ChildTable.IndexContainer.GetIndex({l_ChildTable.REFPKEYColumn}).Rows(PKEY)

                    Dim l_ChildRow As USERDATAENIDBERTable.USERDATAENIDBERRow
                    If l_Rows.Count <> 0 Then
                        l_ChildRow = l_Rows(0)
                    Else
                        ' NewRow has already set this row's key from RowIdentifier, and the next
                        ' line replaces it.
                        l_ChildRow = l_ChildTable.NewRow
                        ' Format "N" writes the GUID as 32 hexadecimal digits without hyphens, the
                        ' 36-character hyphenated form minus its four hyphens, so each created
                        ' child gets a fresh key.
                        l_ChildRow.PKEY = Guid.NewGuid.ToString("N")
                        ' Sets the value the index above searches on, so later reads can find this
                        ' row instead of creating another.
                        l_ChildRow.REFPKEY = PKEY
                        l_ChildTable.AddRow(l_ChildRow)
                    End If

                    Return l_ChildRow

                End Get
            End Property

            ''' <summary>
            ''' Stored in VALUEDB of the USERDATAENIDBER child row; both reading and writing go
            ''' through USERDATAENIDBER_Row and so create that child row if it is missing.
            ''' </summary>
            Public Property LastModifiedBy As String
                Get
                    Return USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(value As String)

                    With USERDATAENIDBER_Row
                        ' Writes only when Compare.String reports a difference, so assigning the
                        ' current value leaves the child row unchanged.
                        If Not Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            ' Setting VALUE together with VALUEDB makes LastModifiedBy_DESC return
                            ' the same text right after a changing assignment.
                            .VALUE = value
                        End If
                    End With

                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE rather than VALUEDB; the two match after a changing set through
            ''' LastModifiedBy, but they can differ if either column is written directly on the
            ''' child row.
            ''' </summary>
            Public ReadOnly Property LastModifiedBy_DESC As String
                Get
                    Return USERDATAENIDBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Same get-or-create steps as USERDATAENIDBER_Row, applied to the USERDATZUIDBER child
            ''' table: first index match by PKEY, otherwise a new row with a GUID key and REFPKEY
            ''' set to PKEY.
            ''' </summary>
            Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                Get

                    Dim l_ChildTable As USERDATZUIDBERTable = GetSafeChildTableProperties("USERDATZUIDBER")

                    Dim l_Rows As Data.Collections.ModelRowCollection = l_ChildTable.IndexContainer.GetIndex({l_ChildTable.REFPKEYColumn}).Rows(PKEY)

                    Dim l_ChildRow As USERDATZUIDBERTable.USERDATZUIDBERRow
                    If l_Rows.Count <> 0 Then
                        l_ChildRow = l_Rows(0)
                    Else
                        l_ChildRow = l_ChildTable.NewRow
                        l_ChildRow.PKEY = Guid.NewGuid.ToString("N")
                        l_ChildRow.REFPKEY = PKEY
                        l_ChildTable.AddRow(l_ChildRow)
                    End If

                    Return l_ChildRow

                End Get
            End Property

            ''' <summary>
            ''' Works like LastModifiedBy, but is stored in VALUEDB of the USERDATZUIDBER child row,
            ''' which it creates if missing.
            ''' </summary>
            Public Property Author As String
                Get
                    Return USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(value As String)

                    With USERDATZUIDBER_Row
                        ' Skips the write when Compare.String finds the values equal; otherwise it
                        ' updates VALUEDB and VALUE together.
                        If Not Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With

                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the USERDATZUIDBER child, which the Author setter keeps equal to
            ''' VALUEDB.
            ''' </summary>
            Public ReadOnly Property Author_DESC As String
                Get
                    Return USERDATZUIDBER_Row.VALUE
                End Get
            End Property

#End Region ' Child relations

        End Class

#End Region ' Overrides

    End Class

#End Region ' K493Table Definition

    Partial Public Class USERDATAENIDBERTable
        Inherits Data.Specialized.ModelTable

#Region "USERDATAENIDBERTable Definition"

        ''' <summary>
        ''' Used by Clone; unlike the public constructor, it passes no parent table to the base.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATAENIDBER")
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Attaches the table to its K493Table parent; K493Table.CreateChildTables is the caller
        ''' shown here.
        ''' </summary>
        Public Sub New(parentTable As K493Table)
            MyBase.New("USERDATAENIDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

#Region "Columns" 

        ''' <summary>
        ''' PKEY identifies the child row itself, while REFPKEY holds the parent's PKEY and is the
        ''' column the parent's index lookup searches.
        ''' </summary>
        Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX")
        Public ReadOnly IDColumn As New Data.Generic.ModelColumn(Of String)("ID")
        Public ReadOnly IDFICColumn As New Data.Generic.ModelColumn(Of String)("IDFIC")
        Public ReadOnly IDQMODEColumn As New Data.Generic.ModelColumn(Of String)("IDQMODE")
        Public ReadOnly IDINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
        Public ReadOnly IDDBColumn As New Data.Generic.ModelColumn(Of String)("IDDB")
        Public ReadOnly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB")

        ''' <summary>
        ''' Registers all thirteen columns, starting with PKEY and REFPKEY, then the ID group and
        ''' the VALUE group.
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

#End Region

#Region "Relations"

#End Region ' Relations

#Region "Overrides"

        ''' <summary>
        ''' Built from the protected constructor, so the copy has no parent table passed in before
        ''' InitClone runs.
        ''' </summary>
        Public Overrides Function Clone() As Data.ModelTable

            Return InitClone(New USERDATAENIDBERTable())

        End Function

        ''' <summary>
        ''' Sets PKEY from the row's RowIdentifier; for rows it creates, K493Row.USERDATAENIDBER_Row
        ''' then overwrites that with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow

            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result

        End Function

        ''' <summary>
        ''' The row is initialised but not added to the table here; the parent's get-or-create
        ''' property calls AddRow afterwards.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase

            Return InitRow(New USERDATAENIDBERRow(Me))

        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' UserData, the same as the sibling child table, whereas the parent K493Table reports
        ''' Standard.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.UserData
            End Get
        End Property


        ''' <summary>
        ''' Typed row over the thirteen columns; _container must be a USERDATAENIDBERTable for the
        ''' casts to succeed.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits Data.ModelRow

            Public Sub New(table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' K493Row.LastModifiedBy_DESC reads this column, and the LastModifiedBy setter writes
            ''' it.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' K493Row.LastModifiedBy reads and writes this column.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

#Region "Child relations"


#End Region ' Child relations

        End Class

#End Region ' Overrides

#End Region ' USERDATAENIDBERTable Definition

    End Class

    Partial Public Class USERDATZUIDBERTable
        Inherits Data.Specialized.ModelTable

#Region "USERDATZUIDBERTable Definition"

        ''' <summary>
        ''' The clone path: like USERDATAENIDBERTable, it builds the columns without a parent.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATZUIDBER")
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Attaches to the parent the same way USERDATAENIDBERTable does, and the column layout
        ''' below is identical too.
        ''' </summary>
        Public Sub New(parentTable As K493Table)
            MyBase.New("USERDATZUIDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

#Region "Columns" 

        ''' <summary>
        ''' REFPKEY again holds the parent's PKEY, which K493Row.USERDATZUIDBER_Row searches on.
        ''' </summary>
        Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX")
        Public ReadOnly IDColumn As New Data.Generic.ModelColumn(Of String)("ID")
        Public ReadOnly IDFICColumn As New Data.Generic.ModelColumn(Of String)("IDFIC")
        Public ReadOnly IDQMODEColumn As New Data.Generic.ModelColumn(Of String)("IDQMODE")
        Public ReadOnly IDINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
        Public ReadOnly IDDBColumn As New Data.Generic.ModelColumn(Of String)("IDDB")
        Public ReadOnly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB")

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

#End Region

#Region "Relations"

#End Region ' Relations

#Region "Overrides"

        Public Overrides Function Clone() As Data.ModelTable

            Return InitClone(New USERDATZUIDBERTable())

        End Function

        ''' <summary>
        ''' RowIdentifier sets PKEY first; the parent's get-or-create property then replaces it with
        ''' a GUID when it builds the row.
        ''' </summary>
        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow

            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result

        End Function

        Public Overrides Function NewRow() As Data.ModelRowBase

            Return InitRow(New USERDATZUIDBERRow(Me))

        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' UserData, like the sibling child table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.UserData
            End Get
        End Property


        ''' <summary>
        ''' Typed row whose casts require _container to be a USERDATZUIDBERTable.
        ''' </summary>
        Public Class USERDATZUIDBERRow
            Inherits Data.ModelRow

            Public Sub New(table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' K493Row.Author_DESC reads this column, and the Author setter writes it.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' K493Row.Author reads and writes this column.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

#Region "Child relations"


#End Region ' Child relations

        End Class

#End Region ' Overrides

#End Region ' USERDATZUIDBERTable Definition

    End Class

#Region "K493RowView Definition"
    Partial Public Class K493RowView
        Inherits Data.ModelRowView

#Region "Properties" 

        ''' <summary>
        ''' DisplayName drops the K493_ prefix, so System.ComponentModel consumers such as property
        ''' grids show the bare column name while code uses the prefixed property. Each property
        ''' here reads through the view column held by the owning K493View, which wraps the
        ''' K493Table column, so _container must be a K493View for the casts to succeed.
        ''' </summary>
        <DisplayName("BEZEICHNUNG")>
        Public Property K493_BEZEICHNUNG As String
            Get
                Return MyBase.Get(CType(_container, K493View).K493_BEZEICHNUNGColumn)
            End Get
            Set(value As String)
                MyBase.Set(CType(_container, K493View).K493_BEZEICHNUNGColumn, value)
            End Set
        End Property

        <DisplayName("BEZENGLISCH")>
        Public Property K493_BEZENGLISCH As String
            Get
                Return MyBase.Get(CType(_container, K493View).K493_BEZENGLISCHColumn)
            End Get
            Set(value As String)
                MyBase.Set(CType(_container, K493View).K493_BEZENGLISCHColumn, value)
            End Set
        End Property

        <DisplayName("GILTALSGESCHL")>
        Public Property K493_GILTALSGESCHL As Integer
            Get
                Return MyBase.Get(CType(_container, K493View).K493_GILTALSGESCHLColumn)
            End Get
            Set(value As Integer)
                MyBase.Set(CType(_container, K493View).K493_GILTALSGESCHLColumn, value)
            End Set
        End Property

        <DisplayName("HINWEISTXT")>
        Public Property K493_HINWEISTXT As String
            Get
                Return MyBase.Get(CType(_container, K493View).K493_HINWEISTXTColumn)
            End Get
            Set(value As String)
                MyBase.Set(CType(_container, K493View).K493_HINWEISTXTColumn, value)
            End Set
        End Property

        <DisplayName("MITDATUM")>
        Public Property K493_MITDATUM As Integer
            Get
                Return MyBase.Get(CType(_container, K493View).K493_MITDATUMColumn)
            End Get
            Set(value As Integer)
                MyBase.Set(CType(_container, K493View).K493_MITDATUMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Edits the table row's key column; K493Row's child properties find child rows by matching
        ''' REFPKEY against this value.
        ''' </summary>
        <DisplayName("PKEY")>
        Public Property K493_PKEY As String
            Get
                Return MyBase.Get(CType(_container, K493View).K493_PKEYColumn)
            End Get
            Set(value As String)
                MyBase.Set(CType(_container, K493View).K493_PKEYColumn, value)
            End Set
        End Property

        <DisplayName("STANDARD")>
        Public Property K493_STANDARD As Integer
            Get
                Return MyBase.Get(CType(_container, K493View).K493_STANDARDColumn)
            End Get
            Set(value As Integer)
                MyBase.Set(CType(_container, K493View).K493_STANDARDColumn, value)
            End Set
        End Property

#End Region

    End Class
#End Region ' K493RowView Definition

End Class
End Namespace
