' Gives each row of the AKTEST08 view typed, labelled properties for four AKTEST08 data columns
' and five LANDSL value columns. Every accessor casts the row's container to AKTEST08View and
' passes that view's matching column object to the inherited Get or Set. What each property reads
' or writes is therefore fixed by the column objects that CreateColumns builds. The DisplayName
' attributes supply the labels that System.ComponentModel consumers show. The LANDSL labels follow
' the table row's names, so LANDSL_VALUE is labelled LANDSL_DESC and LANDSL_VALUEDB is labelled
' LANDSL.
Imports ObroFen.Data
Imports ObroFen.Data.Collections.Generic
Imports ObroFen.Data.Generic
Imports System.ComponentModel


Namespace BaseTypes.PO.AKTE

  Partial Public Class AKTEST08View
    Inherits ObroFen.Data.Specialized.ModelView


    Partial Public Class AKTEST08RowView
      Inherits ModelRowView


#Region "New AKTEST08 Properties"

      <DisplayName("DATUM")>
      Public Property AKTEST08_DATUM() As System.DateTime
        Get
          ' The CType assumes the row's _container is an AKTEST08View; a row view held by any
          ' other container type throws InvalidCastException here and in every accessor below.
          Return [Get](CType(_container, AKTEST08View).AKTEST08_DATUMColumn)
        End Get
        Set(ByVal value As System.DateTime)
          ' The value is handed to the view column, which is backed by the table's DATUM column,
          ' so the write reaches the underlying AKTEST08 row.
          [Set](CType(_container, AKTEST08View).AKTEST08_DATUMColumn, value)
        End Set
      End Property

      <DisplayName("ANMELDENUMMER")>
      Public Property AKTEST08_ANMELDENUMMER() As System.String
        Get
          Return [Get](CType(_container, AKTEST08View).AKTEST08_ANMELDENUMMERColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, AKTEST08View).AKTEST08_ANMELDENUMMERColumn, value)
        End Set
      End Property


      <DisplayName("TEILPRIO")>
      Public Property AKTEST08_TEILPRIO() As System.Int16
        Get
          ' TEILPRIO and BELEGVORH are Int16 because both the view column and the table column are
          ' declared as Short.
          Return [Get](CType(_container, AKTEST08View).AKTEST08_TEILPRIOColumn)
        End Get
        Set(ByVal value As System.Int16)
          [Set](CType(_container, AKTEST08View).AKTEST08_TEILPRIOColumn, value)
        End Set
      End Property

      <DisplayName("BELEGVORH")>
      Public Property AKTEST08_BELEGVORH() As System.Int16
        Get
          Return [Get](CType(_container, AKTEST08View).AKTEST08_BELEGVORHColumn)
        End Get
        Set(ByVal value As System.Int16)
          [Set](CType(_container, AKTEST08View).AKTEST08_BELEGVORHColumn, value)
        End Set
      End Property


      '*********************************************
      '*                 LANDSL                    *
      '*********************************************

      <DisplayName("LANDSL_DESC")>
      Public Property LANDSL_VALUE() As System.String
        Get
          ' Labelled LANDSL_DESC because this reads the VALUE column of the LANDSL child row, the
          ' same field AKTEST08Row exposes as LANDSL_DESC.
          Return [Get](CType(_container, AKTEST08View).LANDSL_VALUEColumn)
        End Get
        Set(ByVal value As System.String)
          ' Unlike AKTEST08Row.LANDSL, this setter writes VALUE alone and leaves VALUEDB
          ' unchanged.
          [Set](CType(_container, AKTEST08View).LANDSL_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("LANDSL_VALUEFIC")>
      Public Property LANDSL_VALUEFIC() As System.String
        Get
          Return [Get](CType(_container, AKTEST08View).LANDSL_VALUEFICColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, AKTEST08View).LANDSL_VALUEFICColumn, value)
        End Set
      End Property


      <DisplayName("LANDSL_VALUEQMODE")>
      Public Property LANDSL_VALUEQMODE() As System.String
        Get
          Return [Get](CType(_container, AKTEST08View).LANDSL_VALUEQMODEColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, AKTEST08View).LANDSL_VALUEQMODEColumn, value)
        End Set
      End Property


      <DisplayName("LANDSL_VALUEINFOCONDPARAM")>
      Public Property LANDSL_VALUEINFOCONDPARAM() As System.String
        Get
          Return [Get](CType(_container, AKTEST08View).LANDSL_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, AKTEST08View).LANDSL_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Labelled LANDSL because VALUEDB is the field that the table row's LANDSL property returns.
      ''' </summary>
      <DisplayName("LANDSL")>
      Public Property LANDSL_VALUEDB() As System.String
        Get
          Return [Get](CType(_container, AKTEST08View).LANDSL_VALUEDBColumn)
        End Get
        Set(ByVal value As System.String)
          ' Writes VALUEDB alone; AKTEST08Row.LANDSL would also copy the value into VALUE.
          [Set](CType(_container, AKTEST08View).LANDSL_VALUEDBColumn, value)
        End Set
      End Property

#End Region

    End Class

  End Class

End Namespace
