' Defines a typed table named "VERBDOKBER", its row class and a view over that table, with a
' row-view class. The table holds a key, a reference key, an integer index and five string value
' columns. The view exposes only the five value columns, each under a "VERBDOKBER_" prefixed name
' and bound to the table column with the same suffix. The table's CreateView picks a view
' constructor by the runtime type of the parent row. The view builds its columns in CreateColumns
' and wraps each inner table row in a VERBDOKBERRowView through NewRow. Rows and row views read
' and write through the column objects held by their container, so each works only when its
' container is the matching table or view type.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data


Namespace BaseTypes.P6.POEG

    Partial Public Class VERBDOKBERView
        Inherits ObroFen.Data.Specialized.ModelView


        ''' <summary>
        ''' View-level columns. In this class they are assigned only in CreateColumns, so until that
        ''' runs these fields, and the properties returning them, are Nothing.
        ''' </summary>
        Protected _VERBDOKBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _VERBDOKBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _VERBDOKBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _VERBDOKBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _VERBDOKBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)


#Region "Constructors, ..."
        ''' <summary>
        ''' View over a table with no parent row, used by CreateView when the parent row is Nothing.
        ''' Every constructor passes the same view name "POEG_VERBDOKBER" to the base.
        ''' </summary>
        Public Sub New(ByVal mt As VERBDOKBERTable)
            MyBase.New("POEG_VERBDOKBER", mt)
        End Sub 'New

        ''' <summary>
        ''' The four parent-row overloads match, one for one, the typed branches in
        ''' VERBDOKBERTable.CreateView. The CType there gives each call the static type that selects
        ''' the right overload at compile time.
        ''' </summary>
        Public Sub New(ByVal parentRow As POEGView.POEGRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("POEG_VERBDOKBER", parentRow, relation)
        End Sub 'New

        Public Sub New(ByVal parentRow As POEGView.POEGTable.POEGRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("POEG_VERBDOKBER", parentRow, relation)
        End Sub 'New

        ''' <summary>
        ''' Takes a parent row of this same view type, so a VERBDOKBER view can be created under a
        ''' VERBDOKBER row.
        ''' </summary>
        Public Sub New(ByVal parentRow As VERBDOKBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("POEG_VERBDOKBER", parentRow, relation)
        End Sub 'New

        ''' <summary>
        ''' Same as the overload above, but for a raw table row instead of a row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As VERBDOKBERTable.VERBDOKBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("POEG_VERBDOKBER", parentRow, relation)
        End Sub 'New


        ''' <summary>
        ''' Looks up the entry keyed "VERBDOKBER" in _tables and casts it to VERBDOKBERTable, so
        ''' that entry must hold this table type. PKEY, REFPKEY and IDX get no view column; only the
        ''' five value columns are mapped, and they are added in the order shown.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            Dim baseTable As VERBDOKBERTable = CType(_tables("VERBDOKBER"), VERBDOKBERTable)

            ' Each column is first stored in its field and then added to Columns, so the public
            ' property and the collection refer to the same object. The view name carries the
            ' prefix, while the source is the unprefixed table column.
            _VERBDOKBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VERBDOKBER_VALUE", baseTable.VALUEColumn, Nothing, Nothing)
            Columns.Add(_VERBDOKBER_VALUEColumn)
            _VERBDOKBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VERBDOKBER_VALUEFIC", baseTable.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_VERBDOKBER_VALUEFICColumn)
            _VERBDOKBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VERBDOKBER_VALUEQMODE", baseTable.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_VERBDOKBER_VALUEQMODEColumn)
            _VERBDOKBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VERBDOKBER_VALUEINFOCONDPARAM", baseTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_VERBDOKBER_VALUEINFOCONDPARAMColumn)
            _VERBDOKBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VERBDOKBER_VALUEDB", baseTable.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_VERBDOKBER_VALUEDBColumn)

        End Sub 'CreateColumns
#End Region


#Region "View Properties"
        ''' <summary>
        ''' Returns the field directly, with no lazy creation, so the value is Nothing if read
        ''' before CreateColumns.
        ''' </summary>
        Public ReadOnly Property VERBDOKBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VERBDOKBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property VERBDOKBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VERBDOKBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property VERBDOKBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VERBDOKBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property VERBDOKBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VERBDOKBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VERBDOKBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VERBDOKBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner row in the typed row view. The CType requires a VERBDOKBERRow; any other
        ''' non-null ModelRowBase throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase

            Return New VERBDOKBERRowView(Me, CType(innerRow, VERBDOKBERTable.VERBDOKBERRow))

        End Function 'NewRow


        ''' <summary>
        ''' Reports the row-view type, which matches the objects NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(VERBDOKBERView.VERBDOKBERRowView)
            End Get
        End Property
