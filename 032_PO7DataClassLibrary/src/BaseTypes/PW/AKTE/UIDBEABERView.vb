' Defines a data table for child records under P5AKTE rows and a view that exposes five of the
' table's string columns for display and editing. The table holds eight columns: a key, a parent
' reference, an index and five value columns. It creates typed rows whose properties read and
' write through the table's column fields. The view, always named "P5AKTE_UIDBEABER", is built
' either over the table alone or under a parent row with a relation, and the table's CreateView
' picks the constructor from the parent row's runtime type. Row-view properties reach values
' through the view's column fields, which stay Nothing until CreateColumns has filled them.
Imports System.ComponentModel
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports PatConstants

Namespace BaseTypes.PW.AKTE

    Public Class UIDBEABERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Each view column field is assigned only in CreateColumns, where it is paired with one
        ''' base-table column. Until then these fields and their public properties are Nothing.
        ''' </summary>
        Protected _UIDBEABER_VALUEColumn As ModelColumn(Of String, String)
        Protected _UIDBEABER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _UIDBEABER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _UIDBEABER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _UIDBEABER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' This is the only constructor that takes no parent row or relation. The table's
        ''' CreateView uses it when it is given no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As UIDBEABERTable)

            MyBase.New("P5AKTE_UIDBEABER", mt)
        End Sub

        ''' <summary>
        ''' Four constructors differ only in the parent row type they accept: the P5AKTE row view or
        ''' row, or a row view or row of this same type. All of them pass the same view name, so the
        ''' name never depends on the parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)

            MyBase.New("P5AKTE_UIDBEABER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)

            MyBase.New("P5AKTE_UIDBEABER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepting this view's own row types lets a UIDBEABER view be built under a UIDBEABER
        ''' row.
        ''' </summary>
        Public Sub New(ByVal parentRow As UIDBEABERView.UIDBEABERRowView, ByVal relation As ModelRelation)

            MyBase.New("P5AKTE_UIDBEABER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As UIDBEABERTable.UIDBEABERRow, ByVal relation As ModelRelation)

            MyBase.New("P5AKTE_UIDBEABER", parentRow, relation)
        End Sub

        Protected Overrides Sub CreateColumns()

            ' The lookup key "UIDBEABER" matches the name each UIDBEABERTable constructor passes
            ' to its base. The DirectCast throws InvalidCastException if that entry is not a
            ' UIDBEABERTable.
            Dim baseTable As UIDBEABERTable = DirectCast(_tables.Value("UIDBEABER"), UIDBEABERTable)
            ' Each view column name is "UIDBEABER_" plus the base column name, so
            ' "UIDBEABER_VALUE" wraps "VALUE". PKEY, REFPKEY and IDX get no view column, so the
            ' view never shows them. Columns are added in this order, which fixes their order in
            ' the view.
            _UIDBEABER_VALUEColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUE", CType(baseTable.VALUEColumn, ObroFen.Data.ModelColumn), Nothing)
            Me.Columns.Add(Me._UIDBEABER_VALUEColumn)
            _UIDBEABER_VALUEFICColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEFIC", CType(baseTable.VALUEFICColumn, ObroFen.Data.ModelColumn), Nothing)
            Me.Columns.Add(Me._UIDBEABER_VALUEFICColumn)
            _UIDBEABER_VALUEQMODEColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEQMODE", CType(baseTable.VALUEQMODEColumn, ObroFen.Data.ModelColumn), Nothing)
            Me.Columns.Add(Me._UIDBEABER_VALUEQMODEColumn)
            _UIDBEABER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEINFOCONDPARAM", CType(baseTable.VALUEINFOCONDPARAMColumn, ObroFen.Data.ModelColumn), Nothing)
            Me.Columns.Add(Me._UIDBEABER_VALUEINFOCONDPARAMColumn)
            _UIDBEABER_VALUEDBColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEDB", CType(baseTable.VALUEDBColumn, ObroFen.Data.ModelColumn), Nothing)
            Me.Columns.Add(Me._UIDBEABER_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' These read-only properties return the fields that CreateColumns set. The row-view
        ''' properties rely on them to find their columns.
        ''' </summary>
        Public ReadOnly Property UIDBEABER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _UIDBEABER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property UIDBEABER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _UIDBEABER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property UIDBEABER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _UIDBEABER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property UIDBEABER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _UIDBEABER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property UIDBEABER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _UIDBEABER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps a base-table row in a UIDBEABERRowView tied to this view. An inner row of any
        ''' other type makes the DirectCast throw.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New UIDBEABERRowView(Me, DirectCast(innerRow, UIDBEABERTable.UIDBEABERRow))
        End Function

        ''' <summary>
        ''' Reports the same type that NewRow creates, so the two must be changed together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(UIDBEABERRowView)
            End Get
        End Property

        ''' <summary>
        ''' The table defines its columns as ReadOnly fields, so every row reaches the same column
        ''' objects through its container.
        ''' </summary>
        Public Class UIDBEABERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column flagged IsPKey. All string columns default to Nothing, and
            ''' IDX defaults to 0.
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
            ''' Clone uses this protected constructor, so a cloned table has no parent table.
            ''' AddColumns runs before InitClass, so the columns are already in Columns when
            ''' InitClass is called.
            ''' </summary>
            Protected Sub New()

                MyBase.New("UIDBEABER")

                Me.AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Registers the table under a P5AKTE parent table, with the same column setup as the
            ''' parameterless constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.New("UIDBEABER", parentTable)

                Me.AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' The copy gets its columns from its own field initializers and takes over only
            ''' Expressions and ExtendedProperties. This method copies no rows and no parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Dim result As ObroFen.Data.ModelTable = New UIDBEABERTable()

                Me.Expressions.CopyTo(result.Expressions)
                Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
                Return result
            End Function

            ''' <summary>
            ''' Adds the columns in order: PKEY, REFPKEY and IDX first, then the five value columns
            ''' in the order the view wraps them.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Branches are tested in order, and the first match wins. For example, a P5AKTERow
            ''' parent fails the P5AKTERowView test, matches the third branch, and gets a view built
            ''' with the given relation. With no parent row, the relation is ignored. Any other
            ''' parent type falls back to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim result As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    result = New UIDBEABERView(Me)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    result = New UIDBEABERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    result = New UIDBEABERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is UIDBEABERView.UIDBEABERRowView Then
                    result = New UIDBEABERView(DirectCast(parentRow, UIDBEABERView.UIDBEABERRowView), parentRelation)
                ElseIf TypeOf parentRow Is UIDBEABERTable.UIDBEABERRow Then
                    result = New UIDBEABERView(DirectCast(parentRow, UIDBEABERTable.UIDBEABERRow), parentRelation)
                Else
                    result = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return result
            End Function

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                ' Writes the row's RowIdentifier into the base class's PrimaryKeyColumn, so each
                ' row made by NewRow starts with its key taken from its own identifier.
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase

                ' Creates the typed row with this table as its container and passes it through
                ' InitRow before returning it.
                Return InitRow(New UIDBEABERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get

                    Return GetType(UIDBEABERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' Classifies this table as SpecialData for code that branches on
                    ' enumTableKind.
                    Return enumTableKind.SpecialData
                End Get
            End Property

            ''' <summary>
            ''' Each property casts the row's _container back to UIDBEABERTable to reach the column
            ''' field. The constructor accepts only a UIDBEABERTable, which keeps that cast valid.
            ''' </summary>
            Public Class UIDBEABERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As UIDBEABERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        ' PKEY holds the RowIdentifier that InitRow wrote, unless a later Set
                        ' replaces it.
                        Return Me.Get(Of String)(CType(Me._container, UIDBEABERTable).PKEYColumn)
                    End Get
                    Set
                        Me.[Set](Of String)(CType(Me._container, UIDBEABERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, UIDBEABERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.[Set](Of String)(CType(Me._container, UIDBEABERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        ' IDX is the only Integer column, and it reads 0 until set.
                        Return Me.Get(Of Integer)(CType(Me._container, UIDBEABERTable).IDXColumn)
                    End Get
                    Set
                        Me.[Set](Of Integer)(CType(Me._container, UIDBEABERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, UIDBEABERTable).VALUEColumn)
                    End Get
                    Set
                        Me.[Set](Of String)(CType(Me._container, UIDBEABERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, UIDBEABERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.[Set](Of String)(CType(Me._container, UIDBEABERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, UIDBEABERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.[Set](Of String)(CType(Me._container, UIDBEABERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, UIDBEABERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.[Set](Of String)(CType(Me._container, UIDBEABERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, UIDBEABERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.[Set](Of String)(CType(Me._container, UIDBEABERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class
        Partial Public Class UIDBEABERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' The row view reaches the view's UIDBEABER_ columns by casting _container to
            ''' UIDBEABERView. DisplayName, from System.ComponentModel, gives the label that bound
            ''' UI shows, and it can differ from the property name: this property shows as
            ''' "UIDBEABER_DESC".
            ''' </summary>
            <DisplayName("UIDBEABER_DESC")>
            Public Property UIDBEABER_VALUE() As String
                Get
                    ' The value is read through the view column, which wraps the table's VALUE
                    ' column. The column is narrowed to ModelColumn(Of String) for the Get call.
                    Return Me.Get(DirectCast(CType(Me._container, UIDBEABERView).UIDBEABER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set
                    Me.Set(DirectCast(CType(Me._container, UIDBEABERView).UIDBEABER_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The label here drops the UIDBEABER_ prefix and shows as "VALUEFIC". The same holds
            ''' for the next two properties.
            ''' </summary>
            <DisplayName("VALUEFIC")>
            Public Property UIDBEABER_VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(CType(Me._container, UIDBEABERView).UIDBEABER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set
                    Me.Set(DirectCast(CType(Me._container, UIDBEABERView).UIDBEABER_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("VALUEQMODE")>
            Public Property UIDBEABER_VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(CType(Me._container, UIDBEABERView).UIDBEABER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set
                    Me.Set(DirectCast(CType(Me._container, UIDBEABERView).UIDBEABER_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property UIDBEABER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(CType(Me._container, UIDBEABERView).UIDBEABER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set
                    Me.Set(DirectCast(CType(Me._container, UIDBEABERView).UIDBEABER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' This property shows as "UIDBEABER", not as its own name. Its Get and Set go through
            ''' the view column that wraps VALUEDB.
            ''' </summary>
            <DisplayName("UIDBEABER")>
            Public Property UIDBEABER_VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(CType(Me._container, UIDBEABERView).UIDBEABER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set
                    ' Writes through the view column that wraps the table's VALUEDB column, just
                    ' as the other setters write through their own columns.
                    Me.Set(DirectCast(CType(Me._container, UIDBEABERView).UIDBEABER_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

        End Class

    End Class
End Namespace
