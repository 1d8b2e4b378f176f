' Defines the AKTEST08 child table inside AKTEST08View, together with its typed row. The
' constructor that takes an AKTE parent table registers ten columns and creates the LANDSL value
' table as a child. It then links AKTEST08.PKEY to LANDSL.REFPKEY through the relation
' AKTEST08_LANDSL. The parameterless constructor, which Clone uses, builds only the columns.
' CreateView chooses a view constructor by the runtime type of the parent row, and NewRow fills
' each new row's primary key from its row identifier. Each AKTEST08Row reaches its LANDSL value
' through LANDSL_Row, which creates and adds a child row on first access. As a result, even
' reading LANDSL or LANDSL_DESC can add a row to the child table.
Imports PatConstants
Imports Lib04

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Mapping
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Collections.Generic
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.PO.AKTE

  Partial Public Class AKTEST08View

    Public Class AKTEST08Table
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' ChildTable matches the constructor that passes an AKTE table to the base as parent.
          Return enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Both constructors flag PKEY with IsPKey; no other column is flagged.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
      Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      ''' <summary>
      ''' The field is declared ModelColumn(Of Date) but built as ModelColumn(Of DateTime); in
      ''' Visual Basic, Date and System.DateTime are the same type.
      ''' </summary>
      Public ReadOnly DATUMColumn As ModelColumn(Of Date)
      Public ReadOnly ANMELDENUMMERColumn As ModelColumn(Of String)
      Public ReadOnly TEILPRIOColumn As ModelColumn(Of Short)
      Public ReadOnly BELEGVORHColumn As ModelColumn(Of Short)

#End Region

