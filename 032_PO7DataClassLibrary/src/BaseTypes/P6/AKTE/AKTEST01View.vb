' Provides a model view named AKTE_AKTEST01 over a main table AKTEST01 that has one child table,
' CUOPID, whose rows point back through REFPKEY to the parent's PKEY. The view flattens the CUOPID
' value columns into its own columns prefixed "CUOPID_", and AKTEST01RowView reads and writes them
' through those view columns. On the table side, AKTEST01Row.CUOPID_Row finds the matching child
' row or creates and adds one, so the CUOPID and CUOPID_DESC properties always have a row to read.
' The AKTEST01Table parent constructor must add its columns, then build the child table, and only
' then create the relation, because the relation looks up columns of both tables by name.
Imports PatConst = PatConstants

Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.AKTE
Partial Public Class AKTEST01View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "ctor section"
    ''' <summary>
    ''' Builds a view over the whole table, with no parent row; CreateView picks this overload when
    ''' the parent row is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As AKTEST01Table)
        MyBase.New("AKTE_AKTEST01", mt)
    End Sub

    ''' <summary>
    ''' This and the next three overloads differ only in the static type of the parent row, so
    ''' CreateView can pass each known row type through a typed overload; all of them use the same
    ''' view name and the given relation.
    ''' </summary>
    Public Sub New(parentRow As AKTEView.AKTERowView, relation As ModelRelation)
        MyBase.New("AKTE_AKTEST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As AKTEView.AKTETable.AKTERow, relation As ModelRelation)
        MyBase.New("AKTE_AKTEST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As AKTEST01RowView, relation As ModelRelation)
        MyBase.New("AKTE_AKTEST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As AKTEST01Table.AKTEST01Row, relation As ModelRelation)
        MyBase.New("AKTE_AKTEST01", parentRow, relation)
    End Sub

#End Region

#Region "column section"
    ''' <summary>
    ''' Set only by CreateColumns, so each field stays Nothing until that has run.
    ''' </summary>
    Protected _CUOPID_VALUEColumn As ModelColumn(Of String, String)
    Protected _CUOPID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _CUOPID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _CUOPID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _CUOPID_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _CUOPID_VALUE1Column As ModelColumn(Of String, String)
    Protected _CUOPID_VALUE2Column As ModelColumn(Of String, String)

    ''' <summary>
    ''' Maps every view column to the CUOPIDTable column of the same name without the "CUOPID_"
    ''' prefix, pairing each field with its column and adding them in a fixed order, which is the
    ''' order the view's Columns collection lists them in.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The key "CUOPID" is the table name that CUOPIDTable passes to its base constructor, so
        ' renaming one without the other breaks this lookup.
        Dim sourceTable As CUOPIDTable = _tables.Value("CUOPID")

        _CUOPID_VALUEColumn = New ModelColumn(Of String, String)("CUOPID_VALUE", sourceTable.VALUEColumn)
        Columns.Add(_CUOPID_VALUEColumn)
        _CUOPID_VALUEFICColumn = New ModelColumn(Of String, String)("CUOPID_VALUEFIC", sourceTable.VALUEFICColumn)
        Columns.Add(_CUOPID_VALUEFICColumn)
        _CUOPID_VALUEQMODEColumn = New ModelColumn(Of String, String)("CUOPID_VALUEQMODE", sourceTable.VALUEQMODEColumn)
        Columns.Add(_CUOPID_VALUEQMODEColumn)
        _CUOPID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CUOPID_VALUEINFOCONDPARAM", sourceTable.VALUEINFOCONDPARAMColumn)
        Columns.Add(_CUOPID_VALUEINFOCONDPARAMColumn)
        _CUOPID_VALUEDBColumn = New ModelColumn(Of String, String)("CUOPID_VALUEDB", sourceTable.VALUEDBColumn)
        Columns.Add(_CUOPID_VALUEDBColumn)
        _CUOPID_VALUE1Column = New ModelColumn(Of String, String)("CUOPID_VALUE1", sourceTable.VALUE1Column)
        Columns.Add(_CUOPID_VALUE1Column)
        _CUOPID_VALUE2Column = New ModelColumn(Of String, String)("CUOPID_VALUE2", sourceTable.VALUE2Column)
        Columns.Add(_CUOPID_VALUE2Column)
    End Sub

    ''' <summary>
    ''' Read-only access to the columns built in CreateColumns; AKTEST01RowView reads and writes its
    ''' values through these.
    ''' </summary>
    Public ReadOnly Property CUOPID_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _CUOPID_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property CUOPID_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _CUOPID_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property CUOPID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _CUOPID_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property CUOPID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _CUOPID_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property CUOPID_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _CUOPID_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property CUOPID_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _CUOPID_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property CUOPID_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _CUOPID_VALUE2Column
        End Get
    End Property

#End Region

#Region "row class section"

    ''' <summary>
    ''' Wraps each inner row in AKTEST01RowView, whose accessors rely on this view being their
    ''' _container when they cast it to AKTEST01View.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New AKTEST01RowView(Me, innerRow)
    End Function

    ''' <summary>
    ''' Must name the same class that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(AKTEST01View.AKTEST01RowView)
        End Get
    End Property

    ''' <summary>
    ''' Main table of the pair; it creates the CUOPID child table and the relation to it when it is
    ''' built with a parent AKTE table.
    ''' </summary>
    Public Class AKTEST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Only this column is flagged as primary key; InitRow fills it for every new row.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

        ''' <summary>
        ''' Used by Clone; unlike the parent constructor, it creates no child table and no relation.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AKTEST01")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Order matters: the relation needs "PKEY" already in Columns and the CUOPID table already
        ''' built, and InitClass runs last, after both.
        ''' </summary>
        Public Sub New(ByVal parentTable As AKTEView.AKTETable)
            MyBase.New("AKTEST01", parentTable)
            AddColumns()
            CreateChildTables()

            ' Links this table's PKEY to the REFPKEY of CUOPID; CUOPID_Row follows the same link
            ' when it searches the REFPKEY index with the parent's PKEY.
            CreateRelation("AKTEST01_CUOPID", Columns.Column("PKEY"), MyBase.Column("CUOPID", "REFPKEY"), True)

            InitClass()
        End Sub

        ''' <summary>
        ''' Hands a bare instance from the protected constructor to the base InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New AKTEST01Table)
        End Function

        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
        End Sub


        ''' <summary>
        ''' Overridable, so a subclass can change which child tables exist; the constructor calls it
        ''' before CreateRelation, which expects a CUOPID table to be present.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim childTable As New CUOPIDTable(Me)
        End Sub

        ''' <summary>
        ''' Select Case True tests the cases from top to bottom and takes the first true one. For
        ''' example, an AKTEST01RowView parent falls past the first three cases and reaches the
        ''' fourth. A parent row of any type not listed here is passed to the base CreateView.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
            Select Case True
                Case parentRow Is Nothing
                    Return New AKTEST01View(Me)
                Case TypeOf parentRow Is AKTEView.AKTERowView
                    Return New AKTEST01View(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
                Case TypeOf parentRow Is AKTEView.AKTETable.AKTERow
                    Return New AKTEST01View(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                Case TypeOf parentRow Is AKTEST01View.AKTEST01RowView
                    Return New AKTEST01View(DirectCast(parentRow, AKTEST01View.AKTEST01RowView), parentRelation)
                Case TypeOf parentRow Is AKTEST01View.AKTEST01Table.AKTEST01Row
                    Return New AKTEST01View(DirectCast(parentRow, AKTEST01View.AKTEST01Table.AKTEST01Row), parentRelation)
            End Select
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function


        ''' <summary>
        ''' Gives every new row its RowIdentifier as primary key, so it has a key before any caller
        ''' sets fields.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function


        ''' <summary>
        ''' All row creation goes through InitRow, so rows made here are keyed at once.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AKTEST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST01Row)
            End Get
        End Property

        ''' <summary>
        ''' Main here, while CUOPIDTable reports Child.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConst.enumTableKind
            Get
                Return PatConst.enumTableKind.Main
            End Get
        End Property

        ''' <summary>
        ''' Typed row whose accessors cast _container to AKTEST01Table, so it must only be created
        ''' by that table.
        ''' </summary>
        Public Class AKTEST01Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As AKTEST01Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, AKTEST01Table).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST01Table).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, AKTEST01Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST01Table).REFPKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEYMAIN As String
                Get
                    Return [Get](DirectCast(_container, AKTEST01Table).REFPKEYMAINColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, AKTEST01Table).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, AKTEST01Table).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reading this has a side effect: when no child row matches, one is created and added
            ''' to the child table. If several child rows share this PKEY, only the first in the
            ''' index list is returned.
            ''' </summary>
            Public ReadOnly Property CUOPID_Row As CUOPIDTable.CUOPIDRow
                Get
                    Dim result As CUOPIDTable.CUOPIDRow
                    Dim sourceTable As CUOPIDTable = Me.GetSafeChildTableProperties("CUOPID")
                    ' Looks up child rows by REFPKEY through the index, using this row's PKEY as
                    ' the key.
                    Dim rowList = sourceTable.IndexContainer.GetIndex(sourceTable.REFPKEYColumn).Rows(PKEY)
                    If Not rowList.Count = 0 Then
                        result = rowList(0)
                    Else
                        ' NewRow has already keyed the row with its RowIdentifier; the next line
                        ' replaces that key with a new GUID in "N" format, which is 32 hex digits
                        ' with no hyphens.
                        result = sourceTable.NewRow
                        result.PKEY = Guid.NewGuid.ToString("N")
                        ' Linking REFPKEY to PKEY makes the next call find this row in the index,
                        ' so only the first read creates a row. For example, with PKEY "p1" the
                        ' first read adds a child with REFPKEY "p1", and later reads return it.
                        result.REFPKEY = PKEY

                        sourceTable.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            ''' <summary>
            ''' Reads the child's VALUEDB through CUOPID_Row, so even reading can add a child row.
            ''' </summary>
            Public Property CUOPID As String
                Get
                    Return CUOPID_Row.VALUEDB
                End Get
                Set(value As String)
                    With CUOPID_Row
                        ' When the value equals the current VALUEDB, nothing is written and VALUE1
                        ' and VALUE2 keep their contents. For example, changing VALUEDB from "A"
                        ' to "B" sets VALUEDB and VALUE to "B" and clears VALUE1 and VALUE2.
                        If Not ObroFen.Common.CommonFunctions.Compare.[String](.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns the child's VALUE, which the CUOPID setter keeps equal to VALUEDB until
            ''' something writes VALUE on its own.
            ''' </summary>
            Public ReadOnly Property CUOPID_DESC As String
                Get
                    Return CUOPID_Row.VALUE
                End Get
            End Property
        End Class
    End Class
#End Region

#Region "CUOPID table section"
    ''' <summary>
    ''' Child table of AKTEST01; each row carries the value columns for one parent row, found
    ''' through REFPKEY.
    ''' </summary>
    Public Class CUOPIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is the primary key, and REFPKEY holds the parent's PKEY.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
        Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")
        Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2")

        ''' <summary>
        ''' Used by Clone; the parameterless form passes no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("CUOPID")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Passes the owning AKTEST01Table to the base; AKTEST01Table.CreateChildTables calls this,
        ''' and it creates no child tables of its own.
        ''' </summary>
        Public Sub New(ByVal parentTable As AKTEST01Table)
            MyBase.New("CUOPID", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New CUOPIDTable)
        End Function

        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
            Columns.Add(VALUE1Column)
            ' Each extended property is set right after its column is added; VALUE1 and VALUE2 are
            ' the columns that the CUOPID setter clears.
            VALUE1Column.ExtendedProperties("ColFunction") = "Optionsgruppe"
            Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "Option"
        End Sub

        ''' <summary>
        ''' Same keying rule as the parent table; CUOPID_Row later overwrites this key with a GUID
        ''' for the rows it creates.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New CUOPIDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(CUOPIDRow)
            End Get
        End Property

        ''' <summary>
        ''' Marks this as the child side of the pair.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConst.enumTableKind
            Get
                Return PatConst.enumTableKind.Child
            End Get
        End Property

        ''' <summary>
        ''' Typed row whose accessors cast _container to CUOPIDTable, so it must only be created by
        ''' that table.
        ''' </summary>
        Public Class CUOPIDRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As CUOPIDTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, CUOPIDTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, CUOPIDTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, CUOPIDTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, CUOPIDTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, CUOPIDTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, CUOPIDTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, CUOPIDTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, CUOPIDTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, CUOPIDTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, CUOPIDTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, CUOPIDTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, CUOPIDTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, CUOPIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, CUOPIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The value that AKTEST01Row.CUOPID reads and compares, and that the row view shows
            ''' under the display name "CUOPID".
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, CUOPIDTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, CUOPIDTable).VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Tagged "Optionsgruppe" in AddColumns; the CUOPID setter sets it to Nothing whenever
            ''' VALUEDB changes.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return [Get](DirectCast(_container, CUOPIDTable).VALUE1Column)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, CUOPIDTable).VALUE1Column, value)
                End Set
            End Property
            ''' <summary>
            ''' Tagged "Option" in AddColumns; it is cleared together with VALUE1.
            ''' </summary>
            Public Property VALUE2 As String
                Get
                    Return [Get](DirectCast(_container, CUOPIDTable).VALUE2Column)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, CUOPIDTable).VALUE2Column, value)
                End Set
            End Property
        End Class
    End Class
