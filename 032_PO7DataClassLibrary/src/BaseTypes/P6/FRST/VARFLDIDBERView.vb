' Defines a typed table and view pair for VARFLDIDBER records that sit under an FRST table. The
' nested VARFLDIDBERTable registers thirteen typed columns and seeds each new row's key cell from
' the row identifier. Its CreateView picks a view constructor from the runtime type of the parent
' row. VARFLDIDBERView then builds ten view columns, each wrapping one table column; PKEY, REFPKEY
' and IDX get no view column. It also wraps each table row in a VARFLDIDBERRowView. Rows and row
' views find their columns by casting their container to the owning table or view, so each must
' live inside its matching container type.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.FRST
    Partial Public Class VARFLDIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "VARFLDIDBERView  - Table part"

        ''' <summary>
        ''' ModelTable class für Typ VARFLDIDBER
        ''' </summary>
        Public Class VARFLDIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable


#Region "constructor"

            ''' <summary>
            ''' Parameterless form with no parent table, which Clone uses to get a fresh instance
            ''' for InitClone. The literal "VARFLDIDBER" is also the key CreateColumns looks up in
            ''' _tables, so the two must change together. AddColumns runs before InitClass so the
            ''' column set is complete by the time InitClass runs.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VARFLDIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Used when the table belongs under an FRST table. Otherwise it matches the protected
            ''' constructor, including the AddColumns-then-InitClass order.
            ''' </summary>
            Public Sub New(parentTable As FRSTView.FRSTTable)
                MyBase.New("VARFLDIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

#End Region

#Region "Columns"

            ''' <summary>
            ''' VB runs these field initializers after the base constructor returns but before the
            ''' rest of the constructor body, so the columns already exist when AddColumns adds
            ''' them. PKEY is the only column flagged as the key, and string columns default to
            ''' Nothing.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)(NameOf(VARFLDIDBERRow.PKEY), Nothing) With {
                .IsPKey = True
                }
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)(NameOf(VARFLDIDBERRow.REFPKEY), Nothing)
            ''' <summary>
            ''' IDX is the only non-string column, and its default is 0 rather than Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)(NameOf(VARFLDIDBERRow.IDX), 0)
            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)(NameOf(VARFLDIDBERRow.ID), Nothing)
            Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)(NameOf(VARFLDIDBERRow.IDFIC), Nothing)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)(NameOf(VARFLDIDBERRow.IDQMODE), Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)(NameOf(VARFLDIDBERRow.IDINFOCONDPARAM), Nothing)
            Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)(NameOf(VARFLDIDBERRow.IDDB), Nothing)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)(NameOf(VARFLDIDBERRow.VALUE), Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)(NameOf(VARFLDIDBERRow.VALUEFIC), Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)(NameOf(VARFLDIDBERRow.VALUEQMODE), Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)(NameOf(VARFLDIDBERRow.VALUEINFOCONDPARAM), Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)(NameOf(VARFLDIDBERRow.VALUEDB), Nothing)

            ''' <summary>
            ''' Adds the columns in a fixed order, which becomes the order of the table's Columns
            ''' collection. A column declared above but not added here would not belong to the
            ''' table.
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

            ''' <summary>
            ''' Clones through the parameterless constructor, so the copy starts without the
            ''' parentTable the other constructor takes. Anything else the clone carries comes from
            ''' InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New VARFLDIDBERTable())
            End Function

            ''' <summary>
            ''' Chooses a view constructor by the parent row's runtime type, and the first matching
            ''' TypeOf test wins. With no parent row, the view covers the whole table.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If (parentRow Is Nothing) Then
                    Return New VARFLDIDBERView(Me)
                ElseIf (TypeOf parentRow Is FRSTView.FRSTRowView) Then
                    ' FRST parents, as row view or plain row, give a view bound to that row and to
                    ' parentRelation.
                    Return New VARFLDIDBERView(DirectCast(parentRow, FRSTView.FRSTRowView), parentRelation)
                ElseIf (TypeOf parentRow Is FRSTView.FRSTTable.FRSTRow) Then
                    Return New VARFLDIDBERView(DirectCast(parentRow, FRSTView.FRSTTable.FRSTRow), parentRelation)
                ElseIf (TypeOf parentRow Is VARFLDIDBERView.VARFLDIDBERRowView) Then
                    ' A VARFLDIDBER row or row view is also accepted as parent, so these views can
                    ' be nested under rows of their own type through parentRelation.
                    Return New VARFLDIDBERView(DirectCast(parentRow, VARFLDIDBERView.VARFLDIDBERRowView), parentRelation)
                ElseIf (TypeOf parentRow Is VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow) Then
                    Return New VARFLDIDBERView(DirectCast(parentRow, VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow), parentRelation)
                End If
                ' Reached only for a non-Nothing parent of any other type, which leaves the choice
                ' to the base ModelView logic.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Writes the row's RowIdentifier into the cell of the base class's PrimaryKeyColumn,
            ''' so a caller of NewRow need not assign a key. Example: a row whose RowIdentifier is
            ''' "R1" holds "R1" in that cell when NewRow returns it.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Builds the typed row bound to this table and routes it through InitRow before
                ' the caller sees it.
                Return InitRow(New VARFLDIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Reports the typed row class that NewRow creates. The view's own RowType reports the
            ''' row-view class instead.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(VARFLDIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Classifies this table as the Extension kind for any code that inspects TableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Extension
                End Get
            End Property

            ''' <summary>
            ''' ModelRow class für Typ VARFLDIDBER
            ''' </summary>
            Public Class VARFLDIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Rows are bound to a VARFLDIDBERTable at construction. Every property below casts
                ''' _container back to that type, and CType throws InvalidCastException if the
                ''' container is of another type.
                ''' </summary>
                Public Sub New(table As VARFLDIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Each property reads and writes through the base Get and Set with this table's
                ''' typed column, so values are held per column rather than in fields of the row.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, VARFLDIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VARFLDIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, VARFLDIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VARFLDIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer property whose column defaults to 0, so an unset IDX reads as 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, VARFLDIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, VARFLDIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return [Get](CType(_container, VARFLDIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VARFLDIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](CType(_container, VARFLDIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VARFLDIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](CType(_container, VARFLDIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VARFLDIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, VARFLDIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VARFLDIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](CType(_container, VARFLDIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VARFLDIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VB names are case-insensitive, so inside this setter "value" is the parameter,
                ''' not the VALUE property itself.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, VARFLDIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VARFLDIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, VARFLDIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VARFLDIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, VARFLDIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VARFLDIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, VARFLDIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VARFLDIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, VARFLDIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VARFLDIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

#Region "VARFLDIDBERView - Column Declaration"

        ''' <summary>
        ''' View-level columns, which stay Nothing until CreateColumns assigns them. They are
        ''' Protected so subclasses can reach them, and read-only properties further down expose
        ''' them.
        ''' </summary>
        Protected _VARFLDIDBER_IDColumn As ModelColumn(Of String, String)
        Protected _VARFLDIDBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _VARFLDIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _VARFLDIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _VARFLDIDBER_IDDBColumn As ModelColumn(Of String, String)
        Protected _VARFLDIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _VARFLDIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _VARFLDIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _VARFLDIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _VARFLDIDBER_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

#Region "VARFLDIDBERView - Constructors"


        ''' <summary>
        ''' Constructor for VARFLDIDBERView based on given Model/Table
        ''' </summary>
        ''' <param name="mt"></param>
        Public Sub New(mt As VARFLDIDBERTable)
            ' Whole-table view. Every constructor passes the same view name, FRST_VARFLDIDBER, to
            ' the base.
            MyBase.New("FRST_VARFLDIDBER", mt)
        End Sub

        ''' <summary>
        ''' Parent-bound constructors, one for each parent type CreateView recognises. Each forwards
        ''' the parent row and the relation unchanged to the base.
        ''' </summary>
        Public Sub New(parentRow As FRSTView.FRSTRowView, relation As ModelRelation)
            MyBase.New("FRST_VARFLDIDBER", parentRow, relation)
        End Sub
        Public Sub New(parentRow As FRSTView.FRSTTable.FRSTRow, relation As ModelRelation)
            MyBase.New("FRST_VARFLDIDBER", parentRow, relation)
        End Sub
        Public Sub New(parentRow As VARFLDIDBERRowView, relation As ModelRelation)
            MyBase.New("FRST_VARFLDIDBER", parentRow, relation)
        End Sub
        Public Sub New(parentRow As VARFLDIDBERTable.VARFLDIDBERRow, relation As ModelRelation)
            MyBase.New("FRST_VARFLDIDBER", parentRow, relation)
        End Sub

#End Region

#Region "VARFLDIDBERView - Methods"

        ''' <summary>
        ''' Finds the table in _tables under the name the table was constructed with, and CType
        ''' throws if that entry is not a VARFLDIDBERTable. Each view column is named after its
        ''' VARFLDIDBERRowView property and wraps the matching table column, so a row view's value
        ''' comes from that table column.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim _table As VARFLDIDBERTable = CType(_tables.Value("VARFLDIDBER"), VARFLDIDBERTable)

            ' Each field is assigned before it is added, so the accessor properties return the
            ' same instance that sits in Columns. Ten columns are built here, while the table has
            ' thirteen.
            _VARFLDIDBER_IDColumn = New ModelColumn(Of String, String)(NameOf(VARFLDIDBERRowView.VARFLDIDBER_ID), _table.IDColumn)
            Columns.Add(_VARFLDIDBER_IDColumn)

            _VARFLDIDBER_IDFICColumn = New ModelColumn(Of String, String)(NameOf(VARFLDIDBERRowView.VARFLDIDBER_IDFIC), _table.IDFICColumn)
            Columns.Add(_VARFLDIDBER_IDFICColumn)

            _VARFLDIDBER_IDQMODEColumn = New ModelColumn(Of String, String)(NameOf(VARFLDIDBERRowView.VARFLDIDBER_IDQMODE), _table.IDQMODEColumn)
            Columns.Add(_VARFLDIDBER_IDQMODEColumn)

            _VARFLDIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)(NameOf(VARFLDIDBERRowView.VARFLDIDBER_IDINFOCONDPARAM), _table.IDINFOCONDPARAMColumn)
            Columns.Add(_VARFLDIDBER_IDINFOCONDPARAMColumn)

            _VARFLDIDBER_IDDBColumn = New ModelColumn(Of String, String)(NameOf(VARFLDIDBERRowView.VARFLDIDBER_IDDB), _table.IDDBColumn)
            Columns.Add(_VARFLDIDBER_IDDBColumn)

            _VARFLDIDBER_VALUEColumn = New ModelColumn(Of String, String)(NameOf(VARFLDIDBERRowView.VARFLDIDBER_VALUE), _table.VALUEColumn)
            Columns.Add(_VARFLDIDBER_VALUEColumn)

            _VARFLDIDBER_VALUEFICColumn = New ModelColumn(Of String, String)(NameOf(VARFLDIDBERRowView.VARFLDIDBER_VALUEFIC), _table.VALUEFICColumn)
            Columns.Add(_VARFLDIDBER_VALUEFICColumn)

            _VARFLDIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)(NameOf(VARFLDIDBERRowView.VARFLDIDBER_VALUEQMODE), _table.VALUEQMODEColumn)
            Columns.Add(_VARFLDIDBER_VALUEQMODEColumn)

            _VARFLDIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)(NameOf(VARFLDIDBERRowView.VARFLDIDBER_VALUEINFOCONDPARAM), _table.VALUEINFOCONDPARAMColumn)
            Columns.Add(_VARFLDIDBER_VALUEINFOCONDPARAMColumn)

            _VARFLDIDBER_VALUEDBColumn = New ModelColumn(Of String, String)(NameOf(VARFLDIDBERRowView.VARFLDIDBER_VALUEDB), _table.VALUEDBColumn)
            Columns.Add(_VARFLDIDBER_VALUEDBColumn)
        End Sub

#End Region

#Region "VARFLDIDBERView - Properties"

        ''' <summary>
        ''' Returns the field set by CreateColumns, and gives Nothing if read before CreateColumns
        ''' has run. The same holds for every column accessor below.
        ''' </summary>
        Public ReadOnly Property VARFLDIDBER_IDColumn As ModelColumn(Of String, String)
            Get
                Return _VARFLDIDBER_IDColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_IDFICColumn As ModelColumn(Of String, String)
            Get
                Return _VARFLDIDBER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_IDQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VARFLDIDBER_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VARFLDIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_IDDBColumn As ModelColumn(Of String, String)
            Get
                Return _VARFLDIDBER_IDDBColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _VARFLDIDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _VARFLDIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VARFLDIDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VARFLDIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VARFLDIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _VARFLDIDBER_VALUEDBColumn
            End Get
        End Property

#End Region

#Region "VARFLDIDBERView - Overridables"

        ''' <summary>
        ''' Ermöglicht das Überschreiben des von CreateNewRowView verwendeten RowView Objektes
        ''' </summary>
        ''' <returns></returns>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' DirectCast throws InvalidCastException unless innerRow is a VARFLDIDBERRow, so only
            ' rows of this view's table can be wrapped. The new row view keeps a reference to this
            ' view as its container.
            Return New VARFLDIDBERRowView(Me, DirectCast(innerRow, VARFLDIDBERTable.VARFLDIDBERRow))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                ' Reports the row-view class that NewRow(innerRow) builds, while the table's
                ' RowType reports the inner row class.
                Return GetType(VARFLDIDBERRowView)
            End Get
        End Property

#End Region

#Region "VARFLDIDBERRowView - RowView Part"

        Partial Public Class VARFLDIDBERRowView
            Inherits ModelRowView

#Region "VARFLDIDBERRowView - Properties"

            ''' <summary>
            ''' Each row-view property finds its column through the owning VARFLDIDBERView, and that
            ''' column wraps the table column, so reads and writes reach the inner VARFLDIDBERRow.
            ''' CType throws if this row view is held by another view type.
            ''' </summary>
            <DisplayName("ID")>
            Public Property VARFLDIDBER_ID As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERView).VARFLDIDBER_IDColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, VARFLDIDBERView).VARFLDIDBER_IDColumn, value)
                End Set
            End Property

            <DisplayName("IDFIC")>
            Public Property VARFLDIDBER_IDFIC As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERView).VARFLDIDBER_IDFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, VARFLDIDBERView).VARFLDIDBER_IDFICColumn, value)
                End Set
            End Property

            <DisplayName("IDQMODE")>
            Public Property VARFLDIDBER_IDQMODE As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERView).VARFLDIDBER_IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, VARFLDIDBERView).VARFLDIDBER_IDQMODEColumn, value)
                End Set
            End Property

            <DisplayName("IDINFOCONDPARAM")>
            Public Property VARFLDIDBER_IDINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERView).VARFLDIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, VARFLDIDBERView).VARFLDIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("IDDB")>
            Public Property VARFLDIDBER_IDDB As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERView).VARFLDIDBER_IDDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, VARFLDIDBERView).VARFLDIDBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The caption here is VARFLDIDBER_DESC rather than the short property name, so UI
            ''' bound through the component model shows that caption for the VALUE field.
            ''' </summary>
            <DisplayName("VARFLDIDBER_DESC")>
            Public Property VARFLDIDBER_VALUE As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEFIC")>
            Public Property VARFLDIDBER_VALUEFIC As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")>
            Public Property VARFLDIDBER_VALUEQMODE As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property VARFLDIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is shown under the caption VARFLDIDBER, unlike most properties here, whose
            ''' captions repeat their short names.
            ''' </summary>
            <DisplayName("VARFLDIDBER")>
            Public Property VARFLDIDBER_VALUEDB As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, VARFLDIDBERView).VARFLDIDBER_VALUEDBColumn, value)
                End Set
            End Property

#End Region

        End Class

#End Region


    End Class
End Namespace
