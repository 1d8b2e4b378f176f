' Defines a two-layer typed model over one table. SONSTDTIDBERTable holds fourteen stored columns
' and gives typed access to them through SONSTDTIDBERRow. SONSTDTIDBERView exposes eleven of those
' columns under prefixed names through SONSTDTIDBERRowView. The table's CreateView picks a view
' constructor from the runtime type of the parent row, so a view can stand alone or sit under a
' TAXA row or under another SONSTDTIDBER row. When a view builds its columns it fetches the inner
' table by the name "SONSTDTIDBER" and builds each view column around one inner column. New inner
' rows get their primary key from the row identifier before they are handed out.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports System.ComponentModel
Imports PatConstants

Namespace BaseTypes.P6.TAXA

    Partial Public Class SONSTDTIDBERView
        Inherits Specialized.ModelView

        ''' <summary>
        ''' Each of these fields pairs a prefixed view column name with one inner table column. They
        ''' stay Nothing until CreateColumns has run, so the matching public properties below return
        ''' Nothing before then.
        ''' </summary>
        Protected _SONSTDTIDBER_IDColumn As ModelColumn(Of String, String)
        Protected _SONSTDTIDBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _SONSTDTIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _SONSTDTIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _SONSTDTIDBER_IDDBColumn As ModelColumn(Of String, String)
        Protected _SONSTDTIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _SONSTDTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _SONSTDTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _SONSTDTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _SONSTDTIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _SONSTDTIDBER_ID1Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a view over a table with no parent row; CreateView uses this overload when it
        ''' receives no parent row. All five constructors pass the same name "TAXA_SONSTDTIDBER" to
        ''' the base class, so the view keeps that name whichever way it was created.
        ''' </summary>
        Public Sub New(ByVal mt As SONSTDTIDBERTable)
            MyBase.New("TAXA_SONSTDTIDBER", mt)
        End Sub

        ''' <summary>
        ''' Builds a view under a TAXA row view, linked through the given relation. The next
        ''' overload does the same for a plain TAXA table row, so either form of TAXA row can be the
        ''' parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As TAXAView.TAXARowView, ByVal relation As ModelRelation)
            MyBase.New("TAXA_SONSTDTIDBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As TAXAView.TAXATable.TAXARow, ByVal relation As ModelRelation)
            MyBase.New("TAXA_SONSTDTIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' This overload and the next let a SONSTDTIDBER row, in view or table form, act as the
        ''' parent. This means the table can nest under itself through a relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As SONSTDTIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New("TAXA_SONSTDTIDBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As SONSTDTIDBERTable.SONSTDTIDBERRow, ByVal relation As ModelRelation)
            MyBase.New("TAXA_SONSTDTIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Fetches the inner table under the key "SONSTDTIDBER", the same string the table passes
        ''' to its base constructor, and builds the view columns from it. The DirectCast throws
        ''' InvalidCastException if the entry under that key is not a SONSTDTIDBERTable.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim innerTable As SONSTDTIDBERTable = DirectCast(_tables("SONSTDTIDBER"), SONSTDTIDBERTable)
            ' Each view column takes the inner column name with a "SONSTDTIDBER_" prefix, so inner
            ' "IDFIC" becomes "SONSTDTIDBER_IDFIC". PKEY, REFPKEY and IDX get no view column, so
            ' the view shows eleven of the table's fourteen columns.
            _SONSTDTIDBER_IDColumn = New ModelColumn(Of String, String)("SONSTDTIDBER_ID", innerTable.IDColumn)
            Columns.Add(_SONSTDTIDBER_IDColumn)
            _SONSTDTIDBER_IDFICColumn = New ModelColumn(Of String, String)("SONSTDTIDBER_IDFIC", innerTable.IDFICColumn)
            Columns.Add(_SONSTDTIDBER_IDFICColumn)
            _SONSTDTIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("SONSTDTIDBER_IDQMODE", innerTable.IDQMODEColumn)
            Columns.Add(_SONSTDTIDBER_IDQMODEColumn)
            _SONSTDTIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SONSTDTIDBER_IDINFOCONDPARAM", innerTable.IDINFOCONDPARAMColumn)
            Columns.Add(_SONSTDTIDBER_IDINFOCONDPARAMColumn)
            _SONSTDTIDBER_IDDBColumn = New ModelColumn(Of String, String)("SONSTDTIDBER_IDDB", innerTable.IDDBColumn)
            Columns.Add(_SONSTDTIDBER_IDDBColumn)
            _SONSTDTIDBER_VALUEColumn = New ModelColumn(Of String, String)("SONSTDTIDBER_VALUE", innerTable.VALUEColumn)
            Columns.Add(_SONSTDTIDBER_VALUEColumn)
            _SONSTDTIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("SONSTDTIDBER_VALUEFIC", innerTable.VALUEFICColumn)
            Columns.Add(_SONSTDTIDBER_VALUEFICColumn)
            _SONSTDTIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("SONSTDTIDBER_VALUEQMODE", innerTable.VALUEQMODEColumn)
            Columns.Add(_SONSTDTIDBER_VALUEQMODEColumn)
            _SONSTDTIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SONSTDTIDBER_VALUEINFOCONDPARAM", innerTable.VALUEINFOCONDPARAMColumn)
            Columns.Add(_SONSTDTIDBER_VALUEINFOCONDPARAMColumn)
            _SONSTDTIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("SONSTDTIDBER_VALUEDB", innerTable.VALUEDBColumn)
            Columns.Add(_SONSTDTIDBER_VALUEDBColumn)
            ' ID1 is the last view column created. Any new inner column that should appear in the
            ' view needs a field, a line here and an accessor property, as the existing ten
            ' columns have.
            _SONSTDTIDBER_ID1Column = New ModelColumn(Of String, String)("SONSTDTIDBER_ID1", innerTable.ID1Column)
            Columns.Add(_SONSTDTIDBER_ID1Column)
        End Sub

        ''' <summary>
        ''' These read-only accessors are how SONSTDTIDBERRowView addresses the view's columns. Each
        ''' returns the field set in CreateColumns.
        ''' </summary>
        Public ReadOnly Property SONSTDTIDBER_IDColumn As ModelColumn(Of String, String)
            Get
                Return _SONSTDTIDBER_IDColumn
            End Get
        End Property

        Public ReadOnly Property SONSTDTIDBER_IDFICColumn As ModelColumn(Of String, String)
            Get
                Return _SONSTDTIDBER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property SONSTDTIDBER_IDQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _SONSTDTIDBER_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property SONSTDTIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _SONSTDTIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property SONSTDTIDBER_IDDBColumn As ModelColumn(Of String, String)
            Get
                Return _SONSTDTIDBER_IDDBColumn
            End Get
        End Property

        Public ReadOnly Property SONSTDTIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _SONSTDTIDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property SONSTDTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _SONSTDTIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property SONSTDTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _SONSTDTIDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property SONSTDTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _SONSTDTIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property SONSTDTIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _SONSTDTIDBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property SONSTDTIDBER_ID1Column As ModelColumn(Of String, String)
            Get
                Return _SONSTDTIDBER_ID1Column
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner row in a row view tied to this view. CType throws InvalidCastException if
        ''' the inner row is not a SONSTDTIDBERRow, so only rows of SONSTDTIDBERTable or a type
        ''' derived from it can be wrapped here.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New SONSTDTIDBERRowView(Me, CType(innerRow, SONSTDTIDBERTable.SONSTDTIDBERRow))
        End Function

        ''' <summary>
        ''' Reports SONSTDTIDBERRowView as the row type, which matches the object NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(SONSTDTIDBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Holds all fourteen stored columns. PKEY is the only column flagged as primary key, IDX
        ''' is the only integer column, and REFPKEY, PKEY and IDX live only here because the view
        ''' does not expose them.
        ''' </summary>
        Public Class SONSTDTIDBERTable
            Inherits Specialized.ModelTable

            ''' <summary>
            ''' These fields are ReadOnly, and ReadOnly fields can be assigned only in a
            ''' constructor. That is why both constructors below repeat the full set of column
            ''' creations instead of sharing a helper method.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly IDColumn As ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            Public ReadOnly ID1Column As ModelColumn(Of String)

            ''' <summary>
            ''' Parentless constructor that Clone uses. It builds the same columns as the public
            ''' constructor but hands the base class no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("SONSTDTIDBER")
                ' IsPKey marks PKEY as the key column. InitRow then fills the table's primary-key
                ' column from each new row's RowIdentifier.
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                ID1Column = New ModelColumn(Of String)("ID1")
                ' AddColumns must run only after every column field is assigned, or it would
                ' register Nothing entries. InitClass comes last, once the columns are in the
                ' collection.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor that attaches this table under a TAXA table. The column list must
            ''' be kept identical here and in the protected constructor, or a clone would differ in
            ''' shape from the table it was cloned from.
            ''' </summary>
            Public Sub New(ByVal parentTable As TAXAView.TAXATable)
                MyBase.New("SONSTDTIDBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                ID1Column = New ModelColumn(Of String)("ID1")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Reports this table's kind as InnerBase to the base library.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.InnerBase
                End Get
            End Property

            ''' <summary>
            ''' Clones start from the protected parentless constructor, so the fresh table has the
            ''' same fourteen columns and no parent table. That fresh table goes to InitClone, and
            ''' its result is returned.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New SONSTDTIDBERTable())
            End Function

            ''' <summary>
            ''' Adds the column fields to the table's Columns collection in the order they are
            ''' declared. A column field that is created but not added here would not be part of
            ''' Columns.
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
                Columns.Add(ID1Column)
            End Sub

            ''' <summary>
            ''' Chooses a view constructor from the parent row's runtime type. The TypeOf tests run
            ''' top to bottom and the first match wins, so a row that would pass several tests gets
            ''' the earliest branch.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' With no parent row the result is a standalone view over this table, and
                ' parentRelation is not used.
                If parentRow Is Nothing Then
                    Return New SONSTDTIDBERView(Me)
                ElseIf TypeOf (parentRow) Is TAXAView.TAXARowView Then
                    Return New SONSTDTIDBERView(CType(parentRow, TAXAView.TAXARowView), parentRelation)
                ElseIf TypeOf (parentRow) Is TAXAView.TAXATable.TAXARow Then
                    Return New SONSTDTIDBERView(CType(parentRow, TAXAView.TAXATable.TAXARow), parentRelation)
                ElseIf TypeOf (parentRow) Is SONSTDTIDBERView.SONSTDTIDBERRowView Then
                    Return New SONSTDTIDBERView(CType(parentRow, SONSTDTIDBERView.SONSTDTIDBERRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is SONSTDTIDBERView.SONSTDTIDBERTable.SONSTDTIDBERRow Then
                    Return New SONSTDTIDBERView(CType(parentRow, SONSTDTIDBERView.SONSTDTIDBERTable.SONSTDTIDBERRow), parentRelation)
                Else
                    ' Any other parent row type falls through to the base class implementation.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary-key column, so a row from NewRow has
            ''' a key before any caller sets PKEY. A caller that assigns PKEY later overwrites that
            ''' value.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a typed row bound to this table and passes it through InitRow before
            ''' returning it, so rows made here start out already keyed.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New SONSTDTIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Reports SONSTDTIDBERRow as the row type, which matches what NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(SONSTDTIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Typed row over SONSTDTIDBERTable. Each property casts _container to
            ''' SONSTDTIDBERTable and reads or writes through the matching column field. A row whose
            ''' container is another table type therefore throws InvalidCastException on its first
            ''' property access.
            ''' </summary>
            Public Class SONSTDTIDBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As SONSTDTIDBERTable)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' PKEY reads and writes the primary-key column that InitRow fills from
                ''' RowIdentifier when the row is created through NewRow.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, SONSTDTIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SONSTDTIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, SONSTDTIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SONSTDTIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX is the only Integer property, backed by the ModelColumn(Of Integer). The Get
                ''' and Set calls go through that integer-typed column.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(DirectCast(_container, SONSTDTIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(_container, SONSTDTIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID As String
                    Get
                        Return Me.Get(DirectCast(_container, SONSTDTIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SONSTDTIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC As String
                    Get
                        Return Me.Get(DirectCast(_container, SONSTDTIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SONSTDTIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE As String
                    Get
                        Return Me.Get(DirectCast(_container, SONSTDTIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SONSTDTIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(_container, SONSTDTIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SONSTDTIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB As String
                    Get
                        Return Me.Get(DirectCast(_container, SONSTDTIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SONSTDTIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The VALUE setter names its parameter newValue. It still forwards the assigned
                ''' value to VALUEColumn in the same way the other setters do.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(DirectCast(_container, SONSTDTIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        Me.Set(DirectCast(_container, SONSTDTIDBERTable).VALUEColumn, newValue)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(DirectCast(_container, SONSTDTIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SONSTDTIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(DirectCast(_container, SONSTDTIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SONSTDTIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(_container, SONSTDTIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SONSTDTIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(DirectCast(_container, SONSTDTIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SONSTDTIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' ID1 is backed by ID1Column, the last column added by AddColumns.
                ''' </summary>
                Public Property ID1 As String
                    Get
                        Return Me.Get(DirectCast(_container, SONSTDTIDBERTable).ID1Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, SONSTDTIDBERTable).ID1Column, value)
                    End Set
                End Property
            End Class

        End Class

        Partial Public Class SONSTDTIDBERRowView
            Inherits ModelRowView
            ''' <summary>
            ''' Each row-view property reaches its column through the accessor on the owning
            ''' SONSTDTIDBERView. It works only while _container is a SONSTDTIDBERView whose
            ''' CreateColumns has run. The System.ComponentModel DisplayName attribute sets the
            ''' label that property grids and data-binding UIs show.
            ''' </summary>
            <DisplayName("ID")>
            Public Property SONSTDTIDBER_ID As String
                Get
                    Return Me.Get(DirectCast(_container, SONSTDTIDBERView).SONSTDTIDBER_IDColumn)
                End Get
                Set
                    ' A Set block with no parameter list uses the implicit Value parameter, so
                    ' this forwards the assigned value to the view column.
                    Me.Set(DirectCast(_container, SONSTDTIDBERView).SONSTDTIDBER_IDColumn, Value)
                End Set
            End Property
            <DisplayName("IDFIC")>
            Public Property SONSTDTIDBER_IDFIC As String
                Get
                    Return Me.Get(DirectCast(_container, SONSTDTIDBERView).SONSTDTIDBER_IDFICColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container, SONSTDTIDBERView).SONSTDTIDBER_IDFICColumn, Value)
                End Set
            End Property
            <DisplayName("IDQMODE")>
            Public Property SONSTDTIDBER_IDQMODE As String
                Get
                    Return Me.Get(DirectCast(_container, SONSTDTIDBERView).SONSTDTIDBER_IDQMODEColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container, SONSTDTIDBERView).SONSTDTIDBER_IDQMODEColumn, Value)
                End Set
            End Property
            <DisplayName("IDINFOCONDPARAM")>
            Public Property SONSTDTIDBER_IDINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(_container, SONSTDTIDBERView).SONSTDTIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container, SONSTDTIDBERView).SONSTDTIDBER_IDINFOCONDPARAMColumn, Value)
                End Set
            End Property
            <DisplayName("IDDB")>
            Public Property SONSTDTIDBER_IDDB As String
                Get
                    Return Me.Get(DirectCast(_container, SONSTDTIDBERView).SONSTDTIDBER_IDDBColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container, SONSTDTIDBERView).SONSTDTIDBER_IDDBColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' This property is labelled "SONSTDTIDBER_DESC" instead of "VALUE", so a UI header
            ''' will not match the property or column name here.
            ''' </summary>
            <DisplayName("SONSTDTIDBER_DESC")>
            Public Property SONSTDTIDBER_VALUE As String
                Get
                    Return Me.Get(DirectCast(_container, SONSTDTIDBERView).SONSTDTIDBER_VALUEColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container, SONSTDTIDBERView).SONSTDTIDBER_VALUEColumn, Value)
                End Set
            End Property
            <DisplayName("VALUEFIC")>
            Public Property SONSTDTIDBER_VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(_container, SONSTDTIDBERView).SONSTDTIDBER_VALUEFICColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container, SONSTDTIDBERView).SONSTDTIDBER_VALUEFICColumn, Value)
                End Set
            End Property
            <DisplayName("VALUEQMODE")>
            Public Property SONSTDTIDBER_VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(_container, SONSTDTIDBERView).SONSTDTIDBER_VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container, SONSTDTIDBERView).SONSTDTIDBER_VALUEQMODEColumn, Value)
                End Set
            End Property
            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property SONSTDTIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(_container, SONSTDTIDBERView).SONSTDTIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container, SONSTDTIDBERView).SONSTDTIDBER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB is labelled "SONSTDTIDBER", the bare table name, rather than "VALUEDB".
            ''' Searching the UI for a "VALUEDB" header will not find this column.
            ''' </summary>
            <DisplayName("SONSTDTIDBER")>
            Public Property SONSTDTIDBER_VALUEDB As String
                Get
                    Return Me.Get(DirectCast(_container, SONSTDTIDBERView).SONSTDTIDBER_VALUEDBColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container, SONSTDTIDBERView).SONSTDTIDBER_VALUEDBColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' ID1 keeps its plain column name as its label, like the other ID-prefixed properties
            ''' above.
            ''' </summary>
            <DisplayName("ID1")>
            Public Property SONSTDTIDBER_ID1 As String
                Get
                    Return Me.Get(DirectCast(_container, SONSTDTIDBERView).SONSTDTIDBER_ID1Column)
                End Get
                Set
                    Me.Set(DirectCast(_container, SONSTDTIDBERView).SONSTDTIDBER_ID1Column, Value)
                End Set
            End Property
        End Class

    End Class

End Namespace
