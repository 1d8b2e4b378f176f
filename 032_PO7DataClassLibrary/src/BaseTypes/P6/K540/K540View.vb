' Describes a main record table named K540 with fifteen string columns, two user-data child tables
' named USERDATAENIDBER and USERDATZUIDBER, and a K540View that exposes the main table's columns
' under K540_-prefixed names. In its document constructor K540Table builds its columns, then its
' child tables, then one relation from its PKEY to each child's REFPKEY. Each K540Row reaches its
' child rows by looking up REFPKEY equal to its own PKEY, and it adds a child row on first access
' when none is found. LastModifiedBy and Author read and write the VALUEDB and VALUE columns of
' those child rows. K540View wraps the table, builds one view column per table column in
' CreateColumns, and wraps each K540Row in a K540RowView whose properties go through those view
' columns.
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic


Namespace BaseTypes.P6.K540

''' <summary>
''' Row view over the K540 table. Its columns are created by CreateColumns from the K540Table stored
''' under the key "K540", and its rows are K540RowView wrappers around K540Row objects produced by
''' NewRow.
''' </summary>
Public Class K540View
  Inherits ObroFen.Data.Specialized.ModelView

#Region "Schema Definition"

#Region "Class K540Table"

  ''' <summary>
  ''' Typed table for K540 records. PKEYColumn is the only column flagged IsPKey. The column fields
  ''' are created by field initializers, which run right after the base constructor call, so
  ''' AddColumns can register them in the constructor body.
  ''' </summary>
  Public Class K540Table
    Inherits ObroFen.Data.Specialized.ModelTable

    '#SECTION#@Version=2.1@#Columns#P##1##0####
#Region "Columns"

    '#INSERT#@Version=2.1@#Columns#4#PKEY#Publ#3####################################################################P#
#Region "Columns K540#PKEY"
    ''' <summary>
    ''' Primary key column. K540Row.PKEY reads it, and both relations created in the document
    ''' constructor start from the column named PKEY. Each child row's REFPKEY holds a copy of this
    ''' value.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
#End Region
    '#INSERT#@Version=2.1@#Columns#4#BESCHREIBUNGEL01#Publ#3##################################################################
#Region "Columns K540#BESCHREIBUNGEL01"
    ''' <summary>
    ''' The string passed to each ModelColumn is the column name. Columns.Column("PKEY") and
    ''' MyBase.Column(..., "REFPKEY") in the constructor look columns up by such strings, so a
    ''' renamed string would no longer match those lookups.
    ''' </summary>
    Public ReadOnly BESCHREIBUNGEL01Column As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("BESCHREIBUNGEL01")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#BEZEICHNUNG#Publ#3######################################################################
#Region "Columns K540#BEZEICHNUNG"
    Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("BEZEICHNUNG")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#BESCHREIBUNGEL02#Publ#3##################################################################
#Region "Columns K540#BESCHREIBUNGEL02"
    Public ReadOnly BESCHREIBUNGEL02Column As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("BESCHREIBUNGEL02")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#BESCHREIBUNGEL03#Publ#3##################################################################
#Region "Columns K540#BESCHREIBUNGEL03"
    Public ReadOnly BESCHREIBUNGEL03Column As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("BESCHREIBUNGEL03")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#BESCHREIBUNGEL04#Publ#3##################################################################
#Region "Columns K540#BESCHREIBUNGEL04"
    Public ReadOnly BESCHREIBUNGEL04Column As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("BESCHREIBUNGEL04")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#BESCHREIBUNGEL05#Publ#3##################################################################
#Region "Columns K540#BESCHREIBUNGEL05"
    Public ReadOnly BESCHREIBUNGEL05Column As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("BESCHREIBUNGEL05")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#RT_FIPASPRID1#Publ#3#####################################################################
#Region "Columns K540#RT_FIPASPRID1"
    ''' <summary>
    ''' The RT_FIPASPRID and RT_FIPASPRBEZEICHNUNG columns come in four numbered pairs, 1 to 4, with
    ''' each ID column declared just before its BEZEICHNUNG partner; AddColumns keeps that pairing
    ''' order.
    ''' </summary>
    Public ReadOnly RT_FIPASPRID1Column As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("RT_FIPASPRID1")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#RT_FIPASPRBEZEICHNUNG1#Publ#3############################################################
#Region "Columns K540#RT_FIPASPRBEZEICHNUNG1"
    Public ReadOnly RT_FIPASPRBEZEICHNUNG1Column As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("RT_FIPASPRBEZEICHNUNG1")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#RT_FIPASPRID2#Publ#3#####################################################################
#Region "Columns K540#RT_FIPASPRID2"
    Public ReadOnly RT_FIPASPRID2Column As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("RT_FIPASPRID2")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#RT_FIPASPRBEZEICHNUNG2#Publ#3############################################################
#Region "Columns K540#RT_FIPASPRBEZEICHNUNG2"
    Public ReadOnly RT_FIPASPRBEZEICHNUNG2Column As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("RT_FIPASPRBEZEICHNUNG2")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#RT_FIPASPRID3#Publ#3#####################################################################
#Region "Columns K540#RT_FIPASPRID3"
    Public ReadOnly RT_FIPASPRID3Column As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("RT_FIPASPRID3")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#RT_FIPASPRBEZEICHNUNG3#Publ#3############################################################
#Region "Columns K540#RT_FIPASPRBEZEICHNUNG3"
    Public ReadOnly RT_FIPASPRBEZEICHNUNG3Column As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("RT_FIPASPRBEZEICHNUNG3")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#RT_FIPASPRID4#Publ#3#####################################################################
#Region "Columns K540#RT_FIPASPRID4"
    Public ReadOnly RT_FIPASPRID4Column As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("RT_FIPASPRID4")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#RT_FIPASPRBEZEICHNUNG4#Publ#3############################################################
#Region "Columns K540#RT_FIPASPRBEZEICHNUNG4"
    Public ReadOnly RT_FIPASPRBEZEICHNUNG4Column As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("RT_FIPASPRBEZEICHNUNG4")
