' Presents the NAMIZBER table as a model view with five string value columns, each renamed with a
' "NAMIZBER_" prefix. The nested NAMIZBERTable defines eight columns: a primary key, a parent
' reference key, an integer index that defaults to 0, and five values. Its CreateView picks a
' NAMIZBERView constructor by the runtime type of the parent row. CreateColumns looks the table up
' under "NAMIZBER" and links each view column to the table column with the same suffix. NewRow
' wraps table rows in NAMIZBERRowView, whose properties read and write through those view columns,
' while new table rows get their primary key from their RowIdentifier in InitRow.
Imports System.ComponentModel
Imports PO7DataClassLibrary.BaseTypes.P6.VNRE
Imports ObroFen.Common.Types
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.VNRE

    Public Class NAMIZBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' These five view columns are assigned only in CreateColumns; until it has run, they are
        ''' Nothing, and so are the public properties and the NAMIZBERRowView accessors that read
        ''' them.
        ''' </summary>
        Protected _NAMIZBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _NAMIZBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _NAMIZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _NAMIZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _NAMIZBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Every constructor passes the same view name "VNRE_NAMIZBER" to the base. They differ
        ''' only in the source: a table directly, or one of four parent row types together with the
        ''' relation that links it.
        ''' </summary>
        Public Sub New(mt As NAMIZBERTable)
            MyBase.New("VNRE_NAMIZBER", mt)
        End Sub
        Public Sub New(parentRow As VNREView.VNRERowView, relation As ModelRelation)
            MyBase.New("VNRE_NAMIZBER", parentRow, relation)
        End Sub
        Public Sub New(parentRow As VNREView.VNRETable.VNRERow, relation As ModelRelation)
            MyBase.New("VNRE_NAMIZBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' A NAMIZBERRowView or NAMIZBERRow as parent lets this view hang under a row of its own
        ''' kind through the given relation.
        ''' </summary>
        Public Sub New(parentRow As NAMIZBERRowView, relation As ModelRelation)
            MyBase.New("VNRE_NAMIZBER", parentRow, relation)
        End Sub
        Public Sub New(parentRow As NAMIZBERTable.NAMIZBERRow, relation As ModelRelation)
            MyBase.New("VNRE_NAMIZBER", parentRow, relation)
        End Sub

        Protected Overrides Sub CreateColumns()
            ' The key "NAMIZBER" is the same string NAMIZBERTable passes to its base constructor.
            ' The cast to NAMIZBERTable throws if the entry under that key has another type. PKEY,
            ' REFPKEY and IDX get no view column here, so they are not among the view's columns.
            Dim _Container As NAMIZBERTable = _tables("NAMIZBER")

            ' Each view column takes the table column's name with a "NAMIZBER_" prefix, so
            ' VALUEFIC appears as NAMIZBER_VALUEFIC. The order of the Columns.Add calls is the
            ' order of the view's columns.
            _NAMIZBER_VALUEColumn = New ModelColumn(Of String, String)("NAMIZBER_VALUE", _Container.VALUEColumn)
            Columns.Add(_NAMIZBER_VALUEColumn)
            _NAMIZBER_VALUEFICColumn = New ModelColumn(Of String, String)("NAMIZBER_VALUEFIC", _Container.VALUEFICColumn)
            Columns.Add(_NAMIZBER_VALUEFICColumn)
            _NAMIZBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("NAMIZBER_VALUEQMODE", _Container.VALUEQMODEColumn)
            Columns.Add(_NAMIZBER_VALUEQMODEColumn)
            _NAMIZBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("NAMIZBER_VALUEINFOCONDPARAM", _Container.VALUEINFOCONDPARAMColumn)
            Columns.Add(_NAMIZBER_VALUEINFOCONDPARAMColumn)
            _NAMIZBER_VALUEDBColumn = New ModelColumn(Of String, String)("NAMIZBER_VALUEDB", _Container.VALUEDBColumn)
            Columns.Add(_NAMIZBER_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' These read-only accessors are what NAMIZBERRowView casts its container to reach, so each
        ''' row view property depends on the matching field being set.
        ''' </summary>
        Public ReadOnly Property NAMIZBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _NAMIZBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property NAMIZBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _NAMIZBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property NAMIZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _NAMIZBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property NAMIZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _NAMIZBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property NAMIZBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _NAMIZBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The CType throws an InvalidCastException when innerRow is not a NAMIZBERRow, so this
        ''' view can only wrap rows of its own table.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New NAMIZBERRowView(Me, CType(innerRow, NAMIZBERTable.NAMIZBERRow))
        End Function

        ''' <summary>
        ''' Reports the row view type to match the rows NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(NAMIZBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Holds the stored columns, and every NAMIZBER row belongs to an instance of it.
        ''' </summary>
        Public Class NAMIZBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column flagged IsPKey; InitRow fills the base's primary key column
            ''' for each new row. IDX is built with the value 0, which the other columns lack.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' This protected constructor makes a table without a parent and is the one Clone uses.
            ''' Both constructors call AddColumns before InitClass, so all eight columns are
            ''' registered by the time InitClass runs.
            ''' </summary>
            Protected Sub New()
                MyBase.New("NAMIZBER")
                AddColumns()
                InitClass()
            End Sub
            Public Sub New(parentTable As VNREView.VNRETable)
                MyBase.New("NAMIZBER", parentTable)
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Clone builds a fresh parentless table and hands it to InitClone, which returns the
            ''' result.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New NAMIZBERTable)
            End Function
            ''' <summary>
            ''' The order of these calls fixes the table's column order: PKEY, REFPKEY, IDX, then
            ''' the five value columns.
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
            End Sub

            ''' <summary>
            ''' With no parent row, the view covers this table directly. Otherwise the first
            ''' matching type test in the order below wins. A parent of any other type falls through
            ''' to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New NAMIZBERView(Me)
                ElseIf TypeOf parentRow Is VNREView.VNRERowView Then
                    Return New NAMIZBERView(CType(parentRow, VNREView.VNRERowView), parentRelation)
                ElseIf TypeOf parentRow Is VNREView.VNRETable.VNRERow Then
                    Return New NAMIZBERView(CType(parentRow, VNREView.VNRETable.VNRERow), parentRelation)
                ElseIf TypeOf parentRow Is NAMIZBERView.NAMIZBERRowView Then
                    Return New NAMIZBERView(CType(parentRow, NAMIZBERView.NAMIZBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is NAMIZBERView.NAMIZBERTable.NAMIZBERRow Then
                    Return New NAMIZBERView(CType(parentRow, NAMIZBERView.NAMIZBERTable.NAMIZBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Seeds the row's primary key with its RowIdentifier, so a fresh row has a key before
            ''' any caller sets one.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every new row is bound to this table and passes through InitRow before it is
            ''' returned, so it never leaves without its key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New NAMIZBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(NAMIZBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Every instance reports the same kind, Stammdaten, whatever its parent.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Stammdaten
                End Get
            End Property

            ''' <summary>
            ''' Each property casts _container to NAMIZBERTable and reads or writes through that
            ''' table's public column field. The cast throws if the row's container is some other
            ''' table.
            ''' </summary>
            Public Class NAMIZBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As NAMIZBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, NAMIZBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, NAMIZBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, NAMIZBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, NAMIZBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX is the only Integer column, and its column is created with the value 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, NAMIZBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(CType(_container, NAMIZBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, NAMIZBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, NAMIZBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, NAMIZBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, NAMIZBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, NAMIZBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, NAMIZBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, NAMIZBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, NAMIZBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, NAMIZBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, NAMIZBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class NAMIZBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' The DisplayName labels do not always follow the property names. NAMIZBER_VALUE is
            ''' shown as "NAMIZBER_DESC" and NAMIZBER_VALUEDB as "NAMIZBER". Each getter and setter
            ''' casts _container to NAMIZBERView and goes through the view column, which
            ''' CreateColumns linked to the table column.
            ''' </summary>
            <DisplayName("NAMIZBER_DESC")>
            Public Property NAMIZBER_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, NAMIZBERView).NAMIZBER_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, NAMIZBERView).NAMIZBER_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEFIC")>
            Public Property NAMIZBER_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, NAMIZBERView).NAMIZBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, NAMIZBERView).NAMIZBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")>
            Public Property NAMIZBER_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, NAMIZBERView).NAMIZBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, NAMIZBERView).NAMIZBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property NAMIZBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, NAMIZBERView).NAMIZBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, NAMIZBERView).NAMIZBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("NAMIZBER")>
            Public Property NAMIZBER_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, NAMIZBERView).NAMIZBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, NAMIZBERView).NAMIZBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
