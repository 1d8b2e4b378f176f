' Models AKTEST19 records that sit under an AKTE table, with two child tables: WICHTUZ, defined
' here, and AKTEST19ST01, defined elsewhere. The parented AKTEST19Table constructor builds its
' columns, creates both child tables with itself as parent, and then links its PKEY to each
' child's REFPKEY. Child rows are therefore found through the REFPKEY index using the parent row's
' PKEY. AKTEST19Row adds typed column access and accessors that find or create those child rows.
' AKTEST19RowView reads the WICHTUZ values through the flattened view columns built in the other
' part of AKTEST19View.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports PatConstants
Imports ObroFen.Common

Namespace BaseTypes.P6.AKTE

    Partial Public Class AKTEST19View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Holds AKTEST19 rows keyed by PKEY, with REFPKEY, REFPKEYMAIN and IDX defaulting to
        ''' Nothing, Nothing and 0. Both constructors assign the column fields before calling
        ''' AddColumns, which reads those fields, so that order must be kept.
        ''' </summary>
        Public Class AKTEST19Table
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            ''' <summary>
            ''' Builds only the columns, with no child tables or relations; Clone uses it to get the
            ''' blank table it hands to InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AKTEST19")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                AddColumns()
                InitClass()
            End Sub
            Public Sub New(parentTable As AKTEView.AKTETable)
                MyBase.New("AKTEST19", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                AddColumns()
                ' The child tables must exist before the relations below, because CreateRelation
                ' looks up each child's REFPKEY column by the child table's name.
                CreateChildTables()
                ' Links this table's PKEY to each child's REFPKEY, the same pairing the row
                ' accessors use when they look up child rows by PKEY in the REFPKEY index.
                CreateRelation("AKTEST19_AKTEST19ST01", Columns.Column("PKEY"), MyBase.Column("AKTEST19ST01", "REFPKEY"), True)
                CreateRelation("AKTEST19_WICHTUZ", Columns.Column("PKEY"), MyBase.Column("WICHTUZ", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from the columns-only constructor, so it has no child tables or
            ''' relations of its own before InitClone fills it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AKTEST19Table)
            End Function
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
            End Sub
            ''' <summary>
            ''' Constructing each child with Me as parent is the whole step; the locals are not read
            ''' again, and the children are later reached by the names AKTEST19ST01 and WICHTUZ.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim tAKTEST19ST01 = New AKTEST19ST01View.AKTEST19ST01Table(Me)
                Dim tWICHTUZ = New WICHTUZTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor by the runtime type of parentRow. No parent gives a
            ''' view over this whole table. AKTE rows or row views, and AKTEST19 rows or row views,
            ''' give a view bound to that parent through parentRelation. Any other type falls back
            ''' to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then Return New AKTEST19View(Me)
                If TypeOf parentRow Is AKTEView.AKTERowView Then Return New AKTEST19View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
                If TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then Return New AKTEST19View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                If TypeOf parentRow Is AKTEST19View.AKTEST19RowView Then Return New AKTEST19View(CType(parentRow, AKTEST19View.AKTEST19RowView), parentRelation)
                If TypeOf parentRow Is AKTEST19View.AKTEST19Table.AKTEST19Row Then Return New AKTEST19View(CType(parentRow, AKTEST19View.AKTEST19Table.AKTEST19Row), parentRelation)
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function


            ''' <summary>
            ''' Seeds the primary key with the row's RowIdentifier, so a new row has a key before
            ''' any caller sets PKEY.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row created through this table passes through InitRow, so it arrives with PKEY
            ''' already set.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New AKTEST19Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(AKTEST19Row)
                End Get
            End Property

            ''' <summary>
            ''' Marks this as a primary table, while WICHTUZTable reports tkChildTabE.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.tkPrimaryTable
                End Get
            End Property

            ''' <summary>
            ''' Each typed property casts _container to AKTEST19Table to reach its column field, so
            ''' the getters and setters throw if the row's container is any other type.
            ''' </summary>
            Public Class AKTEST19Row
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As AKTEST19Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return MyBase.Get(CType(_container, AKTEST19Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, AKTEST19Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(CType(_container, AKTEST19Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, AKTEST19Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return MyBase.Get(CType(_container, AKTEST19Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, AKTEST19Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(CType(_container, AKTEST19Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(CType(_container, AKTEST19Table).IDXColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Returns the AKTEST19ST01 child at position rowIndex among the rows whose REFPKEY
                ''' equals this row's PKEY. When fewer rows exist, it returns Nothing unless
                ''' ensureRow is True. In that case it appends rows until position rowIndex exists
                ''' and returns the last one added. For example, with one existing child and
                ''' rowIndex 2, it adds rows with IDX 1 and IDX 2 and returns the IDX 2 row.
                ''' </summary>
                Default Public ReadOnly Property AKTEST19ST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKTEST19ST01View.AKTEST19ST01Table.AKTEST19ST01Row
                    Get
                        Dim table = CType(GetSafeChildTableProperties("AKTEST19ST01"), AKTEST19ST01View.AKTEST19ST01Table)
                        Dim col = table.REFPKEYColumn
                        ' This collection is fetched once and tested again in the loop condition,
                        ' so the loop ends only because AddRow makes the new rows appear in this
                        ' same index collection.
                        Dim rows = CType(table, ModelRowContainer).IndexContainer.GetIndex(col).Rows(PKEY)
                        If rows.Count > rowIndex Then Return CType(rows(rowIndex), AKTEST19ST01View.AKTEST19ST01Table.AKTEST19ST01Row)
                        If Not ensureRow Then Return Nothing
                        Dim row As AKTEST19ST01View.AKTEST19ST01Table.AKTEST19ST01Row = Nothing
                        Do
                            row = CType(table.NewRow(), AKTEST19ST01View.AKTEST19ST01Table.AKTEST19ST01Row)
                            ' Each new child gets a GUID key in 32-digit hexadecimal form, is tied
                            ' to this row through REFPKEY, and takes the current count as IDX, so
                            ' new rows are numbered on from the existing ones.
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            row.IDX = rows.Count

                            table.AddRow(row)
                        Loop Until rows.Count > rowIndex
                        Return row
                    End Get
                End Property
                ''' <summary>
                ''' Lists the AKTEST19ST01 children by looking up this row's PKEY in the REFPKEY
                ''' index. Unlike the indexed accessor, it never creates rows and yields nothing
                ''' when there are none.
                ''' </summary>
                Public ReadOnly Property AKTEST19ST01_Rows As IEnumerable(Of AKTEST19ST01View.AKTEST19ST01Table.AKTEST19ST01Row)
                    Get
                        Dim table = CType(GetSafeChildTableProperties("AKTEST19ST01"), AKTEST19ST01View.AKTEST19ST01Table)
                        Dim col = table.REFPKEYColumn
                        Return CType(table, ModelRowContainer).IndexContainer.GetIndex(col).Rows(PKEY).AsEnumerable(Of AKTEST19ST01View.AKTEST19ST01Table.AKTEST19ST01Row)()
                    End Get
                End Property
                ''' <summary>
                ''' Treats WICHTUZ as a one-row child: it returns the row whose REFPKEY is this
                ''' row's PKEY, or creates, adds and returns one when none exists. Reading it can
                ''' therefore add a row, and a row created here keeps its IDX at the default of 0.
                ''' </summary>
                Public ReadOnly Property WICHTUZ_Row As WICHTUZTable.WICHTUZRow
                    Get
                        Dim table = CType(GetSafeChildTableProperties("WICHTUZ"), WICHTUZTable)
                        Dim col = table.REFPKEYColumn
                        Dim rows = CType(table, ModelRowContainer).IndexContainer.GetIndex(col).Rows(PKEY)
                        ' Only the first matching row is used; any further rows with the same
                        ' REFPKEY are ignored here.
                        If rows.Count <> 0 Then Return CType(rows(0), WICHTUZTable.WICHTUZRow)
                        Dim row = CType(table.NewRow(), WICHTUZTable.WICHTUZRow)
                        row.PKEY = Guid.NewGuid.ToString("N")
                        row.REFPKEY = PKEY
                        table.AddRow(row)
                        Return row
                    End Get
                End Property
                ''' <summary>
                ''' Reads and writes VALUEDB of the WICHTUZ child, going through WICHTUZ_Row, so the
                ''' first read or write creates that child if it is missing.
                ''' </summary>
                Public Property WICHTUZ As String
                    Get
                        Return WICHTUZ_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim defaultChildRow = WICHTUZ_Row
                        ' Writes only when CommonFunctions.Compare.String reports a difference,
                        ' leaving the row untouched otherwise. It then sets VALUE to the same raw
                        ' value as VALUEDB, so WICHTUZ_DESC returns that value until VALUE is
                        ' changed separately.
                        If Not CommonFunctions.Compare.String.Invoke(defaultChildRow.VALUEDB, value) Then
                            defaultChildRow.VALUEDB = value
                            defaultChildRow.VALUE = value
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the WICHTUZ child; like WICHTUZ, reading it creates the child
                ''' row if none exists yet.
                ''' </summary>
                Public ReadOnly Property WICHTUZ_DESC As String
                    Get
                        Return WICHTUZ_Row.VALUE
                    End Get
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Child table under AKTEST19 holding one keyed value in the VALUE, VALUEFIC, VALUEQMODE,
        ''' VALUEINFOCONDPARAM and VALUEDB columns, linked back through REFPKEY. It builds no child
        ''' tables or relations of its own; the parent AKTEST19Table creates the relation to it.
        ''' </summary>
        Public Class WICHTUZTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Columns-only constructor that Clone passes to InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("WICHTUZ")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' The name WICHTUZ passed here must match the string that AKTEST19Table,
            ''' AKTEST19Row.WICHTUZ_Row and the view's CreateColumns use to look this table up.
            ''' </summary>
            Public Sub New(parentTable As AKTEST19View.AKTEST19Table)
                MyBase.New("WICHTUZ", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New WICHTUZTable)
            End Function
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
            ''' <summary>
            ''' Same key seeding as AKTEST19Table; WICHTUZ_Row then replaces the key with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New WICHTUZRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(WICHTUZRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.tkChildTabE
                End Get
            End Property

            ''' <summary>
            ''' Typed access to one WICHTUZ row, with each property casting _container to
            ''' WICHTUZTable to find its column.
            ''' </summary>
            Public Class WICHTUZRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As WICHTUZTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return MyBase.Get(CType(_container, WICHTUZTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, WICHTUZTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(CType(_container, WICHTUZTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, WICHTUZTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(CType(_container, WICHTUZTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(CType(_container, WICHTUZTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return MyBase.Get(CType(_container, WICHTUZTable).VALUEColumn)
                    End Get
                    Set(newValue As String)
                        MyBase.Set(CType(_container, WICHTUZTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(CType(_container, WICHTUZTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, WICHTUZTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(CType(_container, WICHTUZTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, WICHTUZTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(CType(_container, WICHTUZTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, WICHTUZTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(CType(_container, WICHTUZTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, WICHTUZTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
        End Class

        Partial Public Class AKTEST19RowView
            Inherits ModelRowView

            ''' <summary>
            ''' These properties go through the view columns that CreateColumns builds, casting
            ''' _container to AKTEST19View. The display names pair with AKTEST19Row: WICHTUZ_VALUE
            ''' is shown as WICHTUZ_DESC, which also reads VALUE.
            ''' </summary>
            <DisplayName("WICHTUZ_DESC")>
            Public Property WICHTUZ_VALUE As String
                Get
                    Return [Get](CType(_container, AKTEST19View).WICHTUZ_VALUEColumn)
                End Get
                Set
                    [Set](CType(_container, AKTEST19View).WICHTUZ_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("WICHTUZ_VALUEFIC")>
            Public Property WICHTUZ_VALUEFIC As String
                Get
                    Return [Get](CType(_container, AKTEST19View).WICHTUZ_VALUEFICColumn)
                End Get
                Set
                    [Set](CType(_container, AKTEST19View).WICHTUZ_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("WICHTUZ_VALUEQMODE")>
            Public Property WICHTUZ_VALUEQMODE As String
                Get
                    Return [Get](CType(_container, AKTEST19View).WICHTUZ_VALUEQMODEColumn)
                End Get
                Set
                    [Set](CType(_container, AKTEST19View).WICHTUZ_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("WICHTUZ_VALUEINFOCONDPARAM")>
            Public Property WICHTUZ_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, AKTEST19View).WICHTUZ_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](CType(_container, AKTEST19View).WICHTUZ_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as WICHTUZ, matching AKTEST19Row.WICHTUZ, which also reads VALUEDB. This
            ''' setter writes only the view column and has no step that also copies the value into
            ''' VALUE.
            ''' </summary>
            <DisplayName("WICHTUZ")>
            Public Property WICHTUZ_VALUEDB As String
                Get
                    Return [Get](CType(_container, AKTEST19View).WICHTUZ_VALUEDBColumn)
                End Get
                Set
                    [Set](CType(_container, AKTEST19View).WICHTUZ_VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class
End Namespace
