Namespace Convert
 ''' <summary>
 ''' Extension lists are loaded once into shared fields, and Supports matches a file name's
 ''' extension against them and against a few fixed extensions.
 ''' </summary>
 Public Class Supported

  ''' <summary>
  ''' Each shared field is assigned only in the shared constructor, and no shown code reassigns it
  ''' afterwards.
  ''' </summary>
  <MELVANIA.Documents.Utils.TALDENOThreadSafe("JDX")>
  Private Shared _text As IEnumerable(Of String)

  <MELVANIA.Documents.Utils.TALDENOThreadSafe("JDX")>
  Private Shared _word As IEnumerable(Of String)

  <MELVANIA.Documents.Utils.TALDENOThreadSafe("JDX")>
  Private Shared _plain As IEnumerable(Of String)

  <MELVANIA.Documents.Utils.TALDENOThreadSafe("JDX")>
  Private Shared _cells As IEnumerable(Of String)

  <MELVANIA.Documents.Utils.TALDENOThreadSafe("JDX")>
  Private Shared _slides As IEnumerable(Of String)

  <MELVANIA.Documents.Utils.TALDENOThreadSafe("JDX")>
  Private Shared _email As IEnumerable(Of String)

  <MELVANIA.Documents.Utils.TALDENOThreadSafe("JDX")>
  Private Shared _web As IEnumerable(Of String)

  <MELVANIA.Documents.Utils.TALDENOThreadSafe("JDX")>
  Private Shared _imaging As IEnumerable(Of String)

  <MELVANIA.Documents.Utils.TALDENOThreadSafe("JDX")>
  Private Shared _modi As IEnumerable(Of String)


  ''' <summary>
  ''' The runtime runs this once, before the first use of Supports or of any property. If a
  ''' GetFileTypeExtensions call throws, the type initializer fails, and every later access to this
  ''' class throws TypeInitializationException.
  ''' </summary>
  Shared Sub New()
   _word = MELVANIA.Documents.Mapping.FileTypes.Types.GetFileTypeExtensions(MELVANIA.Documents.Mapping.FileTypes.GenericType.Word)
   _plain = MELVANIA.Documents.Mapping.FileTypes.Types.GetFileTypeExtensions(MELVANIA.Documents.Mapping.FileTypes.GenericType.Plain)
   ' This must follow the _word and _plain assignments, because Union throws ArgumentNullException
   ' on Nothing. Union is lazy, so each enumeration of Text walks Word, then Plain, and drops
   ' duplicates.
   _text = _word.Union(_plain)
   ' These lists do not depend on each other or on _text, so their order among themselves does not
   ' matter.
   _cells = MELVANIA.Documents.Mapping.FileTypes.Types.GetFileTypeExtensions(MELVANIA.Documents.Mapping.FileTypes.GenericType.Cells)
   _slides = MELVANIA.Documents.Mapping.FileTypes.Types.GetFileTypeExtensions(MELVANIA.Documents.Mapping.FileTypes.GenericType.Slides)
   _email = MELVANIA.Documents.Mapping.FileTypes.Types.GetFileTypeExtensions(MELVANIA.Documents.Mapping.FileTypes.GenericType.Email)
   _web = MELVANIA.Documents.Mapping.FileTypes.Types.GetFileTypeExtensions(MELVANIA.Documents.Mapping.FileTypes.GenericType.Web)
   _imaging = MELVANIA.Documents.Mapping.FileTypes.Types.GetFileTypeExtensions(MELVANIA.Documents.Mapping.FileTypes.GenericType.Imaging)
   _modi = MELVANIA.Documents.Mapping.FileTypes.Types.GetFileTypeExtensions(MELVANIA.Documents.Mapping.FileTypes.GenericType.Modi)
  End Sub

  ''' <summary>
  ''' Returns False for Nothing, empty or whitespace names without touching the lists.
  ''' </summary>
  Public Shared Function Supports(ByVal fn As String) As Boolean
   If String.IsNullOrWhiteSpace(fn) Then
    Return False
   End If
   ' This includes the leading dot, for example "report.docx" gives ".docx". On .NET Framework 4.8
   ' a path with invalid characters throws ArgumentException here.
   Dim extension_ As String = System.IO.Path.GetExtension(fn)
   ' OrElse stops at the first list that matches, so the order of the checks only changes how many
   ' lists are enumerated. Text goes first and is re-enumerated through its Union on every call.
   Dim comparer As StringComparer = System.StringComparer.OrdinalIgnoreCase
   ' The comparison ignores case, so ".DOCX" matches a listed ".docx".
   If (Text.Contains(extension_, comparer) OrElse
       Imaging.Contains(extension_, comparer) OrElse
       Email.Contains(extension_, comparer) OrElse
       Web.Contains(extension_, comparer) OrElse
       Cells.Contains(extension_, comparer) OrElse
       Slides.Contains(extension_, comparer) OrElse
       Modi.Contains(extension_, comparer)) Then
    Return True
   ElseIf ({".PS", ".EPS", ".PDF"}.Contains(extension_.ToUpperInvariant)) Then
    ' PostScript and PDF extensions are accepted even when no mapped list contains them.
    ' ToUpperInvariant gives the same case-blind match, so "scan.pdf" gives ".pdf", then ".PDF",
    ' which matches.
    Return True
   ElseIf ({".URL"}.Contains(extension_.ToUpperInvariant)) Then
    ' ".URL" is accepted the same way, on its own, so "link.url" returns True without any list
    ' holding it.
    Return True
   Else
    ' A name without an extension, such as "readme", gives an empty string, which matches no list
    ' or fixed entry and ends here.
    Return False
   End If
  End Function

  ''' <summary>
  ''' Each property returns the reference stored by the shared constructor, so repeated calls yield
  ''' the same object. Supports reads the lists through these properties, not through the fields.
  ''' </summary>
  Public Shared ReadOnly Property Text() As IEnumerable(Of String)
   Get
    Return _text
   End Get
  End Property

  Public Shared ReadOnly Property Word() As IEnumerable(Of String)
   Get
    Return _word
   End Get
  End Property

  Public Shared ReadOnly Property Plain() As IEnumerable(Of String)
   Get
    Return _plain
   End Get
  End Property

  Public Shared ReadOnly Property Cells() As IEnumerable(Of String)
   Get
    Return _cells
   End Get
  End Property

  Public Shared ReadOnly Property Slides() As IEnumerable(Of String)
   Get
    Return _slides
   End Get
  End Property

  Public Shared ReadOnly Property Email() As IEnumerable(Of String)
   Get
    Return _email
   End Get
  End Property

  Public Shared ReadOnly Property Web() As IEnumerable(Of String)
   Get
    Return _web
   End Get
  End Property

  Public Shared ReadOnly Property Imaging() As IEnumerable(Of String)
   Get
    Return _imaging
   End Get
  End Property

  Public Shared ReadOnly Property Modi() As IEnumerable(Of String)
   Get
    Return _modi
   End Get
  End Property

 End Class
End Namespace
