' Exposes one row of the RT_SEARCHABLEBER view as seven string properties that read and write
' through the view's own columns. Each accessor casts the row's container to RT_SEARCHABLEBERView
' and passes the matching view column to the inherited Get or Set. The view's CreateColumns must
' have filled those columns before any property is used. The DisplayName attributes give the
' labels that component-model consumers such as data binding show for each property.
Imports ObroFen

Namespace BaseTypes.PS.USERPSWD
  Partial Class RT_SEARCHABLEBERView
    Partial Public Class RT_SEARCHABLEBERRowView
      Inherits Data.ModelRowView

      ''' <summary>
      ''' VALUE is labelled RT_SEARCHABLEBER_DESC instead of its own suffix, and VALUEDB further
      ''' down carries the bare RT_SEARCHABLEBER label; the other five labels repeat the column
      ''' suffix.
      ''' </summary>
      <System.ComponentModel.DisplayName("RT_SEARCHABLEBER_DESC")>
      Public Property RT_SEARCHABLEBER_VALUE As String
        Get
          ' The container must be an RT_SEARCHABLEBERView or DirectCast throws
          ' InvalidCastException; the view's NewRow hands itself to every row view it builds.
          Return Me.Get(Of String)(DirectCast(DirectCast(_container, RT_SEARCHABLEBERView), RT_SEARCHABLEBERView).RT_SEARCHABLEBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          ' Writes through the view column that CreateColumns built over the table's VALUEColumn.
          Me.Set(Of String)(DirectCast(DirectCast(_container, RT_SEARCHABLEBERView), RT_SEARCHABLEBERView).RT_SEARCHABLEBER_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEFIC")>
      Public Property RT_SEARCHABLEBER_VALUEFIC As String
        Get
          Return Me.Get(Of String)(DirectCast(DirectCast(_container, RT_SEARCHABLEBERView), RT_SEARCHABLEBERView).RT_SEARCHABLEBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(DirectCast(_container, RT_SEARCHABLEBERView), RT_SEARCHABLEBERView).RT_SEARCHABLEBER_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEQMODE")>
      Public Property RT_SEARCHABLEBER_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(DirectCast(DirectCast(_container, RT_SEARCHABLEBERView), RT_SEARCHABLEBERView).RT_SEARCHABLEBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(DirectCast(_container, RT_SEARCHABLEBERView), RT_SEARCHABLEBERView).RT_SEARCHABLEBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
      Public Property RT_SEARCHABLEBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(DirectCast(DirectCast(_container, RT_SEARCHABLEBERView), RT_SEARCHABLEBERView).RT_SEARCHABLEBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(DirectCast(_container, RT_SEARCHABLEBERView), RT_SEARCHABLEBERView).RT_SEARCHABLEBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RT_SEARCHABLEBER")>
      Public Property RT_SEARCHABLEBER_VALUEDB As String
        Get
          Return Me.Get(Of String)(DirectCast(DirectCast(_container, RT_SEARCHABLEBERView), RT_SEARCHABLEBERView).RT_SEARCHABLEBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(DirectCast(_container, RT_SEARCHABLEBERView), RT_SEARCHABLEBERView).RT_SEARCHABLEBER_VALUEDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE1")>
      Public Property RT_SEARCHABLEBER_VALUE1 As String
        Get
          ' VALUE1 goes through the view column over the table's VALUE1Column, the column that
          ' AddColumns tags with the GALBETO function.
          Return Me.Get(Of String)(DirectCast(DirectCast(_container, RT_SEARCHABLEBERView), RT_SEARCHABLEBERView).RT_SEARCHABLEBER_VALUE1Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(DirectCast(_container, RT_SEARCHABLEBERView), RT_SEARCHABLEBERView).RT_SEARCHABLEBER_VALUE1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE2")>
      Public Property RT_SEARCHABLEBER_VALUE2 As String
        Get
          Return Me.Get(Of String)(DirectCast(DirectCast(_container, RT_SEARCHABLEBERView), RT_SEARCHABLEBERView).RT_SEARCHABLEBER_VALUE2Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(DirectCast(_container, RT_SEARCHABLEBERView), RT_SEARCHABLEBERView).RT_SEARCHABLEBER_VALUE2Column, value)
        End Set
      End Property
    End Class
  End Class
End Namespace
