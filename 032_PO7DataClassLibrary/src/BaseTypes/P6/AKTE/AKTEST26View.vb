' Presents AKTEST26 records as a flat view that joins each record's VIELZWVALUE with the value
' columns of one linked VIELZWID child record. AKTEST26Table, when built under an AKTE parent
' table, creates a VIELZWID child table and a relation from its PKEY to the child's REFPKEY. Each
' AKTEST26Row reaches its child through VIELZWID_Row, which looks rows up by REFPKEY and adds a
' child row when none exists. CreateView picks a view constructor from the parent row's runtime
' type, and AKTEST26RowView reads and writes its values through the column handles that
' CreateColumns builds.
Imports System.ComponentModel
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Collections.Generic
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.P6.AKTE

    Partial Public Class AKTEST26View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Column handles for the flattened view, assigned only in CreateColumns. Each view name is
        ''' the source table name, an underscore and the source column name, and the row view
        ''' properties reach the data through these handles.
        ''' </summary>
        Protected _AKTEST26_VIELZWVALUEColumn As ModelColumn(Of String, String)
        Protected _VIELZWID_VALUEColumn As ModelColumn(Of String, String)
        Protected _VIELZWID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _VIELZWID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _VIELZWID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _VIELZWID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _VIELZWID_VALUE1Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' VALUE2 is the only view column of type Double; every other view column carries strings.
        ''' </summary>
        Protected _VIELZWID_VALUE2Column As ModelColumn(Of Double, Double)
        Protected _VIELZWID_VALUE3Column As ModelColumn(Of String, String)

#Region "Constructors"
        ''' <summary>
        ''' Builds a view straight over an AKTEST26 table with no parent row; CreateView uses this
        ''' when it gets no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As AKTEST26Table)
            MyBase.New("AKTE_AKTEST26", mt)
        End Sub
        ''' <summary>
        ''' Parent-row constructors: all four pass the same view name and differ only in the parent
        ''' row type, so CreateView can bind a view under an AKTE row or row view, or under another
        ''' AKTEST26 row or row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST26", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST26", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As AKTEST26RowView, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST26", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As AKTEST26Table.AKTEST26Row, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST26", parentRow, relation)
        End Sub

#End Region

#Region "Constants"

#End Region

        ''' <summary>
        ''' Fetches both source tables from _tables by name, then wraps one column of AKTEST26 and
        ''' eight of VIELZWID in view columns. PKEY, REFPKEY and IDX of either table are not exposed
        ''' here.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim AKTEST26Tab As AKTEST26Table = _tables.Value("AKTEST26")
            Dim VIELZWIDTab As VIELZWIDTable = _tables.Value("VIELZWID")

            ' The only column taken from AKTEST26 itself; the rest come from the VIELZWID child
            ' table.
            _AKTEST26_VIELZWVALUEColumn = New ModelColumn(Of String, String)("AKTEST26_VIELZWVALUE", AKTEST26Tab.VIELZWVALUEColumn)
            Columns.Add(_AKTEST26_VIELZWVALUEColumn)
            _VIELZWID_VALUEColumn = New ModelColumn(Of String, String)("VIELZWID_VALUE", VIELZWIDTab.VALUEColumn)
            Columns.Add(_VIELZWID_VALUEColumn)
            _VIELZWID_VALUEFICColumn = New ModelColumn(Of String, String)("VIELZWID_VALUEFIC", VIELZWIDTab.VALUEFICColumn)
            Columns.Add(_VIELZWID_VALUEFICColumn)
            _VIELZWID_VALUEQMODEColumn = New ModelColumn(Of String, String)("VIELZWID_VALUEQMODE", VIELZWIDTab.VALUEQMODEColumn)
            Columns.Add(_VIELZWID_VALUEQMODEColumn)
            _VIELZWID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VIELZWID_VALUEINFOCONDPARAM", VIELZWIDTab.VALUEINFOCONDPARAMColumn)
            Columns.Add(_VIELZWID_VALUEINFOCONDPARAMColumn)
            _VIELZWID_VALUEDBColumn = New ModelColumn(Of String, String)("VIELZWID_VALUEDB", VIELZWIDTab.VALUEDBColumn)
            Columns.Add(_VIELZWID_VALUEDBColumn)
            _VIELZWID_VALUE1Column = New ModelColumn(Of String, String)("VIELZWID_VALUE1", VIELZWIDTab.VALUE1Column)
            Columns.Add(_VIELZWID_VALUE1Column)
            ' VALUE2 is wrapped with Double on both type arguments, matching
            ' VIELZWIDTable.VALUE2Column.
            _VIELZWID_VALUE2Column = New ModelColumn(Of Double, Double)("VIELZWID_VALUE2", VIELZWIDTab.VALUE2Column)
            Columns.Add(_VIELZWID_VALUE2Column)
            _VIELZWID_VALUE3Column = New ModelColumn(Of String, String)("VIELZWID_VALUE3", VIELZWIDTab.VALUE3Column)
            Columns.Add(_VIELZWID_VALUE3Column)
        End Sub


#Region "Properties"
        Public ReadOnly Property AKTEST26_VIELZWVALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _AKTEST26_VIELZWVALUEColumn
            End Get
        End Property
        Public ReadOnly Property VIELZWID_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _VIELZWID_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property VIELZWID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _VIELZWID_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property VIELZWID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _VIELZWID_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property VIELZWID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _VIELZWID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property VIELZWID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _VIELZWID_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property VIELZWID_VALUE1Column() As ModelColumn(Of String, String)
            Get
                Return _VIELZWID_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property VIELZWID_VALUE2Column() As ModelColumn(Of Double, Double)
            Get
                Return _VIELZWID_VALUE2Column
            End Get
        End Property
        Public ReadOnly Property VIELZWID_VALUE3Column() As ModelColumn(Of String, String)
            Get
                Return _VIELZWID_VALUE3Column
            End Get
        End Property
#End Region


        ''' <summary>
        ''' Wraps each inner row in an AKTEST26RowView so callers get the typed properties; RowType
        ''' below reports the same type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New AKTEST26RowView(Me, innerRow)
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(AKTEST26RowView)
            End Get
        End Property