#End Region

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Parameterless constructor used by Clone. It registers the columns and calls InitClass, but
    ''' it passes no document, creates no child tables and sets up no relations.
    ''' </summary>
    Protected Sub New()
      MyBase.New("K540")


      ' Columns are added after the base constructor has named the table and after the field
      ' initializers have created the column objects, so none of the Columns.Add calls receives
      ' Nothing.
      AddColumns()

      ' InitClass runs last in both constructors, after every column has been registered.
      InitClass()
    End Sub

    ''' <summary>
    ''' Document constructor. It names the table K540, hands the given K540Document to the base, and
    ''' then builds the full structure in a fixed order: columns, child tables, relations,
    ''' InitClass.
    ''' </summary>
    Public Sub New(ByVal document As K540Document)
      MyBase.New("K540", document)


      ' Columns must be registered before the relations below, because those relations look up
      ' this table's PKEY column by name through Columns.Column.
      AddColumns()

      ' Child tables are built before the relations because each relation names a child table and
      ' its REFPKEY column through MyBase.Column.
      CreateChildTables()
      ' Relation K540_USERDATAENIDBER ties this table's PKEY to the REFPKEY of the USERDATAENIDBER
      ' table, the same pairing that K540Row.USERDATAENIDBER_Row searches by hand. The final True
      ' is passed alike for both child relations.
      MyBase.CreateRelation("K540_USERDATAENIDBER", Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
      ' Same pairing for the second child table. Both relations share the parent column PKEY, so
      ' one K540 row can own rows in both child tables at once.
      MyBase.CreateRelation("K540_USERDATZUIDBER", Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)

      InitClass()
    End Sub

#End Region

    ''' <summary>
    ''' The copy comes from the protected parameterless constructor. The new K540Table therefore
    ''' starts with columns but without a document, child tables or the two relations made by the
    ''' document constructor; InitClone then receives it and its result is returned.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New K540Table())
    End Function

    ''' <summary>
    ''' Registers the fifteen column fields in one fixed order: PKEY, BESCHREIBUNGEL01, BEZEICHNUNG,
    ''' BESCHREIBUNGEL02 to 05, then the four ID and BEZEICHNUNG pairs. Any positional access to
    ''' Columns depends on this order, which differs from the order K540View.CreateColumns uses for
    ''' its view columns.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      Columns.Add(BESCHREIBUNGEL01Column)
      Columns.Add(BEZEICHNUNGColumn)
      Columns.Add(BESCHREIBUNGEL02Column)
      Columns.Add(BESCHREIBUNGEL03Column)
      Columns.Add(BESCHREIBUNGEL04Column)
      Columns.Add(BESCHREIBUNGEL05Column)
      Columns.Add(RT_FIPASPRID1Column)
      Columns.Add(RT_FIPASPRBEZEICHNUNG1Column)
      Columns.Add(RT_FIPASPRID2Column)
      Columns.Add(RT_FIPASPRBEZEICHNUNG2Column)
      Columns.Add(RT_FIPASPRID3Column)
      Columns.Add(RT_FIPASPRBEZEICHNUNG3Column)
      Columns.Add(RT_FIPASPRID4Column)
      Columns.Add(RT_FIPASPRBEZEICHNUNG4Column)
    End Sub

    '#SECTION#@Version=2.1@#ChildTables#P##1##0####
