Namespace Communication

  ''' <summary>
  ''' Holds one target's settings, copied once from the given data row's columns during
  ''' construction; the row is not read again afterward, and the public fields stay freely writable.
  ''' </summary>
  Public Class Target

    Public Name As String
    Public [Optional] As Boolean
    Public TableNames As String
    Public TargetUsage As String
    Public Version As String

    ''' <summary>
    ''' CStr converts each string field, so construction throws if ColValue returns a value that
    ''' cannot convert to String.
    ''' </summary>
    Public Sub New(ByVal targetsRow As DataRow)
      Me.Name = CStr(DataFacade.ColValue(targetsRow, "COLNAME"))
      ' A missing COLOPTIONAL means not optional.
      Me.Optional = CBool(DataFacade.ColValue(targetsRow, "COLOPTIONAL", 0))
      Me.TableNames = CStr(DataFacade.ColValue(targetsRow, "COLTABLENAMES"))
      Me.TargetUsage = CStr(DataFacade.ColValue(targetsRow, "COLTARGETUSAGE"))
      Me.Version = CStr(DataFacade.ColValue(targetsRow, "COLVERSION"))
    End Sub

  End Class

End Namespace
