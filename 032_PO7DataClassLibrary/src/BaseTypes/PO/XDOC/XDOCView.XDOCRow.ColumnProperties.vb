' Defines the table and row types for XDOC records inside XDOCView. The table registers its
' columns, attaches its child tables by constructing each with itself as parent, and makes new
' rows through NewRow and then InitRow, which sets the starting primary key. Each typed property
' on XDOCRow reads or writes one column through the owning XDOCTable's column objects. The child
' accessors fetch a child table by name through GetSafeChildTableProperties and look up rows by
' this row's PKEY. The lookup-style properties (Author, STATE, CATEGORY and so on) keep a database
' value (VALUEDB) and a display value (VALUE) on a single child row.
Option Strict On
Option Explicit On
Option Infer Off

Imports ObroFen.Data
Imports ObroFen.Common
Imports System.Collections.Generic

Namespace BaseTypes.PO.XDOC


  Partial Public Class XDOCView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Class"

    Partial Public Class XDOCTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

      ''' <summary>
      ''' Adds the column objects of this partial class to Columns. The order of these calls sets
      ''' the order of the columns in the collection, so inserting or moving a line shifts the
      ''' position of every later column.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(BEZEICHNUNGColumn)
        Columns.Add(STATEDATEColumn)
        Columns.Add(DSDATEColumn)
        Columns.Add(DSCOMMENTColumn)
        Columns.Add(PATTERNColumn)
        Columns.Add(CONTAINERColumn)
        Columns.Add(RESOURCENAMEColumn)
        Columns.Add(ORIGINALFILENAMEColumn)
        Columns.Add(DOCDATEColumn)
        Columns.Add(FORMLETTERColumn)
        Columns.Add(ALTIDColumn)
        Columns.Add(SPRSLColumn)
        Columns.Add(SHOWFILENAMETYPEColumn)
        Columns.Add(SHOWFILENAMETEXTColumn)
      End Sub

#End Region

#Region "ChildTables"

      ''' <summary>
      ''' Each constructor receives this table as its parent, so these calls are what attach the
      ''' children. The local variables are never read. The row accessors below reach XDOCST01 to
      ''' XDOCST05, USERDATZUIDBER, USERDATAENIDBER, STATE, CATEGORY, SCOPE, DATASOURCE and FEGRUBER
      ''' by name. The other children created here have no accessor in this file. The method is
      ''' Overridable, so a subclass can replace the whole set of children.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        'Um die Tabelle anzulegen, reicht schon das einfache Aufrufen des Konstruktors.
        Dim xdocst03Child As New XDOCST03View.XDOCST03Table(Me)
        Dim xdocst05Child As New XDOCST05View.XDOCST05Table(Me)
        Dim xdocst01Child As New XDOCST01View.XDOCST01Table(Me)
        Dim xdocst02Child As New XDOCST02View.XDOCST02Table(Me)
        Dim xdocst04Child As New XDOCST04View.XDOCST04Table(Me)
        ' These two child tables and the single-value lookups after them are nested in XDOCView.
        ' The XDOCST, FEGRUBER, STARTPARAMBER, _RELA_RELA and _PAIN_PAIN children come from their
        ' own views.
        Dim userdatzuidberChild As New XDOCView.USERDATZUIDBERTable(Me)
        Dim userdataenidberChild As New XDOCView.USERDATAENIDBERTable(Me)
        Dim stateChild As New STATETable(Me)
        Dim categoryChild As New CATEGORYTable(Me)
        Dim scopeChild As New SCOPETable(Me)
        Dim datasourceChild As New DATASOURCETable(Me)
        Dim fegruberChild As New FEGRUBERView.FEGRUBERTable(Me)
        Dim passagesChild As New PASSAGESTable(Me)
        Dim s564pkeyChild As New S564PKEYTable(Me)
        Dim doctypeChild As New DOCTYPETable(Me)
        Dim storageChild As New STORAGETable(Me)
        Dim lanChild As New LANTable(Me)
        Dim startparamberChild As New STARTPARAMBERView.STARTPARAMBERTable(Me)
        Dim originChild As New ORIGINTable(Me)
        Dim stateuserChild As New STATEUSERTable(Me)
        Dim patternpkeyChild As New PATTERNPKEYTable(Me)
        Dim landChild As New LANDTable(Me)
        Dim relaChild As New _RELA_RELAView._RELA_RELATable(Me)
        Dim painChild As New _PAIN_PAINView._PAIN_PAINTable(Me)
      End Sub

