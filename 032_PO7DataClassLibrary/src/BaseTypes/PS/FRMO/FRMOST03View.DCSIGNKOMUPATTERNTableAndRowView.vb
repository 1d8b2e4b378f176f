' Defines typed tables, rows and a row view inside the FRMOST03View model view, so callers can
' read and write columns by property name instead of by column lookup. DCSIGNKOMUPATTERNTable
' builds eight column objects, registers them in its Columns collection, and hands out
' DCSIGNKOMUPATTERNRow objects whose primary key is seeded from the row identifier. Each row
' property casts its _container to the owning table type and passes that table's column field to
' the base Get or Set. The partial DCSIGNINFORMRow and FRMOST03RowView add accessors in the same
' style, routed through DCSIGNINFORMTable and FRMOST03View.
Imports ObroFen

Namespace BaseTypes.PS.FRMO
Partial Public Class FRMOST03View
  Inherits Data.Specialized.ModelView

#Region "  Tables  "

  Partial Public Class DCSIGNINFORMTable
    Inherits Data.Specialized.ModelTable

    Partial Public Class DCSIGNINFORMRow
      Inherits Data.ModelRow

      ''' <summary>
      ''' Every accessor in this row casts _container to DCSIGNINFORMTable and hands that table's
      ''' column field to the base Get or Set. If the row sits in another table type, CType throws
      ''' InvalidCastException on first access. If _container is Nothing, the column lookup throws
      ''' NullReferenceException.
      ''' </summary>
      Public Property REFPKEY As String
        Get
          Return Me.Get(DirectCast(CType(_container, DCSIGNINFORMTable).REFPKEYColumn, Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(CType(_container, DCSIGNINFORMTable).REFPKEYColumn, Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' IDX is typed Integer to match the ModelColumn(Of Integer) it reads. If the property type
      ''' or the column field type changes alone, the DirectCast between unrelated generic column
      ''' types no longer matches.
      ''' </summary>
      Public Property IDX As Integer
        Get
          Return Me.Get(DirectCast(CType(_container, DCSIGNINFORMTable).IDXColumn, Data.Generic.ModelColumn(Of Integer)))
        End Get
        Set(ByVal value As Integer)
          Me.Set(DirectCast(CType(_container, DCSIGNINFORMTable).IDXColumn, Data.Generic.ModelColumn(Of Integer)), value)
        End Set
      End Property

      Public Property VALUE As String
        Get
          Return Me.Get(DirectCast(CType(_container, DCSIGNINFORMTable).VALUEColumn, Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          ' VB names are case-insensitive, so inside this setter the parameter value hides the
          ' property VALUE. Here value is the incoming string; the property itself would have to
          ' be reached as Me.VALUE.
          Me.Set(DirectCast(CType(_container, DCSIGNINFORMTable).VALUEColumn, Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB follow the same cast-and-delegate
      ''' pattern. These names also appear as columns of DCSIGNKOMUPATTERNTable and as suffixes of
      ''' the CHECKIDAREA and CHECKIDBUSINESSUNIT properties in FRMOST03RowView.
      ''' </summary>
      Public Property VALUEFIC As String
        Get
          Return Me.Get(DirectCast(CType(_container, DCSIGNINFORMTable).VALUEFICColumn, Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(CType(_container, DCSIGNINFORMTable).VALUEFICColumn, Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(CType(_container, DCSIGNINFORMTable).VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(CType(_container, DCSIGNINFORMTable).VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(CType(_container, DCSIGNINFORMTable).VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(CType(_container, DCSIGNINFORMTable).VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return Me.Get(DirectCast(CType(_container, DCSIGNINFORMTable).VALUEDBColumn, Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(CType(_container, DCSIGNINFORMTable).VALUEDBColumn, Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

    End Class

  End Class

  ''' <summary>
  ''' Registers under the table name DCSIGNKOMUPATTERN. It owns its own set of column objects,
  ''' because the ReadOnly column fields can be assigned only in the constructors below.
  ''' </summary>
  Public Class DCSIGNKOMUPATTERNTable
    Inherits Data.Specialized.ModelTable

    ''' <summary>
    ''' PKEYColumn is the only column here created with IsPKey = True. InitRow writes each new row's
    ''' RowIdentifier into the base PrimaryKeyColumn.
    ''' </summary>
    Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
    ''' <summary>
    ''' IDXColumn is the only non-string column in this table.
    ''' </summary>
    Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
    Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

    ''' <summary>
    ''' The parameterless constructor is protected, and in this file only Clone calls it, so cloned
    ''' tables start without a parent FRMOST03Table. Every column field must be assigned before
    ''' AddColumns runs. Otherwise AddColumns would add Nothing entries to Columns.
    ''' </summary>
    Protected Sub New()
      MyBase.new("DCSIGNKOMUPATTERN")
      ' The object initializer sets IsPKey on the new column before the reference is stored in the
      ' field, so the flag is already set when AddColumns registers it.
      PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
      VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
     ' AddColumns registers the columns in the order written there: PKEY first and VALUEDB last.
     AddColumns()    
     ' InitClass is called only after AddColumns, so it runs on a table whose eight columns are
     ' already registered.
     InitClass()
    End Sub

    ''' <summary>
    ''' The public constructor passes the parent FRMOST03Table to the base. Its body otherwise
    ''' repeats the protected constructor line for line, so any column that is added, removed or
    ''' renamed must be changed in both.
    ''' </summary>
    Public Sub New(ByVal parentTable As FRMOST03Table)
      MyBase.new("DCSIGNKOMUPATTERN", parentTable)
      PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
      VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
     AddColumns()    
     InitClass()
    End Sub

    ''' <summary>
    ''' Clone builds a bare instance through the protected constructor and passes it to the base
    ''' InitClone, whose result is returned. Because the type is fixed to DCSIGNKOMUPATTERNTable, a
    ''' subclass clones to this type unless it overrides Clone.
    ''' </summary>
    Public Overrides Function Clone() As Data.ModelTable
      Return InitClone(New  DCSIGNKOMUPATTERNTable)
    End Function

    ''' <summary>
    ''' Protected, so subclasses can call it. Calling it a second time on the same table would pass
    ''' the same column objects to Columns.Add again.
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
    ''' InitRow stores the row's RowIdentifier into the primary-key column, so every row made by
    ''' NewRow has a key before any other field is set. A later assignment to PKEY replaces that
    ''' seeded value.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' The row is constructed with Me as its table, which is what lets the row accessors' cast of
    ''' _container to DCSIGNKOMUPATTERNTable succeed. The result is typed as ModelRowBase, so
    ''' callers need a cast to DCSIGNKOMUPATTERNRow to use its named properties.
    ''' </summary>
    Public Overrides Function NewRow() As Data.ModelRowBase
      Return InitRow(New DCSIGNKOMUPATTERNRow(Me))
    End Function

    ''' <summary>
    ''' RowType reports the same class that NewRow instantiates. Keep the two in step if the row
    ''' class is replaced.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(DCSIGNKOMUPATTERNRow)
      End Get
    End Property
    ''' <summary>
    ''' Returns a fixed enum value, so every instance of this table reports the same kind no matter
    ''' which constructor built it.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.UserKommunikationPattern
      End Get
    End Property

    ''' <summary>
    ''' Unlike DCSIGNINFORMRow, this row class is not partial. Each property reads and writes
    ''' through the column fields of the DCSIGNKOMUPATTERNTable it was built with.
    ''' </summary>
    Public Class DCSIGNKOMUPATTERNRow
      Inherits Data.ModelRow

      ''' <summary>
      ''' The table handed to the base constructor is what the accessors later read back as
      ''' _container. Passing a table of another type makes every property here throw on access.
      ''' </summary>
      Sub New(ByVal table As DCSIGNKOMUPATTERNTable)
        MyBase.new(table)
      End Sub

      ''' <summary>
      ''' PKEY starts out as the RowIdentifier written by InitRow. Setting it here replaces that
      ''' value in the primary-key column.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return Me.Get(DirectCast(CType(_container, DCSIGNKOMUPATTERNTable).PKEYColumn, Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(CType(_container, DCSIGNKOMUPATTERNTable).PKEYColumn, Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return Me.Get(DirectCast(CType(_container, DCSIGNKOMUPATTERNTable).REFPKEYColumn, Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(CType(_container, DCSIGNKOMUPATTERNTable).REFPKEYColumn, Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' IDX reads the Integer column, so its getter returns an Integer rather than a string like
      ''' the other properties.
      ''' </summary>
      Public Property IDX As Integer
        Get
          Return Me.Get(DirectCast(CType(_container, DCSIGNKOMUPATTERNTable).IDXColumn, Data.Generic.ModelColumn(Of Integer)))
        End Get
        Set(ByVal value As Integer)
          Me.Set(DirectCast(CType(_container, DCSIGNKOMUPATTERNTable).IDXColumn, Data.Generic.ModelColumn(Of Integer)), value)
        End Set
      End Property

      ''' <summary>
      ''' As in DCSIGNINFORMRow, the setter parameter value hides the property VALUE inside the
      ''' setter.
      ''' </summary>
      Public Property VALUE As String
        Get
          Return Me.Get(DirectCast(CType(_container, DCSIGNKOMUPATTERNTable).VALUEColumn, Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(CType(_container, DCSIGNKOMUPATTERNTable).VALUEColumn, Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return Me.Get(DirectCast(CType(_container, DCSIGNKOMUPATTERNTable).VALUEFICColumn, Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(CType(_container, DCSIGNKOMUPATTERNTable).VALUEFICColumn, Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(CType(_container, DCSIGNKOMUPATTERNTable).VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(CType(_container, DCSIGNKOMUPATTERNTable).VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(CType(_container, DCSIGNKOMUPATTERNTable).VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(CType(_container, DCSIGNKOMUPATTERNTable).VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB maps to the last column that AddColumns registers.
      ''' </summary>
      Public Property VALUEDB As String
        Get
          Return Me.Get(DirectCast(CType(_container, DCSIGNKOMUPATTERNTable).VALUEDBColumn, Data.Generic.ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(CType(_container, DCSIGNKOMUPATTERNTable).VALUEDBColumn, Data.Generic.ModelColumn(Of String)), value)
        End Set
      End Property

    End Class

  End Class

#End Region

#Region "  Views  "

  Partial Public Class FRMOST03RowView
    Inherits Data.ModelRowView

    ''' <summary>
    ''' DisplayName gives the text that TypeDescriptor-based consumers, such as data-bound grids,
    ''' show instead of the property name. Here the FRMOST03_ prefix is dropped, so renaming the
    ''' property does not change what users see, but editing the attribute does.
    ''' </summary>
    <Global.System.ComponentModel.DisplayName("DCSIGNTARGETDATE")>
    Public Property FRMOST03_DCSIGNTARGETDATE As String
      Get
        ' Row-view accessors cast _container to FRMOST03View itself, not to a table, so they
        ' resolve columns declared on the view.
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).FRMOST03_DCSIGNTARGETDATEColumn, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).FRMOST03_DCSIGNTARGETDATEColumn, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The display name is CHECKIDAREA_DESC even though the property and its column are
    ''' CHECKIDAREA_VALUE. Code that searches by display name must use the _DESC form.
    ''' </summary>
    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_DESC")>
    Public Property CHECKIDAREA_VALUE As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUEColumn, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUEColumn, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' CHECKIDAREA_VALUEFIC, CHECKIDAREA_VALUEQMODE and CHECKIDAREA_VALUEINFOCONDPARAM keep display
    ''' names equal to their property names.
    ''' </summary>
    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_VALUEFIC")>
    Public Property CHECKIDAREA_VALUEFIC As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUEFICColumn, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUEFICColumn, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_VALUEQMODE")>
    Public Property CHECKIDAREA_VALUEQMODE As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_VALUEINFOCONDPARAM")>
    Public Property CHECKIDAREA_VALUEINFOCONDPARAM As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The VALUEDB member of the group is the one displayed under the bare group name CHECKIDAREA,
    ''' not under a suffixed name.
    ''' </summary>
    <Global.System.ComponentModel.DisplayName("CHECKIDAREA")>
    Public Property CHECKIDAREA_VALUEDB As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUEDBColumn, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUEDBColumn, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' CHECKIDAREA_VALUE1 through CHECKIDAREA_VALUE23 form a numbered series. Each number has its
    ''' own column field on FRMOST03View and a display name identical to the property name.
    ''' </summary>
    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_VALUE1")>
    Public Property CHECKIDAREA_VALUE1 As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE1Column, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE1Column, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_VALUE2")>
    Public Property CHECKIDAREA_VALUE2 As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE2Column, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE2Column, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_VALUE3")>
    Public Property CHECKIDAREA_VALUE3 As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE3Column, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE3Column, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_VALUE4")>
    Public Property CHECKIDAREA_VALUE4 As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE4Column, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE4Column, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_VALUE5")>
    Public Property CHECKIDAREA_VALUE5 As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE5Column, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE5Column, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_VALUE6")>
    Public Property CHECKIDAREA_VALUE6 As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE6Column, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE6Column, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_VALUE7")>
    Public Property CHECKIDAREA_VALUE7 As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE7Column, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE7Column, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_VALUE8")>
    Public Property CHECKIDAREA_VALUE8 As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE8Column, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE8Column, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_VALUE9")>
    Public Property CHECKIDAREA_VALUE9 As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE9Column, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE9Column, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_VALUE10")>
    Public Property CHECKIDAREA_VALUE10 As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE10Column, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE10Column, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_VALUE11")>
    Public Property CHECKIDAREA_VALUE11 As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE11Column, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE11Column, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The numbered series continues unchanged. Each number binds only to the column whose name
    ''' carries the same number.
    ''' </summary>
    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_VALUE12")>
    Public Property CHECKIDAREA_VALUE12 As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE12Column, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE12Column, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_VALUE13")>
    Public Property CHECKIDAREA_VALUE13 As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE13Column, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE13Column, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_VALUE14")>
    Public Property CHECKIDAREA_VALUE14 As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE14Column, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE14Column, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_VALUE15")>
    Public Property CHECKIDAREA_VALUE15 As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE15Column, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE15Column, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_VALUE16")>
    Public Property CHECKIDAREA_VALUE16 As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE16Column, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE16Column, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_VALUE17")>
    Public Property CHECKIDAREA_VALUE17 As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE17Column, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE17Column, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_VALUE18")>
    Public Property CHECKIDAREA_VALUE18 As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE18Column, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE18Column, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_VALUE19")>
    Public Property CHECKIDAREA_VALUE19 As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE19Column, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE19Column, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_VALUE20")>
    Public Property CHECKIDAREA_VALUE20 As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE20Column, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE20Column, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_VALUE21")>
    Public Property CHECKIDAREA_VALUE21 As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE21Column, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE21Column, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_VALUE22")>
    Public Property CHECKIDAREA_VALUE22 As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE22Column, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE22Column, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' CHECKIDAREA_VALUE23 is the highest number in the area series.
    ''' </summary>
    <Global.System.ComponentModel.DisplayName("CHECKIDAREA_VALUE23")>
    Public Property CHECKIDAREA_VALUE23 As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE23Column, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDAREA_VALUE23Column, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The business-unit group repeats the area group's naming: the VALUE property is displayed as
    ''' CHECKIDBUSINESSUNIT_DESC.
    ''' </summary>
    <Global.System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_DESC")>
    Public Property CHECKIDBUSINESSUNIT_VALUE As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUEColumn, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUEColumn, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' As in the area group, the VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM members keep display
    ''' names equal to their property names.
    ''' </summary>
    <Global.System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_VALUEFIC")>
    Public Property CHECKIDBUSINESSUNIT_VALUEFIC As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUEFICColumn, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUEFICColumn, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_VALUEQMODE")>
    Public Property CHECKIDBUSINESSUNIT_VALUEQMODE As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_VALUEINFOCONDPARAM")>
    Public Property CHECKIDBUSINESSUNIT_VALUEINFOCONDPARAM As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' As with CHECKIDAREA, the VALUEDB member carries the bare group name CHECKIDBUSINESSUNIT as
    ''' its display name.
    ''' </summary>
    <Global.System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT")>
    Public Property CHECKIDBUSINESSUNIT_VALUEDB As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUEDBColumn, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUEDBColumn, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The business-unit group has only one numbered property, CHECKIDBUSINESSUNIT_VALUE1, while
    ''' the area group runs to 23.
    ''' </summary>
    <Global.System.ComponentModel.DisplayName("CHECKIDBUSINESSUNIT_VALUE1")>
    Public Property CHECKIDBUSINESSUNIT_VALUE1 As String
      Get
        Return Me.Get(DirectCast(CType(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE1Column, Data.Generic.ModelColumn(Of String)))
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(CType(_container, FRMOST03View).CHECKIDBUSINESSUNIT_VALUE1Column, Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

  End Class

#End Region

End Class
End Namespace
