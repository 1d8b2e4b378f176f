Imports System.Text.RegularExpressions
Imports MELVANIA.Diagnostics.Logging

Namespace Xml

  ''' <summary>
  ''' Wraps a System.Xml DOM; every load records a source path and a base directory and then looks
  ''' for an xml-stylesheet processing instruction. Transform runs the referenced XSLT, resolved
  ''' against that base, over the loaded DOM, so a load must come before any transform. Close clears
  ''' everything, so the instance can be loaded again.
  ''' </summary>
  Public Class XmlDocument
    Implements IDisposable

    Private disposedValue As Boolean

    Protected Document As System.Xml.XmlDocument

    ''' <summary>
    ''' Close runs only on an explicit Dispose, and the flag is set on both paths so it runs at most
    ''' once.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
      If Not Me.disposedValue Then
        If disposing Then
          Me.Close()
        End If
      End If
      Me.disposedValue = True
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
      Dispose(True)
      GC.SuppressFinalize(Me)
    End Sub

#Region "Init"

    ''' <summary>
    ''' Every other constructor chains here first, so Document exists before any load.
    ''' </summary>
    Public Sub New()
      Me.Document = New System.Xml.XmlDocument()
    End Sub

    Public Sub New(path As String)
      Me.New()
      Me.LoadFile(path)
    End Sub
    Public Sub New(stream As System.IO.Stream)
      Me.New()
      Me.LoadStream(stream)
    End Sub
    ''' <summary>
    ''' Prefers an open stream and passes MELVANIA.IO.Directory.GetParent(file) as the base for
    ''' relative stylesheet hrefs; otherwise it loads from the file's path.
    ''' </summary>
    Public Sub New(file As MELVANIA.IO.IFile)
      Me.New()
      ArgumentValidation.ThrowIfNull(file, NameOf(file))
      If file.Stream IsNot Nothing Then
        Me.LoadStream(file.Stream, MELVANIA.IO.Directory.GetParent(file))
      Else
        Me.LoadFile(file.Path)
      End If
    End Sub

#End Region

#Region "XmlStylesheet information"

    ''' <summary>
    ''' Declares if a stylesheet is available.
    ''' </summary>
    Public ReadOnly Property HasStylesheet As Boolean

    ''' <summary>
    ''' Gets the Xml-Stylesheet
    ''' </summary>
    Public ReadOnly Property XmlStylesheet As XmlStylesheet

    ''' <summary>
    ''' Gets the base path for the stylesheet search
    ''' </summary>
    Private ReadOnly Property Base As String

    ''' <summary>
    ''' Gets the path to the xml file
    ''' </summary>
    Public ReadOnly Property Path As String

    ''' <summary>
    ''' A string has no location, so the base becomes the DOM's BaseURI and Path keeps whatever an
    ''' earlier load set.
    ''' </summary>
    Public Sub LoadXml(xml As String)
      Me.Document.LoadXml(xml)
      Me._Base = Me.Document.BaseURI
      Me.Load()
    End Sub
    Public Sub LoadXml(xml As String, base As String)
      Me.Document.LoadXml(xml)
      Me._Base = base
      Me.Load()
    End Sub

    Public Sub LoadStream(xmlStream As System.IO.Stream)
      Me.LoadStream(xmlStream, String.Empty)
    End Sub
    ''' <summary>
    ''' The stream is rewound before reading. The base is chosen in this order: the explicit
    ''' argument, else the DOM's BaseURI, else the parent of the stream's path.
    ''' </summary>
    Public Sub LoadStream(xmlStream As System.IO.Stream, [base] As String)
      MELVANIA.IO.Stream.ResetPosition(xmlStream)
      Me.Document.Load(xmlStream)
      Me._Path = MELVANIA.IO.Stream.GetPath(xmlStream)
      If String.IsNullOrEmpty(base) Then
        Me._Base = Me.Document.BaseURI
        If String.IsNullOrEmpty(Me._Base) Then
          Me._Base = MELVANIA.IO.Directory.GetParentByFilePath(Me._Path)
        End If
      Else
        Me._Base = base
      End If
      Me.Load()
    End Sub

    ''' <summary>
    ''' The base is the full path of the file's parent directory, while Path keeps the argument
    ''' exactly as given, relative or not.
    ''' </summary>
    Public Sub LoadFile(path As String)
      Me.Document.Load(path)
      Me._Base = System.IO.Directory.GetParent(path).FullName
      Me._Path = path
      Me.Load()
    End Sub

    ''' <summary>
    ''' Empties the DOM instead of dropping it, so the instance can be reloaded; with the stylesheet
    ''' state cleared, a later Transform writes nothing.
    ''' </summary>
    Public Sub Close()
      Me.Document.RemoveAll()
      Me._HasStylesheet = False
      Me._XmlStylesheet = Nothing
      Me._Path = String.Empty
      Me._Base = String.Empty
    End Sub

