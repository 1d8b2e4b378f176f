' ExtendedString pairs a value with an identifier and converts both ways to one text form: a fixed
' prefix, the quoted value, a pipe, then the quoted identifier, with embedded quotes doubled.
' Converting a string in that form recovers both parts and marks success in Register. Any other
' string keeps its text as the value, gets a fresh GUID identifier and is not marked as a success.
' The constructors never set Register to zero, and a zero Register converts back to Nothing.
' Serialization stores the three fields under the keys "1", "2" and "3".
Imports System.Runtime.Serialization
Imports System.Text.RegularExpressions

Namespace Common

<Serializable()>
Public Structure ExtendedString
    Implements ISerializable

    Private Const csExtendedStringPrefix As String = "cb013fb3639e471e8597f49b574bf69f"
    Public Const ciSuccessFlag As Integer = Int32.MinValue
    Public Const ciFilledFlag As Integer = 1
    Public ReadOnly Register As Integer
    Public ReadOnly Identifier As String
    Public ReadOnly Value As String


    Public Sub New(value As String, identifier As String)
        Me.New(value, identifier, True)
    End Sub

    Private Sub New(value As String, identifier As String, success As Boolean)
        Me.Value = value
        Me.Identifier = identifier
        ' Register holds flags. Success adds the sign bit (Int32.MinValue) to ciFilledFlag, giving
        ' -2147483647, so Register < 0 means success and any nonzero value means filled.
        Register = If(success, Int32.MinValue + ciFilledFlag, ciFilledFlag)
    End Sub

    Private Sub New(info As SerializationInfo, context As StreamingContext)
        Value = info.GetString("1")
        Identifier = info.GetString("2")
        Register = info.GetInt32("3")
    End Sub

    Public Sub GetObjectData(info As SerializationInfo, context As StreamingContext) Implements ISerializable.GetObjectData
        info.AddValue("1", Value, GetType(String))
        info.AddValue("2", Identifier, GetType(String))
        info.AddValue("3", Register, GetType(Integer))
    End Sub


    Private Shared _regExExtendedString As New Regex("\Acb013fb3639e471e8597f49b574bf69f""(?<Value>([^""]|"""")*)""\|""(?<Identifier>([^""]|"""")*)""\z", RegexOptions.IgnoreCase Or RegexOptions.ExplicitCapture Or RegexOptions.Singleline)

    Public Shared Widening Operator CType(value As String) As ExtendedString
        ' A null or empty input skips matching and falls to the non-success branch with the value
        ' unchanged.
        Dim match = If(String.IsNullOrEmpty(value), Nothing, _regExExtendedString.Match(value))
        Dim identifier As String
        Dim success As Boolean
        If match IsNot Nothing AndAlso match.Success AndAlso match.Value = value Then
            value = If(match.Groups.Item("Value").Value, String.Empty)
            If Not String.IsNullOrEmpty(value) Then
                ' Restores the quotes that were doubled on output, so a""b becomes a"b.
                value = value.Replace("""""", """")
            End If
            identifier = If(match.Groups.Item("Identifier").Value, String.Empty)
            If Not String.IsNullOrEmpty(identifier) Then
                identifier = identifier.Replace("""""", """")
            End If
            success = True
        Else
            identifier = Guid.NewGuid.ToString("N")
            success = False
        End If
        Return New ExtendedString(value, identifier, success)
    End Operator

    Public Shared Widening Operator CType(value As ExtendedString) As String
        ' For Value a"b and Identifier x, the result is the prefix followed by "a""b"|"x". A null
        ' or empty part leaves nothing between its quotes.
        Return If(value.Register = 0,
            Nothing,
            csExtendedStringPrefix &
            """" & If(String.IsNullOrEmpty(value.Value), Nothing, value.Value.Replace("""", """""")) & """|""" &
            If(String.IsNullOrEmpty(value.Identifier), Nothing, value.Identifier.Replace("""", """""")) & """")
    End Operator

    <Obsolete("Use Register < 0 instead.")>
    Public ReadOnly Property Success As Boolean
        Get
            Return Register < 0
        End Get
    End Property

    Public Overrides Function ToString() As String
        ' Returns the encoded text through the widening conversion to String.
        Return Me
    End Function

End Structure

End Namespace
