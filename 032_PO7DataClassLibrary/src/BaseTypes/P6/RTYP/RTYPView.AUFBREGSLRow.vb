' Adds two string properties to the AUFBREGSL row class. Each one reads or writes its value by
' casting the row's container to AUFBREGSLTable and passing that table's matching column to the
' generic Get and Set.
Option Explicit On
Option Infer Off
Option Strict On

Namespace BaseTypes.P6.RTYP

  Partial Public Class RTYPView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Achtung: Wenn Tabellendefinitionen neu oder angepasst werden muss DefaultDataModels.Comlete exportiert werden!!!"

    Partial Public Class AUFBREGSLTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Partial Public Class AUFBREGSLRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' This works only while _container is an AUFBREGSLTable; any other container type makes
        ''' CType throw InvalidCastException, in the getter and the setter alike.
        ''' </summary>
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(CType(_container, AUFBREGSLTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, AUFBREGSLTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)(CType(_container, AUFBREGSLTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, AUFBREGSLTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class
    End Class

#End Region

  End Class

End Namespace