#End Region


        '*********************************************************************************************
        ' table
        '*********************************************************************************************
        Public Class VERBDOKBERTable
            Inherits ObroFen.Data.Specialized.ModelTable


            ''' <summary>
            ''' Instance fields, so each table instance owns its own column objects. VB runs these
            ''' initialisers right after the base constructor call, so AddColumns can use them. Only
            ''' PKEY is flagged as primary key. IDX is the only non-string column and is created
            ''' with 0 where the others get Nothing.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)


#Region "Constructors, ..."
            ''' <summary>
            ''' Parameterless constructor used by Clone. Both constructors register the columns
            ''' before calling InitClass.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VERBDOKBER")
                AddColumns()
                Me.InitClass()
            End Sub 'New

            ''' <summary>
            ''' Constructor used when the table hangs under a POEG table. It passes that parent to
            ''' the base and then follows the same setup order.
            ''' </summary>
            Public Sub New(ByVal parentTable As POEGView.POEGTable)
                MyBase.New("VERBDOKBER", parentTable)
                AddColumns()
                Me.InitClass()
            End Sub 'New


            ''' <summary>
            ''' Builds an empty table through the protected constructor, so the clone already has
            ''' its eight columns, and hands it to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New VERBDOKBERView.VERBDOKBERTable)
            End Function 'Clone


            ''' <summary>
            ''' The order of these Add calls sets the column order in the table's Columns
            ''' collection.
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
            End Sub 'AddColumns


            ''' <summary>
            ''' A Nothing parent gives an unparented view and ignores parentRelation. The typed
            ''' checks run in order: POEG row view, POEG row, own row view, own row. Any other
            ''' parent type falls through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New VERBDOKBERView(Me)

                ElseIf TypeOf parentRow Is POEGView.POEGRowView Then
                    Return New VERBDOKBERView(CType(parentRow, POEGView.POEGRowView), parentRelation)

                ElseIf TypeOf parentRow Is POEGView.POEGTable.POEGRow Then
                    Return New VERBDOKBERView(CType(parentRow, POEGView.POEGTable.POEGRow), parentRelation)

                ElseIf TypeOf parentRow Is VERBDOKBERView.VERBDOKBERRowView Then
                    Return New VERBDOKBERView(CType(parentRow, VERBDOKBERView.VERBDOKBERRowView), parentRelation)

                ElseIf TypeOf parentRow Is VERBDOKBERView.VERBDOKBERTable.VERBDOKBERRow Then
                    Return New VERBDOKBERView(CType(parentRow, VERBDOKBERView.VERBDOKBERTable.VERBDOKBERRow), parentRelation)

                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function 'CreateView


            ''' <summary>
            ''' Sets the value of the base's PrimaryKeyColumn to the row's RowIdentifier, so every
            ''' row made by NewRow starts with its key equal to its identifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function 'InitRow


            ''' <summary>
            ''' New rows always pass through InitRow before they are returned, so a caller never
            ''' gets a row without its key set.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New VERBDOKBERRow(Me))
            End Function 'NewRow


            ''' <summary>
            ''' Reports the raw row type that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(VERBDOKBERView.VERBDOKBERTable.VERBDOKBERRow)
                End Get
            End Property
#End Region


#Region "Table properties"
            ''' <summary>
            ''' Marks this table as a reference table for code that branches on enumTableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return PatConstants.enumTableKind.eReference
                End Get
            End Property
