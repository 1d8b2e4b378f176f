' Nests typed table and row classes for three subdetail tables inside the RGPOView model view.
' RGKO__BUTYPTable and RGKO__CONTEXTTable create their column objects as instance fields. Both of
' their constructors register those columns through AddColumns before InitClass. They hand out
' rows through NewRow, which passes each new row to InitRow to stamp its primary key cell. Every
' row class reads and writes cells by casting its container back to the owning table and using
' that table's column fields, so a row works only inside a table of its own type.
Option Strict Off
Option Explicit On

Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.RGPO


    Partial Public Class RGPOView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class RGKO__BEZFAKTNRTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Typed row for the BEZFAKTNR subdetail table. It has the same PKEY, REFPKEY, IDX and
            ''' VALUE through VALUEDB accessors as the other two row classes here, but its numbered
            ''' VALUE accessors run on to VALUE13. Two of them, VALUE9 and VALUE11, are Double
            ''' rather than String. Each accessor finds its column on the containing
            ''' RGKO__BEZFAKTNRTable at call time, so that table has to expose a column field for
            ''' every property here or this class will not compile.
            ''' </summary>
            Public Class RGKO__BEZFAKTNRRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Takes the owning table as its only argument. The accessors below reach their
                ''' columns by casting _container to RGKO__BEZFAKTNRTable, and that CType throws
                ''' InvalidCastException for any other table type.
                ''' </summary>
                Public Sub New(table As RGKO__BEZFAKTNRTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The container cast runs on every access, not once. If _container is Nothing, the
                ''' cast yields Nothing and the member lookup on it throws NullReferenceException
                ''' rather than returning a default.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BEZFAKTNRTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        ' The Me. qualifier makes Set parse as a call to the row's generic Set
                        ' method instead of the Set accessor keyword; Me.Get in each getter does
                        ' the same for Get.
                        Me.Set(Of String)(CType(_container, RGKO__BEZFAKTNRTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BEZFAKTNRTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BEZFAKTNRTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX is the only Integer accessor in this row; Get and Set are called with Of
                ''' Integer, so the cell comes back typed without a conversion at the call site.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, RGKO__BEZFAKTNRTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, RGKO__BEZFAKTNRTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        ' Inside this setter, the lowercase value names the parameter, which hides
                        ' the property VALUE even though Visual Basic ignores case. This line
                        ' therefore stores the incoming argument and does not read the property
                        ' back or recurse.
                        Me.Set(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUEDBColumn, value)
                    End Set
                End Property
                Public Property VALUE1 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUE1Column, value)
                    End Set
                End Property
                Public Property VALUE2 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUE2Column, value)
                    End Set
                End Property
                Public Property VALUE3 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUE3Column, value)
                    End Set
                End Property
                Public Property VALUE4 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUE4Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUE4Column, value)
                    End Set
                End Property
                Public Property VALUE5 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUE5Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUE5Column, value)
                    End Set
                End Property
                Public Property VALUE6 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUE6Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUE6Column, value)
                    End Set
                End Property
                Public Property VALUE7 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUE7Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUE7Column, value)
                    End Set
                End Property
                Public Property VALUE8 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUE8Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUE8Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' Read and written as Double, unlike the String accessors on either side. With
                ''' Option Strict Off, assigning a String here compiles and converts at run time,
                ''' and that conversion throws when the text is not numeric.
                ''' </summary>
                Public Property VALUE9 As Double
                    Get
                        Return Me.Get(Of Double)(CType(_container, RGKO__BEZFAKTNRTable).VALUE9Column)
                    End Get
                    Set(value As Double)
                        Me.Set(Of Double)(CType(_container, RGKO__BEZFAKTNRTable).VALUE9Column, value)
                    End Set
                End Property
                Public Property VALUE10 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUE10Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUE10Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' The second Double accessor of this row, handled like VALUE9; every other
                ''' numbered accessor in this class is String.
                ''' </summary>
                Public Property VALUE11 As Double
                    Get
                        Return Me.Get(Of Double)(CType(_container, RGKO__BEZFAKTNRTable).VALUE11Column)
                    End Get
                    Set(value As Double)
                        Me.Set(Of Double)(CType(_container, RGKO__BEZFAKTNRTable).VALUE11Column, value)
                    End Set
                End Property
                Public Property VALUE12 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUE12Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUE12Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' The last accessor of the row. A new column here needs both a column field on
                ''' RGKO__BEZFAKTNRTable and a property that goes through it.
                ''' </summary>
                Public Property VALUE13 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUE13Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BEZFAKTNRTable).VALUE13Column, value)
                    End Set
                End Property
            End Class

#Region "Overrides"
            ''' <summary>
            ''' Reports this table as Subdetail. RGKO__BUTYPTable and RGKO__CONTEXTTable return the
            ''' same value, so callers checking TableKind cannot tell the three apart by it.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Subdetail
                End Get
            End Property
