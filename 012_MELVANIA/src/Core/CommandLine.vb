' Reads switches of the form /name:value from the process command line. CommandLineAttribute
' builds the key and returns the text after the first argument that starts with it, ignoring case.
' CommandLine wraps that lookup: for an enum it matches the text against the member names, and for
' any other type it converts the text with CTypeDynamic. The parameterless GetEnumValue reads the
' switch name from a CommandLineAttribute placed on the enum type itself.
Namespace Core
    Public Class CommandLine

        Public Shared Function GetValue(commandName As String) As String
            Return GetValue(Of String)(commandName)
        End Function

        Public Shared Function GetValue(Of T)(commandName As String) As T
            ' Enums take the name-matching path. Any other T receives the raw text, which is
            ' String.Empty when the switch is absent, converted by CTypeDynamic.
            If GetType(T).IsEnum Then
                Return GetEnumValue(Of T)(commandName)
            Else
                Dim argument As New CommandLineAttribute(commandName)
                Return CTypeDynamic(Of T)(argument.GetValue)
            End If
        End Function

        Public Shared Function GetEnumValue(Of T)() As T
            Return GetEnumValue(Of T)(Attribute.GetAttribute(Of CommandLineAttribute)(GetType(T)))
        End Function

        Public Shared Function GetEnumValue(Of T)(commandName As String) As T
            Return GetEnumValue(Of T)(New CommandLineAttribute(commandName))
        End Function

        Public Shared Function GetEnumValue(Of T)(attribute As CommandLineAttribute) As T

            Dim type As Type = GetType(T)
            Dim commandLineValue As String = attribute.GetValue

            For Each name In [Enum].GetNames(type)
                ' Names are compared ignoring case, and numeric text is never matched. For an enum
                ' with Fast and Slow, /mode:FAST gives Fast, while /mode:1 or a missing switch
                ' falls through to 0.
                If String.Compare(commandLineValue, name, StringComparison.OrdinalIgnoreCase) = 0 Then
                    Return CTypeDynamic(Of T)([Enum].Parse(type, name))
                End If
            Next

            ' The fallback is whatever member has the value 0, or an unnamed 0 if the enum has no
            ' such member.
            Return CTypeDynamic(Of T)(0)
        End Function

    End Class

    Public Class CommandLineAttribute
        Inherits System.Attribute

        Public Sub New(commandName As String)
            Me.New(commandName, True)
        End Sub

        Public Sub New(commandName As String, canContainValue As Boolean)
            Me._CommandName = commandName
            Me._CanContainValue = canContainValue
        End Sub

        Private _CommandName As String
        Public ReadOnly Property CommandName() As String
            Get
                Return _CommandName
            End Get
        End Property

        Private _CanContainValue As Boolean
        Public ReadOnly Property CanContainValue() As Boolean
            Get
                Return _CanContainValue
            End Get
        End Property

        Public Function GetFormattedCommandKey() As String
            ' For CommandName mode, this gives /mode: when a value is allowed and /mode otherwise.
            Return String.Format("/{0}", CommandName) + If(CanContainValue, ":", String.Empty)
        End Function

        Public Function GetValue() As String
            If Not CanContainValue Then
                Throw New InvalidOperationException("GetValue cannot be called for Arguments with CanContainValue=False")
            End If
            Dim arguments() As String = Environment.GetCommandLineArgs
            Dim strArgument As String = GetFormattedCommandKey()
            ' Only the first matching argument counts, so /mode:a /mode:b yields a. The prefix
            ' match uses a key that ends in a colon, so /mode: does not match /modes:x.
            Dim strArg As String = arguments.FirstOrDefault(Function(strItem) strItem.StartsWith(strArgument, StringComparison.OrdinalIgnoreCase))
            ' An argument that is only the key, such as /mode:, yields String.Empty, the same as a
            ' missing switch.
            If Not String.IsNullOrWhiteSpace(strArg) AndAlso strArg.Length > strArgument.Length Then
                Return strArg.Substring(strArgument.Length)
            Else
                Return String.Empty
            End If
        End Function

    End Class

End Namespace
