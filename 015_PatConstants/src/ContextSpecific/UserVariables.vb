Namespace ContextSpecific
  ''' <summary>
  ''' Groups string constants that name user variables, nested by area, so each variable name's
  ''' exact spelling is defined in one place.
  ''' </summary>
  Public Class UserVariables
    Public Class Stationery
      Public Const FirstStationery As String = "StationeryFirst"
      Public Const OtherStationery As String = "StationeryOther"
      ''' <summary>
      ''' The stored variable name is "ConvertIsStationeryInBackground", not "IsBackground".
      ''' </summary>
      Public Const IsBackground As String = "ConvertIsStationeryInBackground"
    End Class

    Public Class DocumentImport
      ''' <summary>
      ''' The stored name is the class name followed by the constant name.
      ''' </summary>
      Public Const MiningSources As String = "DocumentImportMiningSources"
    End Class

  End Class
End Namespace
