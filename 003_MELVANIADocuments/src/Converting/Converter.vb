' Defines a fixed set of named PDF converter values as an enumeration and keeps the default one in
' a stored registry value. The shared constructor creates each value once.
' DefaultTelteRiaConverter reads the stored name, resolves it to one of these values and writes a
' fallback back when needed.
Imports System.Threading

Namespace Converting

  Public NotInheritable Class Converter
    Inherits Enumeration

    Friend Const TelteRiaConverterName As String = "HKEY_CURRENT_USER\Software\TALDENO\TelteRia\PDFConverter\PDFDeviceName"

    Public Shared ReadOnly Auto As Converter
    Public Shared ReadOnly Aspose As Converter
    Public Shared ReadOnly Amyuni As Converter
    Public Shared ReadOnly PDF995 As Converter
    Public Shared ReadOnly UniversalPdfPrinter As Converter
    Public Shared ReadOnly AdobePDF As Converter

    Public Shared Property DefaultTelteRiaConverter As Converter
      Get
        Dim converterName As String = Registry.GetValue(TelteRiaConverterName)
        Dim result As Converter = Nothing

        If Not String.IsNullOrEmpty(converterName) Then
          result = Enumeration.GetByName(converterName, Function() As Converter
                                                          Return Nothing
                                                        End Function)
        End If
        ' An empty stored name, or one GetByName cannot resolve, falls back to Aspose, which is
        ' written back so later reads find it.
        If result Is Nothing Then
          result = Converter.Aspose
          Registry.SetValue(TelteRiaConverterName, result.Name)
        End If

        Return result
      End Get
      Set
        Registry.SetValue(TelteRiaConverterName, Value.Name)
      End Set
    End Property

    Shared Sub New()
      ' Starting at -1 makes the first increment yield 0, so Auto gets id 0, Aspose 1 and AdobePDF
      ' 5, passed on as strings.
      Dim uniqueValue As Integer = -1

      Auto = New Converter(Interlocked.Increment(uniqueValue), "Auto")
      Aspose = New Converter(Interlocked.Increment(uniqueValue), "Aspose")
      Amyuni = New Converter(Interlocked.Increment(uniqueValue), "Amyuni")
      PDF995 = New Converter(Interlocked.Increment(uniqueValue), "PDF995")
      UniversalPdfPrinter = New Converter(Interlocked.Increment(uniqueValue), "UniversalPdfPrinter")
      AdobePDF = New Converter(Interlocked.Increment(uniqueValue), "AdobePDF")
    End Sub

    Private Sub New(id As String, name As String)
      MyBase.New(id, name)
    End Sub

  End Class

End Namespace