#Region "Child Tables"

    ''' <summary>
    ''' Overridable step called from the document constructor. It creates one USERDATAENIDBERTable
    ''' and one USERDATZUIDBERTable, each given this table as its parent. An override that omits
    ''' either table leaves the matching CreateRelation call in the constructor naming a table this
    ''' method did not build.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      Dim enidberTable As New USERDATAENIDBERTable(Me)
      Dim zuidberTable As New USERDATZUIDBERTable(Me)
    End Sub

#End Region

    ''' <summary>
    ''' Always returns a K540View over this whole table through the K540View(K540Table) constructor;
    ''' the result does not depend on parentRelation or parentRow.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
      Return New K540View(Me)
    End Function

    ''' <summary>
    ''' Every new K540 row starts with its primary key set to initialPrimaryKeyValue, whereas rows
    ''' of the two child tables take their RowIdentifier instead.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(MyBase.PrimaryKeyColumn) = initialPrimaryKeyValue
      Return result
    End Function

    ''' <summary>
    ''' Builds the typed K540Row for this table and passes it through InitRow, so each row from
    ''' NewRow has its PKEY preset before the caller sees it. The row is returned here without being
    ''' added to the table.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New K540Row(Me))
    End Function

    ''' <summary>
    ''' Reports K540Row as the row class, matching what NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(K540Row)
      End Get
    End Property

    ''' <summary>
    ''' Marks this table as Main; both child tables report UserData.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As enumTableKind
      Get
        Return enumTableKind.Main
      End Get
    End Property

#Region "Class K540Row"

    ''' <summary>
    ''' Typed row whose properties read and write through the column fields of the owning K540Table.
    ''' Every accessor casts _container to K540Table with DirectCast, so a K540Row whose container
    ''' is of any other type throws InvalidCastException on access.
    ''' </summary>
    Public Class K540Row
      Inherits ObroFen.Data.ModelRow

      Public Sub New(ByVal table As K540Table)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' PKEY is also the value that USERDATAENIDBER_Row and USERDATZUIDBER_Row look for in the
      ''' child tables' REFPKEY columns. Changing it therefore changes which child rows those
      ''' properties find.
      ''' </summary>
      Public Property PKEY() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, K540Table).PKEYColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, K540Table).PKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' From here on every string property follows the same pattern as PKEY: Get(Of String) and
      ''' Set(Of String) with the matching column field of the owning table.
      ''' </summary>
      Public Property BESCHREIBUNGEL01() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, K540Table).BESCHREIBUNGEL01Column)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, K540Table).BESCHREIBUNGEL01Column, value)
        End Set
      End Property

      Public Property BEZEICHNUNG() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, K540Table).BEZEICHNUNGColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, K540Table).BEZEICHNUNGColumn, value)
        End Set
      End Property

      Public Property BESCHREIBUNGEL02() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, K540Table).BESCHREIBUNGEL02Column)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, K540Table).BESCHREIBUNGEL02Column, value)
        End Set
      End Property

      Public Property BESCHREIBUNGEL03() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, K540Table).BESCHREIBUNGEL03Column)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, K540Table).BESCHREIBUNGEL03Column, value)
        End Set
      End Property

      Public Property BESCHREIBUNGEL04() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, K540Table).BESCHREIBUNGEL04Column)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, K540Table).BESCHREIBUNGEL04Column, value)
        End Set
      End Property

      Public Property BESCHREIBUNGEL05() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, K540Table).BESCHREIBUNGEL05Column)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, K540Table).BESCHREIBUNGEL05Column, value)
        End Set
      End Property

      ''' <summary>
      ''' The four numbered ID and BEZEICHNUNG pairs each map one property to one column, in the
      ''' same pairing as AddColumns.
      ''' </summary>
      Public Property RT_FIPASPRID1() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, K540Table).RT_FIPASPRID1Column)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, K540Table).RT_FIPASPRID1Column, value)
        End Set
      End Property

      Public Property RT_FIPASPRBEZEICHNUNG1() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, K540Table).RT_FIPASPRBEZEICHNUNG1Column)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, K540Table).RT_FIPASPRBEZEICHNUNG1Column, value)
        End Set
      End Property

      Public Property RT_FIPASPRID2() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, K540Table).RT_FIPASPRID2Column)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, K540Table).RT_FIPASPRID2Column, value)
        End Set
      End Property

      Public Property RT_FIPASPRBEZEICHNUNG2() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, K540Table).RT_FIPASPRBEZEICHNUNG2Column)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, K540Table).RT_FIPASPRBEZEICHNUNG2Column, value)
        End Set
      End Property

      Public Property RT_FIPASPRID3() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, K540Table).RT_FIPASPRID3Column)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, K540Table).RT_FIPASPRID3Column, value)
        End Set
      End Property

      Public Property RT_FIPASPRBEZEICHNUNG3() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, K540Table).RT_FIPASPRBEZEICHNUNG3Column)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, K540Table).RT_FIPASPRBEZEICHNUNG3Column, value)
        End Set
      End Property

      Public Property RT_FIPASPRID4() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, K540Table).RT_FIPASPRID4Column)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, K540Table).RT_FIPASPRID4Column, value)
        End Set
      End Property

      Public Property RT_FIPASPRBEZEICHNUNG4() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, K540Table).RT_FIPASPRBEZEICHNUNG4Column)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, K540Table).RT_FIPASPRBEZEICHNUNG4Column, value)
        End Set
      End Property

      ''' <summary>
      ''' Get-or-create accessor for this record's USERDATAENIDBER child row. It searches the child
      ''' table's index on REFPKEY for the current PKEY and returns the first match; when nothing
      ''' matches, it creates, fills and adds a new child row. Because a missing row is added as a
      ''' side effect, even a read through LastModifiedBy or LastModifiedBy_DESC can add a row to
      ''' the child table.
      ''' </summary>
      Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
        Get
          Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow
          ' The child table is fetched by the name USERDATAENIDBER through the base
          ' GetSafeChildTableProperties. CType throws if the result is not a USERDATAENIDBERTable.
          Dim table As USERDATAENIDBERTable = CType(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
          ' Asks the table's index container for an index over the single column REFPKEY and takes
          ' the rows keyed by this row's PKEY; the column array and the value array must match in
          ' length and order. Example: with PKEY "A" and child rows whose REFPKEY values are "A"
          ' and "B", the collection holds just the "A" row.
          Dim rows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(table, ModelRowContainer).IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
          ' When several child rows share this REFPKEY, only the first in the collection is
          ' returned; the others stay in the table untouched.
          If rows.Count <> 0 Then
            row = CType(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
          Else
            ' NewRow runs the child table's InitRow, which presets the key from RowIdentifier; the
            ' next line replaces that key.
            row = CType(table.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
            ' A fresh GUID formatted with "N" gives 32 hexadecimal digits without hyphens, so each
            ' child row created here gets its own key regardless of RowIdentifier.
            row.PKEY = System.Guid.NewGuid().ToString("N")
            ' REFPKEY is set to the parent's PKEY before AddRow, so that the next lookup through
            ' the REFPKEY index can match this row instead of building another.
            row.REFPKEY = PKEY
            ' AddRow puts the row into the table that the index lookup searches. A row that was
            ' created but not added there could not be found, and another would be built on the
            ' next read.
            DirectCast(table, ObroFen.Data.ModelTable).AddRow(row)
          End If
          Return row
        End Get
      End Property

      ''' <summary>
      ''' Reads VALUEDB of the USERDATAENIDBER child row, creating that row first when it is
      ''' missing.
      ''' </summary>
      Public Property LastModifiedBy() As System.String
        Get
          Return USERDATAENIDBER_Row.VALUEDB
        End Get
        Set(ByVal value As System.String)
          ' The With block evaluates USERDATAENIDBER_Row once, so the comparison and both
          ' assignments act on the same child row and a single set causes at most one row
          ' creation.
          With USERDATAENIDBER_Row
            ' Writes happen only when Compare.String reports a difference between the stored
            ' VALUEDB and the new value, so setting the same value again leaves both columns
            ' untouched.
            If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
              .VALUEDB = value
              ' VALUE is written with the same value as VALUEDB on every change made through this
              ' property.
              .VALUE = value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Returns VALUE of the same child row. After a set through LastModifiedBy it equals VALUEDB,
      ''' but a VALUE written directly on the child row shows up here while LastModifiedBy still
      ''' returns VALUEDB.
      ''' </summary>
      Public ReadOnly Property LastModifiedBy_DESC() As System.String
        Get
          Return USERDATAENIDBER_Row.VALUE
        End Get
      End Property

      ''' <summary>
      ''' Same get-or-create pattern as USERDATAENIDBER_Row, applied to the USERDATZUIDBER table and
      ''' keyed by the same PKEY, with the same side effect of adding a row on a read that finds
      ''' none.
      ''' </summary>
      Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
        Get
          Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow
          ' Looked up by the name USERDATZUIDBER, which must equal the name given in the
          ' USERDATZUIDBERTable constructors.
          Dim table As USERDATZUIDBERTable = CType(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
          ' Same single-column REFPKEY index lookup, keyed by this row's PKEY.
          Dim rows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(table, ModelRowContainer).IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
          If rows.Count <> 0 Then
            row = CType(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
          Else
            row = CType(table.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
            ' New child key from a GUID in "N" format, replacing the RowIdentifier value that
            ' InitRow set.
            row.PKEY = System.Guid.NewGuid().ToString("N")
            row.REFPKEY = PKEY
            DirectCast(table, ObroFen.Data.ModelTable).AddRow(row)
          End If
          Return row
        End Get
      End Property

      ''' <summary>
      ''' Author mirrors LastModifiedBy but keeps its value in the USERDATZUIDBER child row.
      ''' </summary>
      Public Property Author() As System.String
        Get
          Return USERDATZUIDBER_Row.VALUEDB
        End Get
        Set(ByVal value As System.String)
          ' USERDATZUIDBER_Row is evaluated once for the whole With block.
          With USERDATZUIDBER_Row
            ' Unchanged values are skipped, so VALUE and VALUEDB are written together or not at
            ' all.
            If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Reads VALUE, which Author's setter keeps in step with VALUEDB.
      ''' </summary>
      Public ReadOnly Property Author_DESC() As System.String
        Get
          Return USERDATZUIDBER_Row.VALUE
        End Get
      End Property

    End Class

#End Region

  End Class
#End Region

#Region "Class USERDATAENIDBERTable"
  ''' <summary>
  ''' Child table of K540 with kind UserData and thirteen columns: a string key, REFPKEY holding the
  ''' parent K540 PKEY, an Int32 IDX, and an ID group and a VALUE group of five string columns each.
  ''' </summary>
  Public Class USERDATAENIDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

    '#INSERT#@Version=2.1@#Columns#4#PKEY#Publ#3##################################################################################P#
#Region "Columns K540.USERDATAENIDBER#PKEY"
    ''' <summary>
    ''' Primary key. InitRow presets it from RowIdentifier, and K540Row overwrites it with a GUID
    ''' string when it creates the row.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
#End Region
    '#INSERT#@Version=2.1@#Columns#4#REFPKEY#Publ#3################################################################################
#Region "Columns K540.USERDATAENIDBER#REFPKEY"
    ''' <summary>
    ''' Holds the PKEY of the owning K540 row. It is the child side of relation K540_USERDATAENIDBER
    ''' and the column indexed by K540Row.USERDATAENIDBER_Row.
    ''' </summary>
    Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("REFPKEY")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#IDX#Publ#3####################################################################################
#Region "Columns K540.USERDATAENIDBER#IDX"
    ''' <summary>
    ''' The only non-string column; its constructor receives 0 as an extra argument besides the
    ''' name.
    ''' </summary>
    Public ReadOnly IDXColumn As ModelColumn(Of System.Int32) = New ModelColumn(Of System.Int32)("IDX", 0)
#End Region
    '#INSERT#@Version=2.1@#Columns#4#ID#Publ#3#####################################################################################
#Region "Columns K540.USERDATAENIDBER#ID"
    Public ReadOnly IDColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("ID")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#IDFIC#Publ#3##################################################################################
#Region "Columns K540.USERDATAENIDBER#IDFIC"
    Public ReadOnly IDFICColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("IDFIC")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#IDQMODE#Publ#3################################################################################
#Region "Columns K540.USERDATAENIDBER#IDQMODE"
    Public ReadOnly IDQMODEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("IDQMODE")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#IDINFOCONDPARAM#Publ#3########################################################################
#Region "Columns K540.USERDATAENIDBER#IDINFOCONDPARAM"
    Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("IDINFOCONDPARAM")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#IDDB#Publ#3###################################################################################
#Region "Columns K540.USERDATAENIDBER#IDDB"
    Public ReadOnly IDDBColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("IDDB")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#VALUE#Publ#3##################################################################################
#Region "Columns K540.USERDATAENIDBER#VALUE"
    ''' <summary>
    ''' VALUE and VALUEDB are the two columns used by LastModifiedBy and LastModifiedBy_DESC on
    ''' K540Row; code in this file touches none of the other ID and VALUE columns.
    ''' </summary>
    Public ReadOnly VALUEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUE")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#VALUEFIC#Publ#3###############################################################################
#Region "Columns K540.USERDATAENIDBER#VALUEFIC"
    Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEFIC")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#VALUEQMODE#Publ#3#############################################################################
#Region "Columns K540.USERDATAENIDBER#VALUEQMODE"
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEQMODE")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#VALUEINFOCONDPARAM#Publ#3#####################################################################
#Region "Columns K540.USERDATAENIDBER#VALUEINFOCONDPARAM"
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#VALUEDB#Publ#3################################################################################
#Region "Columns K540.USERDATAENIDBER#VALUEDB"
    Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEDB")
#End Region

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Parameterless constructor used by Clone; it builds the columns without a parent table.
    ''' </summary>
    Protected Sub New()
      MyBase.New("USERDATAENIDBER")


      AddColumns()

      InitClass()
    End Sub

    ''' <summary>
    ''' Child constructor. The name USERDATAENIDBER here must equal the name K540Table uses in
    ''' CreateRelation and GetSafeChildTableProperties.
    ''' </summary>
    Public Sub New(ByVal parentTable As K540Table)
      MyBase.New("USERDATAENIDBER", parentTable)


      AddColumns()

      InitClass()
    End Sub

#End Region

    ''' <summary>
    ''' Clone starts from the parent-less constructor and hands the new table to InitClone.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New USERDATAENIDBERTable())
    End Function

    ''' <summary>
    ''' Registers the thirteen columns: PKEY and REFPKEY first, then IDX, then the ID group and the
    ''' VALUE group, each group in the same internal order.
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

    ''' <summary>
    ''' Presets the primary key of a new row to its RowIdentifier, read through a cast to
    ''' ModelRowBase. K540Row.USERDATAENIDBER_Row then replaces it with a GUID string for the rows
    ''' it creates.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(MyBase.PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Creates the typed row and runs InitRow on it. Adding the row to the table is left to the
    ''' caller, which USERDATAENIDBER_Row does with AddRow.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New USERDATAENIDBERRow(Me))
    End Function

    ''' <summary>
    ''' Matches the row type that NewRow builds.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(USERDATAENIDBERRow)
      End Get
    End Property

    ''' <summary>
    ''' UserData kind, in contrast to Main for K540Table.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As enumTableKind
      Get
        Return enumTableKind.UserData
      End Get
    End Property

#Region "Class USERDATAENIDBERRow"

    ''' <summary>
    ''' Typed row whose accessors cast _container to USERDATAENIDBERTable and read or write the
    ''' matching column field.
    ''' </summary>
    Public Class USERDATAENIDBERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(ByVal table As USERDATAENIDBERTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' IDX is typed Int32 in both the column and the property, so unlike the String properties it
      ''' cannot yield Nothing.
      ''' </summary>
      Public Property IDX() As System.Int32
        Get
          Return Me.Get(Of System.Int32)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
        End Get
        Set(ByVal value As System.Int32)
          Me.Set(Of System.Int32)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
        End Set
      End Property

      Public Property ID() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
        End Set
      End Property

      Public Property IDFIC() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
        End Set
      End Property

      Public Property IDQMODE() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
        End Set
      End Property

      Public Property IDINFOCONDPARAM() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property IDDB() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE is written together with VALUEDB by the K540Row setter LastModifiedBy and read alone
      ''' by LastModifiedBy_DESC.
      ''' </summary>
      Public Property VALUE() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB is what LastModifiedBy returns and what its setter compares before writing.
      ''' </summary>
      Public Property VALUEDB() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class

#End Region

  End Class
#End Region

#Region "Class USERDATZUIDBERTable"
  ''' <summary>
  ''' Second child table of K540, built like USERDATAENIDBERTable with the same thirteen columns in
  ''' the same order. It differs in its name USERDATZUIDBER and in serving Author and Author_DESC.
  ''' </summary>
  Public Class USERDATZUIDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

    '#INSERT#@Version=2.1@#Columns#4#PKEY#Publ#3##################################################################################P#
#Region "Columns K540.USERDATZUIDBER#PKEY"
    Public ReadOnly PKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
#End Region
    '#INSERT#@Version=2.1@#Columns#4#REFPKEY#Publ#3################################################################################
#Region "Columns K540.USERDATZUIDBER#REFPKEY"
    ''' <summary>
    ''' Child side of relation K540_USERDATZUIDBER; K540Row.USERDATZUIDBER_Row looks it up against
    ''' the parent PKEY.
    ''' </summary>
    Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("REFPKEY")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#IDX#Publ#3####################################################################################
#Region "Columns K540.USERDATZUIDBER#IDX"
    ''' <summary>
    ''' Int32 column created with an extra 0 argument, like IDX in the other child table.
    ''' </summary>
    Public ReadOnly IDXColumn As ModelColumn(Of System.Int32) = New ModelColumn(Of System.Int32)("IDX", 0)
#End Region
    '#INSERT#@Version=2.1@#Columns#4#ID#Publ#3#####################################################################################
#Region "Columns K540.USERDATZUIDBER#ID"
    Public ReadOnly IDColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("ID")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#IDFIC#Publ#3##################################################################################
#Region "Columns K540.USERDATZUIDBER#IDFIC"
    Public ReadOnly IDFICColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("IDFIC")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#IDQMODE#Publ#3################################################################################
#Region "Columns K540.USERDATZUIDBER#IDQMODE"
    Public ReadOnly IDQMODEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("IDQMODE")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#IDINFOCONDPARAM#Publ#3########################################################################
#Region "Columns K540.USERDATZUIDBER#IDINFOCONDPARAM"
    Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("IDINFOCONDPARAM")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#IDDB#Publ#3###################################################################################
#Region "Columns K540.USERDATZUIDBER#IDDB"
    Public ReadOnly IDDBColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("IDDB")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#VALUE#Publ#3##################################################################################
#Region "Columns K540.USERDATZUIDBER#VALUE"
    ''' <summary>
    ''' VALUE and VALUEDB are the columns used by Author and Author_DESC.
    ''' </summary>
    Public ReadOnly VALUEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUE")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#VALUEFIC#Publ#3###############################################################################
#Region "Columns K540.USERDATZUIDBER#VALUEFIC"
    Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEFIC")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#VALUEQMODE#Publ#3#############################################################################
#Region "Columns K540.USERDATZUIDBER#VALUEQMODE"
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEQMODE")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#VALUEINFOCONDPARAM#Publ#3#####################################################################
#Region "Columns K540.USERDATZUIDBER#VALUEINFOCONDPARAM"
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
#End Region
    '#INSERT#@Version=2.1@#Columns#4#VALUEDB#Publ#3################################################################################
#Region "Columns K540.USERDATZUIDBER#VALUEDB"
    Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEDB")
#End Region

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Used by Clone; no parent table is passed.
    ''' </summary>
    Protected Sub New()
      MyBase.New("USERDATZUIDBER")


      AddColumns()

      InitClass()
    End Sub

    ''' <summary>
    ''' The name USERDATZUIDBER must match the strings K540Table passes to CreateRelation and
    ''' GetSafeChildTableProperties.
    ''' </summary>
    Public Sub New(ByVal parentTable As K540Table)
      MyBase.New("USERDATZUIDBER", parentTable)


      AddColumns()

      InitClass()
    End Sub

#End Region

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New USERDATZUIDBERTable())
    End Function

    ''' <summary>
    ''' Same thirteen-column order as USERDATAENIDBERTable.AddColumns, so positional access behaves
    ''' the same on both child tables.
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

    ''' <summary>
    ''' Key preset from RowIdentifier; USERDATZUIDBER_Row overwrites it with a GUID string.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(MyBase.PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Returns an initialised row that is not yet in the table; USERDATZUIDBER_Row adds it with
    ''' AddRow.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New USERDATZUIDBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(USERDATZUIDBERRow)
      End Get
    End Property

    ''' <summary>
    ''' UserData kind, the same as the other child table.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As enumTableKind
      Get
        Return enumTableKind.UserData
      End Get
    End Property

#Region "Class USERDATZUIDBERRow"

    ''' <summary>
    ''' Accessors cast _container to USERDATZUIDBERTable, throwing InvalidCastException for a row in
    ''' any other container.
    ''' </summary>
    Public Class USERDATZUIDBERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(ByVal table As USERDATZUIDBERTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX() As System.Int32
        Get
          Return Me.Get(Of System.Int32)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
        End Get
        Set(ByVal value As System.Int32)
          Me.Set(Of System.Int32)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
        End Set
      End Property

      Public Property ID() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
        End Set
      End Property

      Public Property IDFIC() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
        End Set
      End Property

      Public Property IDQMODE() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
        End Set
      End Property

      Public Property IDINFOCONDPARAM() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property IDDB() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Written with VALUEDB by the Author setter and read alone by Author_DESC.
      ''' </summary>
      Public Property VALUE() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Author returns this value, and its setter compares against it before writing.
      ''' </summary>
      Public Property VALUEDB() As System.String
        Get
          Return Me.Get(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class

#End Region

  End Class
#End Region

#End Region

#Region "Row Class"

  ''' <summary>
  ''' Row wrapper used by K540View. Each property fetches a view column from the owning K540View,
  ''' casts it to ModelColumn(Of String) for Get and Set, and so reaches the K540 column that view
  ''' column was built from. The view's column fields are Nothing until CreateColumns has run.
  ''' LastModifiedBy and Author have no counterpart here.
  ''' </summary>
  Public Class K540RowView
    Inherits ModelRowView

    '#INSERT#@Version=2.1@#Columns#7#BESCHREIBUNGEL01#Publ#3#######################################################################
    #Region "Columns K540#BESCHREIBUNGEL01"
    ''' <summary>
    ''' DisplayName gives the bare table column name, without the K540_ prefix, to consumers that
    ''' read System.ComponentModel.DisplayNameAttribute, such as property grids.
    ''' </summary>
    <System.ComponentModel.DisplayName("BESCHREIBUNGEL01")> _
    Public Property K540_BESCHREIBUNGEL01() As System.String
      Get
        ' DirectCast requires _container to be a K540View. CType then turns the two-type view
        ' column into the single-type ModelColumn(Of String) that Get and Set take.
        Return Me.Get(Of System.String)(CType(DirectCast(_container, K540View).K540_BESCHREIBUNGEL01Column, ModelColumn(Of System.String)))
      End Get
      Set(ByVal value As System.String)
        Me.Set(Of System.String)(CType(DirectCast(_container, K540View).K540_BESCHREIBUNGEL01Column, ModelColumn(Of System.String)), value)
      End Set
    End Property
    #End Region
    '#INSERT#@Version=2.1@#Columns#7#BESCHREIBUNGEL02#Publ#3#######################################################################
    #Region "Columns K540#BESCHREIBUNGEL02"
    <System.ComponentModel.DisplayName("BESCHREIBUNGEL02")> _
    Public Property K540_BESCHREIBUNGEL02() As System.String
      Get
        Return Me.Get(Of System.String)(CType(DirectCast(_container, K540View).K540_BESCHREIBUNGEL02Column, ModelColumn(Of System.String)))
      End Get
      Set(ByVal value As System.String)
        Me.Set(Of System.String)(CType(DirectCast(_container, K540View).K540_BESCHREIBUNGEL02Column, ModelColumn(Of System.String)), value)
      End Set
    End Property
    #End Region
    '#INSERT#@Version=2.1@#Columns#7#BESCHREIBUNGEL03#Publ#3#######################################################################
    #Region "Columns K540#BESCHREIBUNGEL03"
    <System.ComponentModel.DisplayName("BESCHREIBUNGEL03")> _
    Public Property K540_BESCHREIBUNGEL03() As System.String
      Get
        Return Me.Get(Of System.String)(CType(DirectCast(_container, K540View).K540_BESCHREIBUNGEL03Column, ModelColumn(Of System.String)))
      End Get
      Set(ByVal value As System.String)
        Me.Set(Of System.String)(CType(DirectCast(_container, K540View).K540_BESCHREIBUNGEL03Column, ModelColumn(Of System.String)), value)
      End Set
    End Property
    #End Region
    '#INSERT#@Version=2.1@#Columns#7#BESCHREIBUNGEL04#Publ#3#######################################################################
    #Region "Columns K540#BESCHREIBUNGEL04"
    <System.ComponentModel.DisplayName("BESCHREIBUNGEL04")> _
    Public Property K540_BESCHREIBUNGEL04() As System.String
      Get
        Return Me.Get(Of System.String)(CType(DirectCast(_container, K540View).K540_BESCHREIBUNGEL04Column, ModelColumn(Of System.String)))
      End Get
      Set(ByVal value As System.String)
        Me.Set(Of System.String)(CType(DirectCast(_container, K540View).K540_BESCHREIBUNGEL04Column, ModelColumn(Of System.String)), value)
      End Set
    End Property
    #End Region
    '#INSERT#@Version=2.1@#Columns#7#BESCHREIBUNGEL05#Publ#3#######################################################################
    #Region "Columns K540#BESCHREIBUNGEL05"
    <System.ComponentModel.DisplayName("BESCHREIBUNGEL05")> _
    Public Property K540_BESCHREIBUNGEL05() As System.String
      Get
        Return Me.Get(Of System.String)(CType(DirectCast(_container, K540View).K540_BESCHREIBUNGEL05Column, ModelColumn(Of System.String)))
      End Get
      Set(ByVal value As System.String)
        Me.Set(Of System.String)(CType(DirectCast(_container, K540View).K540_BESCHREIBUNGEL05Column, ModelColumn(Of System.String)), value)
      End Set
    End Property
    #End Region
    '#INSERT#@Version=2.1@#Columns#7#BEZEICHNUNG#Publ#3###########################################################################
    #Region "Columns K540#BEZEICHNUNG"
    <System.ComponentModel.DisplayName("BEZEICHNUNG")> _
    Public Property K540_BEZEICHNUNG() As System.String
      Get
        Return Me.Get(Of System.String)(CType(DirectCast(_container, K540View).K540_BEZEICHNUNGColumn, ModelColumn(Of System.String)))
      End Get
      Set(ByVal value As System.String)
        Me.Set(Of System.String)(CType(DirectCast(_container, K540View).K540_BEZEICHNUNGColumn, ModelColumn(Of System.String)), value)
      End Set
    End Property
    #End Region
    '#INSERT#@Version=2.1@#Columns#7#PKEY#Publ#3############################################################################P#
    #Region "Columns K540#PKEY"
    ''' <summary>
    ''' K540_PKEY gives read and write access to the key through the view. It leads to the table's
    ''' PKEY column, and therefore to the value the child lookups in K540Row search for.
    ''' </summary>
    <System.ComponentModel.DisplayName("PKEY")> _
    Public Property K540_PKEY() As System.String
      Get
        Return Me.Get(Of System.String)(CType(DirectCast(_container, K540View).K540_PKEYColumn, ModelColumn(Of System.String)))
      End Get
      Set(ByVal value As System.String)
        Me.Set(Of System.String)(CType(DirectCast(_container, K540View).K540_PKEYColumn, ModelColumn(Of System.String)), value)
      End Set
    End Property
    #End Region
    '#INSERT#@Version=2.1@#Columns#7#RT_FIPASPRBEZEICHNUNG1#Publ#3################################################################
    #Region "Columns K540#RT_FIPASPRBEZEICHNUNG1"
    ''' <summary>
    ''' Properties are declared in the same name order that CreateColumns uses, with
    ''' RT_FIPASPRBEZEICHNUNG1 to 4 before RT_FIPASPRID1 to 4 rather than in the table's
    ''' ID-then-BEZEICHNUNG pairing.
    ''' </summary>
    <System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG1")> _
    Public Property K540_RT_FIPASPRBEZEICHNUNG1() As System.String
      Get
        Return Me.Get(Of System.String)(CType(DirectCast(_container, K540View).K540_RT_FIPASPRBEZEICHNUNG1Column, ModelColumn(Of System.String)))
      End Get
      Set(ByVal value As System.String)
        Me.Set(Of System.String)(CType(DirectCast(_container, K540View).K540_RT_FIPASPRBEZEICHNUNG1Column, ModelColumn(Of System.String)), value)
      End Set
    End Property
    #End Region
    '#INSERT#@Version=2.1@#Columns#7#RT_FIPASPRBEZEICHNUNG2#Publ#3################################################################
    #Region "Columns K540#RT_FIPASPRBEZEICHNUNG2"
    <System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG2")> _
    Public Property K540_RT_FIPASPRBEZEICHNUNG2() As System.String
      Get
        Return Me.Get(Of System.String)(CType(DirectCast(_container, K540View).K540_RT_FIPASPRBEZEICHNUNG2Column, ModelColumn(Of System.String)))
      End Get
      Set(ByVal value As System.String)
        Me.Set(Of System.String)(CType(DirectCast(_container, K540View).K540_RT_FIPASPRBEZEICHNUNG2Column, ModelColumn(Of System.String)), value)
      End Set
    End Property
    #End Region
    '#INSERT#@Version=2.1@#Columns#7#RT_FIPASPRBEZEICHNUNG3#Publ#3################################################################
    #Region "Columns K540#RT_FIPASPRBEZEICHNUNG3"
    <System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG3")> _
    Public Property K540_RT_FIPASPRBEZEICHNUNG3() As System.String
      Get
        Return Me.Get(Of System.String)(CType(DirectCast(_container, K540View).K540_RT_FIPASPRBEZEICHNUNG3Column, ModelColumn(Of System.String)))
      End Get
      Set(ByVal value As System.String)
        Me.Set(Of System.String)(CType(DirectCast(_container, K540View).K540_RT_FIPASPRBEZEICHNUNG3Column, ModelColumn(Of System.String)), value)
      End Set
    End Property
    #End Region
    '#INSERT#@Version=2.1@#Columns#7#RT_FIPASPRBEZEICHNUNG4#Publ#3################################################################
    #Region "Columns K540#RT_FIPASPRBEZEICHNUNG4"
    <System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG4")> _
    Public Property K540_RT_FIPASPRBEZEICHNUNG4() As System.String
      Get
        Return Me.Get(Of System.String)(CType(DirectCast(_container, K540View).K540_RT_FIPASPRBEZEICHNUNG4Column, ModelColumn(Of System.String)))
      End Get
      Set(ByVal value As System.String)
        Me.Set(Of System.String)(CType(DirectCast(_container, K540View).K540_RT_FIPASPRBEZEICHNUNG4Column, ModelColumn(Of System.String)), value)
      End Set
    End Property
    #End Region
    '#INSERT#@Version=2.1@#Columns#7#RT_FIPASPRID1#Publ#3#########################################################################
    #Region "Columns K540#RT_FIPASPRID1"
    <System.ComponentModel.DisplayName("RT_FIPASPRID1")> _
    Public Property K540_RT_FIPASPRID1() As System.String
      Get
        Return Me.Get(Of System.String)(CType(DirectCast(_container, K540View).K540_RT_FIPASPRID1Column, ModelColumn(Of System.String)))
      End Get
      Set(ByVal value As System.String)
        Me.Set(Of System.String)(CType(DirectCast(_container, K540View).K540_RT_FIPASPRID1Column, ModelColumn(Of System.String)), value)
      End Set
    End Property
    #End Region
    '#INSERT#@Version=2.1@#Columns#7#RT_FIPASPRID2#Publ#3#########################################################################
    #Region "Columns K540#RT_FIPASPRID2"
    <System.ComponentModel.DisplayName("RT_FIPASPRID2")> _
    Public Property K540_RT_FIPASPRID2() As System.String
      Get
        Return Me.Get(Of System.String)(CType(DirectCast(_container, K540View).K540_RT_FIPASPRID2Column, ModelColumn(Of System.String)))
      End Get
      Set(ByVal value As System.String)
        Me.Set(Of System.String)(CType(DirectCast(_container, K540View).K540_RT_FIPASPRID2Column, ModelColumn(Of System.String)), value)
      End Set
    End Property
    #End Region
    '#INSERT#@Version=2.1@#Columns#7#RT_FIPASPRID3#Publ#3#########################################################################
    #Region "Columns K540#RT_FIPASPRID3"
    <System.ComponentModel.DisplayName("RT_FIPASPRID3")> _
    Public Property K540_RT_FIPASPRID3() As System.String
      Get
        Return Me.Get(Of System.String)(CType(DirectCast(_container, K540View).K540_RT_FIPASPRID3Column, ModelColumn(Of System.String)))
      End Get
      Set(ByVal value As System.String)
        Me.Set(Of System.String)(CType(DirectCast(_container, K540View).K540_RT_FIPASPRID3Column, ModelColumn(Of System.String)), value)
      End Set
    End Property
    #End Region
    '#INSERT#@Version=2.1@#Columns#7#RT_FIPASPRID4#Publ#3#########################################################################
    #Region "Columns K540#RT_FIPASPRID4"
    ''' <summary>
    ''' Last of the fifteen view properties; each table column has exactly one K540_ property in
    ''' this class.
    ''' </summary>
    <System.ComponentModel.DisplayName("RT_FIPASPRID4")> _
    Public Property K540_RT_FIPASPRID4() As System.String
      Get
        Return Me.Get(Of System.String)(CType(DirectCast(_container, K540View).K540_RT_FIPASPRID4Column, ModelColumn(Of System.String)))
      End Get
      Set(ByVal value As System.String)
        Me.Set(Of System.String)(CType(DirectCast(_container, K540View).K540_RT_FIPASPRID4Column, ModelColumn(Of System.String)), value)
      End Set
    End Property
    #End Region
  End Class

#End Region

#Region "Column Definitions"

#Region "Column methods (one for each exposed column from related tables)"

  ''' <summary>
  ''' Backing fields for the view columns, each a ModelColumn(Of String, String) tied to one
  ''' K540Table column. All of them stay Nothing until CreateColumns assigns them.
  ''' </summary>
  Protected _K540_BESCHREIBUNGEL01Column As ModelColumn(Of System.String, System.String)
  Protected _K540_BESCHREIBUNGEL02Column As ModelColumn(Of System.String, System.String)
  Protected _K540_BESCHREIBUNGEL03Column As ModelColumn(Of System.String, System.String)
  Protected _K540_BESCHREIBUNGEL04Column As ModelColumn(Of System.String, System.String)
  Protected _K540_BESCHREIBUNGEL05Column As ModelColumn(Of System.String, System.String)
  Protected _K540_BEZEICHNUNGColumn As ModelColumn(Of System.String, System.String)
  ''' <summary>
  ''' Being Protected, these fields can also be assigned by a derived view's CreateColumns; the
  ''' matching public property returns whatever is stored here.
  ''' </summary>
  Protected _K540_PKEYColumn As ModelColumn(Of System.String, System.String)
  Protected _K540_RT_FIPASPRBEZEICHNUNG1Column As ModelColumn(Of System.String, System.String)
  Protected _K540_RT_FIPASPRBEZEICHNUNG2Column As ModelColumn(Of System.String, System.String)
  Protected _K540_RT_FIPASPRBEZEICHNUNG3Column As ModelColumn(Of System.String, System.String)
  Protected _K540_RT_FIPASPRBEZEICHNUNG4Column As ModelColumn(Of System.String, System.String)
  Protected _K540_RT_FIPASPRID1Column As ModelColumn(Of System.String, System.String)
  Protected _K540_RT_FIPASPRID2Column As ModelColumn(Of System.String, System.String)
  Protected _K540_RT_FIPASPRID3Column As ModelColumn(Of System.String, System.String)
  Protected _K540_RT_FIPASPRID4Column As ModelColumn(Of System.String, System.String)

#End Region

#End Region

#Region "Constructors"

  ''' <summary>
  ''' Builds a fresh K540Table for the document through the constructor that also creates both child
  ''' tables and both relations, then wraps that table.
  ''' </summary>
  Public Sub New(ByVal document As K540Document)
    Me.New(New K540Table(document))
  End Sub

  ''' <summary>
  ''' Wraps an existing table under the view name K540; CreateColumns later reads the table back
  ''' from _tables by that same key.
  ''' </summary>
  Public Sub New(ByVal mt As K540Table)
    MyBase.New("K540", mt)
  End Sub

  ' create a related view
  Public Sub New(ByVal parentRow As K540RowView, ByVal relation As ModelRelation)
    ' Related-view constructor that takes a K540RowView as its parent row.
    MyBase.New("K540", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Same as the previous constructor, but takes the underlying K540Row instead of the view row.
  ''' </summary>
  Public Sub New(ByVal parentRow As K540Table.K540Row, ByVal relation As ModelRelation)
    MyBase.New("K540", parentRow, relation)
  End Sub

#End Region

#Region "Column creation methods (one for each exposed column from related tables)"

  ''' <summary>
  ''' Creates the fifteen view columns, each named K540_ plus the source column name and bound to a
  ''' field of the K540Table read from _tables, and adds them to Columns in name order. That order
  ''' differs from the table's AddColumns order, so positions do not line up: PKEY is the first
  ''' table column but the seventh view column.
  ''' </summary>
  Protected Overrides Sub CreateColumns()
    ' The key K540 must match the name passed to MyBase.New in the constructors. CType throws if
    ' the stored object is not a K540Table.
    Dim mt As K540Table = CType(_tables.Value("K540"), K540Table)

    ' Each view column pairs the prefixed view name with the source column field of mt.
    _K540_BESCHREIBUNGEL01Column = New ModelColumn(Of System.String, System.String)("K540_BESCHREIBUNGEL01", mt.BESCHREIBUNGEL01Column)
    ' The field is assigned before Columns.Add, so the K540_...Column property and the view's
    ' column list refer to the same object.
    Columns.Add(_K540_BESCHREIBUNGEL01Column)

    _K540_BESCHREIBUNGEL02Column = New ModelColumn(Of System.String, System.String)("K540_BESCHREIBUNGEL02", mt.BESCHREIBUNGEL02Column)
    Columns.Add(_K540_BESCHREIBUNGEL02Column)

    _K540_BESCHREIBUNGEL03Column = New ModelColumn(Of System.String, System.String)("K540_BESCHREIBUNGEL03", mt.BESCHREIBUNGEL03Column)
    Columns.Add(_K540_BESCHREIBUNGEL03Column)

    _K540_BESCHREIBUNGEL04Column = New ModelColumn(Of System.String, System.String)("K540_BESCHREIBUNGEL04", mt.BESCHREIBUNGEL04Column)
    Columns.Add(_K540_BESCHREIBUNGEL04Column)

    _K540_BESCHREIBUNGEL05Column = New ModelColumn(Of System.String, System.String)("K540_BESCHREIBUNGEL05", mt.BESCHREIBUNGEL05Column)
    Columns.Add(_K540_BESCHREIBUNGEL05Column)

    _K540_BEZEICHNUNGColumn = New ModelColumn(Of System.String, System.String)("K540_BEZEICHNUNG", mt.BEZEICHNUNGColumn)
    Columns.Add(_K540_BEZEICHNUNGColumn)

    ' The key column is exposed as an ordinary view column named K540_PKEY, with no key flag set
    ' here.
    _K540_PKEYColumn = New ModelColumn(Of System.String, System.String)("K540_PKEY", mt.PKEYColumn)
    Columns.Add(_K540_PKEYColumn)

    ' RT_FIPASPRBEZEICHNUNG columns 1 to 4 are added before RT_FIPASPRID 1 to 4, the reverse of
    ' the table's pairing.
    _K540_RT_FIPASPRBEZEICHNUNG1Column = New ModelColumn(Of System.String, System.String)("K540_RT_FIPASPRBEZEICHNUNG1", mt.RT_FIPASPRBEZEICHNUNG1Column)
    Columns.Add(_K540_RT_FIPASPRBEZEICHNUNG1Column)

    _K540_RT_FIPASPRBEZEICHNUNG2Column = New ModelColumn(Of System.String, System.String)("K540_RT_FIPASPRBEZEICHNUNG2", mt.RT_FIPASPRBEZEICHNUNG2Column)
    Columns.Add(_K540_RT_FIPASPRBEZEICHNUNG2Column)

    _K540_RT_FIPASPRBEZEICHNUNG3Column = New ModelColumn(Of System.String, System.String)("K540_RT_FIPASPRBEZEICHNUNG3", mt.RT_FIPASPRBEZEICHNUNG3Column)
    Columns.Add(_K540_RT_FIPASPRBEZEICHNUNG3Column)

    _K540_RT_FIPASPRBEZEICHNUNG4Column = New ModelColumn(Of System.String, System.String)("K540_RT_FIPASPRBEZEICHNUNG4", mt.RT_FIPASPRBEZEICHNUNG4Column)
    Columns.Add(_K540_RT_FIPASPRBEZEICHNUNG4Column)

    _K540_RT_FIPASPRID1Column = New ModelColumn(Of System.String, System.String)("K540_RT_FIPASPRID1", mt.RT_FIPASPRID1Column)
    Columns.Add(_K540_RT_FIPASPRID1Column)

    _K540_RT_FIPASPRID2Column = New ModelColumn(Of System.String, System.String)("K540_RT_FIPASPRID2", mt.RT_FIPASPRID2Column)
    Columns.Add(_K540_RT_FIPASPRID2Column)

    _K540_RT_FIPASPRID3Column = New ModelColumn(Of System.String, System.String)("K540_RT_FIPASPRID3", mt.RT_FIPASPRID3Column)
    Columns.Add(_K540_RT_FIPASPRID3Column)

    ' Last column added; after this line the view holds all fifteen columns created by this
    ' method.
    _K540_RT_FIPASPRID4Column = New ModelColumn(Of System.String, System.String)("K540_RT_FIPASPRID4", mt.RT_FIPASPRID4Column)
    Columns.Add(_K540_RT_FIPASPRID4Column)

  End Sub

#End Region

  ''' <summary>
  ''' Read-only access to the view column fields. Each returns Nothing until CreateColumns has run,
  ''' and K540RowView calls these on every get and set.
  ''' </summary>
  Public ReadOnly Property K540_BESCHREIBUNGEL01Column() As ModelColumn(Of System.String, System.String)
    Get
      Return _K540_BESCHREIBUNGEL01Column
    End Get
  End Property
  Public ReadOnly Property K540_BESCHREIBUNGEL02Column() As ModelColumn(Of System.String, System.String)
    Get
      Return _K540_BESCHREIBUNGEL02Column
    End Get
  End Property
  Public ReadOnly Property K540_BESCHREIBUNGEL03Column() As ModelColumn(Of System.String, System.String)
    Get
      Return _K540_BESCHREIBUNGEL03Column
    End Get
  End Property
  Public ReadOnly Property K540_BESCHREIBUNGEL04Column() As ModelColumn(Of System.String, System.String)
    Get
      Return _K540_BESCHREIBUNGEL04Column
    End Get
  End Property
  Public ReadOnly Property K540_BESCHREIBUNGEL05Column() As ModelColumn(Of System.String, System.String)
    Get
      Return _K540_BESCHREIBUNGEL05Column
    End Get
  End Property
  Public ReadOnly Property K540_BEZEICHNUNGColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return _K540_BEZEICHNUNGColumn
    End Get
  End Property
  ''' <summary>
  ''' Returns the view column over the table's PKEY.
  ''' </summary>
  Public ReadOnly Property K540_PKEYColumn() As ModelColumn(Of System.String, System.String)
    Get
      Return _K540_PKEYColumn
    End Get
  End Property
  Public ReadOnly Property K540_RT_FIPASPRBEZEICHNUNG1Column() As ModelColumn(Of System.String, System.String)
    Get
      Return _K540_RT_FIPASPRBEZEICHNUNG1Column
    End Get
  End Property
  Public ReadOnly Property K540_RT_FIPASPRBEZEICHNUNG2Column() As ModelColumn(Of System.String, System.String)
    Get
      Return _K540_RT_FIPASPRBEZEICHNUNG2Column
    End Get
  End Property
  Public ReadOnly Property K540_RT_FIPASPRBEZEICHNUNG3Column() As ModelColumn(Of System.String, System.String)
    Get
      Return _K540_RT_FIPASPRBEZEICHNUNG3Column
    End Get
  End Property
  Public ReadOnly Property K540_RT_FIPASPRBEZEICHNUNG4Column() As ModelColumn(Of System.String, System.String)
    Get
      Return _K540_RT_FIPASPRBEZEICHNUNG4Column
    End Get
  End Property
  Public ReadOnly Property K540_RT_FIPASPRID1Column() As ModelColumn(Of System.String, System.String)
    Get
      Return _K540_RT_FIPASPRID1Column
    End Get
  End Property
  Public ReadOnly Property K540_RT_FIPASPRID2Column() As ModelColumn(Of System.String, System.String)
    Get
      Return _K540_RT_FIPASPRID2Column
    End Get
  End Property
  Public ReadOnly Property K540_RT_FIPASPRID3Column() As ModelColumn(Of System.String, System.String)
    Get
      Return _K540_RT_FIPASPRID3Column
    End Get
  End Property
  ''' <summary>
  ''' Last accessor, with the same behaviour as the others.
  ''' </summary>
  Public ReadOnly Property K540_RT_FIPASPRID4Column() As ModelColumn(Of System.String, System.String)
    Get
      Return _K540_RT_FIPASPRID4Column
    End Get
  End Property

  ''' <summary>
  ''' Wraps a row of the underlying table in a K540RowView with this view as its container. CType
  ''' throws InvalidCastException unless innerRow is a K540Table.K540Row.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
    Return New K540RowView(Me, CType(innerRow, K540Table.K540Row))
  End Function

  ''' <summary>
  ''' Reports K540RowView as the row class, matching NewRow, while K540Table.RowType reports K540Row
  ''' for the table itself.
  ''' </summary>
  Public Overrides ReadOnly Property RowType() As System.Type
    Get
      Return GetType(K540RowView)
    End Get
  End Property

End Class

End Namespace
