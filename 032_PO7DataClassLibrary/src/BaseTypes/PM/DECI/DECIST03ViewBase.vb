' Presents DECIST03 detail rows through a model view that joins each row's own TEXT column with
' the value columns of a TEXTID child text table. DECIST03Table holds the detail rows. When it is
' built under a DECI parent table, it creates a TEXTIDTable child and relates its PKEY to the
' child's REFPKEY. Each DECIST03Row reaches its text row through TEXTID_Row, which looks the child
' up by REFPKEY and creates and adds one when none exists, so merely reading TEXTID or TEXTID_DESC
' can add a row. DECIST03View binds its view columns to the table columns in CreateColumns, and
' its NewRow wraps each table row in a DECIST03RowView whose properties read and write through
' those view columns.
Imports ObroFen.Data.Generic
Imports ObroFen.Data

Imports MC = ObroFen.Common.CommonFunctions


Namespace BaseTypes.PM.DECI


Partial Public Class DECIST03View
   Inherits ObroFen.Data.Specialized.ModelView

#Region " Constructors "
   ''' <summary>
   ''' Used by CreateView when there is no parent row; the DirectCast selects the base constructor
   ''' overload that takes a ModelTable.
   ''' </summary>
   Public Sub New(mt As DECIST03Table)
      MyBase.New("DECI_DECIST03", DirectCast(mt, ObroFen.Data.Specialized.ModelTable))
   End Sub

   ''' <summary>
   ''' This and the next three constructors scope the view to a parent row through a relation.
   ''' CreateView picks one of them by the runtime type of the parent row, so a new parent row type
   ''' needs both an overload here and a branch there.
   ''' </summary>
   Public Sub New(parentRow As DECIView.DECIRowView, relation As ModelRelation)
      MyBase.New("DECI_DECIST03", parentRow, relation)
   End Sub

   Public Sub New(parentRow As DECIView.DECITable.DECIRow, relation As ModelRelation)
      MyBase.New("DECI_DECIST03", parentRow, relation)
   End Sub

   ''' <summary>
   ''' A DECIST03 row or row view can itself act as the parent, with the relation passed in deciding
   ''' which rows belong to it.
   ''' </summary>
   Public Sub New(parentRow As DECIST03RowView, relation As ModelRelation)
      MyBase.New("DECI_DECIST03", parentRow, relation)
   End Sub

   Public Sub New(parentRow As DECIST03Table.DECIST03Row, relation As ModelRelation)
      MyBase.New("DECI_DECIST03", parentRow, relation)
   End Sub
#End Region

#Region " Columns "
   ''' <summary>
   ''' These fields stay Nothing until CreateColumns runs, and the public column properties and
   ''' every DECIST03RowView accessor read them.
   ''' </summary>
   Protected _TXTVALUEColumn As ModelColumn(Of String, String)
   Protected _TXTID_VALUEColumn As ModelColumn(Of String, String)
   Protected _TXTID_VALUEFICColumn As ModelColumn(Of String, String)
   Protected _TXTID_VALUEQMODEColumn As ModelColumn(Of String, String)
   Protected _TXTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
   Protected _TXTID_VALUEDBColumn As ModelColumn(Of String, String)

   Protected Overrides Sub CreateColumns()

      ' The detail table is fetched by name so that TXTVALUE can bind to its TEXT column, while
      ' the other five columns come from the TEXTID table opened by the With block. Both names
      ' must be present in _tables.
      Dim decTable As DECIST03Table = DirectCast(_tables.Value("DECIST03"), DECIST03Table)

      With DirectCast(_tables.Value("TEXTID"), TEXTIDTable)
         ' Although this sits inside the With block, TXTVALUE binds to the detail table's TEXT
         ' column, not to a TEXTID column.
         _TXTVALUEColumn = New ModelColumn(Of String, String)("TXTVALUE",
                                                              decTable.TEXTColumn, Nothing, Nothing)
         Columns.Add(_TXTVALUEColumn)
         ' Each TXTID_ view column is named after its TEXTID source column with a TXTID_ prefix,
         ' for example VALUEFIC becomes TXTID_VALUEFIC.
         _TXTID_VALUEColumn = New ModelColumn(Of String, String)("TXTID_VALUE",
                                                                 .VALUEColumn, Nothing, Nothing)
         Columns.Add(_TXTID_VALUEColumn)
         _TXTID_VALUEFICColumn = New ModelColumn(Of String, String)("TXTID_VALUEFIC",
                                                                    .VALUEFICColumn, Nothing, Nothing)
         Columns.Add(_TXTID_VALUEFICColumn)
         _TXTID_VALUEQMODEColumn = New ModelColumn(Of String, String)("TXTID_VALUEQMODE",
                                                                      .VALUEQMODEColumn, Nothing, Nothing)
         Columns.Add(_TXTID_VALUEQMODEColumn)
         _TXTID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TXTID_VALUEINFOCONDPARAM",
                                                                              .VALUEINFOCONDPARAMColumn, Nothing, Nothing)
         Columns.Add(_TXTID_VALUEINFOCONDPARAMColumn)
         _TXTID_VALUEDBColumn = New ModelColumn(Of String, String)("TXTID_VALUEDB",
                                                                   .VALUEDBColumn, Nothing, Nothing)
         Columns.Add(_TXTID_VALUEDBColumn)
      End With

   End Sub
#End Region

#Region " Public Funcs and Properties "
#Region " ... for Columns "
   ''' <summary>
   ''' These accessors let DECIST03RowView pass the view columns to Get and Set; before
   ''' CreateColumns has run they return Nothing.
   ''' </summary>
   Public ReadOnly Property TXTVALUEColumn As ModelColumn(Of String, String)
      Get
         Return _TXTVALUEColumn
      End Get
   End Property

   Public ReadOnly Property TXTID_VALUEColumn As ModelColumn(Of String, String)
      Get
         Return _TXTID_VALUEColumn
      End Get
   End Property

   Public ReadOnly Property TXTID_VALUEFICColumn As ModelColumn(Of String, String)
      Get
         Return _TXTID_VALUEFICColumn
      End Get
   End Property

   Public ReadOnly Property TXTID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
         Return _TXTID_VALUEQMODEColumn
      End Get
   End Property

   Public ReadOnly Property TXTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
         Return _TXTID_VALUEINFOCONDPARAMColumn
      End Get
   End Property

   Public ReadOnly Property TXTID_VALUEDBColumn As ModelColumn(Of String, String)
      Get
         Return _TXTID_VALUEDBColumn
      End Get
   End Property
#End Region

#End Region

#Region " Overridables "
   ''' <summary>
   ''' The inner row must be a DECIST03Row, because the DirectCast throws InvalidCastException for
   ''' any other row type.
   ''' </summary>
   Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New DECIST03RowView(Me, DirectCast(innerRow, DECIST03Table.DECIST03Row))
   End Function

   Public Overrides ReadOnly Property RowType As Type
      Get
         Return GetType(DECIST03RowView)
      End Get
   End Property
#End Region


#Region " Tables "

   ''' <summary>
   ''' The detail table itself, with a primary key, two parent references, an index, a text column,
   ''' and one TEXTID child table.
   ''' </summary>
   Public Class DECIST03Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' This constructor is used by Clone, and it adds columns but creates no child table and no
      ''' relation.
      ''' </summary>
      Protected Sub New()
         MyBase.New("DECIST03")

         AddColumns()
         InitClass()
      End Sub

      ''' <summary>
      ''' The order matters. AddColumns must run first so that Columns.Column("PKEY") resolves, and
      ''' CreateChildTables must run before CreateRelation so that Column("TEXTID", "REFPKEY") finds
      ''' the child table. InitClass runs last, after both.
      ''' </summary>
      Public Sub New(parentTable As DECIView.DECITable)

         MyBase.New("DECIST03", parentTable)

         AddColumns()
         CreateChildTables()
         CreateRelation("DECIST03_TEXTID",
                        Columns.Column("PKEY"),
                        Column("TEXTID", "REFPKEY"),
                        True)
         InitClass()
      End Sub

      ''' <summary>
      ''' The copy starts from the parameterless constructor, so its own construction adds no TEXTID
      ''' child or relation; whatever else is copied is decided by InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
         Return InitClone(New DECIST03Table)
      End Function

      ''' <summary>
      ''' Field initializers run before the rest of the constructor body, so every column field is
      ''' already set when it is added here.
      ''' </summary>
      Protected Sub AddColumns()

         Columns.Add(PKEYColumn)
         Columns.Add(USERDATZUIDBERColumn)
         Columns.Add(USERDATAENIDBERColumn)
         Columns.Add(REFPKEYColumn)
         Columns.Add(REFPKEYMAINColumn)
         Columns.Add(IDXColumn)
         Columns.Add(TEXTColumn)

      End Sub

      ''' <summary>
      ''' The new table is kept only in a local variable. Later lookups by the name TEXTID depend on
      ''' the child's base constructor having linked it to this parent. Because the method is
      ''' Overridable, a subclass can replace this step.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
         Dim tableTEXTID As New TEXTIDTable(Me)
      End Sub


#Region " Table "
#Region " Table Columns "
      ''' <summary>
      ''' PKEY is the key that InitRow fills for each new row; IDX defaults to 0 and the string
      ''' columns default to Nothing.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
      Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly TEXTColumn As New ModelColumn(Of String)("TEXT", Nothing)
