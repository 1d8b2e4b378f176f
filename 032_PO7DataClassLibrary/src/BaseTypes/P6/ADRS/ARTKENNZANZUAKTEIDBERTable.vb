' Defines the table behind the ARTKENNZANZUAKTEIDBER model: a nested table class with thirteen
' typed columns, a row class that exposes each column as a property, and row-view properties that
' read and write through the view's columns. Construction adds the columns and then calls
' InitClass, and NewRow builds a typed row whose primary-key cell is filled from its row
' identifier. CreateView picks a view constructor from the runtime type of the parent row, so one
' table can back a standalone view or a view nested under an ADRS row or a row of its own kind.
' Row and row-view accessors cast their container to the concrete table or view type.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Validation

Namespace BaseTypes.P6.ADRS
    Partial Public Class ARTKENNZANZUAKTEIDBERView
        ''' <summary>
        ''' Nested inside the view class, so the view and its table are generated and kept in step
        ''' as one unit; the view's CreateColumns wraps this table's column fields.
        ''' </summary>
        Public Class ARTKENNZANZUAKTEIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Version mit Klasseninstanzierung"

            ' ----------------------------------------------------------------------
            Protected Sub New()
                ' The table name passed here is the same key the view's CreateColumns uses to find
                ' this table in _tables, so the two strings must stay equal or that lookup fails.
                MyBase.New("ARTKENNZANZUAKTEIDBER")

                ' The column fields are instance initializers, which VB runs right after
                ' MyBase.New and before this line, so AddColumns registers real column objects.
                ' Columns are added before InitClass so that InitClass runs against the full
                ' column set.
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Used when the table hangs under an ADRS table. It follows the same steps as the
            ''' parameterless constructor, so a table built either way has the same columns in the
            ''' same order.
            ''' </summary>
            Public Sub New(parentTable As ADRSView.ADRSTable)
                MyBase.New("ARTKENNZANZUAKTEIDBER", parentTable)

                AddColumns()
                InitClass()
            End Sub

            ' ----------------------------------------------------------------------
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy comes from the protected parameterless constructor, so it gets a fresh
                ' set of column objects and no parent table. InitClone then fills it from this
                ' instance and returns it.
                Return InitClone(New ARTKENNZANZUAKTEIDBERTable())
            End Function

            ''' <summary>
            ''' Registers all thirteen column fields once per instance, in declaration order, from
            ''' PKEY through VALUEDB. A column added to the Spalten region must also be added here,
            ''' or the table never knows about it even though the row property compiles.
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
            ' ----------------------------------------------------------------------
#End Region

#Region "Table"

            ''' <summary>
            ''' Chooses the view constructor from the kind of parent and tests the candidates in
            ''' order, so the first matching type wins. Each typed branch passes parentRelation
            ''' through unchanged.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' With no parent row the view wraps this table directly, through the constructor
                ' that takes only the table and no relation.
                If parentRow Is Nothing Then
                    Return New ARTKENNZANZUAKTEIDBERView(Me)
                ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                    ' An ADRS row view as parent gives a view of these rows beneath that ADRS
                    ' entry, linked by parentRelation.
                    Return New ARTKENNZANZUAKTEIDBERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                    ' Same as the branch above, but for a plain ADRS row rather than its row view.
                    Return New ARTKENNZANZUAKTEIDBERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is ARTKENNZANZUAKTEIDBERView.ARTKENNZANZUAKTEIDBERRowView Then
                    ' A row of this same kind can act as parent, which lets a view of these rows
                    ' nest under one of its own rows.
                    Return New ARTKENNZANZUAKTEIDBERView(DirectCast(parentRow, ARTKENNZANZUAKTEIDBERView.ARTKENNZANZUAKTEIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is ARTKENNZANZUAKTEIDBERView.ARTKENNZANZUAKTEIDBERTable.ARTKENNZANZUAKTEIDBERRow Then
                    ' Same as the branch above, for a bare table row instead of its row view.
                    Return New ARTKENNZANZUAKTEIDBERView(DirectCast(parentRow, ARTKENNZANZUAKTEIDBERView.ARTKENNZANZUAKTEIDBERTable.ARTKENNZANZUAKTEIDBERRow), parentRelation)
                Else
                    ' Any other parent type is left to the base implementation, so this override
                    ' only adds the five cases above.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Runs for every row that NewRow hands out. PKEYColumn is the only column declared
            ''' with IsPKey, and here the primary-key cell is set from the row's own RowIdentifier,
            ''' so a new row carries a key before any data is entered.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates the typed row first so that callers and the row-view cast get an
            ''' ARTKENNZANZUAKTEIDBERRow, then sends it through InitRow for the key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Dim row As ObroFen.Data.ModelRow = New ARTKENNZANZUAKTEIDBERRow(Me)
                Return InitRow(row)
            End Function

            ''' <summary>
            ''' Reports the concrete row class that NewRow creates, so callers can check or build
            ''' row types without making a row.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(ARTKENNZANZUAKTEIDBERRow)
                End Get
            End Property
            ''' <summary>
            ''' Every instance of this table reports the same fixed kind, DatenObjekt.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.DatenObjekt
                End Get
            End Property
#End Region

#Region "Spalten"

            ''' <summary>
            ''' The only column marked IsPKey. Its cell is filled by InitRow, and the view does not
            ''' wrap it.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY, like PKEY and IDX, has no counterpart among the view's columns, so it can
            ''' be reached only through the table row.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only Integer column. It is built with 0 where every string column gets
            ''' Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)


