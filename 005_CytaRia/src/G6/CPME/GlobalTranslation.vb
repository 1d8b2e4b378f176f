' Keeps a fixed map between the German month-name message ids and their English, French, Italian
' and Japanese counterparts, and wraps one model row so its text can be read in any language. The
' shared constructor builds `_messageIdRelations` (German id to child ids) month by month through
' `GetMonthMessageId`, which swaps in substitute ids where a translation is absent. It then
' inverts that map into `_messageIdParents`. `GetCPME` and `GetMonthName` fetch an instance
' through `CommonFunctions.DataProvider` and read its text for the requested language. Both return
' Nothing when there is no provider or no translation.
Imports System.Collections.Generic
Imports System.Linq

Imports CytaRia.Common
Imports CytaRia.Contracts

Namespace G6.CPME
Public Class GlobalTranslation
    Inherits MarshalByRefObject

#Region "Data type - RelationInfo"

    Public Class RelationInfo
        Public LanguageChar As Char
        Public MessageId As String
        Public TwoLetterISOLanguageName As String
    End Class

#End Region

#Region "Private class members"

    Const csMessageIdMonthLong As String = "KON{0}MONAT{1}"
    Const csMessageIdMonthShort As String = "KON{0}MONATKRZ{1}"

    ''' <summary>
    ''' Inverse of `_messageIdRelations`, filled at the end of the shared constructor. It maps a
    ''' child id to a `RelationInfo` whose `MessageId` is the German parent id and whose language
    ''' fields come from the child. One child id can sit under two parents: "KONFMONAT8" is both the
    ''' French long id for August and the fallback for the French short id. The entry then keeps
    ''' whichever parent was enumerated later.
    ''' </summary>
    Private Shared _messageIdParents As New Dictionary(Of String, RelationInfo)
    ''' <summary>
    ''' German id to its children, one entry per language in coLangaugeChars, plus the short ids
    ''' where the long and short German ids are the same.
    ''' </summary>
    Private Shared _messageIdRelations As New Dictionary(Of String, RelationInfo())

#End Region

#Region "Class constructor"

    Shared Sub New()
        Const cnMaxMon As Integer = 12           ' Maximale Anzahl an Monaten
        Dim coLangaugeChars As New Dictionary(Of Char, String) From {
            {"E"c, "en"},
            {"F"c, "fr"},
            {"I"c, "it"},
            {"J"c, "ja"}
        }
        For monthNo As Integer = 1 To cnMaxMon
            Dim lmi As Integer = monthNo
            ' Each month has its own German long id, so the long entries are plain assignments.
            _messageIdRelations(
                GetMonthMessageId(csMessageIdMonthLong, "D"c, lmi)) =
                (From de In coLangaugeChars
                 Select de, messageId = GetMonthMessageId(csMessageIdMonthLong, de.Key, lmi)
                 Select New RelationInfo() With {
                     .LanguageChar = de.Key,
                     .MessageId = messageId,
                     .TwoLetterISOLanguageName = de.Value
                 }).ToArray()

            ' Short ids go through `AddRelations` because German short ids for March to July fall
            ' back to the long id. Month 3 gives the parent "KONDMONAT3" again. Its English,
            ' French and Italian short children also resolve to the existing long ids and are
            ' skipped. Only the Japanese "KONJMONATKRZ3" is added, giving five children.
            AddRelations(
                GetMonthMessageId(csMessageIdMonthShort, "D"c, lmi),
                (From de In coLangaugeChars
                 Select de, messageId = GetMonthMessageId(csMessageIdMonthShort, de.Key, lmi)
                 Select New RelationInfo() With {
                     .LanguageChar = de.Key,
                     .MessageId = messageId,
                     .TwoLetterISOLanguageName = de.Value
                 }).ToArray())
        Next
        ' Runs only after both loops have finished, so merged entries are inverted in their final
        ' form.
        For Each kvp As KeyValuePair(Of String, RelationInfo()) In _messageIdRelations
            For Each ri As RelationInfo In kvp.Value
                _messageIdParents(ri.MessageId) =
                    New RelationInfo() With {
                        .LanguageChar = ri.LanguageChar,
                        .MessageId = kvp.Key,
                        .TwoLetterISOLanguageName = ri.TwoLetterISOLanguageName
                    }
            Next
        Next
    End Sub

    ''' <summary>
    ''' Keeps the existing children in their order and appends only those whose `MessageId` is not
    ''' already present. It does not remove duplicates within `children` itself, and it replaces the
    ''' array rather than changing it.
    ''' </summary>
    Private Shared Sub AddRelations(ByVal parent As String, ByVal children As RelationInfo())
        Dim existing As RelationInfo() = Nothing
        If _messageIdRelations.TryGetValue(parent, existing) Then
            children = existing.Concat(children.Where(Function(c) Not existing.Any(Function(e) e.MessageId = c.MessageId))).ToArray()
        End If
        _messageIdRelations(parent) = children
    End Sub

#End Region

#Region "Constructor"

    Public Sub New(ByVal mr As ObroFen.Data.ModelRow)
        _mr = mr
    End Sub

#End Region

#Region "IFormattable member functions"

    ''' <summary>
    ''' Formats a globaltranslation independent from current thread's language.
    ''' </summary>
    ''' <param name="twoLetterISOLanguageName"></param>
    ''' <param name="args"></param>
    ''' <returns></returns>
    Public Function FormatIIF(ByVal twoLetterISOLanguageName As String, ByVal ParamArray args As Object()) As String
        ' Resolves the text for the given language first, so the result does not depend on the
        ' current thread's culture.
        Return CommonFunctions.FormatIIF(ToString(twoLetterISOLanguageName), args)
    End Function

