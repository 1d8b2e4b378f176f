' Defines a typed view over a nine-column table, along with the table, its row type and a row view
' type. The table declares each column as a field and registers the columns in AddColumns. It
' builds rows whose primary key is set from their row identifier, and its CreateView picks a view
' constructor from the runtime type of the parent row. The view exposes three of the table's
' columns, wrapping each in CreateColumns, and NewRow wraps each inner table row in a row view.
' Row and row view properties read and write by casting their container back to the owning table
' or view and passing the matching column to Get or Set.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01View
Imports PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01View.NEROST01Table

Namespace BaseTypes.GS.NERO

    Partial Public Class NEROST01ST02View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"

#Region "NEROST01ST02"

        ''' <summary>
        ''' Stays Nothing until CreateColumns assigns it, so the public column properties and the
        ''' row view properties depend on that override having run.
        ''' </summary>
        Protected _NEROST01ST02_UMSEFUNCColumn As ModelColumn(Of String, String)

        Protected _NEROST01ST02_DESCUMSEFUNCColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Uses Integer for both type arguments, matching the Integer STARTTIME column of the table
        ''' it wraps.
        ''' </summary>
        Protected _NEROST01ST02_STARTTIMEColumn As ModelColumn(Of Integer, Integer)

#End Region

#End Region

#Region "Constructores"

        ''' <summary>
        ''' Every constructor passes the same name, NEROST01_NEROST01ST02, to the base. This one
        ''' builds a view directly over a table with no parent row, which is the case CreateView
        ''' uses when parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As NEROST01ST02Table)
            MyBase.New("NEROST01_NEROST01ST02", mt)
        End Sub

        ''' <summary>
        ''' The parent-filtered overloads take a row or row view of either the NEROST01 table or
        ''' this same table, each paired with the relation that links it to these rows.
        ''' </summary>
        Public Sub New(ByVal parentRow As NEROST01RowView, ByVal relation As ModelRelation)
            MyBase.New("NEROST01_NEROST01ST02", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As NEROST01Table.NEROST01Row, ByVal relation As ModelRelation)
            MyBase.New("NEROST01_NEROST01ST02", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As NEROST01ST02RowView, ByVal relation As ModelRelation)
            MyBase.New("NEROST01_NEROST01ST02", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As NEROST01ST02Table.NEROST01ST02Row, ByVal relation As ModelRelation)
            MyBase.New("NEROST01_NEROST01ST02", parentRow, relation)
        End Sub

#End Region

        Protected Overrides Sub CreateColumns()
            ' Looks up the table under the key NEROST01ST02, the same name the table passes to its
            ' base constructor. The CType cast fails if the stored entry is of another type.
            Dim mTab As NEROST01ST02Table = CType(_tables.Value("NEROST01ST02"), NEROST01ST02Table)

            ' NameOf ties each view column's name to the row view property that reads it, so
            ' renaming the property renames the column. Only UMSEFUNC, DESCUMSEFUNC and STARTTIME
            ' are wrapped here; the other six table columns are not reachable through this view.
            _NEROST01ST02_UMSEFUNCColumn = New ModelColumn(Of String, String)(NameOf(NEROST01ST02RowView.NEROST01ST02_UMSEFUNC), mTab.UMSEFUNCColumn)
            Columns.Add(_NEROST01ST02_UMSEFUNCColumn)

            _NEROST01ST02_DESCUMSEFUNCColumn = New ModelColumn(Of String, String)(NameOf(NEROST01ST02RowView.NEROST01ST02_DESCUMSEFUNC), mTab.DESCUMSEFUNCColumn)
            Columns.Add(_NEROST01ST02_DESCUMSEFUNCColumn)

            _NEROST01ST02_STARTTIMEColumn = New ModelColumn(Of Integer, Integer)(NameOf(NEROST01ST02RowView.NEROST01ST02_STARTTIME), mTab.STARTTIMEColumn)
            Columns.Add(_NEROST01ST02_STARTTIMEColumn)

        End Sub

#Region "Columns"