#End Region

#Region "CreateView"

      ''' <summary>
      ''' Ignores both parentRelation and parentRow and wraps this table in a new XDOCView, so every
      ''' call returns a fresh view whatever relation or parent row is passed in.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        Return New XDOCView(Me)
      End Function

#End Region

#Region "InitRow"

      'Unbedingt immer Ueberschreiben!
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Sets the primary key column to initialPrimaryKeyValue and returns the same row instance.
        ' NewRow passes every new row through here, so this is where a row gets its starting key
        ' before any caller sees it.
        result(PrimaryKeyColumn) = initialPrimaryKeyValue
        Return result
      End Function

#End Region

#Region "NewRow"

      ''' <summary>
      ''' Builds an XDOCRow bound to this table and runs it through InitRow before returning it. The
      ''' result is typed as ModelRowBase, so callers must cast it to XDOCRow to use the properties
      ''' below.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New XDOCRow(Me))
      End Function

#End Region

      ''' <summary>
      ''' Reports XDOCRow as the row type, which matches the class that NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(XDOCRow)
        End Get
      End Property

      ''' <summary>
      ''' Classifies the table as the basepo kind of PatConstants.enumTableKind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.basepo
        End Get
      End Property

#Region "Row"

      Partial Public Class XDOCRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The accessors below DirectCast _container to XDOCTable. Accepting only an XDOCTable here
        ''' keeps that cast consistent with the table the row is built for.
        ''' </summary>
        Public Sub New(ByVal table As XDOCTable)
          MyBase.New(table)
        End Sub

#Region "Spalten"

        ''' <summary>
        ''' Besides being a plain column, PKEY is the key that every child accessor in the Kinder
        ''' region passes to I_REFPKEY. Changing it changes which child rows those accessors return.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, XDOCTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, XDOCTable).PKEYColumn, value)
          End Set
        End Property

        Public Property BEZEICHNUNG As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, XDOCTable).BEZEICHNUNGColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, XDOCTable).BEZEICHNUNGColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Date columns go through Get(Of Date) and Set(Of Date), so how an empty database value
        ''' comes back depends on ModelRow's Get and not on this property.
        ''' </summary>
        Public Property [STATEDATE] As Date
          Get
            Return Me.Get(Of Date)(DirectCast(_container, XDOCTable).STATEDATEColumn)
          End Get
          Set(value As Date)
            Me.Set(Of Date)(DirectCast(_container, XDOCTable).STATEDATEColumn, value)
          End Set
        End Property

        Public Property DSDATE As Date
          Get
            Return Me.Get(Of Date)(DirectCast(_container, XDOCTable).DSDATEColumn)
          End Get
          Set(value As Date)
            Me.Set(Of Date)(DirectCast(_container, XDOCTable).DSDATEColumn, value)
          End Set
        End Property

        Public Property DSCOMMENT As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, XDOCTable).DSCOMMENTColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, XDOCTable).DSCOMMENTColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' PATTERN is stored as a Short, unlike most of the other columns, which are String or
        ''' Date.
        ''' </summary>
        Public Property [PATTERN] As Short
          Get
            Return Me.Get(Of Short)(DirectCast(_container, XDOCTable).PATTERNColumn)
          End Get
          Set(value As Short)
            Me.Set(Of Short)(DirectCast(_container, XDOCTable).PATTERNColumn, value)
          End Set
        End Property

        Public Property [CONTAINER] As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, XDOCTable).CONTAINERColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, XDOCTable).CONTAINERColumn, value)
          End Set
        End Property

        Public Property RESOURCENAME As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, XDOCTable).RESOURCENAMEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, XDOCTable).RESOURCENAMEColumn, value)
          End Set
        End Property

        Public Property ORIGINALFILENAME As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, XDOCTable).ORIGINALFILENAMEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, XDOCTable).ORIGINALFILENAMEColumn, value)
          End Set
        End Property

        Public Property [DOCDATE] As Date
          Get
            Return Me.Get(Of Date)(DirectCast(_container, XDOCTable).DOCDATEColumn)
          End Get
          Set(value As Date)
            Me.Set(Of Date)(DirectCast(_container, XDOCTable).DOCDATEColumn, value)
          End Set
        End Property

        Public Property FORMLETTER As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, XDOCTable).FORMLETTERColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, XDOCTable).FORMLETTERColumn, value)
          End Set
        End Property

        Public Property ALTID As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, XDOCTable).ALTIDColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, XDOCTable).ALTIDColumn, value)
          End Set
        End Property

        Public Property SPRSL As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, XDOCTable).SPRSLColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, XDOCTable).SPRSLColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' A Short kind value stored next to the SHOWFILENAMETEXT string. The two are separate
        ''' columns, and neither setter updates the other.
        ''' </summary>
        Public Property SHOWFILENAMETYPE As Short
          Get
            Return Me.Get(Of Short)(DirectCast(_container, XDOCTable).SHOWFILENAMETYPEColumn)
          End Get
          Set(value As Short)
            Me.Set(Of Short)(DirectCast(_container, XDOCTable).SHOWFILENAMETYPEColumn, value)
          End Set
        End Property

        Public Property SHOWFILENAMETEXT As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, XDOCTable).SHOWFILENAMETEXTColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, XDOCTable).SHOWFILENAMETEXTColumn, value)
          End Set
        End Property

