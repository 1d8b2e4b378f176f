' Defines typed tables and rows that sit inside XDOCView: two new tables, STATEUSER and
' PATTERNPKEY, four extra string properties on the row of the nested ORIGINTable, and typed
' properties on XDOCRowView. Each table declares its columns as read-only fields, registers them
' in Columns while it is constructed, and then calls InitClass. NewRow creates a row bound to its
' table, and InitRow fills the row's key from RowIdentifier. Every row property casts its
' _container back to the owning table or view and hands that object's column field to the base Get
' or Set. A column field, its AddColumns entry and its row property must be changed together.
Imports ObroFen.Data
Imports PatConstants
Imports STRHLP = StringHlp.MiscFct
Imports ObroFen
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.XDOC
Partial Public Class XDOCView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class ORIGINTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class ORIGINRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Each accessor here casts _container to ORIGINTable, so these properties work only
            ''' while the row's container is an ORIGINTable; any other container makes CType throw
            ''' InvalidCastException on first access. VALUE2 through VALUE5 each map one-to-one onto
            ''' the column field with the same name plus "Column".
            ''' </summary>
            Public Property VALUE2 As String
              Get
                Return [Get](Of String)(CType(_container, ORIGINTable).VALUE2Column)
              End Get
              Set(value As String)
                [Set](Of String)(CType(_container, ORIGINTable).VALUE2Column, value)
              End Set
            End Property

            Public Property VALUE3 As String
              Get
                Return [Get](Of String)(CType(_container, ORIGINTable).VALUE3Column)
              End Get
              Set(value As String)
                [Set](Of String)(CType(_container, ORIGINTable).VALUE3Column, value)
              End Set
            End Property

            Public Property VALUE4 As String
              Get
                Return [Get](Of String)(CType(_container, ORIGINTable).VALUE4Column)
              End Get
              Set(value As String)
                [Set](Of String)(CType(_container, ORIGINTable).VALUE4Column, value)
              End Set
            End Property

            ''' <summary>
            ''' A further VALUEn property added here needs a matching VALUEnColumn field on
            ''' ORIGINTable, otherwise the CType expression will not compile.
            ''' </summary>
            Public Property VALUE5 As String
              Get
                Return [Get](Of String)(CType(_container, ORIGINTable).VALUE5Column)
              End Get
              Set(value As String)
                [Set](Of String)(CType(_container, ORIGINTable).VALUE5Column, value)
              End Set
            End Property
        End Class

    End Class


    ''' <summary>
    ''' Typed table named "STATEUSER" with eight columns. Its rows come from NewRow as STATEUSERRow,
    ''' and RowType reports that same type.
    ''' </summary>
    Public Class STATEUSERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEYColumn is the only column in this table with IsPKey set. InitRow writes each new row's
      ''' key through the base PrimaryKeyColumn.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      ''' <summary>
      ''' IDX is the only non-string column and takes 0 as its second constructor argument, where
      ''' every string column takes Nothing. A row therefore exposes IDX as a plain Int32, never as
      ''' Nothing.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' This parameterless constructor passes no parent table to the base. It is protected, so
      ''' outside code must use the XDOCTable overload; within this class it serves Clone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("STATEUSER")
        ' AddColumns runs before InitClass, so InitClass sees all eight columns already
        ' registered; swapping these two calls would hand InitClass an empty Columns collection.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor for normal use: the table is named "STATEUSER" and attached to the given
      ''' XDOCTable, then set up in the same order as the protected constructor.
      ''' </summary>
      Public Sub New(parentTable As XDOCTable)
        MyBase.New("STATEUSER", parentTable)
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Builds a fresh, parentless STATEUSERTable through the protected constructor and lets the
      ''' base InitClone fill it. The result therefore always has the same eight columns as this
      ''' table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New STATEUSERTable)
      End Function

      ''' <summary>
      ''' Sets the column order in Columns: PKEY, REFPKEY, IDX, VALUE, VALUEFIC, VALUEQMODE,
      ''' VALUEINFOCONDPARAM, VALUEDB. A column field that is declared but not added here still
      ''' compiles, but it is not part of Columns.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(Me.PKEYColumn)
        Columns.Add(Me.REFPKEYColumn)
        Columns.Add(Me.IDXColumn)
        Columns.Add(Me.VALUEColumn)
        Columns.Add(Me.VALUEFICColumn)
        Columns.Add(Me.VALUEQMODEColumn)
        Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Columns.Add(Me.VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Writes the row's RowIdentifier into the base PrimaryKeyColumn, so a row from NewRow
      ''' already carries a key before any caller touches it. A caller that later sets PKEY replaces
      ''' this value.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' The only factory shown for STATEUSERRow. It binds the row to this table, which is what the
      ''' row's _container casts rely on, and then seeds its key through InitRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New STATEUSERRow(Me))
      End Function

      ''' <summary>
      ''' Must name the same class that NewRow constructs. If it pointed elsewhere, code that relies
      ''' on RowType would disagree with the rows actually created.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(STATEUSERRow)
        End Get
      End Property

      ''' <summary>
      ''' Both tables in this document report strucAddon as their kind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.strucAddon
        End Get
      End Property

      ''' <summary>
      ''' Typed row for STATEUSERTable. Every property casts _container to STATEUSERTable and passes
      ''' that table's matching column field to the base Get or Set.
      ''' </summary>
      Public Class STATEUSERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The explicit CType to ModelTable makes the call resolve to the base constructor that
        ''' takes a ModelTable.
        ''' </summary>
        Public Sub New(table As STATEUSERTable)
          MyBase.New(CType(table, ObroFen.Data.ModelTable))
        End Sub

        ''' <summary>
        ''' Reads and writes the key column. After InitRow, its initial value is the row's
        ''' RowIdentifier.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](Of String)(CType(_container, STATEUSERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, STATEUSERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY is stored exactly as given. Nothing in this class checks it against any other
        ''' table's PKEY.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(CType(_container, STATEUSERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, STATEUSERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Typed as Int32, matching IDXColumn's ModelColumn(Of Int32). Changing one without the
        ''' other breaks the generic Get or Set call.
        ''' </summary>
        Public Property IDX As Int32
          Get
            Return [Get](Of Int32)(CType(_container, STATEUSERTable).IDXColumn)
          End Get
          Set(value As Int32)
            [Set](Of Int32)(CType(_container, STATEUSERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](Of String)(CType(_container, STATEUSERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, STATEUSERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](Of String)(CType(_container, STATEUSERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, STATEUSERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](Of String)(CType(_container, STATEUSERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, STATEUSERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](Of String)(CType(_container, STATEUSERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, STATEUSERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Last property, matching the last column added in AddColumns. A new column needs a field,
        ''' an AddColumns entry and a property like this one.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](Of String)(CType(_container, STATEUSERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, STATEUSERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Typed table named "PATTERNPKEY". It has the same construction, key seeding, cloning and
    ''' TableKind as STATEUSERTable, plus two more columns, VALUE1 and VALUE2, for ten in all.
    ''' </summary>
    Public Class PATTERNPKEYTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
      ''' <summary>
      ''' VALUE1 and VALUE2 exist only in this table; STATEUSERTable has no such columns, so rows of
      ''' the two tables are not interchangeable.
      ''' </summary>
      Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
      Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)

      ''' <summary>
      ''' Protected, parentless constructor; within this class it serves Clone. AddColumns still
      ''' runs before InitClass, as in STATEUSERTable.
      ''' </summary>
      Protected Sub New()
        MyBase.New("PATTERNPKEY")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Public constructor: names the table "PATTERNPKEY" and attaches it to the given XDOCTable
      ''' before the columns are registered.
      ''' </summary>
      Public Sub New(parentTable As XDOCTable)
        MyBase.New("PATTERNPKEY", parentTable)
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Returns a new parentless PATTERNPKEYTable filled by the base InitClone, with all ten
      ''' columns already in place from its constructor.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New PATTERNPKEYTable)
      End Function

      ''' <summary>
      ''' Column order: the eight shared with STATEUSERTable, in the same order, followed by VALUE1
      ''' and VALUE2 at positions nine and ten.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(Me.PKEYColumn)
        Columns.Add(Me.REFPKEYColumn)
        Columns.Add(Me.IDXColumn)
        Columns.Add(Me.VALUEColumn)
        Columns.Add(Me.VALUEFICColumn)
        Columns.Add(Me.VALUEQMODEColumn)
        Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Columns.Add(Me.VALUEDBColumn)
        Columns.Add(Me.VALUE1Column)
        Columns.Add(Me.VALUE2Column)
      End Sub

      ''' <summary>
      ''' Seeds the new row's key from RowIdentifier through the base PrimaryKeyColumn; PKEYColumn
      ''' is the only column here with IsPKey set.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates a PATTERNPKEYRow bound to this table and passes it through InitRow, so its PKEY
      ''' starts as its RowIdentifier.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New PATTERNPKEYRow(Me))
      End Function

      ''' <summary>
      ''' Kept equal to the type that NewRow constructs.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(PATTERNPKEYRow)
        End Get
      End Property

      ''' <summary>
      ''' Same kind as STATEUSERTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.strucAddon
        End Get
      End Property

      ''' <summary>
      ''' Typed row for PATTERNPKEYTable. Each property casts _container to PATTERNPKEYTable, so the
      ''' row must belong to that table type.
      ''' </summary>
      Public Class PATTERNPKEYRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As PATTERNPKEYTable)
          MyBase.New(CType(table, ObroFen.Data.ModelTable))
        End Sub

        ''' <summary>
        ''' Initially holds the RowIdentifier written by InitRow; assigning a value overrides it.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](Of String)(CType(_container, PATTERNPKEYTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, PATTERNPKEYTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(CType(_container, PATTERNPKEYTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, PATTERNPKEYTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Int32
          Get
            Return [Get](Of Int32)(CType(_container, PATTERNPKEYTable).IDXColumn)
          End Get
          Set(value As Int32)
            [Set](Of Int32)(CType(_container, PATTERNPKEYTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](Of String)(CType(_container, PATTERNPKEYTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, PATTERNPKEYTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](Of String)(CType(_container, PATTERNPKEYTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, PATTERNPKEYTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](Of String)(CType(_container, PATTERNPKEYTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, PATTERNPKEYTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](Of String)(CType(_container, PATTERNPKEYTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, PATTERNPKEYTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return [Get](Of String)(CType(_container, PATTERNPKEYTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, PATTERNPKEYTable).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Backed by VALUE1Column, which only PATTERNPKEYTable declares.
        ''' </summary>
        Public Property VALUE1 As String
          Get
            Return [Get](Of String)(CType(_container, PATTERNPKEYTable).VALUE1Column)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, PATTERNPKEYTable).VALUE1Column, value)
          End Set
        End Property

        ''' <summary>
        ''' Backed by this table's own VALUE2Column. It is separate from ORIGINRow.VALUE2, which
        ''' reads ORIGINTable's column of that name.
        ''' </summary>
        Public Property VALUE2 As String
          Get
            Return [Get](Of String)(CType(_container, PATTERNPKEYTable).VALUE2Column)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, PATTERNPKEYTable).VALUE2Column, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class XDOCRowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' Each XDOCRowView property casts _container to XDOCView, then casts the view's column
        ''' field to ModelColumn(Of T). The inner CType must match the column's real generic type,
        ''' or it throws InvalidCastException at run time. DisplayName sets the label shown by tools
        ''' that read System.ComponentModel metadata.
        ''' </summary>
        <System.ComponentModel.DisplayName("ALTID")>
        Public Property XDOC_ALTID As String
            Get
                Return [Get](Of String)(CType(CType(_container, XDOCView).XDOC_ALTIDColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(CType(_container, XDOCView).XDOC_ALTIDColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BEZEICHNUNG")>
        Public Property XDOC_BEZEICHNUNG As String
            Get
                Return [Get](Of String)(CType(CType(_container, XDOCView).XDOC_BEZEICHNUNGColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(CType(_container, XDOCView).XDOC_BEZEICHNUNGColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CONTAINER")>
        Public Property XDOC_CONTAINER As String
            Get
                Return [Get](Of String)(CType(CType(_container, XDOCView).XDOC_CONTAINERColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(CType(_container, XDOCView).XDOC_CONTAINERColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' DateTime is a value type, so this property always returns a DateTime value rather than
        ''' Nothing. XDOC_DOCDATEColumn must hold a ModelColumn(Of DateTime).
        ''' </summary>
        <System.ComponentModel.DisplayName("DOCDATE")>
        Public Property XDOC_DOCDATE As DateTime
            Get
                Return [Get](Of DateTime)(CType(CType(_container, XDOCView).XDOC_DOCDATEColumn, ModelColumn(Of DateTime)))
            End Get
            Set(value As DateTime)
                [Set](Of DateTime)(CType(CType(_container, XDOCView).XDOC_DOCDATEColumn, ModelColumn(Of DateTime)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("DSCOMMENT")>
        Public Property XDOC_DSCOMMENT As String
            Get
                Return [Get](Of String)(CType(CType(_container, XDOCView).XDOC_DSCOMMENTColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(CType(_container, XDOCView).XDOC_DSCOMMENTColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("DSDATE")>
        Public Property XDOC_DSDATE As DateTime
            Get
                Return [Get](Of DateTime)(CType(CType(_container, XDOCView).XDOC_DSDATEColumn, ModelColumn(Of DateTime)))
            End Get
            Set(value As DateTime)
                [Set](Of DateTime)(CType(CType(_container, XDOCView).XDOC_DSDATEColumn, ModelColumn(Of DateTime)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FORMLETTER")>
        Public Property XDOC_FORMLETTER As String
            Get
                Return [Get](Of String)(CType(CType(_container, XDOCView).XDOC_FORMLETTERColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(CType(_container, XDOCView).XDOC_FORMLETTERColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ORIGINALFILENAME")>
        Public Property XDOC_ORIGINALFILENAME As String
            Get
                Return [Get](Of String)(CType(CType(_container, XDOCView).XDOC_ORIGINALFILENAMEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(CType(_container, XDOCView).XDOC_ORIGINALFILENAMEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Typed Int16, so XDOC_PATTERNColumn must be a ModelColumn(Of Int16). Changing the column
        ''' to Int32 would make the inner CType fail here.
        ''' </summary>
        <System.ComponentModel.DisplayName("PATTERN")>
        Public Property XDOC_PATTERN As Int16
            Get
                Return [Get](Of Int16)(CType(CType(_container, XDOCView).XDOC_PATTERNColumn, ModelColumn(Of Int16)))
            End Get
            Set(value As Int16)
                [Set](Of Int16)(CType(CType(_container, XDOCView).XDOC_PATTERNColumn, ModelColumn(Of Int16)), value)
            End Set
        End Property

        ''' <summary>
        ''' Exposes the view's XDOC_PKEY column under the label "PKEY". Writing it changes only this
        ''' view cell.
        ''' </summary>
        <System.ComponentModel.DisplayName("PKEY")>
        Public Property XDOC_PKEY As String
            Get
                Return [Get](Of String)(CType(CType(_container, XDOCView).XDOC_PKEYColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(CType(_container, XDOCView).XDOC_PKEYColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RESOURCENAME")>
        Public Property XDOC_RESOURCENAME As String
            Get
                Return [Get](Of String)(CType(CType(_container, XDOCView).XDOC_RESOURCENAMEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(CType(_container, XDOCView).XDOC_RESOURCENAMEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("SHOWFILENAMETEXT")>
        Public Property XDOC_SHOWFILENAMETEXT As String
            Get
                Return [Get](Of String)(CType(CType(_container, XDOCView).XDOC_SHOWFILENAMETEXTColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(CType(_container, XDOCView).XDOC_SHOWFILENAMETEXTColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Second Int16 column in this view, together with XDOC_PATTERN; its column must also be
        ''' ModelColumn(Of Int16).
        ''' </summary>
        <System.ComponentModel.DisplayName("SHOWFILENAMETYPE")>
        Public Property XDOC_SHOWFILENAMETYPE As Int16
            Get
                Return [Get](Of Int16)(CType(CType(_container, XDOCView).XDOC_SHOWFILENAMETYPEColumn, ModelColumn(Of Int16)))
            End Get
            Set(value As Int16)
                [Set](Of Int16)(CType(CType(_container, XDOCView).XDOC_SHOWFILENAMETYPEColumn, ModelColumn(Of Int16)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("SPRSL")>
        Public Property XDOC_SPRSL As String
            Get
                Return [Get](Of String)(CType(CType(_container, XDOCView).XDOC_SPRSLColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(CType(_container, XDOCView).XDOC_SPRSLColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("STATEDATE")>
        Public Property XDOC_STATEDATE As DateTime
            Get
                Return [Get](Of DateTime)(CType(CType(_container, XDOCView).XDOC_STATEDATEColumn, ModelColumn(Of DateTime)))
            End Get
            Set(value As DateTime)
                [Set](Of DateTime)(CType(CType(_container, XDOCView).XDOC_STATEDATEColumn, ModelColumn(Of DateTime)), value)
            End Set
        End Property

        ''' <summary>
        ''' The label and the property name differ here: CATEGORY_VALUE is shown as "CATEGORY_DESC".
        ''' UI code that matches on labels sees that text, while code matching on property names
        ''' sees CATEGORY_VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("CATEGORY_DESC")>
        Public Property CATEGORY_VALUE As String
            Get
                Return [Get](Of String)(CType(CType(_container, XDOCView).CATEGORY_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(CType(_container, XDOCView).CATEGORY_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' CATEGORY_VALUEDB is shown under the plain label "CATEGORY", so in a bound grid the
        ''' "CATEGORY" caption holds the VALUEDB text, not the VALUE text.
        ''' </summary>
        <System.ComponentModel.DisplayName("CATEGORY")>
        Public Property CATEGORY_VALUEDB As String
            Get
                Return [Get](Of String)(CType(CType(_container, XDOCView).CATEGORY_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(CType(_container, XDOCView).CATEGORY_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CATEGORY_VALUEFIC")>
        Public Property CATEGORY_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(CType(_container, XDOCView).CATEGORY_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(CType(_container, XDOCView).CATEGORY_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CATEGORY_VALUEINFOCONDPARAM")>
        Public Property CATEGORY_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(CType(_container, XDOCView).CATEGORY_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(CType(_container, XDOCView).CATEGORY_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The CATEGORY_ properties mirror the VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and
        ''' VALUEQMODE columns of STATEUSERTable and PATTERNPKEYTable. This one must stay typed
        ''' String like its column.
        ''' </summary>
        <System.ComponentModel.DisplayName("CATEGORY_VALUEQMODE")>
        Public Property CATEGORY_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(CType(_container, XDOCView).CATEGORY_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](Of String)(CType(CType(_container, XDOCView).CATEGORY_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

    End Class

End Class
End Namespace
