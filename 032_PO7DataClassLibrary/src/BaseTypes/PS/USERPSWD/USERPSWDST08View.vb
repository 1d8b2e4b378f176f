' Defines a view over a ten-column table. The table's rows carry a primary key, four string
' reference fields, an integer index and four string data fields, and the view exposes only the
' four data fields, under names prefixed with USERPSWDST08_. The nested table creates rows, seeds
' each new row's primary key from its row identifier, and builds views either at the root or under
' a parent row, choosing the view constructor by the parent row's runtime type. The view wraps the
' table's inner rows in USERPSWDST08RowView objects, which read and write through the view's
' columns, while USERPSWDST08Row reads and writes the table's columns directly.
Imports Data = ObroFen.Data



Namespace BaseTypes.PS.USERPSWD
''' <summary>
''' View whose columns are projections of USERPSWDST08Table columns; every constructor passes the
''' same view name "USERPSWD_USERPSWDST08", so root and child views are named alike.
''' </summary>
Public Class USERPSWDST08View
    Inherits Data.Specialized.ModelView

    ''' <summary>
    ''' The four column fields are assigned only in CreateColumns and stay Nothing until then; the
    ''' read-only properties below and the row view's accessors all go through them.
    ''' </summary>
    Protected _USERPSWDST08_FAVCONTEXTColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _USERPSWDST08_FAVPKEYColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _USERPSWDST08_FAVBEZEICHNUNGColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _USERPSWDST08_FAVFOLDERColumn As Data.Generic.ModelColumn(Of String, String)


    ''' <summary>
    ''' Root view built straight over a table with no parent row; the table is cast to ModelTable to
    ''' reach the base constructor that takes a table.
    ''' </summary>
    Sub New(ByVal mt As USERPSWDST08Table)
        MyBase.New("USERPSWD_USERPSWDST08", CType(mt, Data.Specialized.ModelTable))

    End Sub


    ''' <summary>
    ''' Child view limited by a parent row and a relation; the four child overloads differ only in
    ''' the parent's declared type, and the table's CreateView chooses among them.
    ''' </summary>
    Sub New(ByVal parentRow As USERPSWDView.USERPSWDRowView, ByVal relation As Data.ModelRelation)
        MyBase.New("USERPSWD_USERPSWDST08", parentRow, relation)
    End Sub

    Sub New(ByVal parentRow As USERPSWDView.USERPSWDTable.USERPSWDRow, ByVal relation As Data.ModelRelation)
        MyBase.New("USERPSWD_USERPSWDST08", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Accepts a row view of this same view type as the parent, so a relation can link these rows
    ''' to each other.
    ''' </summary>
    Sub New(ByVal parentRow As USERPSWDST08RowView, ByVal relation As Data.ModelRelation)
        MyBase.New("USERPSWD_USERPSWDST08", parentRow, relation)
    End Sub

    Sub New(ByVal parentRow As USERPSWDST08Table.USERPSWDST08Row, ByVal relation As Data.ModelRelation)
        MyBase.New("USERPSWD_USERPSWDST08", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Looks up the table registered under the key "USERPSWDST08" and wraps four of its columns;
    ''' the cast throws if that entry holds another table type.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim mt As USERPSWD.USERPSWDST08View.USERPSWDST08Table = CType(_tables.Value("USERPSWDST08"), USERPSWD.USERPSWDST08View.USERPSWDST08Table)

        ' Each field is set before Columns.Add, so the public property and the Columns collection
        ' refer to the same column instance.
        _USERPSWDST08_FAVCONTEXTColumn = New Data.Generic.ModelColumn(Of String, String)("USERPSWDST08_FAVCONTEXT", mt.FAVCONTEXTColumn)
        Columns.Add(_USERPSWDST08_FAVCONTEXTColumn)

        _USERPSWDST08_FAVPKEYColumn = New Data.Generic.ModelColumn(Of String, String)("USERPSWDST08_FAVPKEY", mt.FAVPKEYColumn)
        Columns.Add(_USERPSWDST08_FAVPKEYColumn)

        _USERPSWDST08_FAVBEZEICHNUNGColumn = New Data.Generic.ModelColumn(Of String, String)("USERPSWDST08_FAVBEZEICHNUNG", mt.FAVBEZEICHNUNGColumn)
        Columns.Add(_USERPSWDST08_FAVBEZEICHNUNGColumn)

        _USERPSWDST08_FAVFOLDERColumn = New Data.Generic.ModelColumn(Of String, String)("USERPSWDST08_FAVFOLDER", mt.FAVFOLDERColumn)
        Columns.Add(_USERPSWDST08_FAVFOLDERColumn)

    End Sub

    ''' <summary>
    ''' Read-only accessors for the four view columns; they return Nothing if CreateColumns has not
    ''' run.
    ''' </summary>
    Public ReadOnly Property USERPSWDST08_FAVCONTEXTColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _USERPSWDST08_FAVCONTEXTColumn
        End Get
    End Property

    Public ReadOnly Property USERPSWDST08_FAVPKEYColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _USERPSWDST08_FAVPKEYColumn
        End Get
    End Property

    Public ReadOnly Property USERPSWDST08_FAVBEZEICHNUNGColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _USERPSWDST08_FAVBEZEICHNUNGColumn
        End Get
    End Property

    Public ReadOnly Property USERPSWDST08_FAVFOLDERColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _USERPSWDST08_FAVFOLDERColumn
        End Get
    End Property

#Region "ModelRow"

    ''' <summary>
    ''' Wraps an inner table row in a row view bound to this view; the cast fails for any inner row
    ''' that is not a USERPSWDST08Row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
        Return New USERPSWDST08RowView(Me, CType(innerRow, USERPSWDST08Table.USERPSWDST08Row))
    End Function

    ''' <summary>
    ''' Reports the row view type, matching what NewRow builds.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(USERPSWDST08RowView)
        End Get
    End Property
#End Region


#Region "Additional Class Infos"

#Region "ModelTable"
    ''' <summary>
    ''' Table holding the full column set; the view above shows only four of these columns.
    ''' </summary>
    Public Class USERPSWDST08Table
        Inherits Data.Specialized.ModelTable
#Region "Columns"
        ''' <summary>
        ''' The only column flagged as primary key; InitRow fills it for every row made by NewRow.
        ''' </summary>
        Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As New Data.Generic.ModelColumn(Of String)("USERDATZUIDBER")
        Public ReadOnly USERDATAENIDBERColumn As New Data.Generic.ModelColumn(Of String)("USERDATAENIDBER")
        Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY")
        Public ReadOnly REFPKEYMAINColumn As New Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
        ''' <summary>
        ''' IDX is the only column typed as Integer; all the others hold strings.
        ''' </summary>
        Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX")

        ''' <summary>
        ''' These four columns are the sources that the view's prefixed columns wrap in
        ''' CreateColumns.
        ''' </summary>
        Public ReadOnly FAVCONTEXTColumn As New Data.Generic.ModelColumn(Of String)("FAVCONTEXT")
        Public ReadOnly FAVPKEYColumn As New Data.Generic.ModelColumn(Of String)("FAVPKEY")
        Public ReadOnly FAVBEZEICHNUNGColumn As New Data.Generic.ModelColumn(Of String)("FAVBEZEICHNUNG")
        Public ReadOnly FAVFOLDERColumn As New Data.Generic.ModelColumn(Of String)("FAVFOLDER")
#End Region
        ''' <summary>
        ''' Parameterless constructor with no parent table, used by Clone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERPSWDST08")


            ' Columns are registered before InitClass, so InitClass sees all ten columns.
            AddColumns()
            InitClass()

        End Sub

        ''' <summary>
        ''' Constructor for a table nested under the parent USERPSWDTable; it follows the same
        ''' AddColumns-then-InitClass order.
        ''' </summary>
        Sub New(ByVal parentTable As USERPSWDView.USERPSWDTable)
            MyBase.New("USERPSWDST08", parentTable)

            AddColumns()
            InitClass()


        End Sub


        ''' <summary>
        ''' Hands a fresh table, created without a parent, to InitClone and returns the result of
        ''' that call.
        ''' </summary>
        Public Overrides Function Clone() As Data.ModelTable
            Return MyBase.InitClone(New USERPSWDST08Table())
        End Function


        ''' <summary>
        ''' Adds all ten declared columns in declaration order; a field left out here would exist
        ''' but would be absent from Columns.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)

            Columns.Add(FAVCONTEXTColumn)
            Columns.Add(FAVPKEYColumn)
            Columns.Add(FAVBEZEICHNUNGColumn)
            Columns.Add(FAVFOLDERColumn)
        End Sub


        ''' <summary>
        ''' Picks a view constructor by the parent row's runtime type; the first matching TypeOf
        ''' test wins.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
            ' With no parent row the result is a root view over this table, and parentRelation is
            ' ignored.
            If parentRow Is Nothing Then
                Return New USERPSWDST08View(Me)
            ElseIf TypeOf parentRow Is USERPSWDView.USERPSWDRowView Then
                Return New USERPSWDST08View(DirectCast(parentRow, USERPSWDView.USERPSWDRowView), parentRelation)
            ElseIf TypeOf parentRow Is USERPSWDView.USERPSWDTable.USERPSWDRow Then
                Return New USERPSWDST08View(DirectCast(parentRow, USERPSWDView.USERPSWDTable.USERPSWDRow), parentRelation)
            ElseIf TypeOf parentRow Is USERPSWDST08RowView Then
                Return New USERPSWDST08View(DirectCast(parentRow, USERPSWDST08RowView), parentRelation)
            ElseIf TypeOf parentRow Is USERPSWDST08Table.USERPSWDST08Row Then
                Return New USERPSWDST08View(DirectCast(parentRow, USERPSWDST08Table.USERPSWDST08Row), parentRelation)
            Else
                ' Parent row types not listed above are left to the base implementation.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function


        ''' <summary>
        ''' Copies the row's RowIdentifier into the primary key column, so a new row has a key
        ''' before any value is set by hand.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every row made here goes through InitRow, so its key is already filled when it is
        ''' returned.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New USERPSWDST08Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(USERPSWDST08Row)
            End Get
        End Property


        ''' <summary>
        ''' Classifies this table as a ModelList kind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.ModelList
            End Get
        End Property


#Region "ModelRow"

        ''' <summary>
        ''' Typed row whose properties read and write the owning table's columns by casting
        ''' _container to USERPSWDST08Table.
        ''' </summary>
        Public Class USERPSWDST08Row
            Inherits Data.ModelRow

            Public Sub New(ByVal table As USERPSWDST08Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    ' An access throws InvalidCastException if the row's container is not a
                    ' USERPSWDST08Table.
                    Return [Get](Of String)(CType(_container, USERPSWDST08Table).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, USERPSWDST08Table).PKEYColumn, Value)
                End Set
            End Property

            Public Property USERDATZUIDBER() As String
                Get
                    Return [Get](Of String)(CType(_container, USERPSWDST08Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, USERPSWDST08Table).USERDATZUIDBERColumn, Value)
                End Set
            End Property

            Public Property USERDATAENIDBER() As String
                Get
                    Return [Get](Of String)(CType(_container, USERPSWDST08Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, USERPSWDST08Table).USERDATAENIDBERColumn, Value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](Of String)(CType(_container, USERPSWDST08Table).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, USERPSWDST08Table).REFPKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEYMAIN() As String
                Get
                    Return [Get](Of String)(CType(_container, USERPSWDST08Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, USERPSWDST08Table).REFPKEYMAINColumn, Value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    ' Read and written as Integer, unlike the string-typed accessors around it.
                    Return [Get](Of Integer)(CType(_container, USERPSWDST08Table).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    [Set](Of Integer)(CType(_container, USERPSWDST08Table).IDXColumn, Value)
                End Set
            End Property


            Public Property FAVCONTEXT() As String
                Get
                    Return [Get](Of String)(CType(_container, USERPSWDST08Table).FAVCONTEXTColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, USERPSWDST08Table).FAVCONTEXTColumn, Value)
                End Set
            End Property

            Public Property FAVPKEY() As String
                Get
                    Return [Get](Of String)(CType(_container, USERPSWDST08Table).FAVPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, USERPSWDST08Table).FAVPKEYColumn, Value)
                End Set
            End Property

            Public Property FAVBEZEICHNUNG() As String
                Get
                    Return [Get](Of String)(CType(_container, USERPSWDST08Table).FAVBEZEICHNUNGColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, USERPSWDST08Table).FAVBEZEICHNUNGColumn, Value)
                End Set
            End Property

            Public Property FAVFOLDER() As String
                Get
                    Return [Get](Of String)(CType(_container, USERPSWDST08Table).FAVFOLDERColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, USERPSWDST08Table).FAVFOLDERColumn, Value)
                End Set
            End Property

        End Class
#End Region

    End Class

#End Region

#Region "ModelRow"
    Partial Public Class USERPSWDST08RowView
        Inherits Data.ModelRowView

        ''' <summary>
        ''' DisplayName drops the USERPSWDST08_ prefix, so components that read this attribute show
        ''' the bare table column name.
        ''' </summary>
        <System.ComponentModel.DisplayName("FAVCONTEXT")>
        Public Property [USERPSWDST08_FAVCONTEXT]() As String
            Get
                Return [Get](Of String)(CType(_container, USERPSWDST08View).USERPSWDST08_FAVCONTEXTColumn)
            End Get
            Set(ByVal Value As String)
                [Set](Of String)(CType(_container, USERPSWDST08View).USERPSWDST08_FAVCONTEXTColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FAVPKEY")>
        Public Property [USERPSWDST08_FAVPKEY]() As String
            Get
                Return [Get](Of String)(CType(_container, USERPSWDST08View).USERPSWDST08_FAVPKEYColumn)
            End Get
            Set(ByVal Value As String)
                [Set](Of String)(CType(_container, USERPSWDST08View).USERPSWDST08_FAVPKEYColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FAVBEZEICHNUNG")>
        Public Property [USERPSWDST08_FAVBEZEICHNUNG]() As String
            Get
                Return [Get](Of String)(CType(_container, USERPSWDST08View).USERPSWDST08_FAVBEZEICHNUNGColumn)
            End Get
            Set(ByVal Value As String)
                [Set](Of String)(CType(_container, USERPSWDST08View).USERPSWDST08_FAVBEZEICHNUNGColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FAVFOLDER")>
        Public Property [USERPSWDST08_FAVFOLDER]() As String
            Get
                ' Like the other row view properties, this one reads through the view column,
                ' which wraps the table's FAVFOLDER column; _container must be a USERPSWDST08View.
                Return [Get](Of String)(CType(_container, USERPSWDST08View).USERPSWDST08_FAVFOLDERColumn)
            End Get
            Set(ByVal Value As String)
                [Set](Of String)(CType(_container, USERPSWDST08View).USERPSWDST08_FAVFOLDERColumn, Value)
            End Set
        End Property

    End Class
#End Region

#End Region

End Class
End Namespace
