' Typed row-view properties for BV_PRIODTBERView, one per view column: five for the PRIOOPBER
' property table and five for PRIODTBER. Each getter and setter casts _container to
' BV_PRIODTBERView and reads or writes through the matching view column, which CreateColumns
' builds over the property-table column of the same suffix. The DisplayName attributes rename two
' properties in each group for display: VALUE appears as ..._DESC, and VALUEDB appears under the
' bare table name.
Option Strict On
Option Explicit On

Imports ObroFen
Imports ObroFen.Data

Imports PO7DataClassLibrary.BaseTypes.P6
Imports PO7DataClassLibrary.BaseTypes.P6.TALA

Namespace BaseTypes.P6.TALA
  Partial Class BV_PRIODTBERView

    Partial Public Class BV_PRIODTBERRowView
      Inherits Data.ModelRowView

      ''' <summary>
      ''' The display name uses _DESC for the VALUE column, which is the same column the table row's
      ''' PRIOOP_DESC property returns.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("PRIOOPBER_DESC")>
      Public Property PRIOOPBER_VALUE As String
         Get
            ' The cast assumes this row view belongs to a BV_PRIODTBERView, the view whose NewRow
            ' creates BV_PRIODTBERRowView instances.
            Return Me.Get(DirectCast(Me._container, BV_PRIODTBERView).PRIOOPBER_VALUEColumn)
         End Get
         Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, BV_PRIODTBERView).PRIOOPBER_VALUEColumn, value)
         End Set
      End Property

      <Global.System.ComponentModel.DisplayName("PRIOOPBER_VALUEFIC")>
      Public Property PRIOOPBER_VALUEFIC As String
         Get
            Return Me.Get(DirectCast(Me._container, BV_PRIODTBERView).PRIOOPBER_VALUEFICColumn)
         End Get
         Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, BV_PRIODTBERView).PRIOOPBER_VALUEFICColumn, value)
         End Set
      End Property

      <Global.System.ComponentModel.DisplayName("PRIOOPBER_VALUEQMODE")>
      Public Property PRIOOPBER_VALUEQMODE As String
         Get
            Return Me.Get(DirectCast(Me._container, BV_PRIODTBERView).PRIOOPBER_VALUEQMODEColumn)
         End Get
         Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, BV_PRIODTBERView).PRIOOPBER_VALUEQMODEColumn, value)
         End Set
      End Property

      <Global.System.ComponentModel.DisplayName("PRIOOPBER_VALUEINFOCONDPARAM")>
      Public Property PRIOOPBER_VALUEINFOCONDPARAM As String
         Get
            Return Me.Get(DirectCast(Me._container, BV_PRIODTBERView).PRIOOPBER_VALUEINFOCONDPARAMColumn)
         End Get
         Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, BV_PRIODTBERView).PRIOOPBER_VALUEINFOCONDPARAMColumn, value)
         End Set
      End Property

      ''' <summary>
      ''' VALUEDB is shown under the plain table name, matching the table row, where PRIOOP returns
      ''' VALUEDB.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("PRIOOPBER")>
      Public Property PRIOOPBER_VALUEDB As String
         Get
            Return Me.Get(DirectCast(Me._container, BV_PRIODTBERView).PRIOOPBER_VALUEDBColumn)
         End Get
         Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, BV_PRIODTBERView).PRIOOPBER_VALUEDBColumn, value)
         End Set
      End Property

      '#################################################################################################

      <Global.System.ComponentModel.DisplayName("PRIODTBER_DESC")>
      Public Property PRIODTBER_VALUE As String
         Get
            ' Same pattern for the PRIODTBER child, whose VALUE is displayed as PRIODTBER_DESC.
            Return Me.Get(DirectCast(Me._container, BV_PRIODTBERView).PRIODTBER_VALUEColumn)
         End Get
         Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, BV_PRIODTBERView).PRIODTBER_VALUEColumn, value)
         End Set
      End Property

      <Global.System.ComponentModel.DisplayName("PRIODTBER_VALUEFIC")>
      Public Property PRIODTBER_VALUEFIC As String
         Get
            Return Me.Get(DirectCast(Me._container, BV_PRIODTBERView).PRIODTBER_VALUEFICColumn)
         End Get
         Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, BV_PRIODTBERView).PRIODTBER_VALUEFICColumn, value)
         End Set
      End Property

      <Global.System.ComponentModel.DisplayName("PRIODTBER_VALUEQMODE")>
      Public Property PRIODTBER_VALUEQMODE As String
         Get
            Return Me.Get(DirectCast(Me._container, BV_PRIODTBERView).PRIODTBER_VALUEQMODEColumn)
         End Get
         Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, BV_PRIODTBERView).PRIODTBER_VALUEQMODEColumn, value)
         End Set
      End Property

      <Global.System.ComponentModel.DisplayName("PRIODTBER_VALUEINFOCONDPARAM")>
      Public Property PRIODTBER_VALUEINFOCONDPARAM As String
         Get
            Return Me.Get(DirectCast(Me._container, BV_PRIODTBERView).PRIODTBER_VALUEINFOCONDPARAMColumn)
         End Get
         Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, BV_PRIODTBERView).PRIODTBER_VALUEINFOCONDPARAMColumn, value)
         End Set
      End Property

      ''' <summary>
      ''' As for PRIOOPBER, VALUEDB is displayed simply as PRIODTBER.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("PRIODTBER")>
      Public Property PRIODTBER_VALUEDB As String
         Get
            Return Me.Get(DirectCast(Me._container, BV_PRIODTBERView).PRIODTBER_VALUEDBColumn)
         End Get
         Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, BV_PRIODTBERView).PRIODTBER_VALUEDBColumn, value)
         End Set
      End Property

 End Class '// BV_PRIODTBERRowView

 End Class '// BV_PRIODTBERView

End Namespace