#End Region

      ''' <summary>
      ''' The parent row types are tested in a fixed order, and the first match picks the
      ''' constructor. The base implementation is reached only when a parent row is given and
      ''' matches none of the four types.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
         If parentRow Is Nothing Then
            Return New DECIST03View(Me)
         Else
            If TypeOf (parentRow) Is DECIView.DECIRowView Then
               Return New DECIST03View(DirectCast(parentRow, DECIView.DECIRowView), parentRelation)
            Else
               If TypeOf (parentRow) Is DECIView.DECITable.DECIRow Then
                  Return New DECIST03View(DirectCast(parentRow, DECIView.DECITable.DECIRow), parentRelation)
               Else
                  If TypeOf (parentRow) Is DECIST03View.DECIST03RowView Then
                     Return New DECIST03View(DirectCast(parentRow, DECIST03View.DECIST03RowView), parentRelation)
                  Else
                     If TypeOf (parentRow) Is DECIST03View.DECIST03Table.DECIST03Row Then
                        Return New DECIST03View(DirectCast(parentRow, DECIST03View.DECIST03Table.DECIST03Row), parentRelation)
                     End If
                  End If
               End If
            End If
         End If
         Return MyBase.CreateView(parentRelation, parentRow)
      End Function

#Region " ... for Rows "
#Region " .... column setting "
      ''' <summary>
      ''' A new row gets its RowIdentifier as its primary key value before the caller sees it.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

         result.Item(PrimaryKeyColumn) = result.RowIdentifier

         Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
         Return InitRow(New DECIST03Row(Me))
      End Function