#Region "NEROST01ST02"

        Public ReadOnly Property NEROST01ST02_UMSEFUNCColumn As ModelColumn(Of String, String)
            Get
                Return _NEROST01ST02_UMSEFUNCColumn
            End Get
        End Property

        Public ReadOnly Property NEROST01ST02_DESCUMSEFUNCColumn As ModelColumn(Of String, String)
            Get
                Return _NEROST01ST02_DESCUMSEFUNCColumn
            End Get
        End Property

        Public ReadOnly Property NEROST01ST02_STARTTIMEColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _NEROST01ST02_STARTTIMEColumn
            End Get
        End Property

#End Region

#End Region

#Region "Row access"

        ''' <summary>
        ''' Expects an inner row of this view's table. The cast throws if the row is of another
        ''' type, so each row view built here pairs this view with a NEROST01ST02Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New NEROST01ST02RowView(Me, CType(innerRow, NEROST01ST02Table.NEROST01ST02Row))
        End Function

        ''' <summary>
        ''' Reports the row view type, while the nested table's RowType reports the raw row type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(NEROST01ST02RowView)
            End Get
        End Property


#End Region

#Region "Table class"

        Public Class NEROST01ST02Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

            ''' <summary>
            ''' PKEY is the only column flagged as primary key. IDX and STARTTIME are the
            ''' Integer-typed columns; the rest hold strings.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)(NameOf(NEROST01ST02Row.PKEY)) With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)(NameOf(NEROST01ST02Row.USERDATZUIDBER))
            Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)(NameOf(NEROST01ST02Row.USERDATAENIDBER))
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)(NameOf(NEROST01ST02Row.REFPKEY))
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)(NameOf(NEROST01ST02Row.REFPKEYMAIN))
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)(NameOf(NEROST01ST02Row.IDX))
            Public ReadOnly UMSEFUNCColumn As New ModelColumn(Of String)(NameOf(NEROST01ST02Row.UMSEFUNC))
            Public ReadOnly DESCUMSEFUNCColumn As New ModelColumn(Of String)(NameOf(NEROST01ST02Row.DESCUMSEFUNC))
            Public ReadOnly STARTTIMEColumn As New ModelColumn(Of Integer)(NameOf(NEROST01ST02Row.STARTTIME))

#End Region

