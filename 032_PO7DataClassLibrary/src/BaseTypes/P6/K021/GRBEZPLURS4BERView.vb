' Wraps one model table in a view and gives typed access to its rows at two levels.
' GRBEZPLURS4BERTable declares eight columns, and its nested row class reads and writes them
' through typed properties. GRBEZPLURS4BERView republishes five of those columns, adding a
' "GRBEZPLURS4BER_" prefix, and GRBEZPLURS4BERRowView exposes them with display names. The table's
' CreateView picks a view constructor by the runtime type of the parent row. The view's
' CreateColumns then takes the table from _tables and wraps its value columns. A new table row
' gets its key in InitRow, and the view's NewRow wraps each inner table row in a row view.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Namespace BaseTypes.P6.K021

    ''' <summary>
    ''' The view adds a column layer over the table: each view column wraps one table column, so
    ''' reading or writing through the view works on the table's value columns. PKEY, REFPKEY and
    ''' IDX are not wrapped.
    ''' </summary>
    Public Class GRBEZPLURS4BERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' These five fields are assigned only in CreateColumns, so they, and the matching
        ''' read-only properties, stay Nothing until that method has run.
        ''' </summary>
        Protected _GRBEZPLURS4BER_VALUEColumn As Generic.ModelColumn(Of String, String)
        Protected _GRBEZPLURS4BER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Protected _GRBEZPLURS4BER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
        Protected _GRBEZPLURS4BER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Protected _GRBEZPLURS4BER_VALUEDBColumn As Generic.ModelColumn(Of String, String)


        ''' <summary>
        ''' Every constructor passes the same view name, "K021_GRBEZPLURS4BER", to the base. This
        ''' overload binds the view to a whole table, with no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As GRBEZPLURS4BERView.GRBEZPLURS4BERTable)
            MyBase.New("K021_GRBEZPLURS4BER", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row overloads differ only in the parameter type. The table's CreateView
        ''' picks one by testing the runtime type of the parent row, so a new parent type needs both
        ''' a constructor here and a branch there.
        ''' </summary>
        Public Sub New(ByVal parentRow As K021View.K021RowView, ByVal relation As ModelRelation)
            MyBase.New("K021_GRBEZPLURS4BER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As K021View.K021Table.K021Row, ByVal relation As ModelRelation)
            MyBase.New("K021_GRBEZPLURS4BER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As GRBEZPLURS4BERView.GRBEZPLURS4BERRowView, ByVal relation As ModelRelation)
            MyBase.New("K021_GRBEZPLURS4BER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As GRBEZPLURS4BERView.GRBEZPLURS4BERTable.GRBEZPLURS4BERRow, ByVal relation As ModelRelation)
            MyBase.New("K021_GRBEZPLURS4BER", parentRow, relation)
        End Sub

        Protected Overrides Sub CreateColumns()
            ' The key "GRBEZPLURS4BER" matches the name the table passes to its base constructor.
            ' DirectCast throws InvalidCastException if the entry under that key is not this table
            ' type.
            Dim mt As GRBEZPLURS4BERView.GRBEZPLURS4BERTable = DirectCast(_tables.Value("GRBEZPLURS4BER"), GRBEZPLURS4BERView.GRBEZPLURS4BERTable)
            ' Each view column name is the table column name with the table prefix, for example
            ' VALUE becomes GRBEZPLURS4BER_VALUE. The view column is built over mt.VALUEColumn, so
            ' it refers to the table's own column object.
            _GRBEZPLURS4BER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRBEZPLURS4BER_VALUE", mt.VALUEColumn, Nothing, Nothing)
            ' The order of the Add calls sets the column order of the view: VALUE, VALUEFIC,
            ' VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB.
            Me.Columns.Add(_GRBEZPLURS4BER_VALUEColumn)
            _GRBEZPLURS4BER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRBEZPLURS4BER_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_GRBEZPLURS4BER_VALUEFICColumn)
            _GRBEZPLURS4BER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRBEZPLURS4BER_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_GRBEZPLURS4BER_VALUEQMODEColumn)
            _GRBEZPLURS4BER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRBEZPLURS4BER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_GRBEZPLURS4BER_VALUEINFOCONDPARAMColumn)
            _GRBEZPLURS4BER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRBEZPLURS4BER_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_GRBEZPLURS4BER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Returns the column created in CreateView's counterpart CreateColumns.
        ''' GRBEZPLURS4BERRowView's accessors pass this value to Get and Set.
        ''' </summary>
        Public ReadOnly Property GRBEZPLURS4BER_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _GRBEZPLURS4BER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property GRBEZPLURS4BER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _GRBEZPLURS4BER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property GRBEZPLURS4BER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _GRBEZPLURS4BER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property GRBEZPLURS4BER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _GRBEZPLURS4BER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property GRBEZPLURS4BER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _GRBEZPLURS4BER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner table row in this view's row view. The DirectCast throws
        ''' InvalidCastException when innerRow belongs to another table's row class.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New GRBEZPLURS4BERView.GRBEZPLURS4BERRowView(Me, DirectCast(innerRow, GRBEZPLURS4BERView.GRBEZPLURS4BERTable.GRBEZPLURS4BERRow))
        End Function

        ''' <summary>
        ''' Must name the same class that NewRow builds, GRBEZPLURS4BERRowView.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(GRBEZPLURS4BERView.GRBEZPLURS4BERRowView)
            End Get
        End Property


        ''' <summary>
        ''' Defines the stored shape: a string key PKEY, a string REFPKEY, an integer IDX and five
        ''' string value columns.
        ''' </summary>
        Public Class GRBEZPLURS4BERTable
            Inherits Specialized.ModelTable

            ''' <summary>
            ''' The column fields are ReadOnly, and VB lets ReadOnly fields be assigned only in a
            ''' constructor. That is why both constructors repeat the same eight assignments instead
            ''' of sharing a helper method.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Takes no parent table. Clone is the caller shown here.
            ''' </summary>
            Protected Sub New()
                MyBase.New("GRBEZPLURS4BER")
                ' PKEY is the only column flagged IsPKey; InitRow later writes each new row's
                ' RowIdentifier into the primary key column.
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                ' AddColumns must follow the eight assignments. Called earlier, it would add
                ' Nothing entries to Columns.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Same column setup as the protected constructor, but it also hands the parent K021
            ''' table to the base.
            ''' </summary>
            Public Sub New(parentTable As K021View.K021Table)
                MyBase.New("GRBEZPLURS4BER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub


            ' ''Klon-Konstruktor()
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Builds an empty table through the protected constructor, which passes no parent
                ' table, and lets InitClone fill it from this instance.
                Return InitClone(New GRBEZPLURS4BERView.GRBEZPLURS4BERTable)
            End Function


            ''' <summary>
            ''' Registers the columns in a fixed order: PKEY, REFPKEY, IDX, then the five value
            ''' columns in the order the view wraps them.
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
            ''' Erzeugt die View-Instanz
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Maps the kind of parent row to a view constructor. Each branch casts to the type
                ' it just tested, so the CType calls cannot fail.
                Dim pview As ObroFen.Data.ModelView

                ' With no parent row, the view covers the whole table and parentRelation is not
                ' used.
                If (parentRow Is Nothing) Then
                    pview = New GRBEZPLURS4BERView(Me)
                ElseIf (TypeOf (parentRow) Is K021View.K021RowView) Then
                    pview = New GRBEZPLURS4BERView(CType(parentRow, K021View.K021RowView), parentRelation)
                ElseIf (TypeOf (parentRow) Is K021View.K021Table.K021Row) Then
                    pview = New GRBEZPLURS4BERView(CType(parentRow, K021View.K021Table.K021Row), parentRelation)
                ElseIf (TypeOf (parentRow) Is GRBEZPLURS4BERView.GRBEZPLURS4BERRowView) Then
                    pview = New GRBEZPLURS4BERView(CType(parentRow, GRBEZPLURS4BERView.GRBEZPLURS4BERRowView), parentRelation)
                ElseIf (TypeOf (parentRow) Is GRBEZPLURS4BERView.GRBEZPLURS4BERTable.GRBEZPLURS4BERRow) Then
                    pview = New GRBEZPLURS4BERView(CType(parentRow, GRBEZPLURS4BERView.GRBEZPLURS4BERTable.GRBEZPLURS4BERRow), parentRelation)
                Else
                    ' Any other parent row type is handed to the base implementation unchanged.
                    pview = MyBase.CreateView(parentRelation, parentRow)
                End If

                Return pview

            End Function


            ''' <param name="result">this row</param>
            ''' <returns>der übergebene parameter</returns>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                ' RowIdentifier als (interne) PK zuweisen.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result

            End Function


            ''' <summary>
            ''' erzeugt eine neue "row".
            ''' </summary>
            ''' <returns>a modified Modelrow</returns>
            Public Overrides Function NewRow() As ModelRowBase
                ' Each new row is bound to this table and keyed by InitRow before the caller sees
                ' it.
                Return InitRow(New GRBEZPLURS4BERTable.GRBEZPLURS4BERRow(Me))
            End Function

            ''' <summary>
            ''' returns the Type of the row. Must be overwritten by sub-classes
            ''' </summary>
            ''' <value>Type of the row</value>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Must name the class that NewRow creates, GRBEZPLURS4BERRow.
                    Return GetType(GRBEZPLURS4BERView.GRBEZPLURS4BERTable.GRBEZPLURS4BERRow)
                End Get
            End Property

            ''' <summary>
            ''' [rerserved for future usage]. 
            ''' </summary>
            ''' <value>Returns the ModelTable.TableKind of this table.</value>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' P6 matches the P6 segment of this file's namespace.
                    Return enumTableKind.P6
                End Get
            End Property


            ''' <summary>
            ''' Each property casts _container to GRBEZPLURS4BERTable to find its column object, so
            ''' the accessors throw InvalidCastException when the row sits in a container of another
            ''' type.
            ''' </summary>
            Public Class GRBEZPLURS4BERRow
                Inherits ObroFen.Data.ModelRow

                ''Konstruktor initialisiert this instance
                Public Sub New(ByVal table As GRBEZPLURS4BERView.GRBEZPLURS4BERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Holds the primary key. InitRow sets it from RowIdentifier, so assigning it by
                ''' hand replaces that generated value.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBEZPLURS4BERView.GRBEZPLURS4BERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, GRBEZPLURS4BERView.GRBEZPLURS4BERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' A string column with no key flag set here. Nothing in this code fills it.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBEZPLURS4BERView.GRBEZPLURS4BERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, GRBEZPLURS4BERView.GRBEZPLURS4BERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only column typed Integer; Get and Set use Of Integer to match the
                ''' ModelColumn(Of Integer) declared for IDX.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, GRBEZPLURS4BERView.GRBEZPLURS4BERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(DirectCast(_container, GRBEZPLURS4BERView.GRBEZPLURS4BERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This property and the four after it back the view's five wrapped columns.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBEZPLURS4BERView.GRBEZPLURS4BERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, GRBEZPLURS4BERView.GRBEZPLURS4BERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBEZPLURS4BERView.GRBEZPLURS4BERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, GRBEZPLURS4BERView.GRBEZPLURS4BERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBEZPLURS4BERView.GRBEZPLURS4BERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, GRBEZPLURS4BERView.GRBEZPLURS4BERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBEZPLURS4BERView.GRBEZPLURS4BERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, GRBEZPLURS4BERView.GRBEZPLURS4BERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBEZPLURS4BERView.GRBEZPLURS4BERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, GRBEZPLURS4BERView.GRBEZPLURS4BERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

        End Class

        Partial Public Class GRBEZPLURS4BERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' Most display names repeat the table column name, but two differ: VALUE is shown as
            ''' "GRBEZPLURS4BER_DESC" and VALUEDB as "GRBEZPLURS4BER".
            ''' </summary>
            <System.ComponentModel.DisplayName("GRBEZPLURS4BER_DESC")>
            Public Property GRBEZPLURS4BER_VALUE As String
                Get
                    ' Row-view accessors cast _container to GRBEZPLURS4BERView and go through its
                    ' wrapped columns rather than the table columns.
                    Return [Get](Of String)(DirectCast(_container, GRBEZPLURS4BERView).GRBEZPLURS4BER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GRBEZPLURS4BERView).GRBEZPLURS4BER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property GRBEZPLURS4BER_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GRBEZPLURS4BERView).GRBEZPLURS4BER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GRBEZPLURS4BERView).GRBEZPLURS4BER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property GRBEZPLURS4BER_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GRBEZPLURS4BERView).GRBEZPLURS4BER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GRBEZPLURS4BERView).GRBEZPLURS4BER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property GRBEZPLURS4BER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GRBEZPLURS4BERView).GRBEZPLURS4BER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GRBEZPLURS4BERView).GRBEZPLURS4BER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB carries the bare table name as its display name, while VALUE carries the
            ''' _DESC variant.
            ''' </summary>
            <System.ComponentModel.DisplayName("GRBEZPLURS4BER")>
            Public Property GRBEZPLURS4BER_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, GRBEZPLURS4BERView).GRBEZPLURS4BER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, GRBEZPLURS4BERView).GRBEZPLURS4BER_VALUEDBColumn, value)
                End Set
            End Property
        End Class

    End Class

End Namespace
