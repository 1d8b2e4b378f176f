' Defines typed tables nested in the RGPOView model view. Each table is a ModelTable subclass that
' declares its columns, paired with a nested ModelRow subclass that exposes those columns as
' properties. Building a table adds its column objects to Columns and then calls InitClass. NewRow
' creates a typed row bound to the table and seeds its primary-key cell from the row's
' RowIdentifier. Each row property casts the row's _container back to its owning table and reads
' or writes through the base Get/Set helpers, passing that table's own column field. Three tables
' report the SubTable kind; RGKO__SPRSLTable declares no columns here.
Namespace BaseTypes.P6.RGPO
Partial Public Class RGPOView

    Inherits ObroFen.Data.Specialized.ModelView
#Region "Partial class definition"


    ''' <summary>
    ''' Sub-table named RGKO__EMPFLANDSL. Its rows carry a string key, a string reference key, an
    ''' integer index and seven string value columns. Of the three column sets in this file, it is
    ''' the only one with both VALUE1 and VALUE2, and both are strings.
    ''' </summary>
    Public Class RGKO__EMPFLANDSLTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
        ''' <summary>
        ''' Column fields are instance members, so each table object gets its own column objects,
        ''' including a table made by Clone. The row properties below look these fields up on their
        ''' owning table instead of sharing them across tables. PKEY is the only column in this
        ''' table flagged IsPKey.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
        ''' <summary>
        ''' VALUE1 and VALUE2 are strings here, while RGKO__MWSTSLTable types VALUE1 as Double and
        ''' has no VALUE2. The same column name therefore does not mean the same type across these
        ''' tables.
        ''' </summary>
        Public ReadOnly VALUE1Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1")
        Public ReadOnly VALUE2Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2")
#End Region
        ''' <summary>
        ''' Parameterless constructor, used by Clone. It builds the table without a parent table,
        ''' then adds the columns before InitClass runs, so Columns is already filled when InitClass
        ''' is called.
        ''' </summary>
        Protected Sub New()
            MyBase.New("RGKO__EMPFLANDSL")
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Constructor for a table attached to a parent RGKO__RGKOTable. It passes the base the
        ''' same table name as the parameterless constructor and keeps the same
        ''' AddColumns-then-InitClass order.
        ''' </summary>
        Public Sub New(ByVal parentTable As RGKO__RGKOTable)
            MyBase.New("RGKO__EMPFLANDSL", parentTable)
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Creates an empty instance through the protected constructor, which gives it its own
        ''' fresh column objects. It then hands that instance to the base InitClone and returns
        ''' whatever InitClone yields.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return (MyBase.InitClone(New RGKO__EMPFLANDSLTable))
        End Function

        ''' <summary>
        ''' Adds each column field to Columns in declaration order. A field left out here is not
        ''' part of Columns, so a new column needs a field, an Add here and a row property.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
            Me.Columns.Add(VALUE1Column)
            Me.Columns.Add(VALUE2Column)
        End Sub
        ''' <summary>
        ''' Called by NewRow on each freshly built row. It writes the row's RowIdentifier into the
        ''' cell of the base PrimaryKeyColumn and returns the same row object, so a new row has a
        ''' key value without the caller assigning one.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return (result)
        End Function
        ''' <summary>
        ''' Builds an RGKO__EMPFLANDSLRow bound to this table and runs it through InitRow. The
        ''' result is returned as ModelRowBase, so callers need a cast to reach the typed
        ''' properties.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return (InitRow(New RGKO__EMPFLANDSLRow(Me)))
        End Function

        ''' <summary>
        ''' Reports the nested row class as this table's row type, the same class that NewRow
        ''' constructs.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return (GetType(RGKO__EMPFLANDSLRow))
            End Get
        End Property

        ''' <summary>
        ''' Marks this table as a SubTable, in line with its constructor that takes a parent
        ''' RGKO__RGKOTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return (PatConstants.enumTableKind.SubTable)
            End Get
        End Property

