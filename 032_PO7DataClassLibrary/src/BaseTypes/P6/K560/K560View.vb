' Builds a typed in-memory model for K560 records. A K560Table holds five flat columns and owns
' two child tables, USERDATAENIDBER and USERDATZUIDBER, whose REFPKEY column points back at the
' K560 PKEY. K560View exposes the flat table columns under "K560_"-prefixed names. Building a
' K560Table from a document adds its columns, creates both child tables with itself as parent,
' then links each child's REFPKEY to its own PKEY before InitClass runs. Each K560Row reaches its
' child data through child rows created on first access, so even reading LastModifiedBy or Author
' can add a row to a child table. Every typed row accessor casts its container back to the owning
' table or view and passes that container's column object to the base Get or Set.
Option Explicit On
Option Strict On

Imports PO7DataClassLibrary.BaseTypes
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K560
	''' <summary>
	''' View over one K560Table registered under the name "K560"; its constructors, mapped columns
	''' and typed row wrapper follow after the nested table classes.
	''' </summary>
	Public Class K560View
		Inherits ObroFen.Data.Specialized.ModelView

#Region "Table Definition"
  ''' <summary>
  ''' Table layer for K560: its public column fields are referenced both by the K560Row accessors
  ''' and by K560View.CreateColumns, so renaming or removing a field here affects both.
  ''' </summary>
  Public Class K560Table
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' Each column gets its name, Nothing as the second argument and an empty filter array; PKEY
    ''' alone carries IsPKey = True, and its value is what the child tables store in REFPKEY.
    ''' </summary>
    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
    Public ReadOnly BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    Public ReadOnly STARTEDITColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("STARTEDIT", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    Public ReadOnly STARTVIEWColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("STARTVIEW", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    ''' <summary>
    ''' ICON is the only byte-array column; nothing in this code interprets its content.
    ''' </summary>
    Public ReadOnly ICONColumn As ObroFen.Data.Generic.ModelColumn(Of Byte()) = New ObroFen.Data.Generic.ModelColumn(Of Byte())("ICON", Nothing, New ObroFen.Data.ModelColumnFilter() {})

    ''' <summary>
    ''' Parameterless constructor reached through Clone: it adds the same columns but creates no
    ''' child tables, no relations and no document link.
    ''' </summary>
    Protected Sub New()
      MyBase.New("K560")
      Me.AddColumns()

      ' InitClass runs last in both constructors, after every column has been added.
      Me.InitClass()
    End Sub

    ''' <summary>
    ''' Document-bound constructor; the order matters: columns first, then child tables, then
    ''' relations that resolve REFPKEY through Me.Column using the child table names, which needs
    ''' CreateChildTables to have built those tables already.
    ''' </summary>
    Public Sub New(ByVal document As K560Document)
      MyBase.New("K560", document)
      Me.AddColumns()
      Me.CreateChildTables()
      ' Each relation pairs this table's PKEY with one child's REFPKEY; both calls pass True as
      ' the last argument, and the relation names match the region names used in K560Row.
      CreateRelation("K560_USERDATAENIDBER", Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
      CreateRelation("K560_USERDATZUIDBER", Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)

      Me.InitClass()
    End Sub

    ''' <summary>
    ''' Clone starts from the protected parameterless constructor and hands the new instance to
    ''' InitClone; the document, child-table and relation setup of the other constructor is not
    ''' repeated here.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return Me.InitClone(New K560Table)
    End Function

    ''' <summary>
    ''' Column order here sets the order in the Columns collection: PKEY, BEZEICHNUNG, STARTEDIT,
    ''' STARTVIEW, ICON. K560View adds its mapped columns in a different, alphabetical order.
    ''' </summary>
    Protected Sub AddColumns()
      Me.Columns.Add(Me.PKEYColumn)
      Me.Columns.Add(Me.BEZEICHNUNGColumn)
      Me.Columns.Add(Me.STARTEDITColumn)
      Me.Columns.Add(Me.STARTVIEWColumn)
      Me.Columns.Add(Me.ICONColumn)
    End Sub

    ''' <summary>
    ''' Each child table is constructed with this table as its parentTable. The CreateRelation calls
    ''' in the document-bound constructor depend on both tables existing, so an override that drops
    ''' one must also drop its relation.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      Dim aenIdBerTable As New K560View.USERDATAENIDBERTable(Me)
      Dim zuIdBerTable As New K560View.USERDATZUIDBERTable(Me)
    End Sub

    ''' <summary>
    ''' Both arguments go unused: every call returns a fresh K560View over this same table, whatever
    ''' relation or parent row is passed.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
      Return New K560View(Me)
    End Function

    ''' <summary>
    ''' New K560 rows get initialPrimaryKeyValue as their key, whereas both child tables use the
    ''' row's RowIdentifier. Two K560 rows left with the same PKEY would resolve to the same child
    ''' row through USERDATAENIDBER_Row and USERDATZUIDBER_Row, since those look children up by
    ''' PKEY.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(Me.PrimaryKeyColumn) = initialPrimaryKeyValue
      Return result
    End Function

    ''' <summary>
    ''' Returns an initialised K560Row bound to this table; the child-row getters below show the
    ''' pattern of calling AddRow separately after NewRow.
    ''' </summary>
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return Me.InitRow(New K560Row(Me))
    End Function

    ''' <summary>
    ''' Must name the same class that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(K560Row)
      End Get
    End Property

    ''' <summary>
    ''' K560 reports ModelObject, while both child tables report ComplexObject.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.ModelObject
      End Get
    End Property

    ''' <summary>
    ''' Typed row for K560Table; every accessor casts _container to K560Table, so a row held by any
    ''' other table type makes the DirectCast throw InvalidCastException.
    ''' </summary>
    Public Class K560Row
      Inherits ObroFen.Data.ModelRow

      Public Sub New(ByVal table As K560Table)
        MyBase.New(table)
      End Sub
      ''' <summary>
      ''' PKEY is also the lookup key for both child rows below; after it changes, lookups search
      ''' under the new value and no longer see children whose REFPKEY holds the old one.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, K560Table).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, K560Table).PKEYColumn, value)
        End Set
      End Property

      Public Property BEZEICHNUNG As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, K560Table).BEZEICHNUNGColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, K560Table).BEZEICHNUNGColumn, value)
        End Set
      End Property

      Public Property STARTEDIT As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, K560Table).STARTEDITColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, K560Table).STARTEDITColumn, value)
        End Set
      End Property

      Public Property STARTVIEW As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, K560Table).STARTVIEWColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(Me._container, K560Table).STARTVIEWColumn, value)
        End Set
      End Property

      Public Property ICON As Byte()
        Get
          Return Me.Get(Of Byte())(DirectCast(Me._container, K560Table).ICONColumn)
        End Get
        Set(value As Byte())
          Me.Set(Of Byte())(DirectCast(Me._container, K560Table).ICONColumn, value)
        End Set
      End Property
#Region "Child relation 'K560_USERDATAENIDBER'"
      ''' <summary>
      ''' Returns this row's USERDATAENIDBER child, creating it on first access. It fetches the
      ''' child table by name, asks the REFPKEY index for rows whose REFPKEY equals this row's PKEY
      ''' and returns the first match; a second or later match is never reached through this
      ''' property.
      ''' </summary>
      Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
        Get
          Dim returnBackReferenceRow As USERDATAENIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
          Dim specificChildRows As ObroFen.Data.Collections.ModelRowCollection = returnBackReferenceRow.IndexContainer.GetIndex(returnBackReferenceRow.REFPKEYColumn).Rows(Me.PKEY)
          If specificChildRows.Count <> 0 Then
            Return DirectCast(specificChildRows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
          End If
          ' No child yet: a new row is made, its PKEY set to a fresh GUID in "N" format (32 hex
          ' digits, no hyphens), its REFPKEY set to this row's PKEY, and it is added to the child
          ' table. Example: a parent with PKEY "A1" and no child gets a child with REFPKEY "A1",
          ' and a second read returns that same row.
          Dim returnNewRow As USERDATAENIDBERTable.USERDATAENIDBERRow = DirectCast(returnBackReferenceRow.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
          ' The GUID overwrites the RowIdentifier that the child table's InitRow placed in PKEY.
          returnNewRow.PKEY = System.Guid.NewGuid.ToString("N")
          returnNewRow.REFPKEY = Me.PKEY
          ' Even a plain read of LastModifiedBy or LastModifiedBy_DESC ends here when no child
          ' exists, so reading alters the child table.
          returnBackReferenceRow.AddRow(returnNewRow)
          Return returnNewRow
        End Get
      End Property
      ''' <summary>
      ''' LastModifiedBy is stored in the child's VALUEDB column; the getter returns that column,
      ''' while LastModifiedBy_DESC reads VALUE.
      ''' </summary>
      Public Property LastModifiedBy() As String
        Get
          Return Me.USERDATAENIDBER_Row.VALUEDB
        End Get
        Set(ByVal value As String)
          ' The With block evaluates USERDATAENIDBER_Row once, so the comparison and both writes
          ' hit the same child row, which is created first if it did not exist.
          With Me.USERDATAENIDBER_Row
            ' Writes happen only when Compare.String finds VALUEDB different from the new value;
            ' VALUEDB and VALUE then receive the same string. A later separate write to VALUE
            ' makes LastModifiedBy_DESC differ from LastModifiedBy.
            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property
      ''' <summary>
      ''' Reads VALUE rather than VALUEDB; right after a write through LastModifiedBy both hold the
      ''' same string.
      ''' </summary>
      Public ReadOnly Property LastModifiedBy_DESC() As String
        Get
          Return Me.USERDATAENIDBER_Row.VALUE
        End Get
      End Property
#End Region 'Child relation 'K560_USERDATAENIDBER'
#Region "Child relation 'K560_USERDATZUIDBER'"
      ''' <summary>
      ''' Same lookup-or-create pattern as USERDATAENIDBER_Row, against USERDATZUIDBER: the first
      ''' child whose REFPKEY equals PKEY, otherwise a new child with a GUID "N" PKEY and REFPKEY
      ''' set to this row's PKEY, added to the table.
      ''' </summary>
      Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
        Get
          Dim returnBackReferenceRow As USERDATZUIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
          Dim specificChildRows As ObroFen.Data.Collections.ModelRowCollection = returnBackReferenceRow.IndexContainer.GetIndex(returnBackReferenceRow.REFPKEYColumn).Rows(Me.PKEY)
          If specificChildRows.Count <> 0 Then
            Return DirectCast(specificChildRows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
          End If
          Dim returnNewRow As USERDATZUIDBERTable.USERDATZUIDBERRow = DirectCast(returnBackReferenceRow.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
          returnNewRow.PKEY = System.Guid.NewGuid.ToString("N")
          returnNewRow.REFPKEY = Me.PKEY
          returnBackReferenceRow.AddRow(returnNewRow)
          Return returnNewRow
        End Get
      End Property
      ''' <summary>
      ''' Author lives in VALUEDB of the USERDATZUIDBER child, mirroring LastModifiedBy; reading it
      ''' can create that child row.
      ''' </summary>
      Public Property Author() As String
        Get
          Return Me.USERDATZUIDBER_Row.VALUEDB
        End Get
        Set(ByVal value As String)
          With Me.USERDATZUIDBER_Row
            ' Both VALUEDB and VALUE are set together, and only when Compare.String finds VALUEDB
            ' different from the new value.
            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property
      ''' <summary>
      ''' Reads VALUE, which matches Author after any write made through the Author setter.
      ''' </summary>
      Public ReadOnly Property Author_DESC() As String
        Get
          Return Me.USERDATZUIDBER_Row.VALUE
        End Get
      End Property
#End Region 'Child relation 'K560_USERDATZUIDBER'
      
    End Class

  End Class
#End Region 'Table Definition

#Region "'USERDATAENIDBER' tables"

#Region "TableDefinition"
    ''' <summary>
    ''' Child table whose rows carry their own PKEY and a REFPKEY holding a K560 PKEY. K560Row uses
    ''' only VALUEDB and VALUE from it; the remaining columns are plain typed storage.
    ''' USERDATZUIDBERTable below has the identical column set and code.
    ''' </summary>
    Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' REFPKEY is the column whose index K560Row searches. IDX is declared with 0 as its second
        ''' argument, while every string column passes Nothing.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Int32) = New ObroFen.Data.Generic.ModelColumn(Of Int32)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
    Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        ''' <summary>
        ''' Used by Clone; unlike the other constructor it passes no parent table to the base.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATAENIDBER")
            Me.AddColumns()

            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Called from K560Table.CreateChildTables with the owning table; columns are added before
        ''' InitClass, as in the parent table.
        ''' </summary>
        Public Sub New(ByVal parentTable As K560Table)
            MyBase.New("USERDATAENIDBER", parentTable)
            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The copy comes from the parentless constructor, so it is not attached to a K560Table
            ' through its constructor.
            Return Me.InitClone(New USERDATAENIDBERTable)
        End Function

        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.IDColumn)
            Me.Columns.Add(Me.IDFICColumn)
            Me.Columns.Add(Me.IDQMODEColumn)
            Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
            Me.Columns.Add(Me.IDDBColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Child rows start with their RowIdentifier as primary key; K560Row's child getters
        ''' replace it with a GUID string right after NewRow.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Returns an initialised row; K560Row adds it to the table with a separate AddRow call.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New USERDATAENIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.ComplexObject
            End Get
        End Property

        ''' <summary>
        ''' Typed row; accessors cast _container to USERDATAENIDBERTable, so a row held by any other
        ''' table type throws InvalidCastException.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is the only Int32 property; its column is declared with 0 where the string
            ''' columns pass Nothing.
            ''' </summary>
            Public Property IDX As Int32
                Get
                    Return Me.Get(Of Int32)(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(value As Int32)
                    Me.Set(Of Int32)(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE backs K560Row.LastModifiedBy_DESC, and VALUEDB further down backs
            ''' LastModifiedBy; the setter there always writes both.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
#End Region 'TableDefinition

#End Region 'USERDATAENIDBER tables

#Region "'USERDATZUIDBER' tables"

#Region "TableDefinition"
    ''' <summary>
    ''' Same shape as USERDATAENIDBERTable, serving K560Row.Author and Author_DESC through VALUEDB
    ''' and VALUE; a column change in one class is not reflected in the other.
    ''' </summary>
    Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Int32) = New ObroFen.Data.Generic.ModelColumn(Of Int32)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
    Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        Protected Sub New()
            MyBase.New("USERDATZUIDBER")
            Me.AddColumns()

            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Created by K560Table.CreateChildTables and linked by the "K560_USERDATZUIDBER" relation
        ''' on its REFPKEY.
        ''' </summary>
        Public Sub New(ByVal parentTable As K560Table)
            MyBase.New("USERDATZUIDBER", parentTable)
            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New USERDATZUIDBERTable)
        End Function

        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.IDColumn)
            Me.Columns.Add(Me.IDFICColumn)
            Me.Columns.Add(Me.IDQMODEColumn)
            Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
            Me.Columns.Add(Me.IDDBColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Same keying rule: RowIdentifier first, then a GUID from K560Row.USERDATZUIDBER_Row once
        ''' the row is created there.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New USERDATZUIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.ComplexObject
            End Get
        End Property

        ''' <summary>
        ''' Typed row for USERDATZUIDBERTable; the same cast requirement on _container applies.
        ''' </summary>
        Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Int32
                Get
                    Return Me.Get(Of Int32)(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(value As Int32)
                    Me.Set(Of Int32)(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB backs K560Row.Author; VALUE above backs Author_DESC.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
#End Region 'TableDefinition

#End Region 'USERDATZUIDBER tables

#Region "View Definition"
    ''' <summary>
    ''' Backing fields for the view's mapped columns; they stay Nothing until CreateColumns runs,
    ''' and the public Column properties below return them as they are.
    ''' </summary>
    Protected _K560_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K560_ICONColumn As ObroFen.Data.Generic.ModelColumn(Of Byte(), Byte())
    Protected _K560_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K560_STARTEDITColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K560_STARTVIEWColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a new K560Table bound to the document and wraps it, so each call gets its own table
    ''' with fresh child tables and relations.
    ''' </summary>
    Public Sub New(ByVal document As K560Document)
      Me.New(New K560Table(document))
    End Sub

    ''' <summary>
    ''' Wraps an existing table under the name "K560"; CreateColumns later retrieves the table
    ''' through that same key.
    ''' </summary>
    Public Sub New(ByVal mt As K560Table)
      MyBase.New("K560", mt)
    End Sub

    ''' <summary>
    ''' Two overloads build a view under a parent row and relation, one from a row view and one from
    ''' a plain K560Row; both pass the same name to the base.
    ''' </summary>
    Public Sub New(ByVal parentRow As K560RowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("K560", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As K560Table.K560Row, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("K560", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Fetches the underlying K560Table by the "K560" key and wraps each flat column in a two-type
    ''' ModelColumn named with a "K560_" prefix. View order is BEZEICHNUNG, ICON, PKEY, STARTEDIT,
    ''' STARTVIEW, unlike the table's order. LastModifiedBy and Author from the child tables get no
    ''' view column.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim table As K560Table = DirectCast(Me._tables.Value("K560"), K560Table)
      ' Each wrapper passes the source table column second, Nothing for the next two arguments and
      ' an empty filter array; all five follow this pattern.
      Me._K560_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K560_BEZEICHNUNG", table.BEZEICHNUNGColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.Columns.Add(Me._K560_BEZEICHNUNGColumn)
      Me._K560_ICONColumn = New ObroFen.Data.Generic.ModelColumn(Of Byte(), Byte())("K560_ICON", table.ICONColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.Columns.Add(Me._K560_ICONColumn)
      Me._K560_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K560_PKEY", table.PKEYColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.Columns.Add(Me._K560_PKEYColumn)
      Me._K560_STARTEDITColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K560_STARTEDIT", table.STARTEDITColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.Columns.Add(Me._K560_STARTEDITColumn)
      Me._K560_STARTVIEWColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K560_STARTVIEW", table.STARTVIEWColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.Columns.Add(Me._K560_STARTVIEWColumn)
    End Sub

    ''' <summary>
    ''' Read by K560RowView on every get and set; each returns Nothing if CreateColumns has not run.
    ''' </summary>
    Public ReadOnly Property K560_BEZEICHNUNGColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._K560_BEZEICHNUNGColumn
      End Get
    End Property
    Public ReadOnly Property K560_ICONColumn() As ObroFen.Data.Generic.ModelColumn(Of Byte(), Byte())
      Get
        Return Me._K560_ICONColumn
      End Get
    End Property
    Public ReadOnly Property K560_PKEYColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._K560_PKEYColumn
      End Get
    End Property
    Public ReadOnly Property K560_STARTEDITColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._K560_STARTEDITColumn
      End Get
    End Property
    Public ReadOnly Property K560_STARTVIEWColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._K560_STARTVIEWColumn
      End Get
    End Property

#End Region 'View Definition

#Region "View Related Relation Columns"
#End Region 'View Related Relation Columns

#Region "Create A Typed View Row"
    ''' <summary>
    ''' Wraps a table row in a K560RowView; innerRow must be a K560Table.K560Row or the DirectCast
    ''' throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New K560RowView(Me, DirectCast(innerRow, K560Table.K560Row))
    End Function

    ''' <summary>
    ''' Must name the same class that NewRow above creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(K560RowView)
      End Get
    End Property
#End Region

#Region "Typed View Row"

    Partial Public Class K560RowView
      Inherits ObroFen.Data.ModelRowView


      ''' <summary>
      ''' K560RowView accessors route through K560View's prefixed columns by casting _container to
      ''' K560View. The DisplayName attribute shows the name without the "K560_" prefix in
      ''' components that honour System.ComponentModel display names, such as property grids.
      ''' </summary>
      <System.ComponentModel.DisplayName("BEZEICHNUNG")>
      Public Property K560_BEZEICHNUNG() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, K560View).K560_BEZEICHNUNGColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(Me._container, K560View).K560_BEZEICHNUNGColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The byte array passes through unchanged in both directions.
      ''' </summary>
      <System.ComponentModel.DisplayName("ICON")>
      Public Property K560_ICON() As Byte()
        Get
          Return Me.Get(Of Byte())(DirectCast(Me._container, K560View).K560_ICONColumn)
        End Get
        Set(ByVal value As Byte())
          Me.Set(Of Byte())(DirectCast(Me._container, K560View).K560_ICONColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Writes go through the view column to the table's PKEY; because K560Row finds child rows by
      ''' that value, changing it hides children stored under the old key.
      ''' </summary>
      <System.ComponentModel.DisplayName("PKEY")>
      Public Property K560_PKEY() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, K560View).K560_PKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(Me._container, K560View).K560_PKEYColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("STARTEDIT")>
      Public Property K560_STARTEDIT() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, K560View).K560_STARTEDITColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(Me._container, K560View).K560_STARTEDITColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("STARTVIEW")>
      Public Property K560_STARTVIEW() As String
        Get
          Return Me.Get(Of String)(DirectCast(Me._container, K560View).K560_STARTVIEWColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(Me._container, K560View).K560_STARTVIEWColumn, value)
        End Set
      End Property

    End Class
#End Region

  End Class
End Namespace