#Region "AKTEST26Table"
        ''' <summary>
        ''' Table of AKTEST26 records, reported as a SecondTable. Built under an AKTE table, it owns
        ''' a VIELZWID child table linked from its PKEY to the child's REFPKEY.
        ''' </summary>
        Public Class AKTEST26Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Constructors"
            ''' <summary>Create Table without parent table</summary>
            Protected Sub New()
                ' Unparented constructor, reached here only through Clone. It creates the five
                ' columns but no child table and no relation.
                MyBase.New("AKTEST26")
                ' PKEY is the primary key; InitRow seeds it with the row's RowIdentifier on every
                ' new row.
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VIELZWVALUEColumn = New ModelColumn(Of String)("VIELZWVALUE")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Constructor used under an AKTE parent table.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEView.AKTETable)
                MyBase.New("AKTEST26", parentTable)
                ' The ReadOnly column fields can only be assigned in a constructor, so they are
                ' created here before AddColumns registers them.
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VIELZWVALUEColumn = New ModelColumn(Of String)("VIELZWVALUE")
                ' Columns are added first, so Columns.Column("PKEY") in the relation below can
                ' find PKEY.
                AddColumns()
                ' The VIELZWID child table is built before the relation, because the relation
                ' names that table's REFPKEY column.
                CreateChildTables()
                ' Links each AKTEST26 row's PKEY to VIELZWID rows whose REFPKEY matches.
                ' VIELZWID_Row depends on exactly this key pair when it looks up or creates a
                ' child row.
                CreateRelation("AKTEST26_VIELZWID", Columns.Column("PKEY"), Column("VIELZWID", "REFPKEY"), True)
                InitClass()
            End Sub
            ''' <summary>
            ''' Builds a fresh instance through the protected unparented constructor and hands it to
            ''' InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AKTEST26Table())
            End Function

#End Region

#Region "Constants"

#End Region

#Region "Methods"

#Region "Init Methods"
            ''' <summary>
            ''' Registers the five column fields with the table; the constructors must create those
            ''' fields before calling this.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VIELZWVALUEColumn)
            End Sub

            ''' <summary>
            ''' The new VIELZWID table gets this table as its parent through its constructor; the
            ''' local variable is not used further. Being Overridable, a derived table can supply
            ''' different child tables.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim VIELZWIDTab As VIELZWIDTable = New VIELZWIDTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor from the parent row's runtime type. Nothing gives an
            ''' unparented view, and any unrecognised type goes to the base implementation. For
            ''' example, an AKTE.AKTERowView parent gives a view bound to that row under
            ''' parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim result As ObroFen.Data.ModelView = Nothing
                If parentRow Is Nothing Then
                    result = New AKTEST26View(Me)
                ElseIf TypeOf (parentRow) Is AKTEView.AKTERowView Then
                    result = New AKTEST26View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
                ElseIf TypeOf (parentRow) Is AKTEView.AKTETable.AKTERow Then
                    result = New AKTEST26View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                ElseIf TypeOf (parentRow) Is AKTEST26RowView Then
                    result = New AKTEST26View(CType(parentRow, AKTEST26RowView), parentRelation)
                ElseIf TypeOf (parentRow) Is AKTEST26Table.AKTEST26Row Then
                    result = New AKTEST26View(CType(parentRow, AKTEST26Table.AKTEST26Row), parentRelation)
                Else
                    result = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return result
            End Function
