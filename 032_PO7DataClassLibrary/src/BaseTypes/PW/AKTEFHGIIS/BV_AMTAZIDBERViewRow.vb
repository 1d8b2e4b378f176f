Namespace BaseTypes.PW.AKTEFHGIIS
 Partial Public Class BV_AMTAZIDBERView
  Inherits ObroFen.Data.Specialized.ModelView
  Partial Public Class BV_AMTAZIDBERRowView
   Inherits ObroFen.Data.ModelRowView
#Region " Property Definitions "
   ''' <summary>
   ''' Row of the flat view. Every property reads or writes the matching view column. The _container
   ''' cast requires the row to belong to a BV_AMTAZIDBERView; otherwise it throws
   ''' InvalidCastException. DisplayName repeats the property name except on the VALUE and VALUEDB
   ''' properties.
   ''' </summary>
   <System.ComponentModel.DisplayName("AMTAZIDBER_ID")> _
    Public Property AMTAZIDBER_ID() As String
    Get
     ' Each getter hands the view's column object to the inherited [Get], not a column name, and
     ' asks for a String. Reading row.AMTAZIDBER_ID therefore casts _container, fetches its
     ' AMTAZIDBER_IDColumn member, and returns whatever [Get] yields for that column. The cast
     ' runs on every access and is never stored in a field.
     Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZIDBER_IDColumn)
    End Get
    Set(ByVal value As String)
     ' The setter passes the value on unchanged. This class does no trimming, length check or
     ' Nothing check, so any rule on the stored value has to live in [Set] or in the column.
     [Set](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZIDBER_IDColumn, value)
    End Set
   End Property
   ''' <summary>
   ''' The ID group has five properties: AMTAZIDBER_ID plus the suffixes FIC, QMODE, INFOCONDPARAM
   ''' and DB. Each one maps to the view member with the same name followed by "Column". Adding a
   ''' property here needs that matching member on BV_AMTAZIDBERView, or the cast expression will
   ''' not compile.
   ''' </summary>
   <System.ComponentModel.DisplayName("AMTAZIDBER_IDFIC")> _
    Public Property AMTAZIDBER_IDFIC() As String
    Get
     Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZIDBER_IDFICColumn)
    End Get
    Set(ByVal value As String)
     [Set](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZIDBER_IDFICColumn, value)
    End Set
   End Property
   ''' <summary>
   ''' QMODE is held as a plain String like its neighbours. No parsing or allowed set of values is
   ''' enforced in this class.
   ''' </summary>
   <System.ComponentModel.DisplayName("AMTAZIDBER_IDQMODE")> _
    Public Property AMTAZIDBER_IDQMODE() As String
    Get
     Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZIDBER_IDQMODEColumn)
    End Get
    Set(ByVal value As String)
     [Set](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZIDBER_IDQMODEColumn, value)
    End Set
   End Property
   ''' <summary>
   ''' Writing INFOCONDPARAM changes only its own column. None of the other ID properties are read
   ''' or adjusted by any setter here.
   ''' </summary>
   <System.ComponentModel.DisplayName("AMTAZIDBER_IDINFOCONDPARAM")> _
    Public Property AMTAZIDBER_IDINFOCONDPARAM() As String
    Get
     Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZIDBER_IDINFOCONDPARAMColumn)
    End Get
    Set(ByVal value As String)
     [Set](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZIDBER_IDINFOCONDPARAMColumn, value)
    End Set
   End Property
   ''' <summary>
   ''' IDDB is read and written separately from AMTAZIDBER_ID. Setting either one leaves the other
   ''' as it was, so any code that needs both in step must set both.
   ''' </summary>
   <System.ComponentModel.DisplayName("AMTAZIDBER_IDDB")> _
    Public Property AMTAZIDBER_IDDB() As String
    Get
     Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZIDBER_IDDBColumn)
    End Get
    Set(ByVal value As String)
     [Set](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZIDBER_IDDBColumn, value)
    End Set
   End Property
   ''' <summary>
   ''' Shown as "AMTAZIDBER_DESC". This is the column that AMTAZ_DESC returns on the table row.
   ''' </summary>
   <System.ComponentModel.DisplayName("AMTAZIDBER_DESC")> _
    Public Property AMTAZIDBER_VALUE() As String
    Get
     ' Code that binds by display name sees AMTAZIDBER_DESC. Code that binds by member name must
     ' use AMTAZIDBER_VALUE. Renaming one of them does not change the other.
     Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEColumn)
    End Get
    Set(ByVal value As String)
     ' Writing here leaves AMTAZIDBER_VALUEDB untouched, just as the VALUEDB setter leaves this
     ' column untouched.
     [Set](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEColumn, value)
    End Set
   End Property
   ''' <summary>
   ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM repeat the ID group's suffixes for the value
   ''' column. Their display names match their property names.
   ''' </summary>
   <System.ComponentModel.DisplayName("AMTAZIDBER_VALUEFIC")> _
    Public Property AMTAZIDBER_VALUEFIC() As String
    Get
     Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEFICColumn)
    End Get
    Set(ByVal value As String)
     [Set](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEFICColumn, value)
    End Set
   End Property
   <System.ComponentModel.DisplayName("AMTAZIDBER_VALUEQMODE")> _
    Public Property AMTAZIDBER_VALUEQMODE() As String
    Get
     Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEQMODEColumn)
    End Get
    Set(ByVal value As String)
     [Set](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEQMODEColumn, value)
    End Set
   End Property
   ''' <summary>
   ''' The same one-column-per-property rule applies here. A write to VALUEINFOCONDPARAM reaches no
   ''' sibling column.
   ''' </summary>
   <System.ComponentModel.DisplayName("AMTAZIDBER_VALUEINFOCONDPARAM")> _
    Public Property AMTAZIDBER_VALUEINFOCONDPARAM() As String
    Get
     Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEINFOCONDPARAMColumn)
    End Get
    Set(ByVal value As String)
     [Set](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEINFOCONDPARAMColumn, value)
    End Set
   End Property
   ''' <summary>
   ''' Shown as plain "AMTAZIDBER". Like AMTAZ on the table row, it reads VALUEDB.
   ''' </summary>
   <System.ComponentModel.DisplayName("AMTAZIDBER")> _
    Public Property AMTAZIDBER_VALUEDB() As String
    Get
     ' The getter returns only the VALUEDB column. It never falls back to AMTAZIDBER_VALUE when
     ' VALUEDB holds no text.
     Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEDBColumn)
    End Get
    Set(ByVal value As String)
     ' Unlike AMTAZ on the table row, this setter writes VALUEDB alone. AMTAZIDBER_VALUE is not
     ' updated, and the new value is not compared with the current one first.
     [Set](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEDBColumn, value)
    End Set
   End Property
   ''' <summary>
   ''' The AMTAZDTIDBER block repeats the ten-property layout of the AMTAZIDBER block with the same
   ''' cast. The two blocks use different columns, so writing a property in one block never changes
   ''' a property in the other.
   ''' </summary>
   <System.ComponentModel.DisplayName("AMTAZDTIDBER_ID")> _
    Public Property AMTAZDTIDBER_ID() As String
    Get
     ' Like every getter here, this one throws InvalidCastException before any column is read if
     ' the row belongs to another kind of view.
     Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDColumn)
    End Get
    Set(ByVal value As String)
     [Set](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDColumn, value)
    End Set
   End Property
   <System.ComponentModel.DisplayName("AMTAZDTIDBER_IDFIC")> _
    Public Property AMTAZDTIDBER_IDFIC() As String
    Get
     Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDFICColumn)
    End Get
    Set(ByVal value As String)
     [Set](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDFICColumn, value)
    End Set
   End Property
   ''' <summary>
   ''' These follow the same one-to-one mapping as AMTAZIDBER_IDQMODE, but on the AMTAZDTIDBER
   ''' columns.
   ''' </summary>
   <System.ComponentModel.DisplayName("AMTAZDTIDBER_IDQMODE")> _
    Public Property AMTAZDTIDBER_IDQMODE() As String
    Get
     Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDQMODEColumn)
    End Get
    Set(ByVal value As String)
     [Set](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDQMODEColumn, value)
    End Set
   End Property
   <System.ComponentModel.DisplayName("AMTAZDTIDBER_IDINFOCONDPARAM")> _
    Public Property AMTAZDTIDBER_IDINFOCONDPARAM() As String
    Get
     Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDINFOCONDPARAMColumn)
    End Get
    Set(ByVal value As String)
     [Set](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDINFOCONDPARAMColumn, value)
    End Set
   End Property
   ''' <summary>
   ''' IDDB and AMTAZDTIDBER_ID are independent columns. Neither setter copies its value into the
   ''' other.
   ''' </summary>
   <System.ComponentModel.DisplayName("AMTAZDTIDBER_IDDB")> _
    Public Property AMTAZDTIDBER_IDDB() As String
    Get
     Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDDBColumn)
    End Get
    Set(ByVal value As String)
     [Set](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDDBColumn, value)
    End Set
   End Property
   ''' <summary>
   ''' Shown as "AMTAZDTIDBER_DESC". This is the column that AMTAZDT_DESC returns on the table row.
   ''' </summary>
   <System.ComponentModel.DisplayName("AMTAZDTIDBER_DESC")> _
    Public Property AMTAZDTIDBER_VALUE() As String
    Get
     ' Bound by display name, this property appears as AMTAZDTIDBER_DESC. Bound by member name, it
     ' appears as AMTAZDTIDBER_VALUE.
     Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEColumn)
    End Get
    Set(ByVal value As String)
     ' This setter writes the description column only. AMTAZDTIDBER_VALUEDB stays as it was.
     [Set](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEColumn, value)
    End Set
   End Property
   <System.ComponentModel.DisplayName("AMTAZDTIDBER_VALUEFIC")> _
    Public Property AMTAZDTIDBER_VALUEFIC() As String
    Get
     Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEFICColumn)
    End Get
    Set(ByVal value As String)
     [Set](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEFICColumn, value)
    End Set
   End Property
   ''' <summary>
   ''' The QMODE and INFOCONDPARAM value columns are passed through as Strings, with no checks in
   ''' this class.
   ''' </summary>
   <System.ComponentModel.DisplayName("AMTAZDTIDBER_VALUEQMODE")> _
    Public Property AMTAZDTIDBER_VALUEQMODE() As String
    Get
     Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEQMODEColumn)
    End Get
    Set(ByVal value As String)
     [Set](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEQMODEColumn, value)
    End Set
   End Property
   <System.ComponentModel.DisplayName("AMTAZDTIDBER_VALUEINFOCONDPARAM")> _
    Public Property AMTAZDTIDBER_VALUEINFOCONDPARAM() As String
    Get
     Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEINFOCONDPARAMColumn)
    End Get
    Set(ByVal value As String)
     [Set](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEINFOCONDPARAMColumn, value)
    End Set
   End Property
   ''' <summary>
   ''' Shown as plain "AMTAZDTIDBER". Like AMTAZDT on the table row, it reads VALUEDB.
   ''' </summary>
   <System.ComponentModel.DisplayName("AMTAZDTIDBER")> _
    Public Property AMTAZDTIDBER_VALUEDB() As String
    Get
     ' The getter reads VALUEDB directly, with no fallback to AMTAZDTIDBER_VALUE when VALUEDB
     ' holds no text.
     Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEDBColumn)
    End Get
    Set(ByVal value As String)
     ' Writes VALUEDB alone. AMTAZDTIDBER_VALUE keeps its old text unless it is set separately.
     [Set](Of String)(CType(_container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEDBColumn, value)
    End Set
   End Property
#End Region

  End Class
 End Class
End Namespace