#End Region

#Region "Kinder"

        ''' <summary>
        ''' This is the Default property, so row(i) on an XDOCRow means row.XDOCST03_Row(i). For
        ''' example, myRow(0) returns the XDOCST03 row at index 0 among those whose reference
        ''' matches myRow.PKEY. ensureRow is passed through to I_REFPKEY unchanged.
        ''' </summary>
        Default Public ReadOnly Property XDOCST03_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As XDOCST03View.XDOCST03Table.XDOCST03Row
          Get

            Return DirectCast(GetSafeChildTableProperties("XDOCST03"), XDOCST03View.XDOCST03Table).I_REFPKEY(PKEY, rowIndex, ensureRow)
          End Get
        End Property

        ''' <summary>
        ''' Returns all XDOCST03 rows that I_REFPKEY_List finds for this row's PKEY, as an
        ''' enumerable and not as an indexed lookup.
        ''' </summary>
        Public ReadOnly Property XDOCST03_Rows As IEnumerable(Of XDOCST03View.XDOCST03Table.XDOCST03Row)
          Get
            Return DirectCast(GetSafeChildTableProperties("XDOCST03"), XDOCST03View.XDOCST03Table).I_REFPKEY_List(PKEY)
          End Get
        End Property

        ''' <summary>
        ''' Same indexed lookup as XDOCST03_Row, against the XDOCST05 child. It is not Default, so
        ''' it must be called by name.
        ''' </summary>
        Public ReadOnly Property XDOCST05_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As XDOCST05View.XDOCST05Table.XDOCST05Row
          Get

            Return DirectCast(GetSafeChildTableProperties("XDOCST05"), XDOCST05View.XDOCST05Table).I_REFPKEY(PKEY, rowIndex, ensureRow)
          End Get
        End Property

        Public ReadOnly Property XDOCST05_Rows As IEnumerable(Of XDOCST05View.XDOCST05Table.XDOCST05Row)
          Get
            Return DirectCast(GetSafeChildTableProperties("XDOCST05"), XDOCST05View.XDOCST05Table).I_REFPKEY_List(PKEY)
          End Get
        End Property

        ''' <summary>
        ''' Indexed lookup into the XDOCST01 child by PKEY and position, with ensureRow passed
        ''' through.
        ''' </summary>
        Public ReadOnly Property XDOCST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As XDOCST01View.XDOCST01Table.XDOCST01Row
          Get

            Return DirectCast(GetSafeChildTableProperties("XDOCST01"), XDOCST01View.XDOCST01Table).I_REFPKEY(PKEY, rowIndex, ensureRow)
          End Get
        End Property

        Public ReadOnly Property XDOCST01_Rows As IEnumerable(Of XDOCST01View.XDOCST01Table.XDOCST01Row)
          Get
            Return DirectCast(GetSafeChildTableProperties("XDOCST01"), XDOCST01View.XDOCST01Table).I_REFPKEY_List(PKEY)
          End Get
        End Property

        ''' <summary>
        ''' Indexed lookup into the XDOCST02 child by PKEY and position, with ensureRow passed
        ''' through.
        ''' </summary>
        Public ReadOnly Property XDOCST02_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As XDOCST02View.XDOCST02Table.XDOCST02Row
          Get

            Return DirectCast(GetSafeChildTableProperties("XDOCST02"), XDOCST02View.XDOCST02Table).I_REFPKEY(PKEY, rowIndex, ensureRow)
          End Get
        End Property

        Public ReadOnly Property XDOCST02_Rows As IEnumerable(Of XDOCST02View.XDOCST02Table.XDOCST02Row)
          Get
            Return DirectCast(GetSafeChildTableProperties("XDOCST02"), XDOCST02View.XDOCST02Table).I_REFPKEY_List(PKEY)
          End Get
        End Property

        ''' <summary>
        ''' Indexed lookup into the XDOCST04 child by PKEY and position, with ensureRow passed
        ''' through.
        ''' </summary>
        Public ReadOnly Property XDOCST04_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As XDOCST04View.XDOCST04Table.XDOCST04Row
          Get

            Return DirectCast(GetSafeChildTableProperties("XDOCST04"), XDOCST04View.XDOCST04Table).I_REFPKEY(PKEY, rowIndex, ensureRow)
          End Get
        End Property

        Public ReadOnly Property XDOCST04_Rows As IEnumerable(Of XDOCST04View.XDOCST04Table.XDOCST04Row)
          Get
            Return DirectCast(GetSafeChildTableProperties("XDOCST04"), XDOCST04View.XDOCST04Table).I_REFPKEY_List(PKEY)
          End Get
        End Property

        ''' <summary>
        ''' Unlike the XDOCST accessors, this takes no index. I_REFPKEY is called with PKEY alone
        ''' and yields the single USERDATZUIDBER row for this record, which Author and Author_DESC
        ''' both read.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row As XDOCView.USERDATZUIDBERTable.USERDATZUIDBERRow
          Get

            Return DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), XDOCView.USERDATZUIDBERTable).I_REFPKEY(PKEY)
          End Get
        End Property

        ''' <summary>
        ''' The getter returns the stored database value (VALUEDB). The setter writes only when
        ''' CommonFunctions.Compare.String reports a difference, and then it sets VALUEDB and VALUE
        ''' to the same string. For example, setting "x" when VALUEDB is already "x" leaves VALUE
        ''' untouched, so any display text held there is kept.
        ''' </summary>
        Public Property Author() As String
          Get
            Return USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With USERDATZUIDBER_Row
              ' This check skips the write for an unchanged value, so the row is not touched and
              ' VALUE is not overwritten by the raw value.
              If CommonFunctions.Compare.[String](.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE, the display side of the lookup. Right after Author is changed it equals
        ''' the raw value that was just set.
        ''' </summary>
        Public ReadOnly Property Author_DESC() As String
          Get
            Return USERDATZUIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Single-row lookup into USERDATAENIDBER by PKEY, which backs LastModifiedBy and
        ''' LastModifiedBy_DESC.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row As XDOCView.USERDATAENIDBERTable.USERDATAENIDBERRow
          Get

            Return DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), XDOCView.USERDATAENIDBERTable).I_REFPKEY(PKEY)
          End Get
        End Property

        ''' <summary>
        ''' Follows the same pattern as Author: VALUEDB is read, and on a real change both VALUEDB
        ''' and VALUE are written.
        ''' </summary>
        Public Property LastModifiedBy() As String
          Get
            Return USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With USERDATAENIDBER_Row
              If CommonFunctions.Compare.[String](.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Display side of LastModifiedBy, read from VALUE of the same child row.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC() As String
          Get
            Return USERDATAENIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Single-row lookup into the STATE child by PKEY. Each access calls
        ''' GetSafeChildTableProperties again, so the STATE and STATE_DESC getters each repeat the
        ''' lookup.
        ''' </summary>
        Public ReadOnly Property STATE_Row As XDOCView.STATETable.STATERow
          Get

            Return DirectCast(GetSafeChildTableProperties("STATE"), XDOCView.STATETable).I_REFPKEY(PKEY)
          End Get
        End Property

        ''' <summary>
        ''' VALUEDB holds the stored state value. An unchanged assignment, as judged by
        ''' Compare.String, writes nothing.
        ''' </summary>
        Public Property [STATE]() As String
          Get
            Return STATE_Row.VALUEDB
          End Get
          Set(value As String)
            With STATE_Row
              If CommonFunctions.Compare.[String](.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property [STATE_DESC]() As String
          Get
            Return STATE_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Single-row lookup into the CATEGORY child by PKEY.
        ''' </summary>
        Public ReadOnly Property CATEGORY_Row As XDOCView.CATEGORYTable.CATEGORYRow
          Get

            Return DirectCast(GetSafeChildTableProperties("CATEGORY"), XDOCView.CATEGORYTable).I_REFPKEY(PKEY)
          End Get
        End Property

        ''' <summary>
        ''' Same change-only update of VALUEDB and VALUE as the other lookup properties.
        ''' </summary>
        Public Property CATEGORY() As String
          Get
            Return CATEGORY_Row.VALUEDB
          End Get
          Set(value As String)
            With CATEGORY_Row
              If CommonFunctions.Compare.[String](.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property CATEGORY_DESC() As String
          Get
            Return CATEGORY_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Single-row lookup into the SCOPE child by PKEY.
        ''' </summary>
        Public ReadOnly Property SCOPE_Row As XDOCView.SCOPETable.SCOPERow
          Get

            Return DirectCast(GetSafeChildTableProperties("SCOPE"), XDOCView.SCOPETable).I_REFPKEY(PKEY)
          End Get
        End Property

        ''' <summary>
        ''' Same change-only update of VALUEDB and VALUE as the other lookup properties.
        ''' </summary>
        Public Property [SCOPE]() As String
          Get
            Return SCOPE_Row.VALUEDB
          End Get
          Set(value As String)
            With SCOPE_Row
              If CommonFunctions.Compare.[String](.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property [SCOPE_DESC]() As String
          Get
            Return SCOPE_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Single-row lookup into the DATASOURCE child by PKEY. Its row also carries VALUE1 to
        ''' VALUE5, which the DATASOURCE setter resets.
        ''' </summary>
        Public ReadOnly Property DATASOURCE_Row As XDOCView.DATASOURCETable.DATASOURCERow
          Get

            Return DirectCast(GetSafeChildTableProperties("DATASOURCE"), XDOCView.DATASOURCETable).I_REFPKEY(PKEY)
          End Get
        End Property

        ''' <summary>
        ''' Differs from the other lookup setters. On a real change it also clears VALUE1 to VALUE5.
        ''' For example, switching from "A" to "B" sets VALUEDB and VALUE to "B" and sets the five
        ''' extra values to Nothing, while assigning "A" again keeps them all.
        ''' </summary>
        Public Property [DATASOURCE]() As String
          Get
            Return DATASOURCE_Row.VALUEDB
          End Get
          Set(value As String)
            With DATASOURCE_Row
              If CommonFunctions.Compare.[String](.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
                ' These resets run only inside the change branch, so the extra values set for the
                ' previous data source do not stay attached to the new one.
                .VALUE1 = Nothing
                .VALUE2 = Nothing
                .VALUE3 = Nothing
                .VALUE4 = Nothing
                .VALUE5 = Nothing
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property DATASOURCE_DESC() As String
          Get
            Return DATASOURCE_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Indexed lookup into the FEGRUBER child by PKEY and position. It is not Default, so
        ''' row(i) still resolves to XDOCST03_Row.
        ''' </summary>
        Public ReadOnly Property FEGRUBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As FEGRUBERView.FEGRUBERTable.FEGRUBERRow
          Get

            Return DirectCast(GetSafeChildTableProperties("FEGRUBER"), FEGRUBERView.FEGRUBERTable).I_REFPKEY(PKEY, rowIndex, ensureRow)
          End Get
        End Property

        ''' <summary>
        ''' Enumerates every FEGRUBER row that I_REFPKEY_List returns for this row's PKEY.
        ''' </summary>
        Public ReadOnly Property FEGRUBER_Rows As IEnumerable(Of FEGRUBERView.FEGRUBERTable.FEGRUBERRow)
          Get
            Return DirectCast(GetSafeChildTableProperties("FEGRUBER"), FEGRUBERView.FEGRUBERTable).I_REFPKEY_List(PKEY)
          End Get
        End Property

#End Region

      End Class 'XDOCRow

#End Region

    End Class 'XDOCTable

#End Region

  End Class 'XDOCView

End Namespace
