' Defines a typed table and row model for the WÄHRBEZ child table and a typed row view for
' SKTOView, both built on the ObroFen.Data model classes. WÄHRBEZTable creates eight ModelColumn
' objects and registers them in its Columns collection. It hands out WÄHRBEZRow instances through
' NewRow, which writes each new row's identifier into the primary key column. Each WÄHRBEZRow
' property reads or writes one of those column objects by casting the row's container back to
' WÄHRBEZTable, so rows rely on a fully constructed table. SKTORowView follows the same pattern
' against columns held by SKTOView, adds DisplayName captions, and casts each column to its typed
' ModelColumn before every Get or Set.
Option Explicit On

Imports System
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Filters
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.SyncData
Imports PatConstants
Imports PatConstants.Helper
Namespace BaseTypes.P6.SKTO
  Partial Public Class SKTOView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class WÄHRBEZTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Parameterless constructor used by Clone. It builds the same eight columns as the public
      ''' constructor but passes no parent table to the base, so any change to the column list has
      ''' to be made identically in both constructors.
      ''' </summary>
      Protected Sub New()
        MyBase.New("WÄHRBEZ")
        ' Only PKEY is flagged IsPKey. The second constructor argument is Nothing for every String
        ' column and 0 for the Integer IDX column.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        ' The column fields must be assigned before AddColumns runs, because AddColumns registers
        ' the field values and running it first would add Nothing entries. InitClass then runs
        ' with the full column set already in Columns.
        Me.AddColumns()
        Me.InitClass()
      End Sub
      ''' <summary>
      ''' Public constructor for a WÄHRBEZ table attached to an SKTOTable parent. The table name
      ''' string passed to the base is the same as in the parameterless constructor.
      ''' </summary>
      Public Sub New(ByVal parentTable As SKTOTable)
        MyBase.New("WÄHRBEZ", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        Me.AddColumns()
        Me.InitClass()
      End Sub
      ''' <summary>
      ''' The clone is built through the parameterless constructor, so it gets its own eight column
      ''' objects and no parentTable argument. InitClone receives that fresh instance, and its
      ''' result is returned as the clone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New WÄHRBEZTable)
      End Function

      ''' <summary>
      ''' The registration order here fixes the order of the Columns collection: PKEY, REFPKEY, IDX,
      ''' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB. A column assigned in the
      ''' constructors but not added here would still be reachable through its field, yet it would
      ''' be absent from Columns.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(IDXColumn)
        Me.Columns.Add(VALUEColumn)
        Me.Columns.Add(VALUEFICColumn)
        Me.Columns.Add(VALUEQMODEColumn)
        Me.Columns.Add(VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Seeds each new row's key by setting the value in the base's PrimaryKeyColumn to the row's
      ''' own RowIdentifier. As a result, a row returned by NewRow already carries a key before any
      ''' caller sets PKEY. The same row object that came in is returned, not a copy.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      ''' <summary>
      ''' Creates a row bound to this table and passes it through InitRow. A WÄHRBEZRow constructed
      ''' directly with New skips that key seeding.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New WÄHRBEZRow(Me))
      End Function
      ''' <summary>
      ''' Must name the same class that NewRow instantiates, WÄHRBEZRow, so that code inspecting
      ''' RowType and code receiving rows agree.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(WÄHRBEZRow)
        End Get
      End Property
      ''' <summary>
      ''' Reports this table to the base model as enumTableKind.Standard.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Standard
        End Get
      End Property

      Partial Public Class WÄHRBEZRow
        Inherits ObroFen.Data.ModelRow
        ''' <summary>
        ''' Takes the owning table. Every property below casts the row's _container to WÄHRBEZTable,
        ''' so the row only works with that table type; any other container makes CType throw
        ''' InvalidCastException.
        ''' </summary>
        Public Sub New(ByVal table As WÄHRBEZTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            ' PKEY is the only column created with IsPKey set to True. If it is also the base's
            ' PrimaryKeyColumn, this returns the RowIdentifier that InitRow wrote, until a caller
            ' assigns a different value.
            Return Me.Get(CType(Me._container, WÄHRBEZTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            ' The setter goes through the same cast as the getter, so with a wrong container it
            ' throws before any value is stored.
            Me.Set(CType(Me._container, WÄHRBEZTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return Me.Get(CType(Me._container, WÄHRBEZTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, WÄHRBEZTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' IDX is the only Integer column in this table. Its ModelColumn was built with 0 as the
        ''' second argument, where the String columns get Nothing.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(CType(Me._container, WÄHRBEZTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(CType(Me._container, WÄHRBEZTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return Me.Get(CType(Me._container, WÄHRBEZTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, WÄHRBEZTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return Me.Get(CType(Me._container, WÄHRBEZTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, WÄHRBEZTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return Me.Get(CType(Me._container, WÄHRBEZTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, WÄHRBEZTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(CType(Me._container, WÄHRBEZTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, WÄHRBEZTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUEDB is the last registered column. Like the others, it looks up its column through
        ''' the owning table instance on each call, so a row always uses the column objects of the
        ''' table it belongs to.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(CType(Me._container, WÄHRBEZTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, WÄHRBEZTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    '''<summary>
    '''RowView for View: SKTO
    '''</summary>
    Partial Public Class SKTORowView
      Inherits ModelRowView

      ''' <summary>
      ''' Every SKTORowView property follows one pattern: DirectCast the view's _container to
      ''' SKTOView, take the named column, CType it to ModelColumn(Of T) for the property's type,
      ''' then call Get or Set. DirectCast requires _container to really be an SKTOView. The CType
      ''' selects the typed overload and throws InvalidCastException if the column object is a
      ''' different generic type. Each caption drops the SKTO_ prefix, so BANKNAM is what readers of
      ''' System.ComponentModel attributes show for SKTO_BANKNAM.
      ''' </summary>
      <DisplayName("BANKNAM")> _
      Public Property SKTO_BANKNAM() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_BANKNAMColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          ' The setter repeats the same two casts, so a type mismatch surfaces on write as well as
          ' on read, before Set is ever called.
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_BANKNAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' The property type is the value type DateTime, so a Nothing reaching it through Visual
      ''' Basic conversion becomes the default DateTime value rather than a null.
      ''' </summary>
      <DisplayName("BEBUBIS")> _
      Public Property SKTO_BEBUBIS() As DateTime
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_BEBUBISColumn, ModelColumn(Of DateTime)))
        End Get
        Set(ByVal value As DateTime)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_BEBUBISColumn, ModelColumn(Of DateTime)), value)
        End Set
      End Property

      ''' <summary>
      ''' BEMDAT is typed Integer, not DateTime. The cast to ModelColumn(Of Integer) must match the
      ''' type the SKTOView column was created with, so changing one side without the other fails at
      ''' the CType.
      ''' </summary>
      <DisplayName("BEMDAT")> _
      Public Property SKTO_BEMDAT() As Integer
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_BEMDATColumn, ModelColumn(Of Integer)))
        End Get
        Set(ByVal value As Integer)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_BEMDATColumn, ModelColumn(Of Integer)), value)
        End Set
      End Property

      <DisplayName("BEMERKUNG")> _
      Public Property SKTO_BEMERKUNG() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_BEMERKUNGColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_BEMERKUNGColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("BERSTA")> _
      Public Property SKTO_BERSTA() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_BERSTAColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_BERSTAColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("BESTDAT")> _
      Public Property SKTO_BESTDAT() As Integer
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_BESTDATColumn, ModelColumn(Of Integer)))
        End Get
        Set(ByVal value As Integer)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_BESTDATColumn, ModelColumn(Of Integer)), value)
        End Set
      End Property

      <DisplayName("BEZEICHNUNG")> _
      Public Property SKTO_BEZEICHNUNG() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_BEZEICHNUNGColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_BEZEICHNUNGColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("BLZ")> _
      Public Property SKTO_BLZ() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_BLZColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_BLZColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("BWADAT")> _
      Public Property SKTO_BWADAT() As Integer
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_BWADATColumn, ModelColumn(Of Integer)))
        End Get
        Set(ByVal value As Integer)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_BWADATColumn, ModelColumn(Of Integer)), value)
        End Set
      End Property

      <DisplayName("DATEVAUTOMATIK")> _
      Public Property SKTO_DATEVAUTOMATIK() As Integer
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_DATEVAUTOMATIKColumn, ModelColumn(Of Integer)))
        End Get
        Set(ByVal value As Integer)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_DATEVAUTOMATIKColumn, ModelColumn(Of Integer)), value)
        End Set
      End Property

      ''' <summary>
      ''' DATUMÄN1 through DATUMÄN3 are three separate DateTime properties, and USERÄN1 through
      ''' USERÄN3 further down are three String properties. Each one is read and written on its own,
      ''' and nothing here keeps any of them in step with another.
      ''' </summary>
      <DisplayName("DATUMÄN1")> _
      Public Property SKTO_DATUMÄN1() As DateTime
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_DATUMÄN1Column, ModelColumn(Of DateTime)))
        End Get
        Set(ByVal value As DateTime)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_DATUMÄN1Column, ModelColumn(Of DateTime)), value)
        End Set
      End Property

      <DisplayName("DATUMÄN2")> _
      Public Property SKTO_DATUMÄN2() As DateTime
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_DATUMÄN2Column, ModelColumn(Of DateTime)))
        End Get
        Set(ByVal value As DateTime)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_DATUMÄN2Column, ModelColumn(Of DateTime)), value)
        End Set
      End Property

      <DisplayName("DATUMÄN3")> _
      Public Property SKTO_DATUMÄN3() As DateTime
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_DATUMÄN3Column, ModelColumn(Of DateTime)))
        End Get
        Set(ByVal value As DateTime)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_DATUMÄN3Column, ModelColumn(Of DateTime)), value)
        End Set
      End Property

      ''' <summary>
      ''' DATUMZU and USERZU are likewise independent: one DateTime and one String property, each
      ''' with its own column cast.
      ''' </summary>
      <DisplayName("DATUMZU")> _
      Public Property SKTO_DATUMZU() As DateTime
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_DATUMZUColumn, ModelColumn(Of DateTime)))
        End Get
        Set(ByVal value As DateTime)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_DATUMZUColumn, ModelColumn(Of DateTime)), value)
        End Set
      End Property

      <DisplayName("GELDDAT")> _
      Public Property SKTO_GELDDAT() As Integer
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_GELDDATColumn, ModelColumn(Of Integer)))
        End Get
        Set(ByVal value As Integer)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_GELDDATColumn, ModelColumn(Of Integer)), value)
        End Set
      End Property

      <DisplayName("IBAN")> _
      Public Property SKTO_IBAN() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_IBANColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_IBANColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("KREDIT")> _
      Public Property SKTO_KREDIT() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_KREDITColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_KREDITColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("KSTDAT")> _
      Public Property SKTO_KSTDAT() As Integer
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_KSTDATColumn, ModelColumn(Of Integer)))
        End Get
        Set(ByVal value As Integer)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_KSTDATColumn, ModelColumn(Of Integer)), value)
        End Set
      End Property

      <DisplayName("KSTOBL")> _
      Public Property SKTO_KSTOBL() As Integer
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_KSTOBLColumn, ModelColumn(Of Integer)))
        End Get
        Set(ByVal value As Integer)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_KSTOBLColumn, ModelColumn(Of Integer)), value)
        End Set
      End Property

      <DisplayName("KTOBA")> _
      Public Property SKTO_KTOBA() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_KTOBAColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_KTOBAColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("KTOBLJAHRESW")> _
      Public Property SKTO_KTOBLJAHRESW() As Integer
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_KTOBLJAHRESWColumn, ModelColumn(Of Integer)))
        End Get
        Set(ByVal value As Integer)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_KTOBLJAHRESWColumn, ModelColumn(Of Integer)), value)
        End Set
      End Property

      <DisplayName("PABUDAT")> _
      Public Property SKTO_PABUDAT() As Integer
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_PABUDATColumn, ModelColumn(Of Integer)))
        End Get
        Set(ByVal value As Integer)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_PABUDATColumn, ModelColumn(Of Integer)), value)
        End Set
      End Property

      ''' <summary>
      ''' PABUMANPZ is the only Decimal property in this view, so it is the only accessor that casts
      ''' to ModelColumn(Of Decimal).
      ''' </summary>
      <DisplayName("PABUMANPZ")> _
      Public Property SKTO_PABUMANPZ() As Decimal
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_PABUMANPZColumn, ModelColumn(Of Decimal)))
        End Get
        Set(ByVal value As Decimal)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_PABUMANPZColumn, ModelColumn(Of Decimal)), value)
        End Set
      End Property

      <DisplayName("PERSOBL")> _
      Public Property SKTO_PERSOBL() As Integer
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_PERSOBLColumn, ModelColumn(Of Integer)))
        End Get
        Set(ByVal value As Integer)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_PERSOBLColumn, ModelColumn(Of Integer)), value)
        End Set
      End Property

      ''' <summary>
      ''' SKTO_PKEY is an ordinary read-write property here. Unlike the key in WÄHRBEZTable, nothing
      ''' in SKTORowView seeds it from a row identifier.
      ''' </summary>
      <DisplayName("PKEY")> _
      Public Property SKTO_PKEY() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_PKEYColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_PKEYColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("STATUS")> _
      Public Property SKTO_STATUS() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_STATUSColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_STATUSColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("SWIFT")> _
      Public Property SKTO_SWIFT() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_SWIFTColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_SWIFTColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("USERÄN1")> _
      Public Property SKTO_USERÄN1() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_USERÄN1Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_USERÄN1Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("USERÄN2")> _
      Public Property SKTO_USERÄN2() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_USERÄN2Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_USERÄN2Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("USERÄN3")> _
      Public Property SKTO_USERÄN3() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_USERÄN3Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_USERÄN3Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("USERZU")> _
      Public Property SKTO_USERZU() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_USERZUColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_USERZUColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("USTVAZUO")> _
      Public Property SKTO_USTVAZUO() As Integer
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_USTVAZUOColumn, ModelColumn(Of Integer)))
        End Get
        Set(ByVal value As Integer)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_USTVAZUOColumn, ModelColumn(Of Integer)), value)
        End Set
      End Property

      <DisplayName("UZOBL")> _
      Public Property SKTO_UZOBL() As Integer
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).SKTO_UZOBLColumn, ModelColumn(Of Integer)))
        End Get
        Set(ByVal value As Integer)
          Me.Set(CType(DirectCast(Me._container, SKTOView).SKTO_UZOBLColumn, ModelColumn(Of Integer)), value)
        End Set
      End Property

      ''' <summary>
      ''' From here on, the properties come in three groups, ASLHAB, ASLSOL and ASLSUS. Their
      ''' suffixes VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE match the WÄHRBEZ
      ''' column names. The captions do not follow the property names: ASLHAB_VALUE is shown as
      ''' ASLHAB_DESC, while ASLHAB_VALUEDB takes the bare caption ASLHAB.
      ''' </summary>
      <DisplayName("ASLHAB_DESC")> _
      Public Property ASLHAB_VALUE() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).ASLHAB_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).ASLHAB_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Code that finds properties by DisplayName must use ASLHAB for this property and
      ''' ASLHAB_DESC for ASLHAB_VALUE, even though the property names themselves are unchanged.
      ''' </summary>
      <DisplayName("ASLHAB")> _
      Public Property ASLHAB_VALUEDB() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).ASLHAB_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).ASLHAB_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' The FIC, INFOCONDPARAM and QMODE members use their own property name as caption. Only
      ''' VALUE and VALUEDB are renamed in each group.
      ''' </summary>
      <DisplayName("ASLHAB_VALUEFIC")> _
      Public Property ASLHAB_VALUEFIC() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).ASLHAB_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).ASLHAB_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("ASLHAB_VALUEINFOCONDPARAM")> _
      Public Property ASLHAB_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).ASLHAB_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).ASLHAB_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("ASLHAB_VALUEQMODE")> _
      Public Property ASLHAB_VALUEQMODE() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).ASLHAB_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).ASLHAB_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' ASLSOL repeats the ASLHAB caption layout: VALUE is captioned ASLSOL_DESC and VALUEDB is
      ''' captioned ASLSOL.
      ''' </summary>
      <DisplayName("ASLSOL_DESC")> _
      Public Property ASLSOL_VALUE() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).ASLSOL_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).ASLSOL_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("ASLSOL")> _
      Public Property ASLSOL_VALUEDB() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).ASLSOL_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).ASLSOL_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("ASLSOL_VALUEFIC")> _
      Public Property ASLSOL_VALUEFIC() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).ASLSOL_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).ASLSOL_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("ASLSOL_VALUEINFOCONDPARAM")> _
      Public Property ASLSOL_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).ASLSOL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).ASLSOL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("ASLSOL_VALUEQMODE")> _
      Public Property ASLSOL_VALUEQMODE() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).ASLSOL_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).ASLSOL_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' ASLSUS uses the same caption rule: VALUE is shown as ASLSUS_DESC and VALUEDB as ASLSUS.
      ''' </summary>
      <DisplayName("ASLSUS_DESC")> _
      Public Property ASLSUS_VALUE() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).ASLSUS_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).ASLSUS_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("ASLSUS")> _
      Public Property ASLSUS_VALUEDB() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).ASLSUS_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).ASLSUS_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("ASLSUS_VALUEFIC")> _
      Public Property ASLSUS_VALUEFIC() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).ASLSUS_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(DirectCast(Me._container, SKTOView).ASLSUS_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("ASLSUS_VALUEINFOCONDPARAM")> _
      Public Property ASLSUS_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(DirectCast(Me._container, SKTOView).ASLSUS_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          ' Every setter passes the value straight to Set with no checks of its own. Handling of
          ' empty strings, Nothing and value ranges for these columns is therefore left to
          ' ModelRowView.Set and the column objects.
          Me.Set(CType(DirectCast(Me._container, SKTOView).ASLSUS_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

    End Class

  End Class
End Namespace