#End Region

        End Class

        ''' <summary>
        ''' Typed table for RGKO__BUTYP with twelve columns, PKEY through VALUE4. It can be built
        ''' standalone or under a RGKO__RGKOTable parent, and every row it creates is a
        ''' RGKO__BUTYPRow.
        ''' </summary>
        Public Class RGKO__BUTYPTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' These instance initializers run right after MyBase.New inside each constructor. The
            ''' column objects therefore exist before AddColumns adds them, and every table
            ''' instance, clones included, owns its own set. PKEYColumn is the only column flagged
            ''' IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only Integer column and the only one given 0 rather than Nothing as its
            ''' second argument; for an Integer, Nothing would convert to 0 anyway.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)
            Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3", Nothing)
            ''' <summary>
            ''' VALUE4Column is the last of the twelve; RGKO__BUTYPRow has one accessor for each of
            ''' them and none beyond.
            ''' </summary>
            Public ReadOnly VALUE4Column As New ModelColumn(Of String)("VALUE4", Nothing)

            ''' <summary>
            ''' Protected parameterless constructor used by Clone. It names the table without a
            ''' parent and then runs the same AddColumns-then-InitClass sequence as the public
            ''' constructor, so a clone starts with an identical column list.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RGKO__BUTYP")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the table under a RGKO__RGKOTable parent. The name string is repeated in both
            ''' constructors, so changing it in only one would give clones a different name from the
            ''' table they copy.
            ''' </summary>
            Public Sub New(parentTable As RGKO__RGKOTable)
                MyBase.New("RGKO__BUTYP", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Hands InitClone a fresh RGKO__BUTYPTable from the protected constructor, already
            ''' holding the same twelve columns, and returns its result. A clone never passes
            ''' through the parent-taking constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New RGKO__BUTYPTable())
            End Function

            ''' <summary>
            ''' Adds the twelve column fields one by one, PKEY first and VALUE4 last. A column
            ''' declared above but left out here would exist as a field that Columns never receives,
            ''' while the row accessor for it would still compile.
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
                Columns.Add(VALUE2Column)
                Columns.Add(VALUE3Column)
                Columns.Add(VALUE4Column)
            End Sub

            ''' <summary>
            ''' Stamps a freshly created row before it is returned: the cell for the base table's
            ''' PrimaryKeyColumn receives the row's own RowIdentifier, so each new row starts out
            ''' with a key value.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' The row's Item is addressed with a column object. PKEYColumn is the only column
                ' in this table flagged with IsPKey.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The row is built with Me as its table, which is what its accessors cast back. It
            ''' then passes through InitRow, so no row obtained from NewRow skips the key stamp.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New RGKO__BUTYPRow(Me))
            End Function

            ''' <summary>
            ''' Names the same class that NewRow instantiates; the two have to change together.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(RGKO__BUTYPRow)
                End Get
            End Property

            ''' <summary>
            ''' Typed row for RGKO__BUTYPTable, with one property per column of that table, each
            ''' going through the table's column field of the same name.
            ''' </summary>
            Public Class RGKO__BUTYPRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As RGKO__BUTYPTable)
                    MyBase.New(table)
                End Sub


                ''' <summary>
                ''' Like every accessor in this class, this casts _container to RGKO__BUTYPTable. A
                ''' row whose container is a RGKO__CONTEXTTable, despite having columns of the same
                ''' names, throws InvalidCastException here.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BUTYPTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BUTYPTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BUTYPTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BUTYPTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Uses Of Integer to match IDXColumn, the table's only Integer column.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, RGKO__BUTYPTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, RGKO__BUTYPTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BUTYPTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BUTYPTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BUTYPTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BUTYPTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BUTYPTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BUTYPTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BUTYPTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BUTYPTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BUTYPTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BUTYPTable).VALUEDBColumn, value)
                    End Set
                End Property
                Public Property VALUE1 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BUTYPTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BUTYPTable).VALUE1Column, value)
                    End Set
                End Property
                Public Property VALUE2 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BUTYPTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BUTYPTable).VALUE2Column, value)
                    End Set
                End Property
                Public Property VALUE3 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BUTYPTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BUTYPTable).VALUE3Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' The last accessor, matching VALUE4Column, the final column AddColumns adds. This
                ''' row has no VALUE5 or higher, unlike the BEZFAKTNR row.
                ''' </summary>
                Public Property VALUE4 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__BUTYPTable).VALUE4Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__BUTYPTable).VALUE4Column, value)
                    End Set
                End Property
            End Class

#Region "Overrides"
            ''' <summary>
            ''' Subdetail, as for the other two tables in this file.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Subdetail
                End Get
            End Property
#End Region

        End Class

        ''' <summary>
        ''' Typed table for RGKO__CONTEXT, built the same way as RGKO__BUTYPTable but with only ten
        ''' columns, ending at VALUE2.
        ''' </summary>
        Public Class RGKO__CONTEXTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Same layout as RGKO__BUTYPTable up to VALUE2. PKEYColumn alone is flagged IsPKey,
            ''' and IDXColumn alone is an Integer with 0 as its second argument.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
            ''' <summary>
            ''' VALUE2Column ends the list; this table has no VALUE3 or VALUE4 columns, so neither
            ''' does its row class.
            ''' </summary>
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)

            ''' <summary>
            ''' Used by Clone. It runs AddColumns before InitClass exactly as the parent-taking
            ''' constructor does, so a clone gets the same ten columns.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RGKO__CONTEXT")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Attaches the table to a RGKO__RGKOTable parent. The table name string is duplicated
            ''' in both constructors and has to stay identical in each.
            ''' </summary>
            Public Sub New(parentTable As RGKO__RGKOTable)
                MyBase.New("RGKO__CONTEXT", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Passes a new parentless RGKO__CONTEXTTable, already holding its ten columns, to
            ''' InitClone and returns the result.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New RGKO__CONTEXTTable())
            End Function

            ''' <summary>
            ''' Adds the ten column fields from PKEY to VALUE2, in declaration order. A field left
            ''' out here would never reach Columns.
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
                Columns.Add(VALUE2Column)
            End Sub

            ''' <summary>
            ''' Same stamp as in RGKO__BUTYPTable: the row's RowIdentifier is written into the
            ''' primary key cell before NewRow hands the row out.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates the row with Me as its container and routes it through InitRow, so every row
            ''' from this method already has its primary key cell filled.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New RGKO__CONTEXTRow(Me))
            End Function

            ''' <summary>
            ''' Must agree with the row class NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(RGKO__CONTEXTRow)
                End Get
            End Property

            ''' <summary>
            ''' Typed row for RGKO__CONTEXTTable, with ten accessors, one per column.
            ''' </summary>
            Public Class RGKO__CONTEXTRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As RGKO__CONTEXTTable)
                    MyBase.New(table)
                End Sub


                ''' <summary>
                ''' Casts _container to RGKO__CONTEXTTable on every access. A RGKO__BUTYPRow's
                ''' container would fail this cast even though it also has a PKEYColumn.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__CONTEXTTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__CONTEXTTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__CONTEXTTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__CONTEXTTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Typed Integer accessor matching IDXColumn, the table's only Integer column and
                ''' the only one declared with 0 rather than Nothing.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, RGKO__CONTEXTTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, RGKO__CONTEXTTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__CONTEXTTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__CONTEXTTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__CONTEXTTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__CONTEXTTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__CONTEXTTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__CONTEXTTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__CONTEXTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__CONTEXTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__CONTEXTTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__CONTEXTTable).VALUEDBColumn, value)
                    End Set
                End Property
                Public Property VALUE1 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__CONTEXTTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__CONTEXTTable).VALUE1Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' The last accessor; it matches VALUE2Column, the tenth and final column
                ''' AddColumns registers.
                ''' </summary>
                Public Property VALUE2 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RGKO__CONTEXTTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, RGKO__CONTEXTTable).VALUE2Column, value)
                    End Set
                End Property
            End Class

#Region "Overrides"
            ''' <summary>
            ''' Subdetail, the same kind the other two tables here report.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Subdetail
                End Get
            End Property
#End Region

        End Class

    End Class
End Namespace
