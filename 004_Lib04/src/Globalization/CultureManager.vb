Imports System.Globalization
Imports System.Reflection
Imports System.Threading

Imports Lib04.Common
Imports Lib04.Common.CommonFunctions
Imports Lib04.Interfaces


Namespace Globalization

   ''' <summary>
   ''' Holds the UI culture for the library and pushes it into the static Culture property of every
   ''' resource class found by reflection.
   ''' </summary>
   Public Class CultureManager
      Private Const csCultureChanged As String = "0"

      Private Shared _uiCultureProperties As New Lib04.Collections.Generic.List(Of PropertyInfo)
      Private Shared _uiCulture As CultureInfo

      Shared Sub New()
         ' Starts from the thread's UI culture; the setter later changes only CurrentUICulture.
         _uiCulture = Thread.CurrentThread.CurrentUICulture

         ' The library's own assembly is scanned when the type is first used, so its resource
         ' classes follow every later change.
         ExploreAssembly(GetType(CultureManager).Assembly)
      End Sub


      Public Shared Sub ExploreAssembly(ByVal assembly As Assembly)
         Dim types As Type() = assembly.GetTypes
         For Each assemblyType As Type In types
            Dim cultureProperty As PropertyInfo = assemblyType.GetProperty("Culture", BindingFlags.IgnoreCase Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.GetProperty Or BindingFlags.SetProperty)
            ' The full name must end in ".Resources." followed by the type's own name; a
            ' type named Texts matches only if its full name ends in ".Resources.Texts".
            If cultureProperty IsNot Nothing AndAlso (assemblyType.FullName Like "*.Resources." & assemblyType.Name) Then
               ' A newly found resource class gets the current culture at once; later changes
               ' reach it through the registered list.
               cultureProperty.SetValue(Nothing, _uiCulture, New Object() {})
               _uiCultureProperties.Add(cultureProperty)
            End If
         Next assemblyType

      End Sub

      ''' <summary>
      ''' Report language change
      ''' </summary>
      Public Shared Event UICultureChanged As EventHandler(Of Common.EventArgs)

      ''' <summary>
      ''' The event is shared, so the sender is always Nothing; e must be a Common.EventArgs or the
      ''' cast fails.
      ''' </summary>
      Private Shared Sub OnUICultureChanged(ByVal e As IEventArgs)
         RaiseEvent UICultureChanged(Nothing, CType(e, Common.EventArgs))
      End Sub

      ''' <summary>
      ''' Get and set the current culture used in the system
      ''' </summary>
      Public Shared Property UICulture() As CultureInfo
         Get
            Return _uiCulture
         End Get
         Set(ByVal value As CultureInfo)
            ' No properties are set and no event is raised when the culture is unchanged.
            If Not Common.CommonFunctions.CommonFunctions.Equals(value, _uiCulture) Then
               Dim properties As Integer
               _uiCulture = value
               ' Only the calling thread's UI culture changes; other threads keep theirs.
               Thread.CurrentThread.CurrentUICulture = value

               For properties = 0 To _uiCultureProperties.Count - 1
                  _uiCultureProperties.Item(properties).SetValue(Nothing, value, New Object() {})
               Next properties
               ' The event is raised only after every registered property holds the new culture,
               ' so handlers read texts in the new language.
               Common.EventArgs.InstanceOfEventArgs.RaiseEvent(New Common.Delegates.Delegates.OnRaiseMethod() {AddressOf OnUICultureChanged})

            End If
         End Set
      End Property

      ''' <summary>
      ''' Format a string using new line and parameters support
      ''' </summary>
      ''' <remarks>
      ''' Be aware to use new line depends on the client (Web, Windows, ...)
      ''' </remarks>
      Public Shared Function Format(ByVal formatting As String, ByVal ParamArray data() As Object) As String
         ' "{\n}" is replaced with CRLF, e.g. "A{\n}B" becomes "A" CRLF "B"; the escaped form
         ' "{{\n}}" is left for String.Format.
         Dim pos As Integer
         Dim NewLine As String = "{\n}"
         Dim ConsoleNewLine As String = vbCrLf
         pos = formatting.IndexOf(NewLine, 0)
         While pos >= 0
            If pos = 0 OrElse Not formatting(pos - 1) = "{" OrElse pos + NewLine.Length >= formatting.Length OrElse Not formatting(pos + NewLine.Length) = "}" Then
               formatting = formatting.Substring(0, pos) & vbCrLf & formatting.Substring(pos + NewLine.Length)
               ' The search resumes after the two inserted characters, so the new CRLF is not
               ' scanned again.
               pos = formatting.IndexOf("{\n}", pos + ConsoleNewLine.Length)
            Else
               pos = formatting.IndexOf(NewLine, pos + NewLine.Length)
            End If
         End While

         ' With no data, String.Format is skipped and braces such as "{0}" or "{{" stay as
         ' written.
         If Not data Is Nothing AndAlso data.Length > 0 Then
            formatting = String.Format(formatting, data)
         End If

         Return formatting
      End Function

      Public Shared Function ExpandCulture(ByVal culture As String) As String
         ' Nothing equals "" in Visual Basic, so Nothing, empty and names longer than two
         ' characters are returned unchanged.
         If culture = "" OrElse culture.Length > 2 Then Return culture
         If String.Compare(culture, "en", True) = 0 Then Return "en-GB"

         ' Only the region part is upper-cased: "de" gives "de-DE", "De" gives "De-DE".
         Return culture & "-" & culture.ToUpperInvariant
      End Function

   End Class

End Namespace
