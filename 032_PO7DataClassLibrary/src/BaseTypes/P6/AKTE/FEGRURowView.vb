' Presents one row of an FEGRUView as five typed string properties, each reading and writing
' through the matching view column that FEGRUView builds in CreateColumns. Every accessor casts
' _container to FEGRUView, so a row view works only inside that view. Those columns must already
' exist before any property here is used. Each view column is built over a VALUE* column of
' FEGRUTable, which links these properties to the underlying table row.
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.AKTE
  Partial Public Class FEGRUView

    Partial Public Class FEGRURowView
      Inherits ModelRowView

#Region "Properties"
      ''' <summary>
      ''' The DisplayName caption "FEGRU_DESC" differs from the property name, so anything that
      ''' reads component-model captions shows this label instead of FEGRU_VALUE.
      ''' </summary>
      <DisplayName("FEGRU_DESC")>
      Public Property FEGRU_VALUE As String
        Get
          ' DirectCast throws InvalidCastException if the container is not an FEGRUView, rather
          ' than returning Nothing.
          Return [Get](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("VALUEFIC")>
      Public Property FEGRU_VALUEFIC As String
        Get
          Return [Get](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("VALUEQMODE")>
      Public Property FEGRU_VALUEQMODE As String
        Get
          Return [Get](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("VALUEINFOCONDPARAM")>
      Public Property FEGRU_VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The caption for FEGRU_VALUEDB is the bare "FEGRU", so code that looks columns up by
      ''' display name must use that text.
      ''' </summary>
      <DisplayName("FEGRU")>
      Public Property FEGRU_VALUEDB As String
        Get
          Return [Get](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEDBColumn, value)
        End Set
      End Property

#End Region

    End Class

  End Class
End Namespace
