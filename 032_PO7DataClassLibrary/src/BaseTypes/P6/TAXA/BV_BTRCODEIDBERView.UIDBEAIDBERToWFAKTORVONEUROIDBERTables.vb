' Declares the nested table types of the view BV_BTRCODEIDBERView: UIDBEAIDBERTable,
' WFAKTORNACHEUROIDBERTable and WFAKTORVONEUROIDBERTable, each with a nested typed row class, plus
' an empty part of WKURSNACHEUROIDBERTable. The three full tables share one shape. Column objects
' are held as ReadOnly fields and registered in the base Columns collection by AddColumns, and
' each constructor runs the base constructor, then AddColumns, then InitClass. NewRow builds a
' typed row bound to its table and passes it through InitRow, which copies the row's RowIdentifier
' into the primary key column. Each row property casts the row's container back to its owning
' table type and reads or writes through that table's column object, so a row only works inside
' its own table type.
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports PatConstants

Namespace BaseTypes.P6.TAXA
    Partial Public Class BV_BTRCODEIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "TableDefinitions"

        ''' <summary>
        ''' Holds nine columns, one more than the other two tables here, because it alone has
        ''' VALUE1. The columns are instance fields, so every table instance, including each clone,
        ''' creates and owns its own ModelColumn objects rather than sharing them.
        ''' </summary>
        Public Class UIDBEAIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            'Column definitions
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' PKEY is the only column flagged IsPKey, and REFPKEY is a plain String column with no
            ''' key flag set here.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' IDX is the only non-String column, so its row property is typed Integer while every
            ''' other property is String.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")
            ''' <summary>
            ''' Only this table declares VALUE1. Code that handles the three tables alike cannot
            ''' rely on it, because the two WFAKTOR tables stop at VALUEDB.
            ''' </summary>
            Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1")

            'Constructor to create root table
            Protected Sub New()
                ' In VB, instance field initializers run right after this base call, so every
                ' column field already holds its object when AddColumns runs. This constructor is
                ' Protected, and in this class it is reached only by Clone.
                MyBase.New("UIDBEAIDBER")
                ' The columns are registered before InitClass runs, so InitClass sees the full
                ' column set, and the order of the Add calls sets the column order.
                AddColumns()
                InitClass()
            End Sub

            'Constructor to assign parent table to child table
            Public Sub New(parentTable As BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable)
                ' This constructor passes the same table name as the root constructor, plus the
                ' parent BV_BTRCODEIDBERTable, so parented tables and clones share one name.
                MyBase.New("UIDBEAIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            'Clone for creating view tables
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The new table gets its own columns from the protected constructor before
                ' InitClone receives it, and Clone returns whatever InitClone returns.
                Return InitClone(New UIDBEAIDBERTable)
            End Function

            'Creates table columns
            Protected Sub AddColumns()
                ' Each column field is added exactly once, with PKEY first. A new column needs
                ' both a field above and an Add call here.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
                ' VALUE1 is registered last, after the eight columns this table shares with the
                ' other two.
                Columns.Add(VALUE1Column)
            End Sub

            'Sets the rows primary key
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' This writes RowIdentifier into the base PrimaryKeyColumn, so every row that
                ' comes from NewRow starts with its key already filled in rather than empty.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            'New row factory implementation
            Public Overrides Function NewRow() As ModelRowBase
                ' The typed row is bound to this table through its constructor, then keyed by
                ' InitRow. The result is typed ModelRowBase, so callers cast it to UIDBEAIDBERRow
                ' to reach the typed properties.
                Return InitRow(New UIDBEAIDBERRow(Me))
            End Function

            'Type of the table's rows
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' This must name the same class that NewRow builds, or the reported row type
                    ' and the real rows would differ.
                    Return GetType(UIDBEAIDBERRow)
                End Get
            End Property

            'Get the table kind
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    ' All three full tables in this view report tkView.
                    Return enumTableKind.tkView
                End Get
            End Property


            ''' <summary>
            ''' Every property casts _container with DirectCast to UIDBEAIDBERTable, which throws
            ''' InvalidCastException if the container is any other type. The column objects it uses
            ''' belong to that particular table instance.
            ''' </summary>
            Public Class UIDBEAIDBERRow
                Inherits ObroFen.Data.ModelRow

                'Typed row constructor
                Public Sub New(table As UIDBEAIDBERTable)
                    ' The constructor takes only UIDBEAIDBERTable, which keeps the container type
                    ' that the property casts depend on.
                    MyBase.New(table)
                End Sub

                'Properties
                Public Property [PKEY]() As String
                    Get
                        ' The property reads through the container's own PKEYColumn field, not a
                        ' shared column, so it resolves against whichever table instance holds
                        ' this row.
                        Return Me.Get(DirectCast(_container, UIDBEAIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' A value written here replaces the key that InitRow set from
                        ' RowIdentifier.
                        Me.Set(DirectCast(_container, UIDBEAIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property [REFPKEY]() As String
                    Get
                        Return Me.Get(DirectCast(_container, UIDBEAIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, UIDBEAIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property [IDX]() As Integer
                    Get
                        ' The Get call uses the Integer-typed IDXColumn, so the value comes back
                        ' as the Integer this property declares.
                        Return Me.Get(DirectCast(_container, UIDBEAIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        ' The setter accepts only an Integer, matching ModelColumn(Of Integer).
                        Me.Set(DirectCast(_container, UIDBEAIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property [VALUE]() As String
                    Get
                        Return Me.Get(DirectCast(_container, UIDBEAIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, UIDBEAIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property [VALUEFIC]() As String
                    Get
                        Return Me.Get(DirectCast(_container, UIDBEAIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, UIDBEAIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property [VALUEQMODE]() As String
                    Get
                        Return Me.Get(DirectCast(_container, UIDBEAIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, UIDBEAIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property [VALUEINFOCONDPARAM]() As String
                    Get
                        Return Me.Get(DirectCast(_container, UIDBEAIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, UIDBEAIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property [VALUEDB]() As String
                    Get
                        Return Me.Get(DirectCast(_container, UIDBEAIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, UIDBEAIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

                Public Property [VALUE1]() As String
                    Get
                        ' The getter uses the one column found only in UIDBEAIDBERTable. The
                        ' matching row classes of the other two tables have no such property.
                        Return Me.Get(DirectCast(_container, UIDBEAIDBERTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, UIDBEAIDBERTable).VALUE1Column, value)
                    End Set
                End Property

            End Class 'UIDBEAIDBERRow
        End Class

        ''' <summary>
        ''' This table matches UIDBEAIDBERTable column for column, except that it has no VALUE1,
        ''' leaving eight columns that end at VALUEDB.
        ''' </summary>
        Public Class WFAKTORNACHEUROIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            'Column definitions
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' The column names and types match the first eight columns of UIDBEAIDBERTable
            ''' exactly, including Integer for IDX.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

            'Constructor to create root table
            Protected Sub New()
                ' As with the other tables, the base call runs first, then the field initializers,
                ' then AddColumns and InitClass. Clone is the only caller of this constructor in
                ' this class.
                MyBase.New("WFAKTORNACHEUROIDBER")
                AddColumns()
                InitClass()
            End Sub

            'Constructor to assign parent table to child table
            Public Sub New(parentTable As BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable)
                ' The name string must match the one in the root constructor above, so a clone and
                ' a parented instance carry the same table name.
                MyBase.New("WFAKTORNACHEUROIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            'Clone for creating view tables
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The protected constructor gives the clone its own column objects before
                ' InitClone processes it.
                Return InitClone(New WFAKTORNACHEUROIDBERTable)
            End Function

            'Creates table columns
            Protected Sub AddColumns()
                ' Eight Add calls, one for each column field, in the same order as the first eight
                ' columns of UIDBEAIDBERTable.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            'Sets the rows primary key
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' New rows from this table get their primary key from RowIdentifier, the same way
                ' as in the other tables.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            'New row factory implementation
            Public Overrides Function NewRow() As ModelRowBase
                ' The row is bound to this table and then keyed. Callers must cast the
                ' ModelRowBase result to WFAKTORNACHEUROIDBERRow to use the typed properties.
                Return InitRow(New WFAKTORNACHEUROIDBERRow(Me))
            End Function

            'Type of the table's rows
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' This matches the class that NewRow constructs.
                    Return GetType(WFAKTORNACHEUROIDBERRow)
                End Get
            End Property

            'Get the table kind
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    ' This table reports the same view kind as its two siblings.
                    Return enumTableKind.tkView
                End Get
            End Property


            ''' <summary>
            ''' The row properties cast _container to WFAKTORNACHEUROIDBERTable. A row built against
            ''' any other table type throws InvalidCastException on its first property access.
            ''' </summary>
            Public Class WFAKTORNACHEUROIDBERRow
                Inherits ObroFen.Data.ModelRow

                'Typed row constructor
                Public Sub New(table As WFAKTORNACHEUROIDBERTable)
                    ' Taking only this table type keeps the cast in every property valid.
                    MyBase.New(table)
                End Sub

                'Properties
                Public Property [PKEY]() As String
                    Get
                        ' The property resolves PKEYColumn on the container instance, so it stays
                        ' tied to the table that created the row.
                        Return Me.Get(DirectCast(_container, WFAKTORNACHEUROIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, WFAKTORNACHEUROIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property [REFPKEY]() As String
                    Get
                        Return Me.Get(DirectCast(_container, WFAKTORNACHEUROIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, WFAKTORNACHEUROIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property [IDX]() As Integer
                    Get
                        ' The value is read through the Integer-typed column and returned as this
                        ' property's Integer.
                        Return Me.Get(DirectCast(_container, WFAKTORNACHEUROIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(_container, WFAKTORNACHEUROIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property [VALUE]() As String
                    Get
                        Return Me.Get(DirectCast(_container, WFAKTORNACHEUROIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, WFAKTORNACHEUROIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property [VALUEFIC]() As String
                    Get
                        Return Me.Get(DirectCast(_container, WFAKTORNACHEUROIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, WFAKTORNACHEUROIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property [VALUEQMODE]() As String
                    Get
                        Return Me.Get(DirectCast(_container, WFAKTORNACHEUROIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, WFAKTORNACHEUROIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property [VALUEINFOCONDPARAM]() As String
                    Get
                        Return Me.Get(DirectCast(_container, WFAKTORNACHEUROIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, WFAKTORNACHEUROIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property [VALUEDB]() As String
                    Get
                        ' VALUEDB is this row's last property, because this table has no VALUE1
                        ' column.
                        Return Me.Get(DirectCast(_container, WFAKTORNACHEUROIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, WFAKTORNACHEUROIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class 'WFAKTORNACHEUROIDBERRow
        End Class

        ''' <summary>
        ''' This table has the same eight columns, constructors, row factory and kind as
        ''' WFAKTORNACHEUROIDBERTable, differing only in its table name and its types.
        ''' </summary>
        Public Class WFAKTORVONEUROIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            'Column definitions
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' The column set matches WFAKTORNACHEUROIDBERTable one for one, with IDX as the only
            ''' Integer column and PKEY as the only key.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

            'Constructor to create root table
            Protected Sub New()
                ' Base call, field initializers, AddColumns, then InitClass, the same order as the
                ' sibling tables. This is the constructor that Clone uses.
                MyBase.New("WFAKTORVONEUROIDBER")
                AddColumns()
                InitClass()
            End Sub

            'Constructor to assign parent table to child table
            Public Sub New(parentTable As BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable)
                ' The parented constructor repeats the root's table name, so both routes produce
                ' tables with the same name.
                MyBase.New("WFAKTORVONEUROIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            'Clone for creating view tables
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone starts from fresh column objects created by the protected constructor,
                ' and the result is what InitClone returns.
                Return InitClone(New WFAKTORVONEUROIDBERTable)
            End Function

            'Creates table columns
            Protected Sub AddColumns()
                ' The Add order fixes the column order, with PKEY first and VALUEDB last.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            'Sets the rows primary key
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Each new row's primary key is seeded from its RowIdentifier, so a row leaves
                ' NewRow already keyed.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            'New row factory implementation
            Public Overrides Function NewRow() As ModelRowBase
                ' Cast the result to WFAKTORVONEUROIDBERRow to reach the typed properties.
                Return InitRow(New WFAKTORVONEUROIDBERRow(Me))
            End Function

            'Type of the table's rows
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' This must stay in step with the row class that NewRow builds.
                    Return GetType(WFAKTORVONEUROIDBERRow)
                End Get
            End Property

            'Get the table kind
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    ' All three tables report tkView.
                    Return enumTableKind.tkView
                End Get
            End Property


            ''' <summary>
            ''' Each property casts _container to WFAKTORVONEUROIDBERTable, so these rows depend on
            ''' being held by that table type and fail with InvalidCastException otherwise.
            ''' </summary>
            Public Class WFAKTORVONEUROIDBERRow
                Inherits ObroFen.Data.ModelRow

                'Typed row constructor
                Public Sub New(table As WFAKTORVONEUROIDBERTable)
                    ' This constructor accepts only the matching table type, which keeps the
                    ' property casts valid.
                    MyBase.New(table)
                End Sub

                'Properties
                Public Property [PKEY]() As String
                    Get
                        ' The getter reads through the container's PKEYColumn, whose value InitRow
                        ' seeded from RowIdentifier.
                        Return Me.Get(DirectCast(_container, WFAKTORVONEUROIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, WFAKTORVONEUROIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property [REFPKEY]() As String
                    Get
                        Return Me.Get(DirectCast(_container, WFAKTORVONEUROIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, WFAKTORVONEUROIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property [IDX]() As Integer
                    Get
                        ' The value is returned through the Integer-typed IDXColumn as this
                        ' property's Integer.
                        Return Me.Get(DirectCast(_container, WFAKTORVONEUROIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(_container, WFAKTORVONEUROIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property [VALUE]() As String
                    Get
                        Return Me.Get(DirectCast(_container, WFAKTORVONEUROIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, WFAKTORVONEUROIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property [VALUEFIC]() As String
                    Get
                        Return Me.Get(DirectCast(_container, WFAKTORVONEUROIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, WFAKTORVONEUROIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property [VALUEQMODE]() As String
                    Get
                        Return Me.Get(DirectCast(_container, WFAKTORVONEUROIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, WFAKTORVONEUROIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property [VALUEINFOCONDPARAM]() As String
                    Get
                        Return Me.Get(DirectCast(_container, WFAKTORVONEUROIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, WFAKTORVONEUROIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property [VALUEDB]() As String
                    Get
                        ' VALUEDB is this row's last column property, matching the eight-column
                        ' table that holds it.
                        Return Me.Get(DirectCast(_container, WFAKTORVONEUROIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, WFAKTORVONEUROIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class 'WFAKTORVONEUROIDBERRow
        End Class

        Partial Public Class WKURSNACHEUROIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            'Column definitions

        End Class
#End Region 'TableDefinitions

    End Class 'BV_BTRCODEIDBERView
End Namespace
