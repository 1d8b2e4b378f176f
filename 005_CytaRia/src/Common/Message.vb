' Holds one message for the user interface. The constructor copies its arguments into private
' fields, and read-only properties hand them back; seven of the eight properties implement
' IMessage. No member changes a field after construction. Only the text, message type and target
' name are required. Exception details, row identifier, context and raw data default to Nothing.
Imports Lib04.Interfaces
Imports ObroFen
Imports PatConstants

Namespace Common
''' <summary>
''' Represents a Message to the UserInterface.
''' </summary>
Public Class Message : Implements IMessage

    ''' <summary>
    ''' Represents a Info, Warning or Error Message
    ''' </summary>
    Private _msg As String
    Private _msgType As enumMessageType
    Private _targetName As String
    Private _exceptionInfo As String
    Private _documentIdentifier As Guid
    Private _rowIdentifier As String
    Private _targetContext As String
    ''' <summary>
    ''' Keeps a reference to the caller's DataRow rather than a copy, so later edits to that row
    ''' show through RawData.
    ''' </summary>
    Private _rawData As DataRow


    ''' <summary>
    ''' Construct a new Message to the UserInterface.
    ''' </summary>
    Public Sub New(message As String,
                   msgType As enumMessageType,
                   targetName As String,
                   Optional ByVal exceptionInfo As String = Nothing,
                   Optional ByVal documentIdentifier As Guid = Nothing,
                   Optional ByVal rowIdentifier As String = Nothing,
                   Optional ByVal targetContext As String = Nothing,
                   Optional rawData As DataRow = Nothing)
        ' Arguments are stored exactly as given, with no null or empty checks, so any property
        ' except DocumentIdentifier may return Nothing.
        _msg = message
        _msgType = msgType
        _targetName = targetName
        _exceptionInfo = exceptionInfo
        ' When the caller omits documentIdentifier, Nothing on a Guid parameter yields the default
        ' Guid value, not a null.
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
End Class
End Namespace
