' Defines the CNST type prefixes as a closed set of CnstTypes instances, each pairing a prefix
' string such as "EXEC:" with its enumCnstTypes value. Because the constructor is private, the
' five shared instances are the only ones, and callers convert them implicitly to either the
' prefix or the enum value.
Imports System.Collections.Generic

Namespace ContextSpecific
Public Class CNST

    Public Enum enumCnstTypes
        executable = 1
        filterField = 2
        [function] = 3
        listField = 4
        unknown = 5
    End Enum

    Public Class CnstTypes
        Public Const csExecutable As String = "EXEC:"
        Public Const csFilterField As String = "FILT:"
        Public Const csFunction As String = "FNCO:"
        Public Const csListField As String = "LFLD:"
        Public Const csUnknown As String = "UNKNOWN:"

        Public Shared ReadOnly Executable As CnstTypes = New CnstTypes(csExecutable, enumCnstTypes.executable)
        Public Shared ReadOnly FilterField As CnstTypes = New CnstTypes(csFilterField, enumCnstTypes.filterField)
        Public Shared ReadOnly [Function] As CnstTypes = New CnstTypes(csFunction, enumCnstTypes.[function])
        Public Shared ReadOnly ListField As CnstTypes = New CnstTypes(csListField, enumCnstTypes.listField)
        Public Shared ReadOnly Unknown As CnstTypes = New CnstTypes(csUnknown, enumCnstTypes.unknown)

        ''' <summary>
        ''' Holds the four known prefixes without "UNKNOWN:"; the default comparer is
        ''' case-sensitive, so Contains("FILT:") is True but Contains("filt:") is False.
        ''' </summary>
        Public Shared ReadOnly KnownCnstTypeNames As New HashSet(Of String) _
            From {csExecutable, csFilterField, csFunction, csListField}   ' we don't have to look for UNKNOWN:

        Public ReadOnly Value As String
        Public ReadOnly Type As enumCnstTypes

        Private Sub New(ByVal value As String, ByVal type As enumCnstTypes)
            Me.Value = value
            Me.Type = type
        End Sub

        ''' <summary>
        ''' Lets an instance stand where a String is expected; a Nothing instance converts to
        ''' Nothing instead of raising an error.
        ''' </summary>
        Public Overloads Shared Widening Operator CType(ByVal value As CnstTypes) As String
            Return If(value IsNot Nothing, value.Value, Nothing)
        End Operator

        Public Overloads Shared Widening Operator CType(ByVal value As CnstTypes) As enumCnstTypes
            Return value.Type
        End Operator

        Public Overrides Function ToString() As String
            Return Value
        End Function

    End Class
End Class

End Namespace