#End Region

#Region "Row"

            ''' <summary>
            ''' Typed row of this table. Each property casts _container to
            ''' ARTKENNZANZUAKTEIDBERTable and reads or writes through that table's column field, so
            ''' the row only works while its container is this table type.
            ''' </summary>
            Public Class ARTKENNZANZUAKTEIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Takes the concrete table type, so a row of this class can only be built for an
                ''' ARTKENNZANZUAKTEIDBERTable, which is what the cast in every property needs.
                ''' </summary>
                Public Sub New(table As ARTKENNZANZUAKTEIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' The cast runs on every access. If _container is another type, DirectCast
                        ' throws InvalidCastException instead of returning Nothing.
                        Return [Get](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERTable).PKEYColumn)
                    End Get
                    Set
                        [Set](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        [Set](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The getter and setter use Integer. Unlike the string properties, reading an
                ''' unset cell cannot give Nothing here.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, ARTKENNZANZUAKTEIDBERTable).IDXColumn)
                    End Get
                    Set
                        [Set](Of Integer)(DirectCast(_container, ARTKENNZANZUAKTEIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERTable).IDColumn)
                    End Get
                    Set
                        [Set](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERTable).IDFICColumn)
                    End Get
                    Set
                        [Set](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERTable).IDQMODEColumn)
                    End Get
                    Set
                        [Set](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set
                        [Set](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERTable).IDDBColumn)
                    End Get
                    Set
                        [Set](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERTable).VALUEColumn)
                    End Get
                    Set
                        [Set](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        [Set](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        [Set](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        [Set](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        [Set](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
#End Region

        End Class

#Region "RowView"

        Partial Public Class ARTKENNZANZUAKTEIDBERRowView
            Inherits ModelRowView

            ' ----------------------------------------------------------------------------------
#Region "ARTKENNZANZUAKTEIDBER.ID"
            ' ----------------------------------------------------------------------------------

            <DisplayName("ID")>
            Public Property ARTKENNZANZUAKTEIDBER_ID() As String
                Get
                    ' Row-view properties go through the view's wrapper columns, not the table
                    ' columns directly. They cast _container to ARTKENNZANZUAKTEIDBERView, so they
                    ' need that view type, and they return or store through columns set up in the
                    ' view's CreateColumns.
                    Return [Get](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERView).ARTKENNZANZUAKTEIDBER_IDColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERView).ARTKENNZANZUAKTEIDBER_IDColumn, value)
                End Set
            End Property

            ' ----------------------------------------------------------------------------------
#End Region

#Region "ARTKENNZANZUAKTEIDBER.IDFIC"
            ' ----------------------------------------------------------------------------------

            <DisplayName("IDFIC")>
            Public Property ARTKENNZANZUAKTEIDBER_IDFIC() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERView).ARTKENNZANZUAKTEIDBER_IDFICColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERView).ARTKENNZANZUAKTEIDBER_IDFICColumn, value)
                End Set
            End Property

            ' ----------------------------------------------------------------------------------
#End Region