#End Region

    Public Sub Save(path As String)
      If Me.Document Is Nothing Then Throw New InvalidOperationException("XMLDocument is invalid")
      Me.Document.Save(path)
    End Sub

#Region "Initialisation"

    ''' <summary>
    ''' Runs at the end of every load, so the stylesheet state follows the current DOM.
    ''' </summary>
    Private Sub Load()
      Me.LoadXmlStyleSheet()
    End Sub
    Public Function LoadXmlStyleSheet() As Boolean
      ' The XPath matches only processing instructions that are direct children of the document
      ' node, and SelectSingleNode takes the first of them.
      Dim elem As System.Xml.XmlProcessingInstruction = Me.Document.SelectSingleNode("processing-instruction('xml-stylesheet')")
      If elem Is Nothing Then
        Me._HasStylesheet = False
        Me._XmlStylesheet = Nothing

        Return False
      Else
        ' Captures the quoted value after name=, in single or double quotes; for example,
        ' href='style.xsl' gives style.xsl. Spaces around the equals sign prevent a match.
        Dim pattern As String = "{0}=(\""|\')(?<result>[^\""\']+)"
        ' ExplicitCapture keeps only the named result group, and IgnoreCase also accepts HREF or
        ' TYPE.
        Dim matchType As Match = Regex.Match(elem.Value, String.Format(pattern, "type"), RegexOptions.IgnoreCase Or RegexOptions.Multiline Or RegexOptions.ExplicitCapture)
        Dim matchHref As Match = Regex.Match(elem.Value, String.Format(pattern, "href"), RegexOptions.IgnoreCase Or RegexOptions.Multiline Or RegexOptions.ExplicitCapture)

        ' The object is built even when a match fails, because an unmatched group yields an empty
        ' string; only the href match decides HasStylesheet, so a missing type still counts.
        Me._XmlStylesheet = New XmlStylesheet(matchType.Groups("result").Value, matchHref.Groups("result").Value)
        Me._HasStylesheet = matchHref.Groups("result").Success
        If Not Me._HasStylesheet Then
          Logger.Log("Couldn't find stylesheet information" & Environment.NewLine & elem.OuterXml, LogLevel.Warning)
        End If

        Return Me._HasStylesheet
      End If
    End Function

#End Region

#Region "Transform"

#Region "Transform file"

    ''' <summary>
    ''' Transforms the xmldocument in the given output stream.
    ''' </summary>
    ''' <param name="out">The stream that shall be written with the transformed document</param>
    Public Function Transform(out As System.IO.Stream) As System.Xml.XmlOutputMethod
      ' Without a stylesheet, nothing is written to out and plain XML output is reported.
      If Not Me._HasStylesheet Then Return System.Xml.XmlOutputMethod.Xml
      Dim xsltPath As String
      ' A relative href is joined to the base; for example, base C:\data with href xsl\a.xsl gives
      ' C:\data\xsl\a.xsl, and an empty base leaves the href unchanged.
      If MELVANIA.IO.Path.IsRelative(Me._XmlStylesheet.Href) Then
        xsltPath = System.IO.Path.Combine(If(String.IsNullOrEmpty(Me._Base), String.Empty, Me._Base), Me._XmlStylesheet.Href)
      Else
        xsltPath = Me._XmlStylesheet.Href
      End If

      Using xslt As New System.Xml.XmlTextReader(xsltPath)
        ' With no resolver set, external DTDs or entities referenced by the stylesheet file are
        ' not fetched while it is read.
        xslt.XmlResolver = Nothing
        Dim xslCT As New System.Xml.Xsl.XslCompiledTransform

        xslCT.Load(xslt)
        ' Feeds the in-memory DOM straight into the transform without serializing it first; no
        ' XSLT arguments are passed.
        Using source As New System.Xml.XmlNodeReader(Me.Document)
          xslCT.Transform(source, Nothing, out)
        End Using
        ' Rewinds out so callers read the result from the start, which requires a seekable stream.
        out.Position = 0
        ' The stylesheet's output method, which GetMimeTypeByOutput later maps to a MIME type.
        Return xslCT.OutputSettings.OutputMethod
      End Using
    End Function
    Public Function Transform(path As String) As System.Xml.XmlOutputMethod
      ' File.Create overwrites any existing file, and the file is created even when there is no
      ' stylesheet, in which case it is left empty.
      Using out As System.IO.Stream = System.IO.File.Create(path)
        Return Me.Transform(out)
      End Using
    End Function
    Public Function Transform() As MELVANIA.IO.IFile
      ' This stream is not disposed here; it goes into the returned BoundMemoryStream together
      ' with the MIME type derived from the output method.
      Dim out As New System.IO.MemoryStream
      Dim contentType As String = XmlDocument.GetMimeTypeByOutput(Me.Transform(out))

      Return New MELVANIA.IO.BoundMemoryStream(out, contentType)
    End Function
    ''' <summary>
    ''' Returns the very same IFile when no stylesheet is found, and otherwise a new in-memory
    ''' result; the temporary XmlDocument is closed either way.
    ''' </summary>
    Public Shared Function Transform(file As MELVANIA.IO.IFile) As MELVANIA.IO.IFile
      Using xml As New XmlDocument(file)
        If xml.HasStylesheet Then
          Return xml.Transform()
        Else
          Return file
        End If
      End Using
    End Function

    ''' <summary>
    ''' Xml maps to text/xml and Html to text/html; any other method, such as Text or AutoDetect,
    ''' falls back to text/plain.
    ''' </summary>
    Public Shared Function GetMimeTypeByOutput(output As System.Xml.XmlOutputMethod) As String
      Select Case output
        Case System.Xml.XmlOutputMethod.Xml
          Return "text/xml"
        Case System.Xml.XmlOutputMethod.Html
          Return "text/html"
        Case Else
          Return "text/plain"
      End Select
    End Function

#End Region

#Region "TransformAsync file"

    Public Async Function TransformAsync() As Task(Of MELVANIA.IO.IFile)
      Return Await Me.TransformAsync(System.Threading.CancellationToken.None)
    End Function
    ''' <summary>
    ''' Hands the synchronous Transform and the token to MELVANIA.Threading.Thread.RunAsync.
    ''' </summary>
    Public Async Function TransformAsync(ct As System.Threading.CancellationToken) As Task(Of MELVANIA.IO.IFile)
      Return Await MELVANIA.Threading.Thread.RunAsync(Of MELVANIA.IO.IFile)(AddressOf Me.Transform, ct)
    End Function
    Public Shared Async Function TransformAsync(file As MELVANIA.IO.IFile) As Task(Of MELVANIA.IO.IFile)
      Return Await TransformAsync(file, System.Threading.CancellationToken.None)
    End Function
    ''' <summary>
    ''' The await sits inside the Using block, so the XmlDocument is closed only after the transform
    ''' has finished.
    ''' </summary>
    Public Shared Async Function TransformAsync(file As MELVANIA.IO.IFile, ct As System.Threading.CancellationToken) As Task(Of MELVANIA.IO.IFile)
      Using xml As New XmlDocument(file)
        If xml.HasStylesheet Then
          Return Await xml.TransformAsync(ct)
        Else
          Return file
        End If
      End Using
    End Function

#End Region

#End Region

  End Class

  ''' <summary>
  ''' Holds the type and href parsed from the stylesheet instruction; as built by LoadXmlStyleSheet,
  ''' either one is an empty string when its attribute was not found.
  ''' </summary>
  Public Class XmlStylesheet

    Public Sub New(type As String, href As String)
      Me._Type = type
      Me._Href = href
    End Sub

    Public ReadOnly Property Type As String
    Public ReadOnly Property Href As String

  End Class

End Namespace