#End Region

      Public Overrides ReadOnly Property RowType As Type
         Get
            Return GetType(DECIST03Row)
         End Get
      End Property

      ''' <summary>
      ''' Marks this table as a Detail table, whereas TEXTIDTable reports Text.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
         Get
            Return PatConstants.enumTableKind.Detail
         End Get
      End Property

      ''' <summary>
      ''' Typed access to one detail row. Every property casts _container to DECIST03Table, so the
      ''' row must belong to a table of that type.
      ''' </summary>
      Public Class DECIST03Row
         Inherits ObroFen.Data.ModelRow
         '
         ' constructors
         '
         Public Sub New(table As DECIST03Table)
            MyBase.New(table)
         End Sub

#Region " Column Value "
         ''' <summary>
         ''' Each column property reads or writes through the matching column field of the owning
         ''' table.
         ''' </summary>
         Public Property PKEY As String
            Get
               Return [Get](DirectCast(_container, DECIST03Table).PKEYColumn)
            End Get
            Set(value As String)
               [Set](DirectCast(_container, DECIST03Table).PKEYColumn, value)
            End Set
         End Property
         Public Property USERDATZUIDBER As String
            Get
               Return [Get](DirectCast(_container, DECIST03Table).USERDATZUIDBERColumn)
            End Get
            Set(value As String)
               [Set](DirectCast(_container, DECIST03Table).USERDATZUIDBERColumn, value)
            End Set
         End Property
         Public Property USERDATAENIDBER As String
            Get
               Return [Get](DirectCast(_container, DECIST03Table).USERDATAENIDBERColumn)
            End Get
            Set(value As String)
               [Set](DirectCast(_container, DECIST03Table).USERDATAENIDBERColumn, value)
            End Set
         End Property
         Public Property REFPKEY As String
            Get
               Return [Get](DirectCast(_container, DECIST03Table).REFPKEYColumn)
            End Get
            Set(value As String)
               [Set](DirectCast(_container, DECIST03Table).REFPKEYColumn, value)
            End Set
         End Property
         Public Property REFPKEYMAIN As String
            Get
               Return [Get](DirectCast(_container, DECIST03Table).REFPKEYMAINColumn)
            End Get
            Set(value As String)
               [Set](DirectCast(_container, DECIST03Table).REFPKEYMAINColumn, value)
            End Set
         End Property
         Public Property IDX As Integer
            Get
               Return [Get](DirectCast(_container, DECIST03Table).IDXColumn)
            End Get
            Set(value As Integer)
               [Set](DirectCast(_container, DECIST03Table).IDXColumn, value)
            End Set
         End Property
         Public Property TEXT As String
            Get
               Return [Get](DirectCast(_container, DECIST03Table).TEXTColumn)
            End Get
            Set(value As String)
               [Set](DirectCast(_container, DECIST03Table).TEXTColumn, value)
            End Set
         End Property
