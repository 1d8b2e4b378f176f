' Defines the document for the PO.ADRS model in its GUI-capable form. It reports itself
' GUI-compatible and exposes the dispatcher it captured when it was built. It hands itself to a
' GUI metadata environment and creates ADRSView as its main row container. It also carries three
' regular-expression patterns that split person names and addresses into named groups. Two of
' these patterns can be replaced per instance through properties that fall back to the constant
' defaults.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel

Namespace PO.ADRS
  <ModelDocument("PO.ADRS")> _
  Public Class ADRSDocument
    Inherits BaseTypes.PO.ADRS.ADRSDocument
    Implements IGUIDataEnvironment

    ''' <summary>
    ''' The dispatcher is read from ModelDocument.GetDispatcher once, while the instance is being
    ''' built, so Dispatcher returns that same object for the whole life of the document.
    ''' </summary>
    Private _Dispatcher As System.Windows.Threading.Dispatcher = ModelDocument.GetDispatcher()
    Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher
      Get
        Return _Dispatcher
      End Get
    End Property

    Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
      ' The metadata environment receives this document, which implements IGUIDataEnvironment.
      Return New ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Searches the text of a pattern rather than a name. As IsLf it matches a literal
    ''' (?&lt;Lf&gt;) marker. As IsObsolete it matches spans bracketed by the
    ''' (?&lt;OS&gt;)…(?&lt;OE&gt;) or (?&lt;POE&gt;)/(?&lt;POS&gt;) markers. Otherwise it matches
    ''' any other group name, using a lookbehind on "(?&lt;" and a lookahead on "&gt;".
    ''' </summary>
    Public Const csBuildPerBezPattern As String = "(?<Part>((?<IsLf>\(\?\<Lf\>\))|(?<IsObsolete>(\(\?\<POE\>\)\(\?\<OS\>\).*?(\(\?\<OE\>\)\(\?\<POS\>\)|\(\?\<POE\>\))|\(\?\<OS\>\).*?\(\?\<OE\>\)|\(\?\<POS\>\)([^\(]|\([^\?]|\(\?[^\<]|\(\?\<[^P]|\(\?\<P[^O]|\(\?\<PO[^E]|\(\?\<POE[^>]|\(\?\<POE\>[^\)])*?\(\?\<OE\>\)|\(\?\<POS\>\)))|(?<=\(\?\<)\w+(?=\>)))"
    ''' <summary>
    ''' The pattern has two alternatives: "surname, forename", or an optional salutation and titles
    ''' followed by "forename surname". A leading von, de, van or zu becomes SURNAMEEXTENSION, and a
    ''' forename stops before such a word. For example, "Dr. Meier, Hans" gives TITLE "Dr. ",
    ''' SURNAME Meier and FORENAME Hans. In "Hans von Berg", FORENAME stops at Hans. Empty groups
    ''' such as (?&lt;OS&gt;) capture nothing and only mark positions.
    ''' </summary>
    Public Const csDeterminePerBezPattern As String = "((?<POE>)(?<OS>)((?<SALUTATION>Frau|Fräulein|Herrn?|(Ms|Mrs|Mr)\.)(?<Lf>)\s+)?(?<TITLE>(Professor|Dr\.\s*(h\.\s*c|E\.\s*h)\.|([^c\s]|c(?!h))[^\.\s\d\-]+\.)((\s*\-\s*|\s*)(Professor|Dr\.\s*(h\.\s*c|E\.\s*h)\.|([^c\s]|c(?!h))[^\.\s\d\-]+\.))*\s+)?(?<SURNAME>(?<POE>)(?<OS>)((?<SURNAMEEXTENSION>(von|de|van(\s+de\w?|)|zu\w?))\s+)?(?<OE>)(?<POS>)[^\d]\w*((\s*\-\s*|\s+)[^\d]\w*)*),\s*(?<FORENAME>(?(?=[\s\S]*\s+(von|de|van(\s+de\w?|)|zu\w?)\s+)[^\d]\w*\.?((\s*\-\s*|\s+)[^\d]\w*\.?)*(?=\s+(von|de|van(\s+de\w?|)|zu\w?)\s+)|[^\d]\w*\.?((\s*\-\s*|\s+)[^\d]\w*\.?)*))(?<OE>)(?<POS>)|((?<SALUTATION>Frau|Fräulein|Herrn?|(Ms|Mrs|Mr)\.)(?<Lf>)\s+)?(?<TITLE>(Professor|Dr\.\s*(h\.\s*c|E\.\s*h)\.|([^c\s]|c(?!h))[^\.\s\d\-]+\.)((\s*\-\s*|\s*)(Professor|Dr\.\s*(h\.\s*c|E\.\s*h)\.|([^c\s]|c(?!h))[^\.\s\d\-]+\.))*\s+)?(?<FORENAME>(?(?=[\s\S]*\s+(von|de|van(\s+de\w?|)|zu\w?)\s+)[^\d]\w*\.?((\s*\-\s*|\s+)[^\d]\w*\.?)*(?=\s+(von|de|van(\s+de\w?|)|zu\w?)\s+)|[^\d]\w*\.?((\s*\-\s*|\s+)[^\d]\w*\.?)*))\s+(?<SURNAME>(?<POE>)(?<OS>)((?<SURNAMEEXTENSION>(von|de|van(\s+de\w?|)|zu\w?))\s+)?(?<OE>)(?<POS>)[^\d]\w*((\s*\-\s*|\s+)[^\d]\w*)*))"
    ''' <summary>
    ''' The pattern splits the text into Strasse with an optional HausNr, then a Lf marker, an
    ''' optional non-digit PLZPrefix, digits as PLZ, and Ort. Only when the text contains Mannheim
    ''' may the street also be a letter from A to U followed by one or two digits, so "Q5, 12 68161
    ''' Mannheim" is accepted.
    ''' </summary>
    Public Const csLiefPostAdrPattern As String = "(?<Strasse>(?(?=[\s\S]*Mannheim)([A-U]\d{1,2}(\s*,\s*(?<HausNr>\d+\s*\w*(\s*[\+\-\/]\s*\d+\s*\w*)*))?|[^\d]\w*((\s*\-\s*|\s+)[^\d]\w*)*(\s+(?<HausNr>\d+\s*\w*(\s*[\+\-\/]\s*\d+\s*\w*)*))?)|[^\d]\w*((\s*\-\s*|\s+)[^\d]\w*)*(\s+(?<HausNr>\d+\s*\w*(\s*[\+\-\/]\s*\d+\s*\w*)*))?))(?<Lf>)\s+(?<PLZPrefix>\D*)(?<PLZ>\d+)\s+(?<Ort>[^\d]\w*((\s*\-\s*|\s+)[^\d]\w*)*)"

    Private _buildPerBezInstruction As String = ""
    Public Property BuildPerBezPattern As String
      Get
        ' An empty or Nothing value counts as unset. The getter stores and returns
        ' csBuildPerBezPattern in that case, so assigning Nothing restores the default on the next
        ' read.
        If String.IsNullOrEmpty(_buildPerBezInstruction) Then
          _buildPerBezInstruction = csBuildPerBezPattern
        End If
        Return _buildPerBezInstruction
      End Get
      Set(value As String)
        _buildPerBezInstruction = value
      End Set
    End Property
    Private _determinePerBezInstruction As String = ""
    Public Property DeterminePerBezPattern As String
      Get
        ' This uses the same fallback as BuildPerBezPattern, with csDeterminePerBezPattern as the
        ' default.
        If String.IsNullOrEmpty(_determinePerBezInstruction) Then
          _determinePerBezInstruction = csDeterminePerBezPattern
        End If
        Return _determinePerBezInstruction
      End Get
      Set(value As String)
        _determinePerBezInstruction = value
      End Set
    End Property
    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
      ' Main rows are exposed through an ADRSView that is bound to this document.
      Return New ADRSView(Me)
    End Function
  End Class

End Namespace
