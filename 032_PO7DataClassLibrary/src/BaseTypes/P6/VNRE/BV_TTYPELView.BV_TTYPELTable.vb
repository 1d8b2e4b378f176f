' Defines the BV_TTYPEL table, which sits under the VNRE table and owns nine child tables,
' together with its typed row. The public constructor builds its own columns, creates the children
' with itself as parent, joins each child's REFPKEY to its own PKEY through a named relation and
' only then calls InitClass. CreateView turns a parent row of one of four known types into a
' BV_TTYPELView. BV_TTYPELRow gives every child three properties: X_Row finds or creates the one
' child row keyed by this row's PKEY, X reads and writes that child's VALUEDB, and X_DESC reads
' its VALUE.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Common.CommonFunctions
Namespace BaseTypes.P6.VNRE

    Partial Public Class BV_TTYPELView

        ''' <summary>
        ''' TableKind reports virtualdependent for this table, while each of the nine child tables
        ''' reports childTable.
        ''' </summary>
        Public Class BV_TTYPELTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ' Field mapping
            Public Readonly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY and IDX have the same shape as in the child tables, but no relation built in
            ''' this class uses this table's own REFPKEY.
            ''' </summary>
            Public Readonly REFPKEYColumn As ModelColumn(Of String)
            Public Readonly IDXColumn As ModelColumn(Of Integer)
            ''' <summary>
            ''' ID through IDDB are the table's own data columns; BV_TTYPELView wraps exactly these
            ''' five as BV_TTYPEL_ID and the like.
            ''' </summary>
            Public Readonly IDColumn As ModelColumn(Of String)
            Public Readonly IDFICColumn As ModelColumn(Of String)
            Public Readonly IDQMODEColumn As ModelColumn(Of String)
            Public Readonly IDINFOCONDPARAMColumn As ModelColumn(Of String)
            Public Readonly IDDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Protected parameterless constructor reached only through Clone. It passes just the
            ''' table name to the base class and registers the same eight columns as the public
            ''' constructor, but creates no child tables and builds no relations before InitClass.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BV_TTYPEL")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)


                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Takes a VNREView.VNRETable as parent; CreateView likewise accepts VNRE rows and row
            ''' views as parent rows.
            ''' </summary>
            Public Sub New(ByVal parentTable As VNREView.VNRETable)
                MyBase.New("BV_TTYPEL", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)


                ' Own columns first: the relation calls below look up PKEY by name in Me.Columns.
                AddColumns()
                ' Children next, because each relation resolves the child's REFPKEY through
                ' Me.Column(childName, "REFPKEY"), which needs that child table to exist.
                CreateChildTables()

                ' Each call joins this table's PKEY to one child's REFPKEY under the name
                ' BV_TTYPEL_ followed by the child name. The child name here must be the one that
                ' child passes to its base constructor. All nine calls pass True as the last
                ' argument.
                CreateRelation("BV_TTYPEL_TTYPEL", Me.Columns.Column("PKEY"), Me.Column("TTYPEL", "REFPKEY"), True)
                CreateRelation("BV_TTYPEL_ANLAKTEL", Me.Columns.Column("PKEY"), Me.Column("ANLAKTEL", "REFPKEY"), True)
                CreateRelation("BV_TTYPEL_TIDEL", Me.Columns.Column("PKEY"), Me.Column("TIDEL", "REFPKEY"), True)
                CreateRelation("BV_TTYPEL_SIDEL", Me.Columns.Column("PKEY"), Me.Column("SIDEL", "REFPKEY"), True)
                CreateRelation("BV_TTYPEL_ETIDEL", Me.Columns.Column("PKEY"), Me.Column("ETIDEL", "REFPKEY"), True)
                CreateRelation("BV_TTYPEL_DIDEL", Me.Columns.Column("PKEY"), Me.Column("DIDEL", "REFPKEY"), True)
                CreateRelation("BV_TTYPEL_IIDEL", Me.Columns.Column("PKEY"), Me.Column("IIDEL", "REFPKEY"), True)
                CreateRelation("BV_TTYPEL_RNDEL", Me.Columns.Column("PKEY"), Me.Column("RNDEL", "REFPKEY"), True)
                CreateRelation("BV_TTYPEL_ZDIFFEL", Me.Columns.Column("PKEY"), Me.Column("ZDIFFEL", "REFPKEY"), True)

                ' InitClass comes last, after columns, children and all nine relations are in
                ' place.
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Clone goes through the protected constructor, so the bare table handed to the
                ' base InitClone has no children or relations of its own.
                Return MyBase.InitClone(New BV_TTYPELTable())
            End Function


            ''' <summary>
            ''' Declared Overloads with no parameters, so it hides any base AddColumns of the same
            ''' signature instead of overriding it; both constructors call it directly and reach
            ''' this version.
            ''' </summary>
            Protected Overloads Sub AddColumns()

                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(IDColumn)
                Me.Columns.Add(IDFICColumn)
                Me.Columns.Add(IDQMODEColumn)
                Me.Columns.Add(IDINFOCONDPARAMColumn)
                Me.Columns.Add(IDDBColumn)
            End Sub

            ''' <summary>
            ''' Creates the nine child tables, each given this table as its parent. The locals are
            ''' never read again: later code reaches the children only by name, through Me.Column in
            ''' the relations, GetSafeChildTableProperties in the row and _tables in the view. The
            ''' method is Overridable and is called from the public constructor, so an override runs
            ''' before a subclass's own constructor body and cannot rely on fields that body sets.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' Order of creation: TTYPEL, ANLAKTEL, TIDEL, SIDEL, ETIDEL, DIDEL, IIDEL, RNDEL,
                ' ZDIFFEL, the same order the relations are built in and the view adds its column
                ' groups in.
                Dim _ChildTable_TTYPELTable As New TTYPELTable(Me)
                Dim _ChildTable_ANLAKTELTable As New ANLAKTELTable(Me)
                Dim _ChildTable_TIDELTable As New TIDELTable(Me)
                Dim _ChildTable_SIDELTable As New SIDELTable(Me)
                Dim _ChildTable_ETIDELTable As New ETIDELTable(Me)
                Dim _ChildTable_DIDELTable As New DIDELTable(Me)
                Dim _ChildTable_IIDELTable As New IIDELTable(Me)
                Dim _ChildTable_RNDELTable As New RNDELTable(Me)
                Dim _ChildTable_ZDIFFELTable As New ZDIFFELTable(Me)

            End Sub

            ''' <summary>
            ''' Builds a BV_TTYPELView for the given parent. Nothing yields a view over this table
            ''' alone; otherwise the runtime type of parentRow picks the constructor, testing VNRE
            ''' row view, VNRE row, BV_TTYPEL row view and BV_TTYPEL row in that order, and the
            ''' first match wins.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

                If (IsNothing(parentRow)) Then
                    Return New BV_TTYPELView(Me)
                Else
                    ' Example: a parentRow of type VNREView.VNRETable.VNRERow that is not also a
                    ' VNRERowView reaches the next test and produces New BV_TTYPELView(row,
                    ' parentRelation).
                    If (TypeOf parentRow Is VNREView.VNRERowView) Then
                        Return New BV_TTYPELView(CType(parentRow, VNREView.VNRERowView), parentRelation)
                    Else
                        If (TypeOf parentRow Is VNREView.VNRETable.VNRERow) Then
                            Return New BV_TTYPELView(CType(parentRow, VNREView.VNRETable.VNRERow), parentRelation)
                        Else
                            ' The last two tests accept a row view or a row of this same table as
                            ' the parent.
                            If (TypeOf parentRow Is BV_TTYPELView.BV_TTYPELRowView) Then
                                Return New BV_TTYPELView(CType(parentRow, BV_TTYPELView.BV_TTYPELRowView), parentRelation)
                            Else
                                If (TypeOf parentRow Is BV_TTYPELView.BV_TTYPELTable.BV_TTYPELRow) Then
                                    Return New BV_TTYPELView(CType(parentRow, BV_TTYPELView.BV_TTYPELTable.BV_TTYPELRow), parentRelation)
                                End If
                            End If
                        End If
                    End If
                End If
                ' Reached only for a non-Nothing parentRow that matches none of the four types;
                ' the base CreateView decides the result.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                ' Every new BV_TTYPEL row gets RowIdentifier as its primary key; the GUID
                ' replacement seen further down applies only to child rows that BV_TTYPELRow
                ' creates.
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Returns the BV_TTYPELRow after InitRow, typed as ModelRowBase.
                Return InitRow(New BV_TTYPELRow(Me))
            End Function

            ' Row type
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BV_TTYPELRow)
                End Get
            End Property

            ' table type
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.virtualdependent
                End Get
            End Property

            ''' <summary>
            ''' Besides the plain column accessors, each of the nine children gets three properties
            ''' here. All three begin with the same child lookup, so reading any of them can add a
            ''' child row.
            ''' </summary>
            Public Class BV_TTYPELRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BV_TTYPELTable)
                    MyBase.New(table)
                End Sub


                Public Property PKEY As String
                    Get
                        ' PKEY is the value every X_Row lookup searches for in the child's REFPKEY
                        ' index, and the value copied into REFPKEY when a child is created.
                        Return Me.Get(Of String)(CType(_container, BV_TTYPELView.BV_TTYPELTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, BV_TTYPELView.BV_TTYPELTable).PKEYColumn, value)
                    End Set
                End Property


                Public Property REFPKEY As String
                    Get
                        ' This row's own REFPKEY; the child lookups below never use it.
                        Return Me.Get(Of String)(CType(_container, BV_TTYPELView.BV_TTYPELTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, BV_TTYPELView.BV_TTYPELTable).REFPKEYColumn, value)
                    End Set
                End Property


                Public Property IDX As Integer
                    Get
                        ' IDX as Integer; the column default makes it 0 on a new row.
                        Return Me.Get(Of Integer)(CType(_container, BV_TTYPELView.BV_TTYPELTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(_container, BV_TTYPELView.BV_TTYPELTable).IDXColumn, value)
                    End Set
                End Property


                Public Property ID As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BV_TTYPELView.BV_TTYPELTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, BV_TTYPELView.BV_TTYPELTable).IDColumn, value)
                    End Set
                End Property


                Public Property IDFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BV_TTYPELView.BV_TTYPELTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, BV_TTYPELView.BV_TTYPELTable).IDFICColumn, value)
                    End Set
                End Property


                Public Property IDQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BV_TTYPELView.BV_TTYPELTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, BV_TTYPELView.BV_TTYPELTable).IDQMODEColumn, value)
                    End Set
                End Property


                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BV_TTYPELView.BV_TTYPELTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, BV_TTYPELView.BV_TTYPELTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property


                Public Property IDDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, BV_TTYPELView.BV_TTYPELTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, BV_TTYPELView.BV_TTYPELTable).IDDBColumn, value)
                    End Set
                End Property

                Public ReadOnly Property TTYPEL_Row As TTYPELTable.TTYPELRow
                    Get
                        ' Finds the TTYPEL child by name through the base
                        ' GetSafeChildTableProperties and casts it; a result that is not a
                        ' TTYPELTable makes the CType throw InvalidCastException.
                        Dim t1 As TTYPELTable = CType(GetSafeChildTableProperties("TTYPEL"), TTYPELTable)
                        ' Asks the index on the child's REFPKEY column for every TTYPEL row whose
                        ' REFPKEY equals this row's PKEY.
                        Dim ret As ModelRowCollection = t1.IndexContainer.GetIndex(t1.REFPKEYColumn).Rows(PKEY)
                        ' Several children can match; only the first is returned and the others
                        ' stay as they are.
                        If ret.Count <> 0 Then
                            Return CType(ret(0), TTYPELTable.TTYPELRow)
                        Else
                            ' No child matched, so one is created now; since TTYPEL and
                            ' TTYPEL_DESC both go through this property, merely reading them can
                            ' add a row to the TTYPEL table.
                            Dim childRow As TTYPELTable.TTYPELRow = CType(t1.NewRow(), TTYPELTable.TTYPELRow)
                            ' InitRow has already set the key to RowIdentifier; this replaces it
                            ' with a new GUID formatted "N", 32 hexadecimal digits without
                            ' hyphens.
                            childRow.PKEY = System.Guid.NewGuid.ToString("N")
                            ' Copies the parent key into REFPKEY, the column that both the lookup
                            ' above and the BV_TTYPEL_TTYPEL relation match on.
                            childRow.REFPKEY = PKEY
                            ' AddRow comes after both keys are set, so the row enters the table
                            ' already linked to its parent.
                            t1.AddRow(childRow)
                            Return childRow
                        End If
                    End Get
                End Property

                Public Property TTYPEL As String
                    Get
                        ' Returns the child's VALUEDB; going through TTYPEL_Row can create the
                        ' child as a side effect.
                        Return TTYPEL_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim _row As TTYPELTable.TTYPELRow = TTYPEL_Row
                        ' Worked example: with VALUEDB "A", assigning "B" sets VALUEDB and VALUE
                        ' to "B"; assigning "B" a second time finds them equal under
                        ' Compare.String and writes nothing, so any other text placed in VALUE
                        ' meanwhile survives.
                        If Not (Compare.String(_row.VALUEDB, value)) Then
                            _row.VALUEDB = value
                            ' Only VALUEDB and VALUE are written; VALUEFIC, VALUEQMODE and
                            ' VALUEINFOCONDPARAM keep their previous values.
                            _row.VALUE = value
                        End If
                    End Set
                End Property

                Public ReadOnly Property TTYPEL_DESC As String
                    Get
                        ' VALUE equals VALUEDB right after the setter above has written, but it is
                        ' a separate column and differs once something writes it directly.
                        Return TTYPEL_Row.VALUE
                    End Get
                End Property

                Public ReadOnly Property ANLAKTEL_Row As ANLAKTELTable.ANLAKTELRow
                    Get
                        ' Same find-or-create sequence as TTYPEL_Row, against the ANLAKTEL child.
                        ' Example: PKEY "p1" with no ANLAKTEL row whose REFPKEY is "p1" yields a
                        ' new ANLAKTEL row with REFPKEY "p1", a fresh GUID key and VALUE and
                        ' VALUEDB at their default of Nothing, so ANLAKTEL then returns Nothing.
                        Dim t1 As ANLAKTELTable = CType(GetSafeChildTableProperties("ANLAKTEL"), ANLAKTELTable)
                        Dim ret As ModelRowCollection = t1.IndexContainer.GetIndex(t1.REFPKEYColumn).Rows(PKEY)
                        If ret.Count <> 0 Then
                            Return CType(ret(0), ANLAKTELTable.ANLAKTELRow)
                        Else
                            Dim childRow As ANLAKTELTable.ANLAKTELRow = CType(t1.NewRow(), ANLAKTELTable.ANLAKTELRow)
                            childRow.PKEY = System.Guid.NewGuid.ToString("N")
                            childRow.REFPKEY = PKEY
                            t1.AddRow(childRow)
                            Return childRow
                        End If
                    End Get
                End Property

                Public Property ANLAKTEL As String
                    Get
                        Return ANLAKTEL_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' Fetching ANLAKTEL_Row once keeps the comparison and both writes on the
                        ' same child; an assignment therefore also creates the child if it was
                        ' missing.
                        Dim _row As ANLAKTELTable.ANLAKTELRow = ANLAKTEL_Row
                        If Not (Compare.String(_row.VALUEDB, value)) Then
                            _row.VALUEDB = value
                            _row.VALUE = value
                        End If
                    End Set
                End Property

                Public ReadOnly Property ANLAKTEL_DESC As String
                    Get
                        Return ANLAKTEL_Row.VALUE
                    End Get
                End Property

                Public ReadOnly Property TIDEL_Row As TIDELTable.TIDELRow
                    Get
                        ' The string TIDEL must equal the name TIDELTable passes to its base
                        ' constructor, and the table found must be a TIDELTable for the cast to
                        ' succeed.
                        Dim t1 As TIDELTable = CType(GetSafeChildTableProperties("TIDEL"), TIDELTable)
                        ' The index is fetched from IndexContainer on every call rather than kept
                        ' in the row.
                        Dim ret As ModelRowCollection = t1.IndexContainer.GetIndex(t1.REFPKEYColumn).Rows(PKEY)
                        If ret.Count <> 0 Then
                            Return CType(ret(0), TIDELTable.TIDELRow)
                        Else
                            Dim childRow As TIDELTable.TIDELRow = CType(t1.NewRow(), TIDELTable.TIDELRow)
                            ' The GUID gives an auto-created TIDEL row a primary key that does not
                            ' depend on its RowIdentifier.
                            childRow.PKEY = System.Guid.NewGuid.ToString("N")
                            childRow.REFPKEY = PKEY
                            t1.AddRow(childRow)
                            Return childRow
                        End If
                    End Get
                End Property

                Public Property TIDEL As String
                    Get
                        Return TIDEL_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim _row As TIDELTable.TIDELRow = TIDEL_Row
                        ' Whether a write happens is decided by Compare.String against the stored
                        ' VALUEDB, not against VALUE.
                        If Not (Compare.String(_row.VALUEDB, value)) Then
                            _row.VALUEDB = value
                            _row.VALUE = value
                        End If
                    End Set
                End Property

                Public ReadOnly Property TIDEL_DESC As String
                    Get
                        Return TIDEL_Row.VALUE
                    End Get
                End Property

                Public ReadOnly Property SIDEL_Row As SIDELTable.SIDELRow
                    Get
                        ' SIDEL lookup: an empty result is the only case that creates a row; a
                        ' non-empty result never leads to a write.
                        Dim t1 As SIDELTable = CType(GetSafeChildTableProperties("SIDEL"), SIDELTable)
                        Dim ret As ModelRowCollection = t1.IndexContainer.GetIndex(t1.REFPKEYColumn).Rows(PKEY)
                        If ret.Count <> 0 Then
                            Return CType(ret(0), SIDELTable.SIDELRow)
                        Else
                            ' NewRow already ran InitRow, so the key set there is overwritten on
                            ' the next line.
                            Dim childRow As SIDELTable.SIDELRow = CType(t1.NewRow(), SIDELTable.SIDELRow)
                            childRow.PKEY = System.Guid.NewGuid.ToString("N")
                            childRow.REFPKEY = PKEY
                            t1.AddRow(childRow)
                            Return childRow
                        End If
                    End Get
                End Property

                Public Property SIDEL As String
                    Get
                        ' Every read of SIDEL repeats the whole child lookup.
                        Return SIDEL_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim _row As SIDELTable.SIDELRow = SIDEL_Row
                        If Not (Compare.String(_row.VALUEDB, value)) Then
                            _row.VALUEDB = value
                            _row.VALUE = value
                        End If
                    End Set
                End Property

                Public ReadOnly Property SIDEL_DESC As String
                    Get
                        Return SIDEL_Row.VALUE
                    End Get
                End Property

                Public ReadOnly Property ETIDEL_Row As ETIDELTable.ETIDELRow
                    Get
                        ' ETIDEL_Row, ETIDEL and ETIDEL_DESC each do their own lookup, so code
                        ' that reads both ETIDEL and ETIDEL_DESC looks the child up twice.
                        Dim t1 As ETIDELTable = CType(GetSafeChildTableProperties("ETIDEL"), ETIDELTable)
                        Dim ret As ModelRowCollection = t1.IndexContainer.GetIndex(t1.REFPKEYColumn).Rows(PKEY)
                        If ret.Count <> 0 Then
                            Return CType(ret(0), ETIDELTable.ETIDELRow)
                        Else
                            Dim childRow As ETIDELTable.ETIDELRow = CType(t1.NewRow(), ETIDELTable.ETIDELRow)
                            childRow.PKEY = System.Guid.NewGuid.ToString("N")
                            childRow.REFPKEY = PKEY
                            t1.AddRow(childRow)
                            Return childRow
                        End If
                    End Get
                End Property

                Public Property ETIDEL As String
                    Get
                        Return ETIDEL_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' Example: an ETIDEL child with VALUEDB "x" and VALUE "Text"; assigning
                        ' "y" sets both to "y", so the earlier text "Text" in VALUE is lost.
                        Dim _row As ETIDELTable.ETIDELRow = ETIDEL_Row
                        If Not (Compare.String(_row.VALUEDB, value)) Then
                            _row.VALUEDB = value
                            _row.VALUE = value
                        End If
                    End Set
                End Property

                Public ReadOnly Property ETIDEL_DESC As String
                    Get
                        Return ETIDEL_Row.VALUE
                    End Get
                End Property

                Public ReadOnly Property DIDEL_Row As DIDELTable.DIDELRow
                    Get
                        ' The literal DIDEL ties this lookup to DIDELTable's constructor argument
                        ' and to the BV_TTYPEL_DIDEL relation built in the constructor.
                        Dim t1 As DIDELTable = CType(GetSafeChildTableProperties("DIDEL"), DIDELTable)
                        Dim ret As ModelRowCollection = t1.IndexContainer.GetIndex(t1.REFPKEYColumn).Rows(PKEY)
                        If ret.Count <> 0 Then
                            Return CType(ret(0), DIDELTable.DIDELRow)
                        Else
                            Dim childRow As DIDELTable.DIDELRow = CType(t1.NewRow(), DIDELTable.DIDELRow)
                            childRow.PKEY = System.Guid.NewGuid.ToString("N")
                            childRow.REFPKEY = PKEY
                            t1.AddRow(childRow)
                            Return childRow
                        End If
                    End Get
                End Property

                Public Property DIDEL As String
                    Get
                        Return DIDEL_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim _row As DIDELTable.DIDELRow = DIDEL_Row
                        If Not (Compare.String(_row.VALUEDB, value)) Then
                            _row.VALUEDB = value
                            _row.VALUE = value
                        End If
                    End Set
                End Property

                Public ReadOnly Property DIDEL_DESC As String
                    Get
                        Return DIDEL_Row.VALUE
                    End Get
                End Property

                Public ReadOnly Property IIDEL_Row As IIDELTable.IIDELRow
                    Get
                        Dim t1 As IIDELTable = CType(GetSafeChildTableProperties("IIDEL"), IIDELTable)
                        Dim ret As ModelRowCollection = t1.IndexContainer.GetIndex(t1.REFPKEYColumn).Rows(PKEY)
                        If ret.Count <> 0 Then
                            ' The cast to IIDELRow relies on IIDELTable.NewRow producing IIDELRow
                            ' objects, which it does for every row it creates.
                            Return CType(ret(0), IIDELTable.IIDELRow)
                        Else
                            Dim childRow As IIDELTable.IIDELRow = CType(t1.NewRow(), IIDELTable.IIDELRow)
                            childRow.PKEY = System.Guid.NewGuid.ToString("N")
                            childRow.REFPKEY = PKEY
                            t1.AddRow(childRow)
                            Return childRow
                        End If
                    End Get
                End Property

                Public Property IIDEL As String
                    Get
                        Return IIDEL_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' Assigning IIDEL the value VALUEDB already holds leaves both columns
                        ' unchanged.
                        Dim _row As IIDELTable.IIDELRow = IIDEL_Row
                        If Not (Compare.String(_row.VALUEDB, value)) Then
                            _row.VALUEDB = value
                            _row.VALUE = value
                        End If
                    End Set
                End Property

                Public ReadOnly Property IIDEL_DESC As String
                    Get
                        Return IIDEL_Row.VALUE
                    End Get
                End Property

                Public ReadOnly Property RNDEL_Row As RNDELTable.RNDELRow
                    Get
                        ' PKEY is read from this row on each call, so the RNDEL child found always
                        ' follows the row's current PKEY value.
                        Dim t1 As RNDELTable = CType(GetSafeChildTableProperties("RNDEL"), RNDELTable)
                        Dim ret As ModelRowCollection = t1.IndexContainer.GetIndex(t1.REFPKEYColumn).Rows(PKEY)
                        If ret.Count <> 0 Then
                            Return CType(ret(0), RNDELTable.RNDELRow)
                        Else
                            Dim childRow As RNDELTable.RNDELRow = CType(t1.NewRow(), RNDELTable.RNDELRow)
                            childRow.PKEY = System.Guid.NewGuid.ToString("N")
                            childRow.REFPKEY = PKEY
                            t1.AddRow(childRow)
                            Return childRow
                        End If
                    End Get
                End Property

                Public Property RNDEL As String
                    Get
                        Return RNDEL_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim _row As RNDELTable.RNDELRow = RNDEL_Row
                        If Not (Compare.String(_row.VALUEDB, value)) Then
                            _row.VALUEDB = value
                            _row.VALUE = value
                        End If
                    End Set
                End Property

                Public ReadOnly Property RNDEL_DESC As String
                    Get
                        Return RNDEL_Row.VALUE
                    End Get
                End Property

                Public ReadOnly Property ZDIFFEL_Row As ZDIFFELTable.ZDIFFELRow
                    Get
                        ' ZDIFFEL, the last child, follows the same pattern; its table is found by
                        ' the name ZDIFFEL.
                        Dim t1 As ZDIFFELTable = CType(GetSafeChildTableProperties("ZDIFFEL"), ZDIFFELTable)
                        Dim ret As ModelRowCollection = t1.IndexContainer.GetIndex(t1.REFPKEYColumn).Rows(PKEY)
                        If ret.Count <> 0 Then
                            Return CType(ret(0), ZDIFFELTable.ZDIFFELRow)
                        Else
                            Dim childRow As ZDIFFELTable.ZDIFFELRow = CType(t1.NewRow(), ZDIFFELTable.ZDIFFELRow)
                            childRow.PKEY = System.Guid.NewGuid.ToString("N")
                            ' Setting REFPKEY to this row's PKEY makes the new ZDIFFEL row match
                            ' the BV_TTYPEL_ZDIFFEL relation.
                            childRow.REFPKEY = PKEY
                            t1.AddRow(childRow)
                            Return childRow
                        End If
                    End Get
                End Property

                Public Property ZDIFFEL As String
                    Get
                        Return ZDIFFEL_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim _row As ZDIFFELTable.ZDIFFELRow = ZDIFFEL_Row
                        ' Same change check as the other setters: nothing is written when
                        ' Compare.String finds VALUEDB equal to the new value.
                        If Not (Compare.String(_row.VALUEDB, value)) Then
                            _row.VALUEDB = value
                            _row.VALUE = value
                        End If
                    End Set
                End Property

                Public ReadOnly Property ZDIFFEL_DESC As String
                    Get
                        ' Returns VALUE of the ZDIFFEL child, creating that child first if the
                        ' lookup finds none.
                        Return ZDIFFEL_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

    End Class

End Namespace