#End Region

#Region " Relations "

         ''' <summary>
         ''' Returns the text row whose REFPKEY equals this row's PKEY. The local named row actually
         ''' holds the TEXTID table. Inside the getter, assignments to TEXTID_Row set the return
         ''' value and do not call the property again.
         ''' </summary>
         Public ReadOnly Property TEXTID_Row As TEXTIDTable.TEXTIDRow
            Get
               Dim row As TEXTIDTable = DirectCast(GetSafeChildTableProperties("TEXTID"), TEXTIDTable)
               With row
                  Dim childRows As ObroFen.Data.Collections.ModelRowCollection

                  ' The lookup goes through the index on REFPKEY, keyed by this row's current
                  ' PKEY, so a PKEY changed later will no longer find the earlier text row.
                  childRows = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(
                      PKEY)

                  ' With no match, a text row is created and added to the child table, which makes
                  ' a plain read change the data. With several matches, only the first is used.
                  If childRows.Count = 0 Then
                     TEXTID_Row = DirectCast(row.NewRow, TEXTIDTable.TEXTIDRow)
                     ' The new row's key is replaced with a fresh GUID in "N" format, which is 32
                     ' hex digits without hyphens, in place of the RowIdentifier that InitRow set.
                     TEXTID_Row.PKEY = System.Guid.NewGuid.ToString("N")
                     TEXTID_Row.REFPKEY = PKEY
                     row.AddRow(TEXTID_Row)
                  Else
                     TEXTID_Row = DirectCast(childRows(0), TEXTIDTable.TEXTIDRow)
                  End If
               End With
            End Get
         End Property

         ''' <summary>
         ''' Reading returns VALUEDB of the text row, creating that row if needed. Writing updates
         ''' it only when MC.Compare.String reports the two values as different. For example,
         ''' VALUEDB "A" set to "A" changes nothing, while set to "B" gives VALUEDB "B" and VALUE
         ''' "B".
         ''' </summary>
         Public Property TEXTID As String
            Get
               Return Me.TEXTID_Row.VALUEDB
            End Get
            Set(value As String)
               ' The With block evaluates TEXTID_Row once, so the comparison and both writes act
               ' on the same text row.
               With Me.TEXTID_Row
                  If Not MC.Compare.String.Invoke(
                        .VALUEDB, value) Then
                     ' Both columns take the same value, so TEXTID_DESC reads back the raw value
                     ' until VALUE is changed elsewhere.
                     .VALUEDB = value
                     .VALUE = value
                  End If
               End With
            End Set
         End Property

         ''' <summary>
         ''' Reading this returns VALUE rather than VALUEDB and, like TEXTID, creates the text row
         ''' if it is missing.
         ''' </summary>
         Public ReadOnly Property TEXTID_DESC As String
            Get
               Return Me.TEXTID_Row.VALUE
            End Get
         End Property
#End Region

      End Class

#End Region

   End Class
#End Region
#End Region

#Region " TEXTID "
   ''' <summary>
   ''' The text child table of DECIST03, which is linked to its detail rows by REFPKEY and reports
   ''' itself as a Text table.
   ''' </summary>
   Public Class TEXTIDTable
      Inherits ObroFen.Data.Specialized.ModelTable
      '
      ' constructors
      '
      Protected Sub New()
         ' This parameterless path is used by Clone and sets up no parent link.
         MyBase.New("TEXTID")

         AddColumns()
         InitClass()
      End Sub

      ''' <summary>
      ''' The child table adds only its own columns and creates no child tables or relations of its
      ''' own.
      ''' </summary>
      Public Sub New(parentTable As DECIST03View.DECIST03Table)
         MyBase.New("TEXTID", parentTable)

         AddColumns()
         InitClass()
      End Sub

      ''' <summary>
      ''' The copy is built from the parameterless constructor, so it has no parent table given at
      ''' construction.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
         Return InitClone(New TEXTIDTable)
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
      End Sub

