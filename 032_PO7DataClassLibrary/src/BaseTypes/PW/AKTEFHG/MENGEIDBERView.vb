' Defines a thirteen-column table with a typed row class, and a view that exposes ten of those
' columns under names prefixed "MENGEIDBER_", along with a row view that reads and writes through
' them. The table registers its columns in AddColumns and then calls InitClass, in that order, in
' each constructor. Every row built by NewRow gets its RowIdentifier stored in the primary key
' column before it is returned. CreateView picks the view constructor that matches the runtime
' type of the parent row. The view's CreateColumns must run before its column accessors or
' row-view properties are used, because the backing fields stay Nothing until then.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Interfaces
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.PW.AKTEFHG

    Partial Public Class MENGEIDBERView
        Inherits ObroFen.Data.Specialized.ModelView


#Region "table definition"

        Partial Public Class MENGEIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' This is the only column flagged IsPKey. Every column except IDX is a String that
            ''' defaults to Nothing.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only Integer column, and its default is 0 rather than Nothing. IDX, PKEY
            ''' and REFPKEY are not projected by the view's CreateColumns, so they are reachable
            ''' only through the table row.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' The parameterless constructor passes no parent table to the base class. Clone uses
            ''' it, so a cloned table is not linked to a parent by this constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("MENGEIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' This is the public way to build the table under a P5AKTETable parent. It registers
            ''' the same columns in the same order as the protected constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.New("MENGEIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy gets its own column objects from the constructor's AddColumns call and is
            ''' not handed Me's columns. Only Expressions and ExtendedProperties are copied over,
            ''' and nothing here copies rows.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

#Region "Clone without columns"
                Dim t As ObroFen.Data.ModelTable = New MENGEIDBERView.MENGEIDBERTable
                Me.Expressions.CopyTo(t.Expressions)
                Me.ExtendedProperties.CopyTo(t.ExtendedProperties)
                Return t
#End Region

            End Function

            ''' <summary>
            ''' VB runs field initializers after MyBase.New and before the rest of the constructor
            ''' body, so every column field is already constructed when this runs. The order of the
            ''' Add calls sets the column order of the table.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                ' VB names are case-insensitive, so IDINFOCONDPARAMcolumn refers to the
                ' IDINFOCONDPARAMColumn field declared above.
                Columns.Add(IDINFOCONDPARAMcolumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub


            ''' <summary>
            ''' The checks run in order and return on the first match. A null parent gives an
            ''' unparented view over this table, and parentRelation is ignored in that case. A
            ''' parent of any other type falls through to the base implementation. For example, a
            ''' MENGEIDBERRow parent fails the first three type tests and is cast and passed with
            ''' the relation to the matching view constructor.
            ''' </summary>
            Public Overloads Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New MENGEIDBERView(Me)
                End If
                If TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    Return New MENGEIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                End If
                If TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    Return New MENGEIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                End If
                If TypeOf parentRow Is MENGEIDBERView.MENGEIDBERRowView Then
                    Return New MENGEIDBERView(CType(parentRow, MENGEIDBERView.MENGEIDBERRowView), parentRelation)
                End If
                If TypeOf parentRow Is MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow Then
                    Return New MENGEIDBERView(CType(parentRow, MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

#Region "Row handling"
            ''' <summary>
            ''' Writing RowIdentifier into the primary key here means a row from NewRow already
            ''' carries its key before any caller sees it. Skipping this step would leave the key at
            ''' its default of Nothing.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' This creates the typed row bound to this table and sends it through InitRow, so the
            ''' key assignment happens for every row made this way.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New MENGEIDBERRow(Me))
            End Function
            ''' <summary>
            ''' This reports the typed row class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(MENGEIDBERRow)
                End Get
            End Property
#End Region

            ''' <summary>
            ''' This table always reports the ENTRIES kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.ENTRIES
                End Get
            End Property


            ''' <summary>
            ''' Every property casts _container to MENGEIDBERTable to find its column. Accessing a
            ''' property on a row whose container is not this table type therefore raises an
            ''' InvalidCastException.
            ''' </summary>
            Public Class MENGEIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As MENGEIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' This is backed by the column flagged IsPKey. InitRow fills it from RowIdentifier
                ''' when the row comes from NewRow.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, MENGEIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, MENGEIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, MENGEIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, MENGEIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Unlike the other properties, IDX is typed Integer and reads back 0 when nothing
                ''' has been set.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, MENGEIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(CType(_container, MENGEIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID() As String
                    Get
                        Return Me.Get(CType(_container, MENGEIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, MENGEIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return Me.Get(CType(_container, MENGEIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, MENGEIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(CType(_container, MENGEIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, MENGEIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, MENGEIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, MENGEIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return Me.Get(CType(_container, MENGEIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, MENGEIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, MENGEIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, MENGEIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, MENGEIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, MENGEIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, MENGEIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, MENGEIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, MENGEIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, MENGEIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' This is the last table column. The view exposes it as MENGEIDBER_VALUEDB.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, MENGEIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, MENGEIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
        End Class
#End Region         ' Table definiton

#Region "row view definition"

        Partial Public Class MENGEIDBERRowView
            Inherits ModelRowView


            ''' <summary>
            ''' Each row-view property casts _container to MENGEIDBERView and goes through the view
            ''' column that wraps the matching table column. Reading or writing before CreateColumns
            ''' has run passes a Nothing column to Get or Set.
            ''' </summary>
            <DisplayName("ID")>
            Public Property MENGEIDBER_ID() As String
                Get
                    Return Me.Get(CType(_container, MENGEIDBERView).MENGEIDBER_IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MENGEIDBERView).MENGEIDBER_IDColumn, value)
                End Set
            End Property

            <DisplayName("IDFIC")>
            Public Property MENGEIDBER_IDFIC() As String
                Get
                    Return Me.Get(CType(_container, MENGEIDBERView).MENGEIDBER_IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MENGEIDBERView).MENGEIDBER_IDFICColumn, value)
                End Set
            End Property

            <DisplayName("IDQMODE")>
            Public Property MENGEIDBER_IDQMODE() As String
                Get
                    Return Me.Get(CType(_container, MENGEIDBERView).MENGEIDBER_IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MENGEIDBERView).MENGEIDBER_IDQMODEColumn, value)
                End Set
            End Property

            <DisplayName("IDINFOCONDPARAM")>
            Public Property MENGEIDBER_IDINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, MENGEIDBERView).MENGEIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MENGEIDBERView).MENGEIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("IDDB")>
            Public Property MENGEIDBER_IDDB() As String
                Get
                    Return Me.Get(CType(_container, MENGEIDBERView).MENGEIDBER_IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MENGEIDBERView).MENGEIDBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The DisplayName label here, MENGEIDBER_DESC, differs from both the property name and
            ''' the underlying VALUE column name. Any UI that reads DisplayName will show that
            ''' label.
            ''' </summary>
            <DisplayName("MENGEIDBER_DESC")>
            Public Property MENGEIDBER_VALUE() As String
                Get
                    Return Me.Get(CType(_container, MENGEIDBERView).MENGEIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MENGEIDBERView).MENGEIDBER_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEFIC")>
            Public Property MENGEIDBER_VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, MENGEIDBERView).MENGEIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MENGEIDBERView).MENGEIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")>
            Public Property MENGEIDBER_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, MENGEIDBERView).MENGEIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MENGEIDBERView).MENGEIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property MENGEIDBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, MENGEIDBERView).MENGEIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MENGEIDBERView).MENGEIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This property is backed by the VALUEDB table column, but its DisplayName is the bare
            ''' "MENGEIDBER". It is not labelled VALUEDB.
            ''' </summary>
            <DisplayName("MENGEIDBER")>
            Public Property MENGEIDBER_VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, MENGEIDBERView).MENGEIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MENGEIDBERView).MENGEIDBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class
#End Region     ' rowview 

#Region "View definition"
        ''' <summary>
        ''' All four parented constructors and this unparented one pass the same view name,
        ''' "P5AKTE_MENGEIDBER". They differ only in what they hand to the base class.
        ''' </summary>
        Public Sub New(ByVal mt As MENGEIDBERTable)
            MyBase.New("P5AKTE_MENGEIDBER", mt)
        End Sub

        ''' <summary>
        ''' This overload accepts a P5AKTE row view as the parent. It is the constructor that
        ''' CreateView chooses for a P5AKTERowView parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_MENGEIDBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' This overload accepts a raw P5AKTE table row as the parent. CreateView chooses it for
        ''' that type.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_MENGEIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' This overload lets a MENGEIDBER row view act as the parent of another MENGEIDBER view.
        ''' </summary>
        Public Sub New(ByVal parentRow As MENGEIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_MENGEIDBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' This overload lets a raw MENGEIDBER table row act as the parent. It matches the last
        ''' specific branch of CreateView.
        ''' </summary>
        Public Sub New(ByVal parentRow As MENGEIDBERTable.MENGEIDBERRow, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_MENGEIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' The table is fetched from _tables under the key "MENGEIDBER", which is the name the
        ''' table passes to its base constructor. Each ModelColumn(Of String, String) then wraps one
        ''' table column under a "MENGEIDBER_" prefixed name. PKEY, REFPKEY and IDX are not wrapped,
        ''' so this view has ten columns.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim mt As MENGEIDBERTable = CType(_tables("MENGEIDBER"), MENGEIDBERTable)

            ' Each wrapper is stored in its field before it is added. The accessors below return
            ' these same instances, and the row view depends on them.
            _MENGEIDBER_IDColumn = New ModelColumn(Of String, String)("MENGEIDBER_ID", mt.IDColumn)
            Columns.Add(_MENGEIDBER_IDColumn)
            _MENGEIDBER_IDFICColumn = New ModelColumn(Of String, String)("MENGEIDBER_IDFIC", mt.IDFICColumn)
            Columns.Add(_MENGEIDBER_IDFICColumn)
            _MENGEIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("MENGEIDBER_IDQMODE", mt.IDQMODEColumn)
            Columns.Add(_MENGEIDBER_IDQMODEColumn)
            _MENGEIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MENGEIDBER_IDINFOCONDPARAM", mt.IDINFOCONDPARAMColumn)
            Columns.Add(_MENGEIDBER_IDINFOCONDPARAMColumn)
            _MENGEIDBER_IDDBColumn = New ModelColumn(Of String, String)("MENGEIDBER_IDDB", mt.IDDBColumn)
            Columns.Add(_MENGEIDBER_IDDBColumn)
            ' VALUE is wrapped as MENGEIDBER_VALUE. The row view shows it under the label
            ' MENGEIDBER_DESC.
            _MENGEIDBER_VALUEColumn = New ModelColumn(Of String, String)("MENGEIDBER_VALUE", mt.VALUEColumn)
            Columns.Add(_MENGEIDBER_VALUEColumn)
            _MENGEIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("MENGEIDBER_VALUEFIC", mt.VALUEFICColumn)
            Columns.Add(_MENGEIDBER_VALUEFICColumn)
            _MENGEIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("MENGEIDBER_VALUEQMODE", mt.VALUEQMODEColumn)
            Columns.Add(_MENGEIDBER_VALUEQMODEColumn)
            _MENGEIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MENGEIDBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)
            Columns.Add(_MENGEIDBER_VALUEINFOCONDPARAMColumn)
            ' This is the last view column added. The view's column order follows the order of
            ' these Add calls.
            _MENGEIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("MENGEIDBER_VALUEDB", mt.VALUEDBColumn)
            Columns.Add(_MENGEIDBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' These fields stay Nothing until CreateColumns assigns them. Each one is both added to
        ''' Columns and returned by its accessor.
        ''' </summary>
        Protected _MENGEIDBER_IDColumn As ModelColumn(Of String, String)
        Protected _MENGEIDBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _MENGEIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _MENGEIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _MENGEIDBER_IDDBColumn As ModelColumn(Of String, String)
        Protected _MENGEIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _MENGEIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _MENGEIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _MENGEIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _MENGEIDBER_VALUEDBColumn As ModelColumn(Of String, String)


#Region "Column accessors"
        ''' <summary>
        ''' These accessors hand out the fields without checking them. Before CreateColumns has run,
        ''' each one returns Nothing.
        ''' </summary>
        Public ReadOnly Property MENGEIDBER_IDColumn() As ModelColumn(Of String, String)
            Get
                Return _MENGEIDBER_IDColumn
            End Get
        End Property
        Public ReadOnly Property MENGEIDBER_IDFICColumn() As ModelColumn(Of String, String)
            Get
                Return _MENGEIDBER_IDFICColumn
            End Get
        End Property
        Public ReadOnly Property MENGEIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _MENGEIDBER_IDQMODEColumn
            End Get
        End Property
        Public ReadOnly Property MENGEIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _MENGEIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property MENGEIDBER_IDDBColumn() As ModelColumn(Of String, String)
            Get
                Return _MENGEIDBER_IDDBColumn
            End Get
        End Property
        Public ReadOnly Property MENGEIDBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _MENGEIDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property MENGEIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _MENGEIDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property MENGEIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _MENGEIDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property MENGEIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _MENGEIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' MENGEIDBER_VALUEDB backs the row-view property that is displayed as "MENGEIDBER".
        ''' </summary>
        Public ReadOnly Property MENGEIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _MENGEIDBER_VALUEDBColumn
            End Get
        End Property
#End Region
        ''' <summary>
        ''' This wraps a table row in a row view bound to this view. The inner row must be a
        ''' MENGEIDBERRow, because any other type makes the CType throw an InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New MENGEIDBERRowView(Me, CType(innerRow, MENGEIDBERTable.MENGEIDBERRow))
        End Function

        ''' <summary>
        ''' This reports the row-view type, unlike the table's RowType, which reports the inner
        ''' MENGEIDBERRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(MENGEIDBERRowView)
            End Get
        End Property

#End Region

    End Class
End Namespace
