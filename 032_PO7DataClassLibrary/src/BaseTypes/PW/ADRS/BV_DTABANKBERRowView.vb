Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Collections.Generic
Imports ObroFen.Interfaces

Namespace BaseTypes.PW.ADRS
Partial Public Class BV_DTABANKBERView
  Inherits ObroFen.Data.Specialized.ModelView


  Partial Public Class BV_DTABANKBERRowView
    Inherits ObroFen.Data.ModelRowView


    ''' <summary>
    ''' Each property reads or writes one flattened column through the containing BV_DTABANKBERView.
    ''' If _container is any other type, CType throws InvalidCastException.
    ''' </summary>
    <DisplayName("DTABANKBEZBER_DESC")>
    Public Property DTABANKBEZBER_VALUE As String
      Get
        ' The view column is declared as ModelColumn(Of String, String) and is cast to
        ' ModelColumn(Of String) before it reaches [Get] or [Set]. A column left Nothing by
        ' CreateColumns arrives here as Nothing.
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKBEZBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        ' This writes only this one column. Unlike BV_DTABANKBERRow.DTABANKBEZ, setting
        ' DTABANKBEZBER_VALUEDB here does not copy the value into DTABANKBEZBER_VALUE.
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKBEZBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The FIC, QMODE and INFOCONDPARAM properties only pass their column through. Nothing in these
    ''' files reads or derives them.
    ''' </summary>
    <DisplayName("DTABANKBEZBER_VALUEFIC")>
    Public Property DTABANKBEZBER_VALUEFIC As String
      Get
        ' This getter reaches the VALUEFIC column of the DTABANKBEZBER child table in two hops:
        ' first the view field DTABANKBEZBER_VALUEFICColumn, then the table column CreateColumns
        ' bound it to, DTABANKBEZBERTable.VALUEFICColumn.
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKBEZBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        ' The write goes only to the FIC view column; DTABANKBEZBER_VALUE,
        ' DTABANKBEZBER_VALUEQMODE and the rest of this row are neither read nor changed here.
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKBEZBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' DTABANKBEZBER_VALUE has a caption ending in _DESC, but the FIC, QMODE and INFOCONDPARAM
    ''' properties use their own property name as DisplayName, so a UI reading
    ''' PropertyDescriptor.DisplayName shows the name used in code.
    ''' </summary>
    <DisplayName("DTABANKBEZBER_VALUEQMODE")>
    Public Property DTABANKBEZBER_VALUEQMODE As String
      Get
        ' Nothing is cached in this property: _container and its column field are read again on
        ' every call, so a column field that has been reassigned is picked up at once.
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKBEZBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        ' Setting QMODE leaves DTABANKBEZBER_VALUE and DTABANKBEZBER_VALUEDB as they were; each of
        ' the five properties in the group writes its own view column.
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKBEZBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' If this property is renamed without its DisplayName, or the other way round, the caption a
    ''' descriptor-based UI shows no longer matches the name used in code.
    ''' </summary>
    <DisplayName("DTABANKBEZBER_VALUEINFOCONDPARAM")>
    Public Property DTABANKBEZBER_VALUEINFOCONDPARAM As String
      Get
        ' The read goes from the row view property DTABANKBEZBER_VALUEINFOCONDPARAM to the view
        ' column of the same name, then to DTABANKBEZBERTable.VALUEINFOCONDPARAMColumn, the source
        ' CreateColumns gives it.
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKBEZBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        ' value goes to [Set] as given; this property neither trims nor checks it, so Nothing and
        ' an empty string both pass through.
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKBEZBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' This is the raw value shown under the bare table name, while _VALUE carries the _DESC
    ''' caption. It is the same column that BV_DTABANKBERRow.DTABANKBEZ reads.
    ''' </summary>
    <DisplayName("DTABANKBEZBER")>
    Public Property DTABANKBEZBER_VALUEDB As String
      Get
        ' The DB property is last in each group of five, the same place its column takes in
        ' CreateColumns, where DTABANKBEZBER_VALUEDB is the fifth column added.
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKBEZBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        ' It is written without comparing to the current value and without touching
        ' DTABANKBEZBER_VALUE, so the two can differ after an edit made through this view.
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKBEZBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The view value shown under the _DESC caption. It corresponds to
    ''' BV_DTABANKBERRow.DTABANKSTR_DESC.
    ''' </summary>
    <DisplayName("DTABANKSTRBER_DESC")>
    Public Property DTABANKSTRBER_VALUE As String
      Get
        ' The DTABANKSTRBER group starts here and repeats the DTABANKBEZBER pattern with every
        ' column name prefixed DTABANKSTRBER; its source columns come from DTABANKSTRBERTable.
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKSTRBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        ' This setter writes only the _VALUE view column and does not pass the value on to
        ' DTABANKSTRBER_VALUEDB.
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKSTRBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' Caption and property name are both DTABANKSTRBER_VALUEFIC; only the _VALUE and _VALUEDB
    ''' properties of each group carry a caption that differs from their name.
    ''' </summary>
    <DisplayName("DTABANKSTRBER_VALUEFIC")>
    Public Property DTABANKSTRBER_VALUEFIC As String
      Get
        ' This is the same two-hop read as the DTABANKBEZBER FIC getter, ending at
        ' DTABANKSTRBERTable.VALUEFICColumn.
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKSTRBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKSTRBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <DisplayName("DTABANKSTRBER_VALUEQMODE")>
    Public Property DTABANKSTRBER_VALUEQMODE As String
      Get
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKSTRBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        ' This writes DTABANKSTRBER_VALUEQMODE only; the matching DTABANKBEZBER_VALUEQMODE belongs
        ' to another child table and has its own view column.
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKSTRBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' INFOCONDPARAM comes fourth in each group, just before VALUEDB, the same order used for the
    ''' view fields and for the Columns.Add calls.
    ''' </summary>
    <DisplayName("DTABANKSTRBER_VALUEINFOCONDPARAM")>
    Public Property DTABANKSTRBER_VALUEINFOCONDPARAM As String
      Get
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKSTRBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKSTRBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The raw value. Setting it here leaves DTABANKSTRBER_VALUE unchanged.
    ''' </summary>
    <DisplayName("DTABANKSTRBER")>
    Public Property DTABANKSTRBER_VALUEDB As String
      Get
        ' The raw DTABANKSTRBER value comes from DTABANKSTRBERTable.VALUEDBColumn, a different
        ' source column from the VALUEColumn behind DTABANKSTRBER_VALUE, so the two properties can
        ' hold different strings.
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKSTRBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKSTRBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The view value shown under the _DESC caption. It corresponds to
    ''' BV_DTABANKBERRow.DTABANKORT_DESC.
    ''' </summary>
    <DisplayName("DTABANKORTBER_DESC")>
    Public Property DTABANKORTBER_VALUE As String
      Get
        ' The DTABANKORTBER group covers view columns DTABANKORTBER_VALUE to
        ' DTABANKORTBER_VALUEDB, the 11th to 15th columns CreateColumns adds, all bound to
        ' DTABANKORTBERTable.
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKORTBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        ' As with every _VALUE setter, the caption shown for this property is DTABANKORTBER_DESC,
        ' while the view column written is DTABANKORTBER_VALUE.
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKORTBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <DisplayName("DTABANKORTBER_VALUEFIC")>
    Public Property DTABANKORTBER_VALUEFIC As String
      Get
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKORTBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKORTBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <DisplayName("DTABANKORTBER_VALUEQMODE")>
    Public Property DTABANKORTBER_VALUEQMODE As String
      Get
        ' This reads through DTABANKORTBER_VALUEQMODEColumn to
        ' DTABANKORTBERTable.VALUEQMODEColumn.
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKORTBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        ' Each setter casts _container the same way its getter does, so a row view whose container
        ' is another view type fails on set as well as on get.
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKORTBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <DisplayName("DTABANKORTBER_VALUEINFOCONDPARAM")>
    Public Property DTABANKORTBER_VALUEINFOCONDPARAM As String
      Get
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKORTBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        ' value is passed on as given, Nothing included, to the DTABANKORTBER_VALUEINFOCONDPARAM
        ' view column.
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKORTBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The raw value. Setting it here leaves DTABANKORTBER_VALUE unchanged.
    ''' </summary>
    <DisplayName("DTABANKORTBER")>
    Public Property DTABANKORTBER_VALUEDB As String
      Get
        ' This reads DTABANKORTBERTable.VALUEDBColumn through the view; its caption is
        ' DTABANKORTBER, the table name with no column suffix.
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKORTBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKORTBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The view value shown under the _DESC caption. It corresponds to
    ''' BV_DTABANKBERRow.DTABANKLAND_DESC.
    ''' </summary>
    <DisplayName("DTABANKLANDBER_DESC")>
    Public Property DTABANKLANDBER_VALUE As String
      Get
        ' The DTABANKLANDBER group holds columns 16 to 20 of CreateColumns, sourced from
        ' DTABANKLANDBERTable in the order VALUE, FIC, QMODE, INFOCONDPARAM, VALUEDB.
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKLANDBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKLANDBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <DisplayName("DTABANKLANDBER_VALUEFIC")>
    Public Property DTABANKLANDBER_VALUEFIC As String
      Get
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKLANDBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        ' This writes only DTABANKLANDBER_VALUEFIC; the other four DTABANKLANDBER view columns are
        ' untouched.
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKLANDBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <DisplayName("DTABANKLANDBER_VALUEQMODE")>
    Public Property DTABANKLANDBER_VALUEQMODE As String
      Get
        ' QMODE for DTABANKLANDBER reads view column DTABANKLANDBER_VALUEQMODE, whose source is
        ' DTABANKLANDBERTable.VALUEQMODEColumn.
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKLANDBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKLANDBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <DisplayName("DTABANKLANDBER_VALUEINFOCONDPARAM")>
    Public Property DTABANKLANDBER_VALUEINFOCONDPARAM As String
      Get
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKLANDBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        ' Writing INFOCONDPARAM for one table, here DTABANKLANDBER, leaves the INFOCONDPARAM
        ' column of the other five tables alone, because each of the six groups has its own view
        ' column.
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKLANDBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The raw value. Setting it here leaves DTABANKLANDBER_VALUE unchanged.
    ''' </summary>
    <DisplayName("DTABANKLANDBER")>
    Public Property DTABANKLANDBER_VALUEDB As String
      Get
        ' The caption is DTABANKLANDBER and the source is DTABANKLANDBERTable.VALUEDBColumn, the
        ' 20th column CreateColumns adds.
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKLANDBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKLANDBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The view value shown under the _DESC caption. It corresponds to
    ''' BV_DTABANKBERRow.DTABANKBLZ_DESC.
    ''' </summary>
    <DisplayName("DTABANKBLZBER_DESC")>
    Public Property DTABANKBLZBER_VALUE As String
      Get
        ' The DTABANKBLZBER group holds columns 21 to 25, bound to DTABANKBLZBERTable.
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKBLZBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        ' Nothing written here flows to DTABANKBLZBER_VALUEDB, the raw column shown under the
        ' caption DTABANKBLZBER.
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKBLZBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <DisplayName("DTABANKBLZBER_VALUEFIC")>
    Public Property DTABANKBLZBER_VALUEFIC As String
      Get
        ' This reads through DTABANKBLZBER_VALUEFICColumn to DTABANKBLZBERTable.VALUEFICColumn,
        ' the 22nd column CreateColumns adds.
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKBLZBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKBLZBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <DisplayName("DTABANKBLZBER_VALUEQMODE")>
    Public Property DTABANKBLZBER_VALUEQMODE As String
      Get
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKBLZBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKBLZBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <DisplayName("DTABANKBLZBER_VALUEINFOCONDPARAM")>
    Public Property DTABANKBLZBER_VALUEINFOCONDPARAM As String
      Get
        ' The source is DTABANKBLZBERTable.VALUEINFOCONDPARAMColumn, the 24th column added in
        ' CreateColumns.
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKBLZBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKBLZBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The raw value. Setting it here leaves DTABANKBLZBER_VALUE unchanged.
    ''' </summary>
    <DisplayName("DTABANKBLZBER")>
    Public Property DTABANKBLZBER_VALUEDB As String
      Get
        ' The source is DTABANKBLZBERTable.VALUEDBColumn; DTABANKBLZBER_VALUE instead reads
        ' VALUEColumn of the same table.
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKBLZBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKBLZBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The view value shown under the _DESC caption. It corresponds to
    ''' BV_DTABANKBERRow.DTABANKKTONR_DESC.
    ''' </summary>
    <DisplayName("DTABANKKTONRBER_DESC")>
    Public Property DTABANKKTONRBER_VALUE As String
      Get
        ' DTABANKKTONRBER is the last group, columns 26 to 30 in CreateColumns, bound to
        ' DTABANKKTONRBERTable.
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKKTONRBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKKTONRBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <DisplayName("DTABANKKTONRBER_VALUEFIC")>
    Public Property DTABANKKTONRBER_VALUEFIC As String
      Get
        ' This reads DTABANKKTONRBERTable.VALUEFICColumn through view column
        ' DTABANKKTONRBER_VALUEFIC.
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKKTONRBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKKTONRBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <DisplayName("DTABANKKTONRBER_VALUEQMODE")>
    Public Property DTABANKKTONRBER_VALUEQMODE As String
      Get
        ' This reads through DTABANKKTONRBER_VALUEQMODEColumn, the 28th column added, to
        ' DTABANKKTONRBERTable.VALUEQMODEColumn.
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKKTONRBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKKTONRBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <DisplayName("DTABANKKTONRBER_VALUEINFOCONDPARAM")>
    Public Property DTABANKKTONRBER_VALUEINFOCONDPARAM As String
      Get
        ' This is the fourth property of the KTONR group; its source is
        ' DTABANKKTONRBERTable.VALUEINFOCONDPARAMColumn.
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKKTONRBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKKTONRBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    ''' <summary>
    ''' The raw value. Setting it here leaves DTABANKKTONRBER_VALUE unchanged.
    ''' </summary>
    <DisplayName("DTABANKKTONRBER")>
    Public Property DTABANKKTONRBER_VALUEDB As String
      Get
        ' This is the last property of the class; six groups of five give the row view 30
        ' properties, one for each view column CreateColumns adds.
        Return [Get](CType(CType(_container, BV_DTABANKBERView).DTABANKKTONRBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(CType(_container, BV_DTABANKBERView).DTABANKKTONRBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

  End Class

End Class
End Namespace