#Region " Table Columns "
      ''' <summary>
      ''' REFPKEY holds the PKEY of the owning DECIST03 row, and PKEY is filled by InitRow and then
      ''' overwritten with a GUID when DECIST03Row.TEXTID_Row creates the row.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
#End Region

      ''' <summary>
      ''' As in the detail table, a new row's primary key starts as its RowIdentifier.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

         result.Item(PrimaryKeyColumn) = result.RowIdentifier

         Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
         Return InitRow(New TEXTIDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
         Get
            Return GetType(TEXTIDRow)
         End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
         Get
            Return PatConstants.enumTableKind.Text
         End Get
      End Property

      ''' <summary>
      ''' Typed access to one text row, so its container must be a TEXTIDTable.
      ''' </summary>
      Public Class TEXTIDRow
         Inherits ObroFen.Data.ModelRow
         '
         ' constructors
         '
         Public Sub New(table As TEXTIDTable)
            MyBase.New(table)
         End Sub

#Region " Column Value "
         ''' <summary>
         ''' Each property reads or writes through the matching column field of the owning
         ''' TEXTIDTable.
         ''' </summary>
         Public Property PKEY As String
            Get
               Return [Get](DirectCast(_container, TEXTIDTable).PKEYColumn)
            End Get
            Set(value As String)
               [Set](DirectCast(_container, TEXTIDTable).PKEYColumn, value)
            End Set
         End Property
         Public Property REFPKEY As String
            Get
               Return [Get](DirectCast(_container, TEXTIDTable).REFPKEYColumn)
            End Get
            Set(value As String)
               [Set](DirectCast(_container, TEXTIDTable).REFPKEYColumn, value)
            End Set
         End Property
         Public Property IDX As Integer
            Get
               Return [Get](DirectCast(_container, TEXTIDTable).IDXColumn)
            End Get
            Set(value As Integer)
               [Set](DirectCast(_container, TEXTIDTable).IDXColumn, value)
            End Set
         End Property
         ''' <summary>
         ''' VALUE is what DECIST03Row.TEXTID_DESC returns, and the TEXTID setter overwrites it.
         ''' </summary>
         Public Property VALUE As String
            Get
               Return [Get](DirectCast(_container, TEXTIDTable).VALUEColumn)
            End Get
            Set(value As String)
               [Set](DirectCast(_container, TEXTIDTable).VALUEColumn, value)
            End Set
         End Property
         Public Property VALUEFIC As String
            Get
               Return [Get](DirectCast(_container, TEXTIDTable).VALUEFICColumn)
            End Get
            Set(value As String)
               [Set](DirectCast(_container, TEXTIDTable).VALUEFICColumn, value)
            End Set
         End Property
         Public Property VALUEQMODE As String
            Get
               Return [Get](DirectCast(_container, TEXTIDTable).VALUEQMODEColumn)
            End Get
            Set(value As String)
               [Set](DirectCast(_container, TEXTIDTable).VALUEQMODEColumn, value)
            End Set
         End Property
         Public Property VALUEINFOCONDPARAM As String
            Get
               Return [Get](DirectCast(_container, TEXTIDTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
               [Set](DirectCast(_container, TEXTIDTable).VALUEINFOCONDPARAMColumn, value)
            End Set
         End Property
         ''' <summary>
         ''' VALUEDB is the column that DECIST03Row.TEXTID reads and compares against before
         ''' writing.
         ''' </summary>
         Public Property VALUEDB As String
            Get
               Return [Get](DirectCast(_container, TEXTIDTable).VALUEDBColumn)
            End Get
            Set(value As String)
               [Set](DirectCast(_container, TEXTIDTable).VALUEDBColumn, value)
            End Set
         End Property
#End Region


      End Class
   End Class
#End Region

#Region " Views "
   Partial Public Class DECIST03RowView
      Inherits ModelRowView

#Region " Column setting "

      ''' <summary>
      ''' Each DisplayName names the DECIST03Row property behind the bound column, so TXTVALUE is
      ''' shown as TEXT. Every accessor casts _container to DECIST03View.
      ''' </summary>
      <System.ComponentModel.DisplayName("TEXT")>
      Public Property TXTVALUE As String
         Get
            Return [Get](DirectCast(_container, DECIST03View).TXTVALUEColumn)
         End Get
         Set(value As String)
            [Set](DirectCast(_container, DECIST03View).TXTVALUEColumn, value)
         End Set
      End Property

      ''' <summary>
      ''' This view column reads TEXTID.VALUE, which DECIST03Row exposes as TEXTID_DESC.
      ''' </summary>
      <System.ComponentModel.DisplayName("TEXTID_DESC")>
      Public Property TXTID_VALUE As String
         Get
            Return [Get](DirectCast(_container, DECIST03View).TXTID_VALUEColumn)
         End Get
         Set(value As String)
            [Set](DirectCast(_container, DECIST03View).TXTID_VALUEColumn, value)
         End Set
      End Property

      ''' <summary>
      ''' This view column reads the VALUEFIC column of the linked text row.
      ''' </summary>
      <System.ComponentModel.DisplayName("TEXTID_VALUEFIC")>
      Public Property TXTID_VALUEFIC As String
         Get
            Return [Get](DirectCast(_container, DECIST03View).TXTID_VALUEFICColumn)
         End Get
         Set(value As String)
            [Set](DirectCast(_container, DECIST03View).TXTID_VALUEFICColumn, value)
         End Set
      End Property

      <System.ComponentModel.DisplayName("TEXTID_VALUEQMODE")>
      Public Property TXTID_VALUEQMODE As String
         Get
            Return [Get](DirectCast(_container, DECIST03View).TXTID_VALUEQMODEColumn)
         End Get
         Set(value As String)
            [Set](DirectCast(_container, DECIST03View).TXTID_VALUEQMODEColumn, value)
         End Set
      End Property

      ''' <summary>
      ''' This view column reads the VALUEINFOCONDPARAM column of the linked text row.
      ''' </summary>
      <System.ComponentModel.DisplayName("TEXTID_VALUEINFOCONDPARAM")>
      Public Property TXTID_VALUEINFOCONDPARAM As String
         Get
            Return [Get](DirectCast(_container, DECIST03View).TXTID_VALUEINFOCONDPARAMColumn)
         End Get
         Set(value As String)
            [Set](DirectCast(_container, DECIST03View).TXTID_VALUEINFOCONDPARAMColumn, value)
         End Set
      End Property

      ''' <summary>
      ''' This view column reads TEXTID.VALUEDB, which DECIST03Row exposes as TEXTID. A write here
      ''' goes straight to the column through Set and bypasses DECIST03Row.TEXTID, which would also
      ''' have updated VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("TEXTID")>
      Public Property TXTID_VALUEDB As String
         Get
            Return [Get](DirectCast(_container, DECIST03View).TXTID_VALUEDBColumn)
         End Get
         Set(value As String)
            [Set](DirectCast(_container, DECIST03View).TXTID_VALUEDBColumn, value)
         End Set
      End Property

#End Region

   End Class

#End Region

End Class

End Namespace