#Region "Partial Class "
        ''' <summary>
        ''' Typed row whose properties all delegate to the base Get and Set helpers. Cells are
        ''' addressed by the owning table's column field objects, not by column name or index.
        ''' </summary>
        Public Class RGKO__EMPFLANDSLRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Passes the owning table to the base constructor. The properties below cast
            ''' _container to RGKO__EMPFLANDSLTable, and CType throws InvalidCastException if
            ''' _container is not such a table.
            ''' </summary>
            Public Sub New(ByVal table As RGKO__EMPFLANDSLTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    ' The column object is fetched from the owning table on every access, so the
                    ' read targets the same column instance that this table put into Columns in
                    ' AddColumns.
                    Return [Get](Of String)(CType(_container, RGKO__EMPFLANDSLTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__EMPFLANDSLTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(CType(_container, RGKO__EMPFLANDSLTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__EMPFLANDSLTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' IDX is the only Integer column in this row, so the cell is read and written through
            ''' Get/Set(Of Integer) rather than as a String.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, RGKO__EMPFLANDSLTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(CType(_container, RGKO__EMPFLANDSLTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, RGKO__EMPFLANDSLTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__EMPFLANDSLTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, RGKO__EMPFLANDSLTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__EMPFLANDSLTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, RGKO__EMPFLANDSLTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__EMPFLANDSLTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, RGKO__EMPFLANDSLTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__EMPFLANDSLTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, RGKO__EMPFLANDSLTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__EMPFLANDSLTable).VALUEDBColumn, value)
                End Set
            End Property
            Public Property VALUE1 As String
                Get
                    Return [Get](Of String)(CType(_container, RGKO__EMPFLANDSLTable).VALUE1Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__EMPFLANDSLTable).VALUE1Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE2 exists only on this row class; the MWSTSL and RGTYP rows have no such
            ''' property.
            ''' </summary>
            Public Property VALUE2 As String
                Get
                    Return [Get](Of String)(CType(_container, RGKO__EMPFLANDSLTable).VALUE2Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__EMPFLANDSLTable).VALUE2Column, value)
                End Set
            End Property
        End Class
#End Region
    End Class
    ''' <summary>
    ''' Sub-table named RGKO__MWSTSL. It has the same columns as RGKO__EMPFLANDSLTable up to
    ''' VALUEDB, then one numeric VALUE1 column and no VALUE2.
    ''' </summary>
    Public Class RGKO__MWSTSLTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
        ''' <summary>
        ''' VALUE1 is typed Double here, so its row property reads and writes Double values through
        ''' Get/Set(Of Double).
        ''' </summary>
        Public ReadOnly VALUE1Column As New ObroFen.Data.Generic.ModelColumn(Of Double)("VALUE1")
#End Region
        ''' <summary>
        ''' Protected constructor without a parent, used by Clone. As in the other tables, it adds
        ''' the columns before InitClass.
        ''' </summary>
        Protected Sub New()
            MyBase.New("RGKO__MWSTSL")
            AddColumns()
            InitClass()
        End Sub
        Public Sub New(ByVal parentTable As RGKO__RGKOTable)
            MyBase.New("RGKO__MWSTSL", parentTable)
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' The clone starts from a parentless instance made by the protected constructor, with its
        ''' own column objects, and the base InitClone finishes it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return (MyBase.InitClone(New RGKO__MWSTSLTable))
        End Function

        ''' <summary>
        ''' Adds nine columns, one fewer than RGKO__EMPFLANDSLTable, because this table has no
        ''' VALUE2.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
            Me.Columns.Add(VALUE1Column)
        End Sub
        ''' <summary>
        ''' Seeds keys the same way as the other tables: the row's RowIdentifier is stored in the
        ''' base PrimaryKeyColumn cell before the row goes back to NewRow.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return (result)
        End Function
        ''' <summary>
        ''' Returns an RGKO__MWSTSLRow that has already passed through InitRow, typed as
        ''' ModelRowBase.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return (InitRow(New RGKO__MWSTSLRow(Me)))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return (GetType(RGKO__MWSTSLRow))
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return (PatConstants.enumTableKind.SubTable)
            End Get
        End Property