#End Region

#Region "Public class functions"

    Public Shared Function GetCPME(ByVal messageId As String,
                                   ByVal className As String,
                                   ByVal twoLetterIsoLanguageName As String,
                                   ByVal ParamArray params As Object()) As String
        Dim dataProvider As IDataProvider = CommonFunctions.DataProvider
        If String.IsNullOrEmpty(className) Then
            ' A null or empty class name is replaced by a fixed placeholder before the lookup with
            ' message type "M". `GetMonthName`, by contrast, passes Nothing.
            className = "~~~~~~~~"
        End If
        Dim gt As GlobalTranslation = dataProvider?.GetGlobalTranslation(className, "M", messageId)
        ' Yields Nothing when no provider is set or no translation is found.
        Return gt?.FormatIIF(twoLetterIsoLanguageName, params)
    End Function

    Public Shared Function GetGlobalTranslationParent(ByVal child As String) As RelationInfo
        Dim retVal As RelationInfo = Nothing
        ' The returned info carries the German parent id together with the child's own language
        ' char and ISO name; unknown ids give Nothing.
        If _messageIdParents.TryGetValue(child, retVal) Then
            Return retVal
        End If
        Return Nothing
    End Function

    Public Shared Function GetGlobalTranslationParents() As IEnumerable(Of String)
        ' Returns the live key collection: 12 long German ids plus the 7 short ones that differ
        ' (months 1, 2 and 8 to 12), so 19 keys.
        Return _messageIdRelations.Keys
    End Function

    Public Shared Function GetGlobalTranslationChildren(ByVal parent As String) As RelationInfo()
        Dim retVal As RelationInfo() = Nothing
        If _messageIdRelations.TryGetValue(parent, retVal) Then
            Return retVal
        End If
        Return Nothing
    End Function

    Public Shared Function GetMonthName(ByVal month As Integer,
                                        ByVal twoLetterISOLanguageName As String,
                                        Optional ByVal shortVersion As Boolean = False) As String
        Dim dataProvider As IDataProvider = CommonFunctions.DataProvider
        ' Always looks up the German id and lets the row supply the language. The month is not
        ' range-checked: 13 simply builds "KONDMONAT13".
        Dim gt As GlobalTranslation = dataProvider?.GetGlobalTranslation(Nothing, "M", GetMonthMessageId(If(shortVersion, csMessageIdMonthShort, csMessageIdMonthLong), "D"c, month))
        Return If(gt Is Nothing, Nothing, gt.ToString(twoLetterISOLanguageName))
    End Function

    Private Shared Function GetMonthMessageId(ByVal format As String,
                                              ByVal languageChar As Char,
                                              ByVal month As Integer) As String
        ' Compares the format string by value against the two constants; any other format is used
        ' unchanged. Example: short id, "E", month 4 becomes the German long id "KONDMONAT4".
        ' Short id, "I", month 11 becomes "KONFMONATKRZ11".
        Select Case format
            Case csMessageIdMonthLong
                ' Ausnahmen werden behandelt.
                Select Case languageChar
                    Case "E"c
                        Select Case month
                            Case 4, 8, 9, 11
                                ' Fehlende translation im englischen:
                                ' In Projektdatei nachsehen oder Angaben im Mail lesen.
                                languageChar = "D"c
                        End Select
                    Case "I"c
                        Select Case month
                            Case 11
                                languageChar = "F"c
                        End Select
                End Select
            Case csMessageIdMonthShort
                ' Ausnahmen werden behandelt.
                Select Case languageChar
                    Case "D"c
                        Select Case month
                            Case 3, 4, 5, 6, 7                          ' März bis Juli
                                format = csMessageIdMonthLong           ' lange Version
                        End Select
                    Case "E"c
                        Select Case month
                            Case 1, 2, 8, 9, 11
                                ' Fehlende translation im englischen:
                                ' In Projektdatei nachsehen oder Angaben im Mail lesen.
                                languageChar = "D"c
                            Case 3, 5, 6, 7
                                format = csMessageIdMonthLong
                            Case 4
                                languageChar = "D"c
                                format = csMessageIdMonthLong
                        End Select
                    Case "F"c
                        Select Case month
                            Case 3, 4, 5, 6, 8                      ' März bis Juni, August
                                format = csMessageIdMonthLong
                        End Select
                    Case "I"c
                        Select Case month
                            Case 3, 4, 5, 6, 7, 8
                                format = csMessageIdMonthLong
                            Case 11
                                languageChar = "F"c
                        End Select
                End Select
        End Select
        ' `{0}` takes the language char and `{1}` the month number without padding, so month 3 in
        ' German long form is "KONDMONAT3".
        Return String.Format(format, languageChar, month)  ' Vorgabe: {Sprache}{Monatsnummer}"
    End Function

    Public Overrides Function ToString() As String
        ' The parameterless override falls back to English text.
        Return ToString("en")
    End Function

#End Region

#Region "Public member functions"

    Public Overloads Function ToString(ByVal twoLetterISOLanguageName As String) As String
        ' Reads column "BEZEICHNUNG" for the given language; a missing row gives Nothing.
        Return CStr(_mr?("BEZEICHNUNG", twoLetterISOLanguageName))
    End Function

#End Region

#Region "Private class members"

    Private _mr As ObroFen.Data.ModelRow

#End Region

End Class
End Namespace