#End Region

    Partial Public Class AKTEST01RowView
        Inherits ModelRowView

#Region "data item access"
        ''' <summary>
        ''' The display name matches AKTEST01Row.CUOPID_DESC, which also reads VALUE; the accessors
        ''' cast _container to AKTEST01View and go through the column built in CreateColumns.
        ''' </summary>
        <System.ComponentModel.DisplayName("CUOPID_DESC")>
        Public Property CUOPID_VALUE As String
            Get
                Return [Get](DirectCast(_container, AKTEST01View).CUOPID_VALUEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, AKTEST01View).CUOPID_VALUEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("CUOPID_VALUEFIC")>
        Public Property CUOPID_VALUEFIC As String
            Get
                Return [Get](DirectCast(_container, AKTEST01View).CUOPID_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, AKTEST01View).CUOPID_VALUEFICColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("CUOPID_VALUEQMODE")>
        Public Property CUOPID_VALUEQMODE As String
            Get
                Return [Get](DirectCast(_container, AKTEST01View).CUOPID_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, AKTEST01View).CUOPID_VALUEQMODEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("CUOPID_VALUEINFOCONDPARAM")>
        Public Property CUOPID_VALUEINFOCONDPARAM As String
            Get
                Return [Get](DirectCast(_container, AKTEST01View).CUOPID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, AKTEST01View).CUOPID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Shown as "CUOPID" to match AKTEST01Row.CUOPID, which reads the same VALUEDB column.
        ''' </summary>
        <System.ComponentModel.DisplayName("CUOPID")>
        Public Property CUOPID_VALUEDB As String
            Get
                Return [Get](DirectCast(_container, AKTEST01View).CUOPID_VALUEDBColumn)
            End Get
            Set(value As String)
                ' Writes only the VALUEDB column through the view; unlike AKTEST01Row.CUOPID, it
                ' neither copies the value to VALUE nor clears VALUE1 and VALUE2.
                [Set](DirectCast(_container, AKTEST01View).CUOPID_VALUEDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Reads and writes VALUE1 through the view, so changing CUOPID on the table row clears
        ''' what this returns.
        ''' </summary>
        <System.ComponentModel.DisplayName("CUOPID_VALUE1")>
        Public Property CUOPID_VALUE1 As String
            Get
                Return [Get](DirectCast(_container, AKTEST01View).CUOPID_VALUE1Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, AKTEST01View).CUOPID_VALUE1Column, value)
            End Set
        End Property
        ''' <summary>
        ''' Like CUOPID_VALUE1, this reads and writes VALUE2, which the CUOPID setter on the table
        ''' row clears.
        ''' </summary>
        <System.ComponentModel.DisplayName("CUOPID_VALUE2")>
        Public Property CUOPID_VALUE2 As String
            Get
                Return [Get](DirectCast(_container, AKTEST01View).CUOPID_VALUE2Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, AKTEST01View).CUOPID_VALUE2Column, value)
            End Set
        End Property

#End Region
    End Class

End Class
End Namespace
