' Defines the typed tables behind BV_PRIODTBERView: a business-view table holding a key, a parent
' key and an index, and two property tables, PRIOOPBER and PRIODTBER, that share one column
' layout. When built from a TALA parent table, the business-view table constructs both property
' tables with itself as parent and relates its PKEY to each one's REFPKEY. Its rows reach their
' single child row in each property table through an index on REFPKEY, creating that child on
' first access, and expose the child's VALUEDB and VALUE as PRIOOP/PRIODT and their _DESC forms.
' Every table's NewRow seeds the primary key from the row identifier.
Option Strict On
Option Explicit On

Imports ObroFen
Imports ObroFen.Data

Imports PO7DataClassLibrary.BaseTypes.P6
Imports PO7DataClassLibrary.BaseTypes.P6.TALA

Namespace BaseTypes.P6.TALA

 Partial Class BV_PRIODTBERView


   ''' <summary>
   ''' Business-view table that carries only identity columns, while the values shown to users live
   ''' in the two child property tables, which point back to it through REFPKEY.
   ''' </summary>
   Public Class BV_PRIODTBERTable
      Inherits Specialized.ModelTable

      ''' <summary>
      ''' Marked as the primary key; InitRow fills it from the row identifier of each new row, and
      ''' child rows refer to it through their REFPKEY.
      ''' </summary>
      Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      ''' <summary>
      ''' Typed Int32, so its default is 0 rather than Nothing like the string columns.
      ''' </summary>
      Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Int32)("IDX", 0)

      '#################################################################################################

      Protected Sub New()
         ' Parameterless form used by Clone: it adds the columns and calls InitClass but, unlike
         ' the parent-taking constructor, creates no child tables and no relations.
         MyBase.New("BV_PRIODTBER")
         AddColumns()
         InitClass()
      End Sub

      ''' <summary>
      ''' Builds the table under a TALA parent. The order matters: columns first, then child tables,
      ''' then relations, because each CreateRelation call looks up a child table by name
      ''' ("PRIOOPBER", "PRIODTBER") and its REFPKEY column, which exist only after
      ''' CreateChildTables has built them. InitClass runs last.
      ''' </summary>
      Public Sub New(ByVal parentTable As TALAView.TALATable)
         MyBase.New("BV_PRIODTBER", parentTable)
         AddColumns()
         CreateChildTables()
         ' Both relations pass True as the last argument and link this table's PKEY to the child's
         ' REFPKEY, so a child row belongs to the business-view row whose PKEY equals its REFPKEY.
         CreateRelation("BV_PRIODTBER_PRIOOPBER", Me.Columns.Column("PKEY"), Me.Column("PRIOOPBER", "REFPKEY"), True)
         CreateRelation("BV_PRIODTBER_PRIODTBER", Me.Columns.Column("PKEY"), Me.Column("PRIODTBER", "REFPKEY"), True)
         InitClass()
      End Sub

      ''' <summary>
      ''' Builds a bare instance through the parameterless constructor and hands it to InitClone, so
      ''' the clone is typed as BV_PRIODTBERTable and not as the base table.
      ''' </summary>
      Public Overrides Function Clone() As Data.ModelTable
         Return (InitClone(New BV_PRIODTBERTable))
      End Function

      Protected Sub AddColumns()
         'Add Columns here
         Me.Columns.Add(PKEYColumn)
         Me.Columns.Add(REFPKEYColumn)
         Me.Columns.Add(IDXColumn)

      End Sub

      ''' <summary>
      ''' Overridable so a subclass can change the child tables. Each table is built with Me as
      ''' parent, and its constructor passes that parent to the base together with the name
      ''' PRIOOPBER or PRIODTBER. CreateRelation, GetSafeChildTableProperties and the view's
      ''' CreateColumns later find the tables by those names.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()

         'Create child tables here

         Dim prioOpTable As New BV_PRIODTBERView.PRIOOPBERTable(Me)

         Dim prioDtTable As New BV_PRIODTBERView.PRIODTBERTable(Me)


      End Sub

      ''' <summary>
      ''' Chooses a view constructor by the runtime type of parentRow. A null parent gives a view
      ''' over this table alone. Each of the four known row and row-view types is cast so that the
      ''' matching BV_PRIODTBERView overload receives it with the relation; for example a
      ''' TALARowView parent takes the second branch. Any other type falls back to the base
      ''' implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView

         If Object.ReferenceEquals(parentRow, Nothing) = True Then
            Return (New BV_PRIODTBERView(Me))
         ElseIf TypeOf (parentRow) Is TALAView.TALARowView Then
            Return (New BV_PRIODTBERView(DirectCast(parentRow, TALAView.TALARowView), parentRelation))
         ElseIf TypeOf (parentRow) Is TALAView.TALATable.TALARow Then
            Return (New BV_PRIODTBERView(DirectCast(parentRow, TALAView.TALATable.TALARow), parentRelation))
         ElseIf TypeOf (parentRow) Is BV_PRIODTBERView.BV_PRIODTBERRowView Then
            Return (New BV_PRIODTBERView(DirectCast(parentRow, BV_PRIODTBERView.BV_PRIODTBERRowView), parentRelation))
         ElseIf TypeOf (parentRow) Is BV_PRIODTBERView.BV_PRIODTBERTable.BV_PRIODTBERRow Then
            Return (New BV_PRIODTBERView(DirectCast(parentRow, BV_PRIODTBERView.BV_PRIODTBERTable.BV_PRIODTBERRow), parentRelation))
         Else
            Return (MyBase.CreateView(parentRelation, parentRow))
         End If

      End Function

      ''' <summary>
      ''' Seeds the primary key with the row identifier, so a new row has a PKEY before any caller
      ''' sets one.
      ''' </summary>
      Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
         result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
         Return (result)
      End Function

      ''' <summary>
      ''' Returns the typed BV_PRIODTBERRow after InitRow has run, so callers can DirectCast the
      ''' result to BV_PRIODTBERRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
         Return (InitRow(New BV_PRIODTBERRow(Me)))
      End Function

      ''' <summary>
      ''' Must name the same class that NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As Type
         Get
            Return (GetType(BV_PRIODTBERRow))
         End Get
      End Property


      ''' <summary>
      ''' Reports this table as a business view; the two child tables report PropertiesTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
         Get
            Return PatConstants.enumTableKind.BusinessView
         End Get
      End Property


      ''' <summary>
      ''' Typed row of the business-view table; besides its own columns it exposes the values of its
      ''' single child row in each property table.
      ''' </summary>
      Public Class BV_PRIODTBERRow
         Inherits Data.ModelRow


         Public Sub New(ByVal table As BV_PRIODTBERTable)
            MyBase.New(table)
         End Sub


         ''' <summary>
         ''' Each accessor casts _container to BV_PRIODTBERTable to reach the typed column field;
         ''' the cast relies on the row having been built with that table, which the constructor's
         ''' parameter type requires.
         ''' </summary>
         Public Property PKEY As String
            Get
               Return Me.Get(DirectCast(Me._container, BV_PRIODTBERTable).PKEYColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(DirectCast(Me._container, BV_PRIODTBERTable).PKEYColumn, value)
            End Set
         End Property

         Public Property REFPKEY As String
            Get
               Return Me.Get(DirectCast(Me._container, BV_PRIODTBERTable).REFPKEYColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(DirectCast(Me._container, BV_PRIODTBERTable).REFPKEYColumn, value)
            End Set
         End Property

         Public Property IDX As Int32
            Get
               Return Me.Get(DirectCast(Me._container, BV_PRIODTBERTable).IDXColumn)
            End Get
            Set(ByVal value As Int32)
               Me.Set(DirectCast(Me._container, BV_PRIODTBERTable).IDXColumn, value)
            End Set
         End Property


         '#################################################################################################

         Public ReadOnly Property PRIOOPBER_Row() As PRIOOPBERTable.PRIOOPBERRow
            Get

               ' Finds the child through the REFPKEY index of the PRIOOPBER table, looking up rows
               ' whose REFPKEY equals this row's PKEY; when several rows match, only the first is
               ' returned.
               Dim prioOpTable As PRIOOPBERTable = DirectCast(GetSafeChildTableProperties("PRIOOPBER"), PRIOOPBERTable)
               With prioOpTable.IndexContainer.GetIndex(prioOpTable.REFPKEYColumn).Rows({PKEY})
                  ' When no row matches, the getter adds one, so even reading this property, or
                  ' PRIOOP and PRIOOP_DESC, can change the child table.
                  If .Count <> 0 Then
                     Return (DirectCast(.Item(0), PRIOOPBERTable.PRIOOPBERRow))
                  Else
                     'Add one
                     Dim newRow As PRIOOPBERTable.PRIOOPBERRow
                     newRow = DirectCast(prioOpTable.NewRow, PRIOOPBERTable.PRIOOPBERRow)
                     ' Replaces the key that InitRow seeded with a new GUID in "N" format, which
                     ' is 32 hexadecimal digits with no hyphens, then links the row back by
                     ' setting REFPKEY to this row's PKEY before adding it.
                     newRow.PKEY = System.Guid.NewGuid.ToString("N")
                     newRow.REFPKEY = Me.PKEY
                     prioOpTable.AddRow(newRow)
                     Return (newRow)
                  End If
               End With
            End Get
         End Property


         ''' <summary>
         ''' Code value of the PRIOOPBER child row, read from its VALUEDB column.
         ''' </summary>
         Public Property PRIOOP As String
            Get
               Return (Me.PRIOOPBER_Row.VALUEDB)
            End Get
            Set(value As String)
               With Me.PRIOOPBER_Row
                  ' Writes only when Compare.String reports a difference, and then sets VALUE to
                  ' the same string as VALUEDB. For example, setting "A" over "B" leaves VALUEDB =
                  ' VALUE = "A", so PRIOOP_DESC also reads "A" until VALUE is changed elsewhere. A
                  ' missing child row is created by PRIOOPBER_Row before the comparison runs.
                  If Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                     .VALUEDB = value
                     .VALUE = value
                  End If
               End With
            End Set
         End Property

         ''' <summary>
         ''' Reads VALUE rather than VALUEDB; it matches PRIOOP only until VALUE is set separately.
         ''' </summary>
         Public ReadOnly Property PRIOOP_DESC As String
            Get
               Return (Me.PRIOOPBER_Row.VALUE)
            End Get
         End Property

         '############################################################
         Public ReadOnly Property PRIODTBER_Row() As PRIODTBERTable.PRIODTBERRow
            Get

               ' Same lookup-or-create logic as PRIOOPBER_Row, applied to the PRIODTBER child
               ' table.
               Dim prioDtTable As PRIODTBERTable = DirectCast(GetSafeChildTableProperties("PRIODTBER"), PRIODTBERTable)
               With prioDtTable.IndexContainer.GetIndex(prioDtTable.REFPKEYColumn).Rows({PKEY})
                  If .Count <> 0 Then
                     Return (DirectCast(.Item(0), PRIODTBERTable.PRIODTBERRow))
                  Else
                     'Add one
                     Dim newRow As PRIODTBERTable.PRIODTBERRow
                     newRow = DirectCast(prioDtTable.NewRow, PRIODTBERTable.PRIODTBERRow)
                     newRow.PKEY = System.Guid.NewGuid.ToString("N")
                     newRow.REFPKEY = Me.PKEY
                     prioDtTable.AddRow(newRow)
                     Return (newRow)
                  End If
               End With
            End Get
         End Property


         ''' <summary>
         ''' Same set rule as PRIOOP: VALUEDB and VALUE change together, and only when
         ''' Compare.String reports a difference.
         ''' </summary>
         Public Property PRIODT As String
            Get
               Return (Me.PRIODTBER_Row.VALUEDB)
            End Get
            Set(value As String)
               With Me.PRIODTBER_Row
                  If Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                     .VALUEDB = value
                     .VALUE = value
                  End If
               End With
            End Set
         End Property

         Public ReadOnly Property PRIODT_DESC As String
            Get
               ' Description side of PRIODT, read from VALUE of the same child row.
               Return (Me.PRIODTBER_Row.VALUE)
            End Get
         End Property

      End Class '// BV_PRIODTBERRow

   End Class '// BV_PRIODTBERTable



   ''' <summary>
   ''' Property table with at most one row used per business-view row by the accessors above;
   ''' REFPKEY carries that row's PKEY, and VALUEDB and VALUE are the columns that PRIOOP and
   ''' PRIOOP_DESC read.
   ''' </summary>
   Public Class PRIOOPBERTable
      Inherits Specialized.ModelTable

      Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Int32)("IDX", 0)
      ''' <summary>
      ''' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB are also the source columns of
      ''' the view's five PRIOOPBER_ columns; all are strings that default to Nothing.
      ''' </summary>
      Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      '#################################################################################################

      Protected Sub New()
         MyBase.New("PRIOOPBER")
         AddColumns()
         InitClass()
      End Sub

      ''' <summary>
      ''' Called from CreateChildTables with the business-view table as parent; unlike that table,
      ''' it creates no children or relations of its own.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_PRIODTBERTable)
         MyBase.New("PRIOOPBER", parentTable)
         AddColumns()
         InitClass()
      End Sub

      Public Overrides Function Clone() As Data.ModelTable
         ' Same clone pattern as the business-view table: a bare PRIOOPBERTable completed by
         ' InitClone.
         Return (InitClone(New PRIOOPBERTable))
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
         '#################################################################################################

      End Sub

      Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
         ' Same seeding as the business-view table; for rows made in PRIOOPBER_Row, the seeded key
         ' is replaced right after by a GUID string.
         result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
         Return (result)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
         Return (InitRow(New PRIOOPBERRow(Me)))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
         Get
            Return (GetType(PRIOOPBERRow))
         End Get
      End Property

      ''' <summary>
      ''' Marked as a properties table, in contrast to its business-view parent.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
         Get
            Return PatConstants.enumTableKind.PropertiesTable
         End Get
      End Property


      ''' <summary>
      ''' Typed row whose accessors cast _container to PRIOOPBERTable in the same way as the
      ''' business-view row.
      ''' </summary>
      Public Class PRIOOPBERRow
         Inherits Data.ModelRow

         Public Sub New(ByVal table As PRIOOPBERTable)
            MyBase.New(table)
         End Sub

         Public Property PKEY As String
            Get
               Return Me.Get(DirectCast(Me._container, PRIOOPBERTable).PKEYColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(DirectCast(Me._container, PRIOOPBERTable).PKEYColumn, value)
            End Set
         End Property

         Public Property REFPKEY As String
            Get
               Return Me.Get(DirectCast(Me._container, PRIOOPBERTable).REFPKEYColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(DirectCast(Me._container, PRIOOPBERTable).REFPKEYColumn, value)
            End Set
         End Property

         Public Property IDX As Int32
            Get
               Return Me.Get(DirectCast(Me._container, PRIOOPBERTable).IDXColumn)
            End Get
            Set(ByVal value As Int32)
               Me.Set(DirectCast(Me._container, PRIOOPBERTable).IDXColumn, value)
            End Set
         End Property


         '#####################################################################################################

         Public Property VALUE As String
            Get
               Return Me.Get(DirectCast(Me._container, PRIOOPBERTable).VALUEColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(DirectCast(Me._container, PRIOOPBERTable).VALUEColumn, value)
            End Set
         End Property

         Public Property VALUEFIC As String
            Get
               Return Me.Get(DirectCast(Me._container, PRIOOPBERTable).VALUEFICColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(DirectCast(Me._container, PRIOOPBERTable).VALUEFICColumn, value)
            End Set
         End Property

         Public Property VALUEQMODE As String
            Get
               Return Me.Get(DirectCast(Me._container, PRIOOPBERTable).VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(DirectCast(Me._container, PRIOOPBERTable).VALUEQMODEColumn, value)
            End Set
         End Property

         Public Property VALUEINFOCONDPARAM As String
            Get
               Return Me.Get(DirectCast(Me._container, PRIOOPBERTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(DirectCast(Me._container, PRIOOPBERTable).VALUEINFOCONDPARAMColumn, value)
            End Set
         End Property

         Public Property VALUEDB As String
            Get
               Return Me.Get(DirectCast(Me._container, PRIOOPBERTable).VALUEDBColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(DirectCast(Me._container, PRIOOPBERTable).VALUEDBColumn, value)
            End Set
         End Property

      End Class

   End Class

   ''' <summary>
   ''' Same column layout and behaviour as PRIOOPBERTable under the name PRIODTBER; it backs PRIODT,
   ''' PRIODT_DESC and the view's PRIODTBER_ columns.
   ''' </summary>
   Public Class PRIODTBERTable
      Inherits Specialized.ModelTable

      Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Int32)("IDX", 0)
      Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

      ' ###########################################################################################################

      Protected Sub New()
         MyBase.New("PRIODTBER")
         AddColumns()
         InitClass()
      End Sub

      ''' <summary>
      ''' Built from CreateChildTables with the business-view table as parent.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_PRIODTBERTable)
         MyBase.New("PRIODTBER", parentTable)
         AddColumns()
         InitClass()
      End Sub

      Public Overrides Function Clone() As Data.ModelTable
         Return (InitClone(New PRIODTBERTable))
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


      ' ###########################################################################################################

      Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
         ' Seeds PKEY from the row identifier; PRIODTBER_Row overwrites it with a GUID for the
         ' rows it creates.
         result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
         Return (result)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
         Return (InitRow(New PRIODTBERRow(Me)))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
         Get
            Return (GetType(PRIODTBERRow))
         End Get
      End Property


      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
         Get
            Return PatConstants.enumTableKind.PropertiesTable
         End Get
      End Property

      ''' <summary>
      ''' Typed row whose accessors cast _container to PRIODTBERTable.
      ''' </summary>
      Public Class PRIODTBERRow
         Inherits Data.ModelRow

         Public Sub New(ByVal table As PRIODTBERTable)
            MyBase.New(table)
         End Sub


         Public Property PKEY As String
            Get
               Return Me.Get(DirectCast(Me._container, PRIODTBERTable).PKEYColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(DirectCast(Me._container, PRIODTBERTable).PKEYColumn, value)
            End Set
         End Property

         Public Property REFPKEY As String
            Get
               Return Me.Get(DirectCast(Me._container, PRIODTBERTable).REFPKEYColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(DirectCast(Me._container, PRIODTBERTable).REFPKEYColumn, value)
            End Set
         End Property

         Public Property IDX As Int32
            Get
               Return Me.Get(DirectCast(Me._container, PRIODTBERTable).IDXColumn)
            End Get
            Set(ByVal value As Int32)
               Me.Set(DirectCast(Me._container, PRIODTBERTable).IDXColumn, value)
            End Set
         End Property

         Public Property VALUE As String
            Get
               Return Me.Get(DirectCast(Me._container, PRIODTBERTable).VALUEColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(DirectCast(Me._container, PRIODTBERTable).VALUEColumn, value)
            End Set
         End Property

         Public Property VALUEFIC As String
            Get
               Return Me.Get(DirectCast(Me._container, PRIODTBERTable).VALUEFICColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(DirectCast(Me._container, PRIODTBERTable).VALUEFICColumn, value)
            End Set
         End Property

         Public Property VALUEQMODE As String
            Get
               Return Me.Get(DirectCast(Me._container, PRIODTBERTable).VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(DirectCast(Me._container, PRIODTBERTable).VALUEQMODEColumn, value)
            End Set
         End Property

         Public Property VALUEINFOCONDPARAM As String
            Get
               Return Me.Get(DirectCast(Me._container, PRIODTBERTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(DirectCast(Me._container, PRIODTBERTable).VALUEINFOCONDPARAMColumn, value)
            End Set
         End Property

         Public Property VALUEDB As String
            Get
               Return Me.Get(DirectCast(Me._container, PRIODTBERTable).VALUEDBColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(DirectCast(Me._container, PRIODTBERTable).VALUEDBColumn, value)
            End Set
         End Property


      End Class

   End Class

End Class
End Namespace
