' Defines the FEGRU data in three nested layers. A FEGRUTable stores rows with key,
' parent-reference, index and five text value columns. A FEGRUView over that table republishes
' only the five value columns under FEGRU_-prefixed names, and each layer has its own typed row
' class. The table picks which view constructor to call from the type of parent row it is given,
' and the view wraps each inner table row it receives in a FEGRURowView whose properties read and
' write through the matching table columns.
Option Explicit On
Option Infer On
Option Strict On

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.TALA

#Region "FEGRU"

    ''' <summary>
    ''' View over FEGRUTable whose constructors all pass the fixed name "TALA_FEGRU". The first form
    ''' is built on the table alone, and the others on a parent row together with the relation that
    ''' links it.
    ''' </summary>
    Public Class FEGRUView
        Inherits ObroFen.Data.Specialized.ModelView


        Public Sub New(ByVal mt As FEGRUTable)
            MyBase.New("TALA_FEGRU", mt)
        End Sub

        Public Sub New(ByVal parentRow As TALAView.TALARowView, ByVal relation As ModelRelation)
            MyBase.New("TALA_FEGRU", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Takes the raw TALA table row, as distinct from the TALA row view above, so CreateView
        ''' can pass either kind straight through without converting it.
        ''' </summary>
        Public Sub New(ByVal parentRow As TALAView.TALATable.TALARow, ByVal relation As ModelRelation)
            MyBase.New("TALA_FEGRU", parentRow, relation)
        End Sub

        ''' <summary>
        ''' A FEGRU row or row view can itself act as the parent, so one FEGRU view may sit under
        ''' another FEGRU row.
        ''' </summary>
        Public Sub New(ByVal parentRow As FEGRURowView, ByVal relation As ModelRelation)
            MyBase.New("TALA_FEGRU", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As FEGRUTable.FEGRURow, ByVal relation As ModelRelation)
            MyBase.New("TALA_FEGRU", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds the five view columns from the table stored under the key "FEGRU" in _tables, and
        ''' the cast fails if that entry is some other table type. Each view column puts the FEGRU_
        ''' prefix on the table column's name and is backed by that table column, so PKEY, REFPKEY
        ''' and IDX are not exposed here. The two trailing Nothing arguments are the same for every
        ''' column.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim t As FEGRUTable = CType(_tables.Value("FEGRU"), FEGRUTable)
            _FEGRU_VALUEColumn = New ModelColumn(Of String, String)("FEGRU_VALUE", t.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_FEGRU_VALUEColumn)
            _FEGRU_VALUEFICColumn = New ModelColumn(Of String, String)("FEGRU_VALUEFIC", t.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_FEGRU_VALUEFICColumn)
            _FEGRU_VALUEQMODEColumn = New ModelColumn(Of String, String)("FEGRU_VALUEQMODE", t.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_FEGRU_VALUEQMODEColumn)
            _FEGRU_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FEGRU_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_FEGRU_VALUEINFOCONDPARAMColumn)
            _FEGRU_VALUEDBColumn = New ModelColumn(Of String, String)("FEGRU_VALUEDB", t.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_FEGRU_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' The five backing fields are assigned only in CreateColumns in this file, and the
        ''' read-only properties below just return them for FEGRURowView to use.
        ''' </summary>
        Protected _FEGRU_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property FEGRU_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEColumn
            End Get
        End Property
        Protected _FEGRU_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property FEGRU_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEFICColumn
            End Get
        End Property
        Protected _FEGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property FEGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEQMODEColumn
            End Get
        End Property
        Protected _FEGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property FEGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _FEGRU_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property FEGRU_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Receives a row of the underlying table and casts it to FEGRURow. The wrapper is paired
        ''' with this view so its FEGRU_ properties resolve against this view's columns.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New FEGRURowView(Me, CType(innerRow, FEGRUTable.FEGRURow))
        End Function

        ''' <summary>
        ''' Reports the wrapper type that NewRow produces, not the table's FEGRURow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(FEGRURowView)
            End Get
        End Property


        ''' <summary>
        ''' Storage layer holding all eight columns, of which the enclosing view exposes only the
        ''' five VALUE columns.
        ''' </summary>
        Public Class FEGRUTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is flagged as the primary key, which InitRow fills from the row identifier. IDX
            ''' is the only non-string column and gets 0 as its second constructor argument, where
            ''' the string columns get Nothing.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Parameterless form used by Clone in this file, giving a table with no parent. Like
            ''' the other constructor, it adds the columns before calling InitClass.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FEGRU")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Places this table under a TALA table, which is how FEGRU rows become children of
            ''' TALA.
            ''' </summary>
            Public Sub New(ByVal parentTable As TALAView.TALATable)
                MyBase.New("FEGRU", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Starts from a fresh parentless FEGRUTable, whose constructor has already added the
            ''' eight columns, and lets InitClone complete the copy.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New FEGRUTable())
            End Function

            ''' <summary>
            ''' Registers the column fields in the same order they are declared, so each instance's
            ''' Columns holds that instance's own eight field objects.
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
            ''' Chooses a view constructor from the runtime type of parentRow. No parent gives a
            ''' view over this table alone. TALA row views, raw TALA rows, FEGRU row views and raw
            ''' FEGRU rows each go to the matching parent-row constructor along with parentRelation,
            ''' and any other parent falls back to the base implementation. For example, a TALARow
            ''' parent lands in the third branch and yields a FEGRUView built from that row and
            ''' relation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim result As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    result = New FEGRUView(Me)
                ElseIf TypeOf parentRow Is TALAView.TALARowView Then
                    result = New FEGRUView(CType(parentRow, TALAView.TALARowView), parentRelation)
                ElseIf TypeOf parentRow Is TALAView.TALATable.TALARow Then
                    result = New FEGRUView(CType(parentRow, TALAView.TALATable.TALARow), parentRelation)
                ElseIf TypeOf parentRow Is FEGRURowView Then
                    result = New FEGRUView(CType(parentRow, FEGRURowView), parentRelation)
                ElseIf TypeOf parentRow Is FEGRURow Then
                    result = New FEGRUView(CType(parentRow, FEGRURow), parentRelation)
                Else
                    result = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return result
            End Function
            ''' <summary>
            ''' Copies the row's own identifier into the primary key column, so every row that
            ''' NewRow returns already carries a key.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New FEGRURow(Me))
            End Function
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(FEGRURow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as a user table for code that checks PatConstants.enumTableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.UserTable
                End Get
            End Property


            ''' <summary>
            ''' Typed row for FEGRUTable. Each property casts _container to FEGRUTable to reach its
            ''' column, so these accessors work only for rows owned by a FEGRUTable, and every value
            ''' passes through the base Get and Set.
            ''' </summary>
            Public Class FEGRURow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As FEGRUTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return CType(Me.Get(CType(_container, FEGRUTable).PKEYColumn), String)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FEGRUTable).PKEYColumn, CType(value, String))
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return CType(Me.Get(CType(_container, FEGRUTable).REFPKEYColumn), String)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FEGRUTable).REFPKEYColumn, CType(value, String))
                    End Set
                End Property
                ''' <summary>
                ''' IDX is the only Integer property, and both of its accessors convert with CType.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return CType(Me.Get(CType(_container, FEGRUTable).IDXColumn), Integer)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(CType(_container, FEGRUTable).IDXColumn, CType(value, Integer))
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return CType(Me.Get(CType(_container, FEGRUTable).VALUEColumn), String)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FEGRUTable).VALUEColumn, CType(value, String))
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return CType(Me.Get(CType(_container, FEGRUTable).VALUEFICColumn), String)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FEGRUTable).VALUEFICColumn, CType(value, String))
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return CType(Me.Get(CType(_container, FEGRUTable).VALUEQMODEColumn), String)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FEGRUTable).VALUEQMODEColumn, CType(value, String))
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return CType(Me.Get(CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn), String)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn, CType(value, String))
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return CType(Me.Get(CType(_container, FEGRUTable).VALUEDBColumn), String)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FEGRUTable).VALUEDBColumn, CType(value, String))
                    End Set
                End Property

            End Class
        End Class

        Partial Public Class FEGRURowView
            Inherits ModelRowView

            ''' <summary>
            ''' Each FEGRURowView property casts the view's column to ModelColumn(Of String) for Get
            ''' and Set. A write here therefore lands in the table column that CreateColumns bound
            ''' that view column to. This first property is displayed as FEGRU_DESC rather than
            ''' under its own name.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("FEGRU_DESC")>
            Public Property FEGRU_VALUE() As String
                Get
                    Return Me.Get(CType(CType(_container, FEGRUView).FEGRU_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, FEGRUView).FEGRU_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are displayed under the bare table
            ''' column names, without the FEGRU_ prefix that the properties carry.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property FEGRU_VALUEFIC() As String
                Get
                    Return Me.Get(CType(CType(_container, FEGRUView).FEGRU_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, FEGRUView).FEGRU_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property FEGRU_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(CType(_container, FEGRUView).FEGRU_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, FEGRUView).FEGRU_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property FEGRU_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(CType(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed under the plain name FEGRU, although it is backed by the table's VALUEDB
            ''' column.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("FEGRU")>
            Public Property FEGRU_VALUEDB() As String
                Get
                    Return Me.Get(CType(CType(_container, FEGRUView).FEGRU_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, FEGRUView).FEGRU_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

        End Class

    End Class

#End Region
End Namespace