#Region "Constructores"

            ''' <summary>
            ''' Column field initializers run after MyBase.New and before AddColumns, so AddColumns
            ''' registers columns that already exist, and InitClass runs after all of them are in
            ''' the collection. This constructor is protected, and Clone uses it to get a parentless
            ''' table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("NEROST01ST02")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As NEROST01Table)
                MyBase.New("NEROST01ST02", parentTable)
                AddColumns()
                InitClass()
            End Sub

#End Region

            ''' <summary>
            ''' Hands a fresh parentless table to InitClone. That copy has its own column field
            ''' instances, separate from this table's.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New NEROST01ST02Table)
            End Function

            ''' <summary>
            ''' Adds the columns in declaration order, so PKEY comes first and STARTTIME last in the
            ''' table's collection.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(UMSEFUNCColumn)
                Columns.Add(DESCUMSEFUNCColumn)
                Columns.Add(STARTTIMEColumn)

            End Sub

            ''' <summary>
            ''' Chooses a view constructor by the runtime type of parentRow, checked in the order
            ''' written. No parent gives an unfiltered view, and the four known row and row view
            ''' types give a view filtered through parentRelation. Any other type is left to the
            ''' base implementation. For example, a NEROST01RowView parent lands in the second
            ''' branch.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New NEROST01ST02View(Me)
                ElseIf TypeOf parentRow Is NEROST01RowView Then
                    Return New NEROST01ST02View(CType(parentRow, NEROST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is NEROST01View.NEROST01Table.NEROST01Row Then
                    Return New NEROST01ST02View(CType(parentRow, NEROST01View.NEROST01Table.NEROST01Row), parentRelation)
                ElseIf TypeOf parentRow Is NEROST01ST02RowView Then
                    Return New NEROST01ST02View(CType(parentRow, NEROST01ST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is NEROST01ST02Table.NEROST01ST02Row Then
                    Return New NEROST01ST02View(CType(parentRow, NEROST01ST02Table.NEROST01ST02Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary key column. NewRow calls this right
            ''' after constructing the row, so a row made there has its key before any caller sets
            ''' other values.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds the row against this table, then passes it through InitRow to fill the key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New NEROST01ST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(NEROST01ST02Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Normal
                End Get
            End Property

            ''' <summary>
            ''' Holds no values of its own. Each property stores and reads through the row's Get and
            ''' Set, keyed by the column object of the owning table.
            ''' </summary>
            Public Class NEROST01ST02Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As NEROST01ST02Table)
                    MyBase.New(table)
                End Sub

#Region "Properties"

                Public Property PKEY As String
                    Get
                        ' DirectCast requires _container to be a NEROST01ST02Table, otherwise the
                        ' access throws InvalidCastException. All nine properties of this row
                        ' follow the same pattern.
                        Return [Get](DirectCast(_container, NEROST01ST02Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, NEROST01ST02Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get
                        Return [Get](DirectCast(_container, NEROST01ST02Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, NEROST01ST02Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return [Get](DirectCast(_container, NEROST01ST02Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, NEROST01ST02Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, NEROST01ST02Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, NEROST01ST02Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return [Get](DirectCast(_container, NEROST01ST02Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, NEROST01ST02Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX and STARTTIME read and write Integer values, typed by their ModelColumn(Of
                ''' Integer) columns.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, NEROST01ST02Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, NEROST01ST02Table).IDXColumn, value)
                    End Set
                End Property

                Public Property UMSEFUNC As String
                    Get
                        Return [Get](DirectCast(_container, NEROST01ST02Table).UMSEFUNCColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, NEROST01ST02Table).UMSEFUNCColumn, value)
                    End Set
                End Property

                Public Property DESCUMSEFUNC As String
                    Get
                        Return [Get](DirectCast(_container, NEROST01ST02Table).DESCUMSEFUNCColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, NEROST01ST02Table).DESCUMSEFUNCColumn, value)
                    End Set
                End Property

                Public Property STARTTIME As Integer
                    Get
                        Return [Get](DirectCast(_container, NEROST01ST02Table).STARTTIMEColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, NEROST01ST02Table).STARTTIMEColumn, value)
                    End Set
                End Property

#End Region

            End Class

        End Class

#End Region

#Region "Row view class"

        Partial Public Class NEROST01ST02RowView
            Inherits ObroFen.Data.ModelRowView

#Region "Columns"

            ''' <summary>
            ''' DisplayName supplies the bare column name as the label for components that read
            ''' System.ComponentModel attributes, while the property name keeps the table prefix.
            ''' </summary>
            <DisplayName("UMSEFUNC")>
            Public Property NEROST01ST02_UMSEFUNC As String
                Get
                    ' Casts the container to the view, not the table, and goes through the view
                    ' column built in CreateColumns over the table's UMSEFUNCColumn. The cast
                    ' throws if this row view belongs to another view type.
                    Return [Get](DirectCast(_container, NEROST01ST02View).NEROST01ST02_UMSEFUNCColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, NEROST01ST02View).NEROST01ST02_UMSEFUNCColumn, value)
                End Set
            End Property

            <DisplayName("DESCUMSEFUNC")>
            Public Property NEROST01ST02_DESCUMSEFUNC As String
                Get
                    Return [Get](DirectCast(_container, NEROST01ST02View).NEROST01ST02_DESCUMSEFUNCColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, NEROST01ST02View).NEROST01ST02_DESCUMSEFUNCColumn, value)
                End Set
            End Property

            <DisplayName("STARTTIME")>
            Public Property NEROST01ST02_STARTTIME As Integer
                Get
                    ' Follows the same path for STARTTIME, using the Integer-typed view column.
                    Return [Get](DirectCast(_container, NEROST01ST02View).NEROST01ST02_STARTTIMEColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, NEROST01ST02View).NEROST01ST02_STARTTIMEColumn, value)
                End Set
            End Property

#End Region

        End Class

#End Region

    End Class

End Namespace
