' Carries one message for the IMessage interface: its text, type and target, exception details,
' and optional document, row and context references. The constructor removes a marker from the
' text once, and every value is read-only afterwards.
Imports PatConstants
Imports System.Text.RegularExpressions
Imports Lib04.Interfaces

Namespace Common
Public Class _Message
   Implements IMessage

   Private _msg As String
   Private _msgType As enumMessageType
   Private _targetName As String
   Private _exceptionInfo As String
   Private _documentIdentifier As Guid
   Private _rowIdentifier As String
   Private _targetContext As String
   Private _rawData As DataRow

   ''' <summary>
   ''' Matches a prefix produced by CreateRegExPattern, followed by a parenthesised pair of quoted
   ''' strings in which an inner quote is written doubled. Only the Prefix and Suffix groups
   ''' capture, because of ExplicitCapture.
   ''' </summary>
   Private Shared _regEx As New Regex(CommonFunctions.CommonFunctions.CreateRegExPattern("f24ec535-13d8-49c3-ab98-6d7c8ac7df8b") & "\s*\(\s*""(?<Prefix>([^""]|"""")*)""\s*,\s*""(?<Suffix>([^""]|"""")*)""\s*\)", RegexOptions.IgnoreCase Or RegexOptions.ExplicitCapture)

   Sub New(ByVal message As String, ByVal msgType As enumMessageType,
           ByVal targetName As String, Optional ByVal exceptionInfo As String = Nothing,
           Optional ByVal documentIdentifier As Guid = Nothing,
           Optional ByVal rowIdentifier As String = Nothing,
           Optional ByVal targetContext As String = Nothing,
           Optional ByVal rawData As DataRow = Nothing)

      If Not String.IsNullOrEmpty(message) Then
         Dim result As String = message
         Dim match As Match = _regEx.Match(result)
         ' Only the first match is cut out, together with its quoted arguments; any further
         ' occurrences stay in the text.
         If match IsNot Nothing AndAlso match.Success Then
            result = result.Substring(0, match.Index) &
                  result.Substring(match.Index + match.Length)
         End If
         _msg = result
      Else
         ' Nothing or an empty string is stored unchanged, without running the pattern.
         _msg = message
      End If
      _msgType = msgType
      _targetName = targetName
      _exceptionInfo = exceptionInfo

      ' When omitted, documentIdentifier arrives as Guid.Empty, the value Nothing gives a Guid.
      _documentIdentifier = documentIdentifier
      _rowIdentifier = rowIdentifier
      _targetContext = targetContext
      _rawData = rawData

   End Sub


   Public ReadOnly Property Message As String
      Get

         Return _msg

      End Get
   End Property

   Public ReadOnly Property MessageType As enumMessageType Implements IMessage.MessageType
      Get

         Return _msgType

      End Get
   End Property

   Public ReadOnly Property TargetName As String Implements IMessage.TargetName
      Get

         Return _targetName

      End Get
   End Property

   Public ReadOnly Property DocumentIdentifier As Guid Implements IMessage.DocumentIdentifier
      Get

         Return _documentIdentifier

      End Get
   End Property

   Public ReadOnly Property RowIdentifier As String Implements IMessage.RowIdentifier
      Get

         Return _rowIdentifier

      End Get
   End Property

   Public ReadOnly Property ExceptionInfo As String Implements IMessage.ExceptionInfo
      Get

         Return _exceptionInfo

      End Get
   End Property

   Public ReadOnly Property TargetContext As String Implements IMessage.TargetContext
      Get

         Return _targetContext

      End Get
   End Property

   Public ReadOnly Property RawData As DataRow Implements IMessage.RawData
      Get

         Return _rawData

      End Get
   End Property

   ''' <summary>
   ''' Returns the text with the marker already removed, not the message as passed in.
   ''' </summary>
   Public Overrides Function ToString() As String

      Return Message

   End Function
End Class
End Namespace