#End Region

#Region "Row Handling"

#Region "Row Methods"

            ''' <summary>
            ''' Writes the row's RowIdentifier into the primary key before base initialisation, so
            ''' every new row starts with a key. VIELZWID_Row later overwrites the child's key with
            ''' a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return MyBase.InitRow(result)
            End Function

            ''' <summary>
            ''' Returns an initialised row; VIELZWID_Row follows its own NewRow call with AddRow,
            ''' which puts the row into the table.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New AKTEST26Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(AKTEST26Row)
                End Get
            End Property

#End Region

#Region "Schlüssel"

#End Region

#End Region

            ''' <summary>
            ''' Marks this table as a SecondTable, while its VIELZWID table reports ChildTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SecondTable
                End Get
            End Property

#End Region

#Region "Properties"

            ''' <summary>
            ''' Column definitions exposed to rows and to the view; ReadOnly, so they are fixed once
            ''' a constructor has run.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VIELZWVALUEColumn As ModelColumn(Of String)
#End Region

            ''' <summary>
            ''' Typed row whose accessors cast _container to AKTEST26Table. A CType cast to an
            ''' unrelated type throws, so these accessors only work while the row belongs to an
            ''' AKTEST26Table.
            ''' </summary>
            Public Class AKTEST26Row
                Inherits ObroFen.Data.ModelRow

#Region "Properties"

                Property PKEY() As String
                    Get
                        Return MyBase.Get(Of String)(CType(_container, AKTEST26Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(CType(_container, AKTEST26Table).PKEYColumn, value)
                    End Set
                End Property

                Property REFPKEY() As String
                    Get
                        Return MyBase.Get(Of String)(CType(_container, AKTEST26Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(CType(_container, AKTEST26Table).REFPKEYColumn, value)
                    End Set
                End Property

                Property REFPKEYMAIN() As String
                    Get
                        Return MyBase.Get(Of String)(CType(_container, AKTEST26Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(CType(_container, AKTEST26Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Property IDX() As Integer
                    Get
                        Return MyBase.Get(Of Integer)(CType(_container, AKTEST26Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(Of Integer)(CType(_container, AKTEST26Table).IDXColumn, value)
                    End Set
                End Property

                Property VIELZWVALUE() As String
                    Get
                        Return MyBase.Get(Of String)(CType(_container, AKTEST26Table).VIELZWVALUEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(CType(_container, AKTEST26Table).VIELZWVALUEColumn, value)
                    End Set
                End Property

#End Region


                Public Sub New(ByVal table As AKTEST26Table)
                    MyBase.New(table)
                End Sub

#Region "Child-Tabellen"

                ''' <summary>
                ''' Returns the VIELZWID row linked to this row, creating it if none exists. Merely
                ''' reading this property, or VIELZWID or VIELZWID_DESC, can therefore add a child
                ''' row.
                ''' </summary>
                Public ReadOnly Property VIELZWID_Row() As VIELZWIDTable.VIELZWIDRow
                    Get
                        Dim VIELZWIDTab = DirectCast(GetSafeChildTableProperties("VIELZWID"), VIELZWIDTable)
                        ' Uses the table's index on REFPKEY, so matching child rows are found by
                        ' key lookup.
                        Dim VIELZWIDIndex = VIELZWIDTab.IndexContainer.GetIndex({VIELZWIDTab.REFPKEYColumn})
                        Dim Rows As ModelRowCollection
                        Dim Result As VIELZWIDTable.VIELZWIDRow
                        ' Events are suppressed from the lookup through any row creation, and
                        ' re-enabled just before returning.
                        _SuppressEvents = True
                        ' Finds child rows whose REFPKEY equals this row's PKEY.
                        Rows = VIELZWIDIndex.Rows(PKEY)
                        ' Count is used as a condition, so any non-zero count takes the first
                        ' match. When several children match, only Rows(0) is used.
                        If Rows.Count Then
                            Result = Rows(0)
                        Else
                            ' Example: with PKEY "A1" and no child, the new row gets a fresh GUID
                            ' key in "N" format (32 hex digits, no hyphens) and REFPKEY "A1".
                            ' After AddRow, the next call finds it through the index.
                            Result = DirectCast(VIELZWIDTab.NewRow(), VIELZWIDTable.VIELZWIDRow)
                            Result.PKEY = Guid.NewGuid().ToString("N")
                            Result.REFPKEY = Me.PKEY
                            VIELZWIDTab.AddRow(Result)
                        End If
                        _SuppressEvents = False
                        Return Result
                    End Get
                End Property

                ''' <summary>
                ''' Reads and writes the VIELZWID code stored in the child row's VALUEDB.
                ''' </summary>
                Public Property VIELZWID() As String
                    Get
                        Return VIELZWID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim Row = VIELZWID_Row
                        ' An unchanged value, as judged by Compare.String, leaves the child row
                        ' untouched, so VALUE1 to VALUE3 keep their contents.
                        If Compare.String(Row.VALUEDB, value) Then
                            Exit Property
                        End If
                        ' A new code is written to both VALUEDB and VALUE, and the dependent
                        ' values are reset. Example: setting "X" over "Y" gives VALUEDB "X", VALUE
                        ' "X", VALUE1 and VALUE3 Nothing, and VALUE2 0, because Nothing assigned
                        ' to a Double is 0.
                        Row.VALUEDB = value
                        Row.VALUE = value
                        Row.VALUE1 = Nothing
                        Row.VALUE2 = Nothing
                        Row.VALUE3 = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child's VALUE, which the VIELZWID setter fills with the same code,
                ''' so it equals VIELZWID unless VALUE is written some other way.
                ''' </summary>
                Public ReadOnly Property VIELZWID_DESC() As String
                    Get
                        Return VIELZWID_Row.VALUE
                    End Get
                End Property

#End Region

            End Class

        End Class
#End Region

#Region "VIELZWIDTable"

        ''' <summary>
        ''' Child table of AKTEST26 holding one value record per parent row, linked by REFPKEY. It
        ''' has no child tables and keeps the default CreateView.
        ''' </summary>
        Public Class VIELZWIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Properties"


            ''' <summary>
            ''' Column definitions shared by VIELZWIDRow and by AKTEST26View.CreateColumns, which
            ''' wraps all value columns but not PKEY, REFPKEY or IDX.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ModelColumn(Of String)
            Public ReadOnly VALUE2Column As ModelColumn(Of Double)
            Public ReadOnly VALUE3Column As ModelColumn(Of String)
