' Defines a list-kind child table, FEGRU, that hangs off P5AKTE rows, and a view that exposes five
' of its string columns under names prefixed with FEGRU_. The table holds eight columns: a key, a
' parent reference, an Int32 index and five string values. When rows are created, each one gets
' its primary key set to its row identifier. The view's CreateColumns looks up the table stored
' under "FEGRU" and wraps each value column. The table's CreateView picks a view constructor by
' the runtime type of the parent row. The view's NewRow wraps each inner table row in a
' FEGRURowView, whose properties read and write through the view's column fields.
Imports PO7DataClassLibrary.BaseTypes.PW.AKTE
Imports ObroFen
Imports ObroFen.Data.Generic
Namespace BaseTypes.PW.AKTEFHGIIS
    Partial Public Class FEGRUView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' These five fields stay Nothing until CreateColumns assigns them, and every FEGRURowView
        ''' accessor and every public column property dereferences them. The key, parent reference
        ''' and index columns have no counterpart here, so the view does not expose them.
        ''' </summary>
        Protected _FEGRU_VALUEColumn As ModelColumn(Of String, String)
        Protected _FEGRU_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _FEGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _FEGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _FEGRU_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Every constructor passes the same view name "P5AKTE_FEGRU" to the base. This one wraps a
        ''' table with no parent row. The four overloads below bind the view to a parent row plus a
        ''' relation, where the parent may be a P5AKTE row or row view, or a FEGRU row or row view.
        ''' </summary>
        Public Sub New(ByVal mt As FEGRUTable)
            MyBase.New("P5AKTE_FEGRU", mt)
        End Sub
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("P5AKTE_FEGRU", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("P5AKTE_FEGRU", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As FEGRURowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("P5AKTE_FEGRU", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As FEGRUTable.FEGRURow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("P5AKTE_FEGRU", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Casts the base-held table entry keyed "FEGRU" to FEGRUTable, and CType throws
        ''' InvalidCastException if that entry is of another type. Columns are added in the order
        ''' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB, so the view's Columns
        ''' collection follows that order. Each entry pairs a prefixed view name with the matching
        ''' table column.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim mt As FEGRUTable = CType(Me._tables.Value("FEGRU"), FEGRUTable)
            _FEGRU_VALUEColumn = New ModelColumn(Of String, String)("FEGRU_VALUE", mt.VALUEColumn)
            Columns.Add(_FEGRU_VALUEColumn)
            _FEGRU_VALUEFICColumn = New ModelColumn(Of String, String)("FEGRU_VALUEFIC", mt.VALUEFICColumn)
            Columns.Add(_FEGRU_VALUEFICColumn)
            _FEGRU_VALUEQMODEColumn = New ModelColumn(Of String, String)("FEGRU_VALUEQMODE", mt.VALUEQMODEColumn)
            Columns.Add(_FEGRU_VALUEQMODEColumn)
            _FEGRU_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FEGRU_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)
            Columns.Add(_FEGRU_VALUEINFOCONDPARAMColumn)
            _FEGRU_VALUEDBColumn = New ModelColumn(Of String, String)("FEGRU_VALUEDB", mt.VALUEDBColumn)
            Columns.Add(_FEGRU_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Each of these getters returns its field as is, so it yields Nothing if read before
        ''' CreateColumns has run.
        ''' </summary>
        Public ReadOnly Property FEGRU_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property FEGRU_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property FEGRU_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property FEGRU_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property FEGRU_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Casts the inner row to FEGRUTable.FEGRURow, so passing a row of any other table type
        ''' throws InvalidCastException. The new row view keeps this view as its container, and its
        ''' accessors depend on that.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New FEGRURowView(Me, CType(innerRow, FEGRUTable.FEGRURow))
        End Function
        ''' <summary>
        ''' Reports FEGRURowView, the same type that NewRow builds, so callers that inspect the row
        ''' type match the objects they actually get.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FEGRURowView)
            End Get
        End Property

        Partial Public Class FEGRUTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' Only PKEY carries IsPKey = True. InitRow fills the table's PrimaryKeyColumn with
            ''' each new row's identifier, and REFPKEY and IDX start unset.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' This parameterless constructor has no parent table and is what Clone uses. Both
            ''' constructors register the columns through AddColumns before InitClass runs.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FEGRU")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Links the table to a parent P5AKTE table, then sets up the same columns as the
            ''' parameterless constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.New("FEGRU", parentTable)
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Builds the copy through the parameterless constructor, so the clone has no parent
            ''' table. Only Expressions and ExtendedProperties are copied across, and this method
            ''' moves no rows. The copy's column objects are the new instance's own fields.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim New1 As New FEGRUTable()
                Me.Expressions.CopyTo(New1.Expressions)
                Me.ExtendedProperties.CopyTo(New1.ExtendedProperties)
                Return New1
            End Function
            ''' <summary>
            ''' The order of these Add calls fixes the column order of the table: PKEY, REFPKEY,
            ''' IDX, then the five value columns. Calling it twice on one instance would add the
            ''' same column objects again.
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
            ''' With no parent row, the relation argument is ignored and the view is unparented.
            ''' Otherwise the TypeOf checks run in order and the first match wins. For example, a
            ''' FEGRURowView parent reaches the third branch. Any other row type falls back to the
            ''' base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

                If parentRow Is Nothing Then
                    Return New FEGRUView(Me)
                End If
                If TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    Return New FEGRUView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    Return New FEGRUView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is FEGRURowView Then
                    Return New FEGRUView(CType(parentRow, FEGRURowView), parentRelation)
                ElseIf TypeOf parentRow Is FEGRUTable.FEGRURow Then
                    Return New FEGRUView(CType(parentRow, FEGRUTable.FEGRURow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function
            ''' <summary>
            ''' Writes the row's RowIdentifier into the primary key column, so each row produced by
            ''' NewRow starts with its key equal to its own identifier, and two new rows get
            ''' distinct keys only as far as their identifiers differ.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Always routes through InitRow, so a row built here never leaves without its key set.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New FEGRURow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FEGRURow)
                End Get
            End Property
            ''' <summary>
            ''' Marks this table as a list, the kind used for repeated child entries under one
            ''' parent row.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.List
                End Get
            End Property
            ''' <summary>
            ''' Every property casts _container to FEGRUTable to reach its column field, so the row
            ''' works only while it belongs to a FEGRUTable; any other container throws
            ''' InvalidCastException on access.
            ''' </summary>
            Public Class FEGRURow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As FEGRUTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, FEGRUTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, FEGRUTable).PKEYColumn, Value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, FEGRUTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, FEGRUTable).REFPKEYColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX is the only Int32 column, and its getter and setter go through
                ''' ModelColumn(Of Int32).
                ''' </summary>
                Public Property IDX() As Int32
                    Get
                        Return Me.Get(CType(_container, FEGRUTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, FEGRUTable).IDXColumn, Value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, FEGRUTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, FEGRUTable).VALUEColumn, Value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, FEGRUTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, FEGRUTable).VALUEFICColumn, Value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, FEGRUTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, FEGRUTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, FEGRUTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, FEGRUTable).VALUEDBColumn, Value)
                    End Set
                End Property
            End Class
        End Class
        ''' <summary>
        ''' Each property casts _container to FEGRUView, fetches the view's ModelColumn(Of String,
        ''' String) field, narrows it with CType to ModelColumn(Of String), then calls Get or Set. A
        ''' row view whose container is not a FEGRUView throws InvalidCastException, and one read
        ''' before CreateColumns hits a Nothing column.
        ''' </summary>
        Public Class FEGRURowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' The DisplayName captions do not follow the property names. FEGRU_VALUE is shown as
            ''' "FEGRU_DESC", FEGRU_VALUEDB as "FEGRU", and the other three simply drop the FEGRU_
            ''' prefix. Anything that builds captions from System.ComponentModel attributes will use
            ''' these strings.
            ''' </summary>
            <System.ComponentModel.DisplayName("FEGRU_DESC")>
            Public Property FEGRU_VALUE() As String
                Get
                    Return Me.Get(CType(CType(_container, FEGRUView).FEGRU_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set
                    Me.Set(CType(CType(_container, FEGRUView).FEGRU_VALUEColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property FEGRU_VALUEFIC() As String
                Get
                    Return Me.Get(CType(CType(_container, FEGRUView).FEGRU_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set
                    Me.Set(CType(CType(_container, FEGRUView).FEGRU_VALUEFICColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property FEGRU_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(CType(_container, FEGRUView).FEGRU_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set
                    Me.Set(CType(CType(_container, FEGRUView).FEGRU_VALUEQMODEColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property FEGRU_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(CType(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set
                    Me.Set(CType(CType(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
            ''' <summary>
            ''' This is the view wrapper for the table's VALUEDB column, and the caption "FEGRU" is
            ''' what appears for it, not its property name.
            ''' </summary>
            <System.ComponentModel.DisplayName("FEGRU")>
            Public Property FEGRU_VALUEDB() As String
                Get
                    Return Me.Get(CType(CType(_container, FEGRUView).FEGRU_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set
                    Me.Set(CType(CType(_container, FEGRUView).FEGRU_VALUEDBColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
        End Class
    End Class
End Namespace
