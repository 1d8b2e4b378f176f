' Exposes one row of the BV_MANUELLView table as fifteen String properties, in three groups
' (MANUIDBER, MANUBETRAGBER and MANUBEZBER) of five columns each. Every getter and setter passes
' through the generic Get and Set inherited from ObroFen.Data.ModelRowView, handing over a column
' object taken from the owning view through the _container field. The row therefore keeps no
' values or column references of its own. _container must hold a BV_MANUELLView before any
' property is touched. The DisplayName attributes supply the labels that
' System.ComponentModel-aware consumers read in place of the property names.
Imports System.ComponentModel
'----------------------------------------------------------------------
Namespace BaseTypes.P6.EFAB
  '-------------------------------------------------------------------------------------------------------------------------
  Partial Public Class BV_MANUELLView

    Partial Public Class BV_MANUELLRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' The property whose name ends in _VALUE carries the label ending in _DESC, while the bare
      ''' group name goes to the _VALUEDB property further down. Binding by display name therefore
      ''' sees these labels, not the property names.
      ''' </summary>
      <DisplayName("MANUIDBER_DESC")>
      Public Property MANUIDBER_VALUE As String
        Get
          ' DirectCast reads _container again on every access. It throws InvalidCastException if
          ' the container is some other type. A Nothing container passes the cast but then fails
          ' with NullReferenceException when the column property is read.
          Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView).MANUIDBER_VALUEColumn)
        End Get
        Set(value As String)
          ' The getter and setter name the same column. Renaming or swapping a column reference
          ' has to be done in both accessors, or reads and writes will reach different columns.
          Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView).MANUIDBER_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The FIC, QMODE and INFOCONDPARAM variants use their own property name as their label,
      ''' unlike the first and last property of each group.
      ''' </summary>
      <DisplayName("MANUIDBER_VALUEFIC")>
      Public Property MANUIDBER_VALUEFIC As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView).MANUIDBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView).MANUIDBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("MANUIDBER_VALUEQMODE")>
      Public Property MANUIDBER_VALUEQMODE As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView).MANUIDBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView).MANUIDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("MANUIDBER_VALUEINFOCONDPARAM")>
      Public Property MANUIDBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView).MANUIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView).MANUIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This property is the one labelled plain MANUIDBER, even though its name ends in _VALUEDB.
      ''' </summary>
      <DisplayName("MANUIDBER")>
      Public Property MANUIDBER_VALUEDB As String
        Get
          ' The column is fetched from the owning view on every call, so any change the view makes
          ' to the column object takes effect without rebuilding the row.
          Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView).MANUIDBER_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView).MANUIDBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' MANUBETRAGBER repeats the same five-column pattern with its own column set. Every value is
      ''' typed String here, so callers receive text and do any parsing themselves.
      ''' </summary>
      <DisplayName("MANUBETRAGBER_DESC")>
      Public Property MANUBETRAGBER_VALUE As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView).MANUBETRAGBER_VALUEColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView).MANUBETRAGBER_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("MANUBETRAGBER_VALUEFIC")>
      Public Property MANUBETRAGBER_VALUEFIC As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView).MANUBETRAGBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView).MANUBETRAGBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("MANUBETRAGBER_VALUEQMODE")>
      Public Property MANUBETRAGBER_VALUEQMODE As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView).MANUBETRAGBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView).MANUBETRAGBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("MANUBETRAGBER_VALUEINFOCONDPARAM")>
      Public Property MANUBETRAGBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView).MANUBETRAGBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView).MANUBETRAGBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' As with MANUIDBER, the bare group name labels the _VALUEDB member rather than
      ''' MANUBETRAGBER_VALUE.
      ''' </summary>
      <DisplayName("MANUBETRAGBER")>
      Public Property MANUBETRAGBER_VALUEDB As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView).MANUBETRAGBER_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView).MANUBETRAGBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' MANUBEZBER is the third group, with the same labelling rule: _VALUE is shown as
      ''' MANUBEZBER_DESC and _VALUEDB as MANUBEZBER.
      ''' </summary>
      <DisplayName("MANUBEZBER_DESC")>
      Public Property MANUBEZBER_VALUE As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView).MANUBEZBER_VALUEColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView).MANUBEZBER_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("MANUBEZBER_VALUEFIC")>
      Public Property MANUBEZBER_VALUEFIC As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView).MANUBEZBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView).MANUBEZBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("MANUBEZBER_VALUEQMODE")>
      Public Property MANUBEZBER_VALUEQMODE As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView).MANUBEZBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView).MANUBEZBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("MANUBEZBER_VALUEINFOCONDPARAM")>
      Public Property MANUBEZBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView).MANUBEZBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView).MANUBEZBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Adding a fourth group means copying all five properties and pointing each one at its own
      ''' column on BV_MANUELLView. A reused column name would make two properties share one stored
      ''' value.
      ''' </summary>
      <DisplayName("MANUBEZBER")>
      Public Property MANUBEZBER_VALUEDB As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, BV_MANUELLView).MANUBEZBER_VALUEDBColumn)
        End Get
        Set(value As String)
          ' The setter goes through the same cast as the getter, so writing to a row whose
          ' container is not set fails in the same way reading does.
          Me.[Set](Of String)(DirectCast(_container, BV_MANUELLView).MANUBEZBER_VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

End Namespace