#End Region


            '*****************************************************************************************
            ' row
            '*****************************************************************************************
            Public Class VERBDOKBERRow
                Inherits ObroFen.Data.ModelRow

#Region "Constructors, ..."
                ''' <summary>
                ''' The row stores the table as its container, and every property below depends on
                ''' that container.
                ''' </summary>
                Public Sub New(ByVal table As VERBDOKBERTable)
                    MyBase.New(table)
                End Sub 'New
#End Region


#Region "Row properties"
                ''' <summary>
                ''' Each accessor casts _container to VERBDOKBERTable on every call and goes through
                ''' that table's own column instance. A row held by a container of another type
                ''' throws on access.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.[Get](CType(_container, VERBDOKBERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](CType(_container, VERBDOKBERTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.[Get](CType(_container, VERBDOKBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](CType(_container, VERBDOKBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' The only Integer property; it is read and written through IDXColumn, whose
                ''' initial argument is 0.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.[Get](CType(_container, VERBDOKBERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        Me.[Set](CType(_container, VERBDOKBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.[Get](CType(_container, VERBDOKBERTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](CType(_container, VERBDOKBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.[Get](CType(_container, VERBDOKBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](CType(_container, VERBDOKBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.[Get](CType(_container, VERBDOKBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](CType(_container, VERBDOKBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.[Get](CType(_container, VERBDOKBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](CType(_container, VERBDOKBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return Me.[Get](CType(_container, VERBDOKBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](CType(_container, VERBDOKBERTable).VALUEDBColumn, Value)
                    End Set
                End Property
#End Region


            End Class 'VERBDOKBERRow

        End Class 'VERBDOKBERTable


        '*********************************************************************************************
        ' row-view
        '*********************************************************************************************
        Partial Public Class VERBDOKBERRowView
            Inherits ObroFen.Data.ModelRowView

#Region "Properties forwarded to view-columns"
            ''' <summary>
            ''' Row-view properties cast _container to VERBDOKBERView and use the view columns, not
            ''' the table columns. Their DisplayName can differ from the property name: here VALUE
            ''' is displayed as "VERBDOKBER_DESC".
            ''' </summary>
            <System.ComponentModel.DisplayName("VERBDOKBER_DESC")> _
            Public Property VERBDOKBER_VALUE() As String
                Get
                    Return Me.[Get](CType(_container, VERBDOKBERView).VERBDOKBER_VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.[Set](CType(_container, VERBDOKBERView).VERBDOKBER_VALUEColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' The display name drops the "VERBDOKBER_" prefix that the property name carries.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEFIC")> _
            Public Property VERBDOKBER_VALUEFIC() As String
                Get
                    Return Me.[Get](CType(_container, VERBDOKBERView).VERBDOKBER_VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    Me.[Set](CType(_container, VERBDOKBERView).VERBDOKBER_VALUEFICColumn, Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEQMODE")> _
            Public Property VERBDOKBER_VALUEQMODE() As String
                Get
                    Return Me.[Get](CType(_container, VERBDOKBERView).VERBDOKBER_VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.[Set](CType(_container, VERBDOKBERView).VERBDOKBER_VALUEQMODEColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes through the view column that CreateColumns bound to
            ''' VALUEINFOCONDPARAMColumn.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
            Public Property VERBDOKBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.[Get](CType(_container, VERBDOKBERView).VERBDOKBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    Me.[Set](CType(_container, VERBDOKBERView).VERBDOKBER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is displayed under the bare table name "VERBDOKBER", not under a name
            ''' derived from its column.
            ''' </summary>
            <System.ComponentModel.DisplayName("VERBDOKBER")> _
            Public Property VERBDOKBER_VALUEDB() As String
                Get
                    Return Me.[Get](CType(_container, VERBDOKBERView).VERBDOKBER_VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    Me.[Set](CType(_container, VERBDOKBERView).VERBDOKBER_VALUEDBColumn, Value)
                End Set
            End Property
#End Region


        End Class 'VERBDOKBERRowView

    End Class 'VERBDOKBERView

End Namespace