#Region "Constructor/New/InitRow"

      ''' <summary>
      ''' Clone calls this constructor. Unlike the parent-table constructor, it creates no LANDSL
      ''' child table and no AKTEST08_LANDSL relation.
      ''' </summary>
      Protected Sub New()
        MyBase.New("AKTEST08")

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
        USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        DATUMColumn = New ModelColumn(Of DateTime)("DATUM")
        ANMELDENUMMERColumn = New ModelColumn(Of String)("ANMELDENUMMER")
        TEILPRIOColumn = New ModelColumn(Of Short)("TEILPRIO")
        BELEGVORHColumn = New ModelColumn(Of Short)("BELEGVORH")

        ' AddColumns registers these fields, so it must run after they are assigned; if called
        ' earlier, it would add Nothing.
        AddColumns()

        InitClass()

      End Sub

      ''' <summary>
      ''' Order matters here: columns first, then the child table, then the relation that refers to
      ''' both, and InitClass last.
      ''' </summary>
      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.New("AKTEST08", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
        USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        DATUMColumn = New ModelColumn(Of DateTime)("DATUM")
        ANMELDENUMMERColumn = New ModelColumn(Of String)("ANMELDENUMMER")
        TEILPRIOColumn = New ModelColumn(Of Short)("TEILPRIO")
        BELEGVORHColumn = New ModelColumn(Of Short)("BELEGVORH")

        AddColumns()

        ' The LANDSL table must exist before CreateRelation, which looks up the child's REFPKEY
        ' through Column("LANDSL", "REFPKEY").
        CreateChildTables()

        ' Pairs this table's PKEY with LANDSL.REFPKEY, the same pairing that LANDSL_Row uses for
        ' its index lookup.
        CreateRelation("AKTEST08_LANDSL", Columns.Column("PKEY"), Column("LANDSL", "REFPKEY"), True)


        InitClass()

      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' Starts from the parameterless constructor and leaves the rest of the copy to InitClone.
        Return InitClone(New AKTEST08Table())
      End Function

      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(USERDATZUIDBERColumn)
        Columns.Add(USERDATAENIDBERColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
        Columns.Add(DATUMColumn)
        Columns.Add(ANMELDENUMMERColumn)
        Columns.Add(TEILPRIOColumn)
        Columns.Add(BELEGVORHColumn)

      End Sub

      ''' <summary>
      ''' The new LANDSLTable receives Me as parent and is not stored in a field. LANDSL_Row later
      ''' reaches it through GetSafeChildTableProperties("LANDSL"). Derived classes may override
      ''' this, but it runs before CreateRelation.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim aktest08_landsltable As New LANDSLTable(Me)

      End Sub

#Region "Create/Get Row/Rows"

      ''' <summary>
      ''' The checks run in order. A Nothing parent gives the plain table view, and parentRelation
      ''' is ignored in that case. Otherwise the first matching parent type chooses the constructor,
      ''' and an unmatched type falls through to the base. For example, an AKTEST08RowView parent
      ''' goes to the AKTEST08RowView overload, which receives parentRelation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New AKTEST08View(Me)
        End If

        If TypeOf parentRow Is AKTEView.AKTERowView Then
          Return New AKTEST08View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
        End If

        If TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
          Return New AKTEST08View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        End If

        If TypeOf parentRow Is AKTEST08View.AKTEST08RowView Then
          Return New AKTEST08View(CType(parentRow, AKTEST08View.AKTEST08RowView), parentRelation)
        End If

        If TypeOf parentRow Is AKTEST08View.AKTEST08Table.AKTEST08Row Then
          Return New AKTEST08View(CType(parentRow, AKTEST08View.AKTEST08Table.AKTEST08Row), parentRelation)
        End If

        Return MyBase.CreateView(parentRelation, parentRow)

      End Function

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Sets the primary key from RowIdentifier before the row is returned, so NewRow never
        ' hands out a row with an empty key column.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New AKTEST08Row(Me))
      End Function

#End Region

#End Region

#Region "Overrides"

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(AKTEST08Row)
        End Get
      End Property

#End Region

#Region "Row"

      ''' <summary>
      ''' Typed row. Every property casts _container to AKTEST08Table and reads or writes through
      ''' that table's column field, so the row must belong to an AKTEST08Table.
      ''' </summary>
      Public Class AKTEST08Row
        Inherits ObroFen.Data.ModelRow


#Region "Row constructor"

        Public Sub New(ByVal table As AKTEST08Table)
          MyBase.New(table)

        End Sub

#End Region

#Region "Properties"

        Public Property PKEY() As String
          Get
            Return [Get](CType(_container, AKTEST08Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, AKTEST08Table).PKEYColumn, value)
          End Set
        End Property


        Public Property USERDATZUIDBER() As String
          Get
            Return [Get](CType(_container, AKTEST08Table).USERDATZUIDBERColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, AKTEST08Table).USERDATZUIDBERColumn, value)
          End Set
        End Property

        Public Property USERDATAENIDBER() As String
          Get
            Return [Get](CType(_container, AKTEST08Table).USERDATAENIDBERColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, AKTEST08Table).USERDATAENIDBERColumn, value)
          End Set
        End Property


        Public Property REFPKEY() As String
          Get
            Return [Get](CType(_container, AKTEST08Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, AKTEST08Table).REFPKEYColumn, value)
          End Set
        End Property


        Public Property REFPKEYMAIN() As String
          Get
            Return [Get](CType(_container, AKTEST08Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, AKTEST08Table).REFPKEYMAINColumn, value)
          End Set
        End Property


        Public Property IDX() As Integer
          Get
            Return [Get](CType(_container, AKTEST08Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, AKTEST08Table).IDXColumn, value)
          End Set
        End Property


        Public Property DATUM() As Date
          Get
            Return [Get](CType(_container, AKTEST08Table).DATUMColumn)
          End Get
          Set(ByVal value As Date)
            [Set](CType(_container, AKTEST08Table).DATUMColumn, value)
          End Set
        End Property

        Public Property ANMELDENUMMER() As String
          Get
            Return [Get](CType(_container, AKTEST08Table).ANMELDENUMMERColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, AKTEST08Table).ANMELDENUMMERColumn, value)
          End Set
        End Property

        Public Property TEILPRIO() As Short
          Get
            Return [Get](CType(_container, AKTEST08Table).TEILPRIOColumn)
          End Get
          Set(ByVal value As Short)
            [Set](CType(_container, AKTEST08Table).TEILPRIOColumn, value)
          End Set
        End Property

        Public Property BELEGVORH() As Short
          Get
            Return [Get](CType(_container, AKTEST08Table).BELEGVORHColumn)
          End Get
          Set(ByVal value As Short)
            [Set](CType(_container, AKTEST08Table).BELEGVORHColumn, value)
          End Set
        End Property

#Region "LANDSL"

        ''' <summary>
        ''' Looks up the single LANDSL value for this row, creating one if needed. It finds LANDSL
        ''' rows whose REFPKEY equals this row's PKEY through the REFPKEY index and takes the first.
        ''' If none exists, it creates a row, gives it a fresh key, links it and adds it. The result
        ''' is never Nothing, but a plain read can add a child row.
        ''' </summary>
        Public ReadOnly Property LANDSL_Row() As LANDSLTable.LANDSLRow
          Get
            Dim result As LANDSLTable.LANDSLRow

            Dim childTable As LANDSLTable = CType(GetSafeChildTableProperties("LANDSL"), LANDSLTable)
            ' When several child rows share this REFPKEY, only the row at index 0 is used; the
            ' others are ignored.
            Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
            If (childRows.Count <> 0) Then
              result = CType(childRows.Item(0), LANDSLTable.LANDSLRow)
            Else
              result = CType(childTable.NewRow(), LANDSLTable.LANDSLRow)
              ' Replaces the key that InitRow set with a new GUID in N format: 32 hexadecimal
              ' digits with no hyphens.
              result.PKEY = System.Guid.NewGuid.ToString("N")
              ' Links the new row by the same REFPKEY = PKEY match that the index lookup above
              ' uses.
              result.REFPKEY = PKEY

              ' The row is added only after both keys are set, so it enters the child table
              ' already linked to this row.
              childTable.AddRow(result)
            End If

            Return result
          End Get
        End Property

        ''' <summary>
        ''' Reading returns VALUEDB of the child row, creating that child on first access.
        ''' </summary>
        Public Property LANDSL() As String
          Get
            Return Me.LANDSL_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            Dim row As LANDSLTable.LANDSLRow = Me.LANDSL_Row

            ' Writes only when Compare.String does not match the stored VALUEDB with the new
            ' value. When it writes, VALUEDB and VALUE receive the same string, so LANDSL_DESC
            ' then returns what LANDSL returns.
            If Not Compare.String(row.VALUEDB, value) Then
              row.VALUEDB = value
              row.VALUE = value
            End If
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the child row. That value changes only when the LANDSL setter, or a
        ''' direct write to VALUE, replaces it.
        ''' </summary>
        Public ReadOnly Property LANDSL_DESC() As String
          Get
            Return Me.LANDSL_Row.VALUE
          End Get
        End Property

#End Region

#End Region

      End Class

#End Region

    End Class

  End Class

End Namespace
