Namespace ContextSpecific
  ''' <summary>
  ''' Column names for list administration. The intUsage names are mixed case, unlike the upper-case
  ''' names elsewhere.
  ''' </summary>
  Public Class ListAdmin

    ''' <summary>
    ''' Name of the columns which contains the informations
    ''' </summary>
    ''' <remarks>Boolean or enum identifies the kind of use</remarks>
    Public Const csColIntUsageINFI As String = "intUsageINFI"

    ''' <summary>
    ''' Name of the columns which contains the informations
    ''' </summary>
    ''' <remarks>Boolean or enum identifies the kind of use</remarks>
    Public Const csColIntUsageAPDF As String = "intUsageAPDF"

    ''' <summary>
    ''' Name of the columns which contains the informations
    ''' </summary>
    ''' <remarks>Boolean or enum identifies the kind of use</remarks>
    Public Const csColIntUsageDetail As String = "intUsageDetail"

    ''' <summary>
    ''' Same value as List.ST01.csColLFLDPKEY.
    ''' </summary>
    Public Class ST01
      ''' <summary>
      ''' cons, name of column wich contains LFLD-pKey
      ''' </summary>
      Public Const csColLFLDPKEY As String = "LFLDPKEY"
    End Class
  End Class
End Namespace