#End Region

#Region "Constructors"

            ''' <summary>Create Table without parent table</summary>
            Protected Sub New()
                ' Unparented constructor, reached here only through Clone.
                MyBase.New("VIELZWID")
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                VALUE1Column = New ModelColumn(Of String)("VALUE1")
                VALUE2Column = New ModelColumn(Of Double)("VALUE2")
                VALUE3Column = New ModelColumn(Of String)("VALUE3")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor used by AKTEST26Table.CreateChildTables. The relation to the parent is
            ''' created by the parent table, not here.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEST26Table)
                MyBase.New("VIELZWID", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                VALUE1Column = New ModelColumn(Of String)("VALUE1")
                VALUE2Column = New ModelColumn(Of Double)("VALUE2")
                VALUE3Column = New ModelColumn(Of String)("VALUE3")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Builds a fresh instance through the protected unparented constructor and hands it to
            ''' InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New VIELZWIDTable())
            End Function
#End Region

#Region "Constants"
#End Region

#Region "Methods"
            ''' <summary>
            ''' Registers the eleven column fields; both constructors create them before calling
            ''' this.
            ''' </summary>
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
                ' Tags VALUE1 with a ColFunction extended property right after it is added; no
                ' other column here carries one.
                VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
                Columns.Add(VALUE2Column)
                Columns.Add(VALUE3Column)
            End Sub

#Region "Row Handling"

#Region "Row Methods"

            ''' <summary>
            ''' Seeds the primary key with the RowIdentifier before base initialisation;
            ''' VIELZWID_Row then replaces it with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return MyBase.InitRow(result)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VIELZWIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(VIELZWIDRow)
                End Get
            End Property
            ''' <summary>
            ''' Reports this table as a ChildTable of AKTEST26.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ChildTable
                End Get
            End Property

#End Region

#End Region

#End Region

            ''' <summary>
            ''' Typed row whose accessors cast _container to VIELZWIDTable, so they only work while
            ''' the row belongs to such a table.
            ''' </summary>
            Public Class VIELZWIDRow
                Inherits ObroFen.Data.ModelRow

#Region "Properties"

                Public Property PKEY() As String
                    Get
                        Return MyBase.Get(Of String)(CType(_container, VIELZWIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(CType(_container, VIELZWIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return MyBase.Get(Of String)(CType(_container, VIELZWIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(CType(_container, VIELZWIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return MyBase.Get(Of Integer)(CType(_container, VIELZWIDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(Of Integer)(CType(_container, VIELZWIDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return MyBase.Get(Of String)(CType(_container, VIELZWIDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(CType(_container, VIELZWIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return MyBase.Get(Of String)(CType(_container, VIELZWIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(CType(_container, VIELZWIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return MyBase.Get(Of String)(CType(_container, VIELZWIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(CType(_container, VIELZWIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return MyBase.Get(Of String)(CType(_container, VIELZWIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(CType(_container, VIELZWIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB holds the code that AKTEST26Row.VIELZWID reads and writes.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return MyBase.Get(Of String)(CType(_container, VIELZWIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(CType(_container, VIELZWIDTable).VALUEDBColumn, value)
                    End Set
                End Property

                Public Property VALUE1() As String
                    Get
                        Return MyBase.Get(Of String)(CType(_container, VIELZWIDTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(CType(_container, VIELZWIDTable).VALUE1Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Double-typed, so a value cleared with Nothing reads back as 0.
                ''' </summary>
                Public Property VALUE2() As Double
                    Get
                        Return MyBase.Get(Of Double)(CType(_container, VIELZWIDTable).VALUE2Column)
                    End Get
                    Set(value As Double)
                        MyBase.Set(Of Double)(CType(_container, VIELZWIDTable).VALUE2Column, value)
                    End Set
                End Property

                Public Property VALUE3() As String
                    Get
                        Return MyBase.Get(Of String)(CType(_container, VIELZWIDTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(CType(_container, VIELZWIDTable).VALUE3Column, value)
                    End Set
                End Property
#End Region


                Public Sub New(ByVal table As VIELZWIDTable)
                    MyBase.New(table)
                End Sub
            End Class

        End Class

#End Region

        Partial Public Class AKTEST26RowView
            Inherits ModelRowView

#Region "Properties"
            ''' <summary>
            ''' Row view properties cast _container to AKTEST26View and read or write through its
            ''' column handles. DisplayName gives the visible label.
            ''' </summary>
            <DisplayName("VIELZWVALUE")>
            Public Property AKTEST26_VIELZWVALUE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST26View).AKTEST26_VIELZWVALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEST26View).AKTEST26_VIELZWVALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled VIELZWID_DESC, matching AKTEST26Row.VIELZWID_DESC, which also returns the
            ''' child's VALUE.
            ''' </summary>
            <DisplayName("VIELZWID_DESC")>
            Public Property VIELZWID_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST26View).VIELZWID_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEST26View).VIELZWID_VALUEColumn, value)
                End Set
            End Property
            <DisplayName("VIELZWID_VALUEFIC")>
            Public Property VIELZWID_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST26View).VIELZWID_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEST26View).VIELZWID_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("VIELZWID_VALUEQMODE")>
            Public Property VIELZWID_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST26View).VIELZWID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEST26View).VIELZWID_VALUEQMODEColumn, value)
                End Set
            End Property
            <DisplayName("VIELZWID_VALUEINFOCONDPARAM")>
            Public Property VIELZWID_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST26View).VIELZWID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEST26View).VIELZWID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled VIELZWID, matching AKTEST26Row.VIELZWID, which also holds VALUEDB. This
            ''' setter writes through the view column, not through that property's setter shown
            ''' above.
            ''' </summary>
            <DisplayName("VIELZWID")>
            Public Property VIELZWID_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST26View).VIELZWID_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEST26View).VIELZWID_VALUEDBColumn, value)
                End Set
            End Property
            <DisplayName("VIELZWID_VALUE1")>
            Public Property VIELZWID_VALUE1 As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST26View).VIELZWID_VALUE1Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEST26View).VIELZWID_VALUE1Column, value)
                End Set
            End Property
            ''' <summary>
            ''' Double-typed like the underlying VALUE2 column, so Nothing reads as 0 here too.
            ''' </summary>
            <DisplayName("VIELZWID_VALUE2")>
            Public Property VIELZWID_VALUE2 As Double
                Get
                    Return [Get](Of Double)(CType(_container, AKTEST26View).VIELZWID_VALUE2Column)
                End Get
                Set(value As Double)
                    [Set](Of Double)(CType(_container, AKTEST26View).VIELZWID_VALUE2Column, value)
                End Set
            End Property
            <DisplayName("VIELZWID_VALUE3")>
            Public Property VIELZWID_VALUE3 As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST26View).VIELZWID_VALUE3Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEST26View).VIELZWID_VALUE3Column, value)
                End Set
            End Property
#End Region

        End Class

    End Class
End Namespace