#Region "ARTKENNZANZUAKTEIDBER.IDQMODE"
            ' ----------------------------------------------------------------------------------

            <DisplayName("IDQMODE")>
            Public Property ARTKENNZANZUAKTEIDBER_IDQMODE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERView).ARTKENNZANZUAKTEIDBER_IDQMODEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERView).ARTKENNZANZUAKTEIDBER_IDQMODEColumn, value)
                End Set
            End Property

            ' ----------------------------------------------------------------------------------
#End Region

#Region "ARTKENNZANZUAKTEIDBER.IDINFOCONDPARAM"
            ' ----------------------------------------------------------------------------------

            <DisplayName("IDINFOCONDPARAM")>
            Public Property ARTKENNZANZUAKTEIDBER_IDINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERView).ARTKENNZANZUAKTEIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERView).ARTKENNZANZUAKTEIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            ' ----------------------------------------------------------------------------------
#End Region

#Region "ARTKENNZANZUAKTEIDBER.IDDB"
            ' ----------------------------------------------------------------------------------

            <DisplayName("IDDB")>
            Public Property ARTKENNZANZUAKTEIDBER_IDDB() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERView).ARTKENNZANZUAKTEIDBER_IDDBColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERView).ARTKENNZANZUAKTEIDBER_IDDBColumn, value)
                End Set
            End Property

            ' ----------------------------------------------------------------------------------
#End Region

#Region "ARTKENNZANZUAKTEIDBER.VALUE"
            ' ----------------------------------------------------------------------------------

            <DisplayName("ARTKENNZANZUAKTEIDBER_DESC")>
            Public Property ARTKENNZANZUAKTEIDBER_VALUE() As String
                Get
                    ' The label given to bound UIs and property descriptors is
                    ' ARTKENNZANZUAKTEIDBER_DESC, not VALUE, so a grid column bound here shows
                    ' that caption.
                    Return [Get](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERView).ARTKENNZANZUAKTEIDBER_VALUEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERView).ARTKENNZANZUAKTEIDBER_VALUEColumn, value)
                End Set
            End Property

            ' ----------------------------------------------------------------------------------
#End Region

#Region "VALUEFIC"

            ''' <summary>
            ''' Same pattern as the other row-view properties. Only the surrounding region name
            ''' differs, which has no effect on behaviour.
            ''' </summary>
            <DisplayName("VALUEFIC")>
            Public Property ARTKENNZANZUAKTEIDBER_VALUEFIC() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERView).ARTKENNZANZUAKTEIDBER_VALUEFICColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERView).ARTKENNZANZUAKTEIDBER_VALUEFICColumn, value)
                End Set
            End Property


#End Region

            ' ----------------------------------------------------------------------------------
#Region "ARTKENNZANZUAKTEIDBER.VALUEQMODE"
            ' ----------------------------------------------------------------------------------

            <DisplayName("VALUEQMODE")>
            Public Property ARTKENNZANZUAKTEIDBER_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERView).ARTKENNZANZUAKTEIDBER_VALUEQMODEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERView).ARTKENNZANZUAKTEIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            ' ----------------------------------------------------------------------------------
#End Region

#Region "ARTKENNZANZUAKTEIDBER.VALUEINFOCONDPARAM"
            ' ----------------------------------------------------------------------------------

            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property ARTKENNZANZUAKTEIDBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERView).ARTKENNZANZUAKTEIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERView).ARTKENNZANZUAKTEIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ' ----------------------------------------------------------------------------------
#End Region

#Region "ARTKENNZANZUAKTEIDBER.VALUEDB"
            ' ----------------------------------------------------------------------------------

            <DisplayName("ARTKENNZANZUAKTEIDBER")>
            Public Property ARTKENNZANZUAKTEIDBER_VALUEDB() As String
                Get
                    ' This property's display name is the bare model name ARTKENNZANZUAKTEIDBER,
                    ' so bound UIs show that caption for the VALUEDB value.
                    Return [Get](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERView).ARTKENNZANZUAKTEIDBER_VALUEDBColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, ARTKENNZANZUAKTEIDBERView).ARTKENNZANZUAKTEIDBER_VALUEDBColumn, value)
                End Set
            End Property

            ' ----------------------------------------------------------------------------------
#End Region

        End Class
#End Region

    End Class
End Namespace
