' Exposes the columns of an AKTEST07ST01View row as String properties, so that code and
' data-binding components can read and write row values by property name. Every getter and setter
' casts the row's _container to AKTEST07ST01View, takes the matching column property from it, and
' passes that column to the inherited Get or Set of ModelRowView. The DisplayName attributes
' supply the names that System.ComponentModel property descriptors report, and for two properties
' these differ from the property names.
Imports System.ComponentModel

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.PO.AKTE

  Partial Public Class AKTEST07ST01View

    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class AKTEST07ST01RowView

      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' The display name PERSFNCT_DESC differs from the property name, so anything that labels or
      ''' finds properties by DisplayName sees PERSFNCT_DESC rather than PERSFNCT_VALUE.
      ''' </summary>
      <DisplayName("PERSFNCT_DESC")> Public Property PERSFNCT_VALUE() As String
        Get
          ' If _container is not an AKTEST07ST01View, CType throws InvalidCastException. If
          ' _container is Nothing, the cast yields Nothing and reading the column property throws
          ' NullReferenceException. Every accessor in this class shares this precondition.
          Return Me.Get(CType(_container, AKTEST07ST01View).PERSFNCT_VALUEColumn)
        End Get
        Set(ByVal value As String)
          ' The setter goes through the same column lookup as the getter, so both accessors of
          ' each property address the same column.
          Me.Set(CType(_container, AKTEST07ST01View).PERSFNCT_VALUEColumn, value)
        End Set
      End Property
      <DisplayName("PERSFNCT_VALUEFIC")> Public Property PERSFNCT_VALUEFIC() As String
        Get
          Return Me.Get(CType(_container, AKTEST07ST01View).PERSFNCT_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, AKTEST07ST01View).PERSFNCT_VALUEFICColumn, value)
        End Set
      End Property
      <DisplayName("PERSFNCT_VALUEQMODE")> Public Property PERSFNCT_VALUEQMODE() As String
        Get
          Return Me.Get(CType(_container, AKTEST07ST01View).PERSFNCT_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, AKTEST07ST01View).PERSFNCT_VALUEQMODEColumn, value)
        End Set
      End Property
      <DisplayName("PERSFNCT_VALUEINFOCONDPARAM")> Public Property PERSFNCT_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(_container, AKTEST07ST01View).PERSFNCT_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, AKTEST07ST01View).PERSFNCT_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Here the mismatch runs the other way: the property named PERSFNCT_VALUEDB is shown as
      ''' PERSFNCT. Renaming either side changes what consumers that match on display names will
      ''' find.
      ''' </summary>
      <DisplayName("PERSFNCT")> Public Property PERSFNCT_VALUEDB() As String
        Get
          Return Me.Get(CType(_container, AKTEST07ST01View).PERSFNCT_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, AKTEST07ST01View).PERSFNCT_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' PERSFNCT_VALUE1 to PERSFNCT_VALUE8 follow one pattern in which the property name, the
      ''' DisplayName and the column property all carry the same suffix. Adding another property
      ''' means copying a block and changing all three together.
      ''' </summary>
      <DisplayName("PERSFNCT_VALUE1")> Public Property PERSFNCT_VALUE1() As String
        Get
          Return Me.Get(CType(_container, AKTEST07ST01View).PERSFNCT_VALUE1Column)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, AKTEST07ST01View).PERSFNCT_VALUE1Column, value)
        End Set
      End Property
      <DisplayName("PERSFNCT_VALUE2")> Public Property PERSFNCT_VALUE2() As String
        Get
          Return Me.Get(CType(_container, AKTEST07ST01View).PERSFNCT_VALUE2Column)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, AKTEST07ST01View).PERSFNCT_VALUE2Column, value)
        End Set
      End Property
      <DisplayName("PERSFNCT_VALUE3")> Public Property PERSFNCT_VALUE3() As String
        Get
          Return Me.Get(CType(_container, AKTEST07ST01View).PERSFNCT_VALUE3Column)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, AKTEST07ST01View).PERSFNCT_VALUE3Column, value)
        End Set
      End Property
      <DisplayName("PERSFNCT_VALUE4")> Public Property PERSFNCT_VALUE4() As String
        Get
          Return Me.Get(CType(_container, AKTEST07ST01View).PERSFNCT_VALUE4Column)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, AKTEST07ST01View).PERSFNCT_VALUE4Column, value)
        End Set
      End Property
      <DisplayName("PERSFNCT_VALUE5")> Public Property PERSFNCT_VALUE5() As String
        Get
          Return Me.Get(CType(_container, AKTEST07ST01View).PERSFNCT_VALUE5Column)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, AKTEST07ST01View).PERSFNCT_VALUE5Column, value)
        End Set
      End Property
      <DisplayName("PERSFNCT_VALUE6")> Public Property PERSFNCT_VALUE6() As String
        Get
          Return Me.Get(CType(_container, AKTEST07ST01View).PERSFNCT_VALUE6Column)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, AKTEST07ST01View).PERSFNCT_VALUE6Column, value)
        End Set
      End Property
      <DisplayName("PERSFNCT_VALUE7")> Public Property PERSFNCT_VALUE7() As String
        Get
          Return Me.Get(CType(_container, AKTEST07ST01View).PERSFNCT_VALUE7Column)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, AKTEST07ST01View).PERSFNCT_VALUE7Column, value)
        End Set
      End Property
      <DisplayName("PERSFNCT_VALUE8")> Public Property PERSFNCT_VALUE8() As String
        Get
          Return Me.Get(CType(_container, AKTEST07ST01View).PERSFNCT_VALUE8Column)
        End Get
        Set(ByVal value As String)
          ' As in every setter here, the value is handed to Set exactly as received, because no
          ' conversion or checking takes place in this class.
          Me.Set(CType(_container, AKTEST07ST01View).PERSFNCT_VALUE8Column, value)
        End Set
      End Property
    End Class ' AKTEST07ST01RowView

  End Class ' AKTEST07ST01View

End Namespace ' PO7DataClassLibrary.BaseTypes.PO.AKTE