#Region "Partial Class "
        ''' <summary>
        ''' Typed row for RGKO__MWSTSLTable. As with the other rows, each property casts _container
        ''' to the owning table type on every get and set.
        ''' </summary>
        Public Class RGKO__MWSTSLRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As RGKO__MWSTSLTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](Of String)(CType(_container, RGKO__MWSTSLTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__MWSTSLTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(CType(_container, RGKO__MWSTSLTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__MWSTSLTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, RGKO__MWSTSLTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(CType(_container, RGKO__MWSTSLTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, RGKO__MWSTSLTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__MWSTSLTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, RGKO__MWSTSLTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__MWSTSLTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, RGKO__MWSTSLTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__MWSTSLTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, RGKO__MWSTSLTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__MWSTSLTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, RGKO__MWSTSLTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__MWSTSLTable).VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The only Double-valued property in this file. A value assigned here is stored
            ''' through Set(Of Double) against the VALUE1Column of the owning table.
            ''' </summary>
            Public Property VALUE1 As Double
                Get
                    Return [Get](Of Double)(CType(_container, RGKO__MWSTSLTable).VALUE1Column)
                End Get
                Set(value As Double)
                    [Set](Of Double)(CType(_container, RGKO__MWSTSLTable).VALUE1Column, value)
                End Set
            End Property
        End Class
#End Region
    End Class
    ''' <summary>
    ''' Sub-table named RGKO__RGTYP. It has the shared key, reference key and index columns plus
    ''' five string value columns, with neither VALUE1 nor VALUE2.
    ''' </summary>
    Public Class RGKO__RGTYPTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
#End Region
        ''' <summary>
        ''' Parameterless constructor reached from Clone. It uses the same column-then-InitClass
        ''' order as the parent-table constructor below.
        ''' </summary>
        Protected Sub New()
            MyBase.New("RGKO__RGTYP")
            AddColumns()
            InitClass()
        End Sub
        Public Sub New(ByVal parentTable As RGKO__RGKOTable)
            MyBase.New("RGKO__RGTYP", parentTable)
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Creates a fresh parentless RGKO__RGTYPTable, with its own column objects, for the base
        ''' InitClone to fill.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return (MyBase.InitClone(New RGKO__RGTYPTable))
        End Function

        ''' <summary>
        ''' Adds eight columns, the smallest set of the three tables, ending at VALUEDB.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
        End Sub
        ''' <summary>
        ''' Seeds the new row's primary-key cell with its RowIdentifier, as the other two tables do.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return (result)
        End Function
        ''' <summary>
        ''' Wraps a new RGKO__RGTYPRow bound to this table in InitRow before returning it.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return (InitRow(New RGKO__RGTYPRow(Me)))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return (GetType(RGKO__RGTYPRow))
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return (PatConstants.enumTableKind.SubTable)
            End Get
        End Property

#Region "Partial Class "
        ''' <summary>
        ''' Typed row exposing the eight RGKO__RGTYP columns as properties. It casts _container to
        ''' RGKO__RGTYPTable on each access, so it only works inside that table type.
        ''' </summary>
        Public Class RGKO__RGTYPRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As RGKO__RGTYPTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](Of String)(CType(_container, RGKO__RGTYPTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__RGTYPTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(CType(_container, RGKO__RGTYPTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__RGTYPTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, RGKO__RGTYPTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(CType(_container, RGKO__RGTYPTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, RGKO__RGTYPTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__RGTYPTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, RGKO__RGTYPTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__RGTYPTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, RGKO__RGTYPTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__RGTYPTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, RGKO__RGTYPTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__RGTYPTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Last property of the last typed row in this file. The following RGKO__SPRSLTable
            ''' declares no columns, row class or NewRow here.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, RGKO__RGTYPTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__RGTYPTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
#End Region
    End Class
    Partial Public Class RGKO__SPRSLTable

        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

#End Region


    End Class
#End Region
End Class
End Namespace
