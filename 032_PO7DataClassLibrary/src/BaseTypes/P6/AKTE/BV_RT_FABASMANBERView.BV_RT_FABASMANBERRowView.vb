' Gives typed access to the rows of a model view and to two child tables that belong to it, built
' on the ObroFen.Data model framework. Each table registers its columns in a fixed order and
' creates its own typed row class through NewRow. InitRow then writes the row's RowIdentifier into
' the primary key column. The typed row and row view properties hold no state of their own: each
' accessor casts the inherited _container to the owning table or view, takes the matching typed
' column from it, and delegates to the base Get or Set. Clone passes a fresh instance of the same
' table to InitClone, so a copy keeps its concrete type.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.AKTE

  Partial Public Class BV_RT_FABASMANBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Table RT_ZHLUEBERBER
    ''' </summary>
    Partial Public Class RT_ZHLUEBERBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Attaches the table to a BV_RT_FABASMANBERTable parent under the fixed name RT_ZHLUEBERBER;
      ''' the name passed to the base is how the framework identifies this table.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_RT_FABASMANBERTable)
        MyBase.New("RT_ZHLUEBERBER", parentTable)
        ' Columns are registered before InitClass runs, so whatever InitClass does already sees
        ' the complete column set; swapping these two calls would hand it an empty Columns
        ' collection.
        AddColumns()
        InitClass()
      End Sub


      ''' <summary>
      ''' Clone does not copy column definitions by hand: it builds a new instance of this same
      ''' table type and lets the base InitClone fill it, so the result is typed as
      ''' RT_ZHLUEBERBERTable rather than a plain ModelTable.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New RT_ZHLUEBERBERTable)
      End Function

      ''' <summary>
      ''' The order of the Add calls fixes column positions: PKEY first, then REFPKEY, IDX, and the
      ''' five VALUE columns. Code that addresses columns by index depends on this order staying the
      ''' same.
      ''' </summary>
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

      ''' <summary>
      ''' Runs on every row produced by NewRow before it is returned, so no freshly created row
      ''' leaves this table without a key value.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Copies the row's own RowIdentifier into whichever column the base reports as
        ' PrimaryKeyColumn, so each new row's key equals its identifier from the start.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Returns the base type ModelRowBase, but the object is always an RT_ZHLUEBERBERRow, so
      ''' callers may cast it back to use the typed properties.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New RT_ZHLUEBERBERRow(Me))
      End Function

      ''' <summary>
      ''' Reports the same row class that NewRow instantiates; the two must change together, or code
      ''' that relies on RowType would disagree with the rows actually created.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(RT_ZHLUEBERBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Classifies this child table as a DomainClass table for the framework, using the shared
      ''' enumTableKind constant from PatConstants.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return Global.PatConstants.enumTableKind.DomainClass
        End Get
      End Property

      ''' <summary>
      ''' Typed row for RT_ZHLUEBERBER. Every property reads or writes through the base Get and Set,
      ''' keyed by a column taken from the owning table, so values live in the table's storage
      ''' rather than in fields of the row.
      ''' </summary>
      Public Class RT_ZHLUEBERBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The table passed here becomes the row's _container, which every property below casts
        ''' back to RT_ZHLUEBERBERTable.
        ''' </summary>
        Public Sub New(ByVal table As RT_ZHLUEBERBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            ' The outer CType turns _container into RT_ZHLUEBERBERTable; if the row's container is
            ' of another type, the language raises InvalidCastException here. The inner CType
            ' hands Get a column typed as ModelColumn(Of String), so the value comes back as a
            ' String.
            Return Me.[Get](CType(CType(_container, RT_ZHLUEBERBERTable).PKEYColumn, ModelColumn(Of String)))
          End Get
          Set(ByVal value As String)
            ' Writes through the same column object the getter reads, so a value set here is what
            ' the getter returns afterwards.
            Me.[Set](CType(CType(_container, RT_ZHLUEBERBERTable).PKEYColumn, ModelColumn(Of String)), value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.[Get](CType(CType(_container, RT_ZHLUEBERBERTable).REFPKEYColumn, ModelColumn(Of String)))
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(CType(_container, RT_ZHLUEBERBERTable).REFPKEYColumn, ModelColumn(Of String)), value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is the only Integer property in this row; every other one is a String.
        ''' </summary>
        Public Property IDX As Integer
          Get
            ' Uses ModelColumn(Of Integer), so the base Get returns an Integer and not an Object
            ' that would need conversion.
            Return Me.[Get](CType(CType(_container, RT_ZHLUEBERBERTable).IDXColumn, ModelColumn(Of Integer)))
          End Get
          Set(ByVal value As Integer)
            Me.[Set](CType(CType(_container, RT_ZHLUEBERBERTable).IDXColumn, ModelColumn(Of Integer)), value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.[Get](CType(CType(_container, RT_ZHLUEBERBERTable).VALUEColumn, ModelColumn(Of String)))
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(CType(_container, RT_ZHLUEBERBERTable).VALUEColumn, ModelColumn(Of String)), value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.[Get](CType(CType(_container, RT_ZHLUEBERBERTable).VALUEFICColumn, ModelColumn(Of String)))
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(CType(_container, RT_ZHLUEBERBERTable).VALUEFICColumn, ModelColumn(Of String)), value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.[Get](CType(CType(_container, RT_ZHLUEBERBERTable).VALUEQMODEColumn, ModelColumn(Of String)))
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(CType(_container, RT_ZHLUEBERBERTable).VALUEQMODEColumn, ModelColumn(Of String)), value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.[Get](CType(CType(_container, RT_ZHLUEBERBERTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(CType(_container, RT_ZHLUEBERBERTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.[Get](CType(CType(_container, RT_ZHLUEBERBERTable).VALUEDBColumn, ModelColumn(Of String)))
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(CType(_container, RT_ZHLUEBERBERTable).VALUEDBColumn, ModelColumn(Of String)), value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Table RT_ZHLUEBERIDBER
    ''' </summary>
    Public Class RT_ZHLUEBERIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Protected parameterless constructor with no parent table; within this class, only Clone
      ''' calls it, to create the empty copy that InitClone fills.
      ''' </summary>
      Protected Sub New()
        ' Same table name as the public constructor but no parent, so a clone starts out detached
        ' from any BV_RT_FABASMANBERTable.
        MyBase.New("RT_ZHLUEBERIDBER")
        ' VB runs the column field initializers right after MyBase.New returns, so the column
        ' objects already exist when AddColumns adds them.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Public constructor used when the table is built under a BV_RT_FABASMANBERTable parent. It
      ''' repeats the AddColumns-then-InitClass order of the parameterless constructor, so both
      ''' paths produce the same column layout.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_RT_FABASMANBERTable)
        MyBase.New("RT_ZHLUEBERIDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The object initializer sets IsPKey to True on the column before it is stored in the field,
      ''' so the flag is already in place when AddColumns registers the column.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' The row views and rows expose REFPKEY only as a string value; nothing in this table checks
      ''' it against another table's PKEY.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      ''' <summary>
      ''' Passes 0 where every String column passes Nothing, because this column holds an Integer.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      ''' <summary>
      ''' VALUEDB is the last column declared, and AddColumns adds it last too, so declaration order
      ''' and column order match.
      ''' </summary>
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Uses the protected parameterless constructor, so the copy comes back without a parent
      ''' table; InitClone then completes it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New RT_ZHLUEBERIDBERTable)
      End Function

      ''' <summary>
      ''' Registers all eight column fields declared above, in declaration order.
      ''' </summary>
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

      ''' <summary>
      ''' Same rule as the sibling table: each new row's PrimaryKeyColumn value is set to its
      ''' RowIdentifier.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Wraps a new RT_ZHLUEBERIDBERRow in InitRow, so the row is keyed before the caller sees it.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New RT_ZHLUEBERIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          ' Must name the same class that NewRow constructs.
          Return GetType(RT_ZHLUEBERIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          ' Also reported as a DomainClass table, the same as RT_ZHLUEBERBERTable.
          Return Global.PatConstants.enumTableKind.DomainClass
        End Get
      End Property

      ''' <summary>
      ''' Typed row for RT_ZHLUEBERIDBER. It has the same property set as RT_ZHLUEBERBERRow, but it
      ''' casts its container to RT_ZHLUEBERIDBERTable, so a row of one table cannot be read through
      ''' the other's row class.
      ''' </summary>
      Public Class RT_ZHLUEBERIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As RT_ZHLUEBERIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            ' The field PKEYColumn is already declared as ModelColumn(Of String), so the inner
            ' CType here is an identity conversion; only the cast of _container can fail.
            Return Me.[Get](CType(CType(_container, RT_ZHLUEBERIDBERTable).PKEYColumn, ModelColumn(Of String)))
          End Get
          Set(ByVal value As String)
            ' Assigning PKEY overwrites the key that InitRow derived from RowIdentifier, so the
            ' key and the identifier no longer match afterwards.
            Me.[Set](CType(CType(_container, RT_ZHLUEBERIDBERTable).PKEYColumn, ModelColumn(Of String)), value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.[Get](CType(CType(_container, RT_ZHLUEBERIDBERTable).REFPKEYColumn, ModelColumn(Of String)))
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(CType(_container, RT_ZHLUEBERIDBERTable).REFPKEYColumn, ModelColumn(Of String)), value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            ' Reads through IDXColumn, which was constructed with 0 where the string columns were
            ' constructed with Nothing.
            Return Me.[Get](CType(CType(_container, RT_ZHLUEBERIDBERTable).IDXColumn, ModelColumn(Of Integer)))
          End Get
          Set(ByVal value As Integer)
            Me.[Set](CType(CType(_container, RT_ZHLUEBERIDBERTable).IDXColumn, ModelColumn(Of Integer)), value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.[Get](CType(CType(_container, RT_ZHLUEBERIDBERTable).VALUEColumn, ModelColumn(Of String)))
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(CType(_container, RT_ZHLUEBERIDBERTable).VALUEColumn, ModelColumn(Of String)), value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.[Get](CType(CType(_container, RT_ZHLUEBERIDBERTable).VALUEFICColumn, ModelColumn(Of String)))
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(CType(_container, RT_ZHLUEBERIDBERTable).VALUEFICColumn, ModelColumn(Of String)), value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.[Get](CType(CType(_container, RT_ZHLUEBERIDBERTable).VALUEQMODEColumn, ModelColumn(Of String)))
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(CType(_container, RT_ZHLUEBERIDBERTable).VALUEQMODEColumn, ModelColumn(Of String)), value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.[Get](CType(CType(_container, RT_ZHLUEBERIDBERTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(CType(_container, RT_ZHLUEBERIDBERTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            ' Last of the eight typed accessors; each one pairs with exactly one column that
            ' AddColumns registered.
            Return Me.[Get](CType(CType(_container, RT_ZHLUEBERIDBERTable).VALUEDBColumn, ModelColumn(Of String)))
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(CType(_container, RT_ZHLUEBERIDBERTable).VALUEDBColumn, ModelColumn(Of String)), value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' RowView for BV_RT_FABASMANBER
    ''' </summary>
    Partial Public Class BV_RT_FABASMANBERRowView
      Inherits ModelRowView

      ''' <summary>
      ''' DisplayNameAttribute supplies the label that System.ComponentModel consumers, such as
      ''' bound grids, show in place of the property name. Here the label is the short form ID.
      ''' </summary>
      <System.ComponentModel.DisplayName("ID")>
      Public Property BV_RT_FABASMANBER_ID As String
        Get
          ' Casts _container to BV_RT_FABASMANBERView, not to a table, because a row view belongs
          ' to the view; the column field comes from that view.
          Return [Get](CType(CType(_container, BV_RT_FABASMANBERView).BV_RT_FABASMANBER_IDColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, BV_RT_FABASMANBERView).BV_RT_FABASMANBER_IDColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' The five BV_RT_FABASMANBER_ID properties share the suffixes ID, IDFIC, IDQMODE,
      ''' IDINFOCONDPARAM and IDDB, and each label drops the BV_RT_FABASMANBER_ prefix.
      ''' </summary>
      <System.ComponentModel.DisplayName("IDFIC")>
      Public Property BV_RT_FABASMANBER_IDFIC As String
        Get
          Return [Get](CType(CType(_container, BV_RT_FABASMANBERView).BV_RT_FABASMANBER_IDFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, BV_RT_FABASMANBERView).BV_RT_FABASMANBER_IDFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDQMODE")>
      Public Property BV_RT_FABASMANBER_IDQMODE As String
        Get
          Return [Get](CType(CType(_container, BV_RT_FABASMANBERView).BV_RT_FABASMANBER_IDQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, BV_RT_FABASMANBERView).BV_RT_FABASMANBER_IDQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
      Public Property BV_RT_FABASMANBER_IDINFOCONDPARAM As String
        Get
          Return [Get](CType(CType(_container, BV_RT_FABASMANBERView).BV_RT_FABASMANBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, BV_RT_FABASMANBERView).BV_RT_FABASMANBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDDB")>
      Public Property BV_RT_FABASMANBER_IDDB As String
        Get
          Return [Get](CType(CType(_container, BV_RT_FABASMANBERView).BV_RT_FABASMANBER_IDDBColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, BV_RT_FABASMANBERView).BV_RT_FABASMANBER_IDDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' The label ends in _DESC while the property ends in _VALUE, so anything that matches on the
      ''' displayed name must use RT_FABASMANBER_DESC.
      ''' </summary>
      <System.ComponentModel.DisplayName("RT_FABASMANBER_DESC")>
      Public Property RT_FABASMANBER_VALUE As String
        Get
          Return [Get](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASMANBER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASMANBER_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_FABASMANBER_VALUEFIC")>
      Public Property RT_FABASMANBER_VALUEFIC As String
        Get
          Return [Get](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASMANBER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASMANBER_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_FABASMANBER_VALUEQMODE")>
      Public Property RT_FABASMANBER_VALUEQMODE As String
        Get
          Return [Get](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASMANBER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASMANBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_FABASMANBER_VALUEINFOCONDPARAM")>
      Public Property RT_FABASMANBER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASMANBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASMANBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' The label is the bare name RT_FABASMANBER, not the property name RT_FABASMANBER_VALUEDB;
      ''' renaming either changes what binding consumers display or look up.
      ''' </summary>
      <System.ComponentModel.DisplayName("RT_FABASMANBER")>
      Public Property RT_FABASMANBER_VALUEDB As String
        Get
          Return [Get](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASMANBER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASMANBER_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Second group of the same shape as RT_FABASMANBER: VALUE is labelled _DESC, and VALUEDB is
      ''' labelled with the bare group name.
      ''' </summary>
      <System.ComponentModel.DisplayName("RT_FABASSTGBER_DESC")>
      Public Property RT_FABASSTGBER_VALUE As String
        Get
          Return [Get](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASSTGBER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASSTGBER_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_FABASSTGBER_VALUEFIC")>
      Public Property RT_FABASSTGBER_VALUEFIC As String
        Get
          Return [Get](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASSTGBER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASSTGBER_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_FABASSTGBER_VALUEQMODE")>
      Public Property RT_FABASSTGBER_VALUEQMODE As String
        Get
          Return [Get](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASSTGBER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASSTGBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_FABASSTGBER_VALUEINFOCONDPARAM")>
      Public Property RT_FABASSTGBER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASSTGBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASSTGBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Labelled with the bare name RT_FABASSTGBER, following the same rule as
      ''' RT_FABASMANBER_VALUEDB.
      ''' </summary>
      <System.ComponentModel.DisplayName("RT_FABASSTGBER")>
      Public Property RT_FABASSTGBER_VALUEDB As String
        Get
          Return [Get](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASSTGBER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASSTGBER_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Third group of this shape, for RT_FABASDATBER, with the same labelling rules.
      ''' </summary>
      <System.ComponentModel.DisplayName("RT_FABASDATBER_DESC")>
      Public Property RT_FABASDATBER_VALUE As String
        Get
          Return [Get](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASDATBER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASDATBER_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_FABASDATBER_VALUEFIC")>
      Public Property RT_FABASDATBER_VALUEFIC As String
        Get
          Return [Get](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASDATBER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASDATBER_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_FABASDATBER_VALUEQMODE")>
      Public Property RT_FABASDATBER_VALUEQMODE As String
        Get
          Return [Get](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASDATBER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASDATBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_FABASDATBER_VALUEINFOCONDPARAM")>
      Public Property RT_FABASDATBER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASDATBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASDATBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Labelled with the bare name RT_FABASDATBER.
      ''' </summary>
      <System.ComponentModel.DisplayName("RT_FABASDATBER")>
      Public Property RT_FABASDATBER_VALUEDB As String
        Get
          Return [Get](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASDATBER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, BV_RT_FABASMANBERView).RT_FABASDATBER_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' The RT_LZBASMANBER group exposes only VALUE, VALUEFIC and VALUEQMODE, so this row view has
      ''' no VALUEINFOCONDPARAM or VALUEDB accessor for that group.
      ''' </summary>
      <System.ComponentModel.DisplayName("RT_LZBASMANBER_DESC")>
      Public Property RT_LZBASMANBER_VALUE As String
        Get
          Return [Get](CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASMANBER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASMANBER_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_LZBASMANBER_VALUEFIC")>
      Public Property RT_LZBASMANBER_VALUEFIC As String
        Get
          Return [Get](CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASMANBER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASMANBER_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_LZBASMANBER_VALUEQMODE")>
      Public Property RT_LZBASMANBER_VALUEQMODE As String
        Get
          ' Like every property here, it fails with InvalidCastException if the row view's
          ' container is not a BV_RT_FABASMANBERView.
          Return [Get](CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASMANBER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](CType(CType(_container, BV_RT_FABASMANBERView).RT_LZBASMANBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

    End Class

  End Class

End Namespace
