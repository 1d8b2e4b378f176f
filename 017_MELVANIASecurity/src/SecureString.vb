Option Explicit On
Option Strict On

Imports System.Runtime.InteropServices
Imports MELVANIA.Diagnostics.Logging



''' <summary>
''' Shares its name with System.Security.SecureString, so the framework type is written out in full
''' throughout. Holds shared conversion helpers.
''' </summary>
Public Class SecureString

    ''' <summary>
    ''' Vergleicht, ob zwei SecureStrings den gleichen Inhalt besitzen.
    ''' ACHTUNG: Intern wird ein StringComparison.Ordinal benutzt.
    ''' </summary>
    <Obsolete("jd 16.03.2021: Use MELVANIA.Security.SecureStringEqualityComparer instead!")>
    Public Shared Function Equals(value1 As System.Security.SecureString, value2 As System.Security.SecureString) As Boolean
        ' Forwards to the three-argument overload with Ordinal.
        Return Equals(value1, value2, StringComparison.Ordinal)
    End Function

    ''' <summary>
    ''' Vergleicht, ob zwei SecureStrings den gleichen Inhalt besitzen.
    ''' </summary>
    <Obsolete("jd 16.03.2021: Use MELVANIA.Security.SecureStringEqualityComparer instead!")>
    Public Shared Function Equals(value1 As System.Security.SecureString, value2 As System.Security.SecureString, comparisonType As StringComparison) As Boolean
        Dim comparer As New MELVANIA.Security.SecureStringEqualityComparer With {.StringComparison = comparisonType}
        Return comparer.Equals(value1, value2)
    End Function

    ''' <summary>
    ''' Copies the protected content to an unmanaged BSTR and from there to a managed string. The
    ''' Finally frees the BSTR even when reading it fails. Null and empty input both give
    ''' String.Empty.
    ''' </summary>
    Public Shared Function ConvertToString(input As System.Security.SecureString) As String
        If (input Is Nothing) OrElse (input.Length = 0) Then
            Return String.Empty
        End If

        Dim result As String = String.Empty

        Dim convertedSecureString As IntPtr = IntPtr.Zero
        Try
            convertedSecureString = Marshal.SecureStringToBSTR(input)
            result = Marshal.PtrToStringBSTR(convertedSecureString)
        Finally
            Marshal.FreeBSTR(convertedSecureString)
            convertedSecureString = IntPtr.Zero
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Null or empty content gives an empty, writable SecureString. The caller owns the result.
    ''' </summary>
    Public Shared Function ConvertToSecureString(content As String) As System.Security.SecureString
        Dim result As System.Security.SecureString = New System.Security.SecureString()
        Call AppendText(result, content)
        Return result
    End Function

    ''' <summary>
    ''' Appends character by character. A read-only target throws InvalidOperationException, and a
    ''' null target with non-empty content throws NullReferenceException.
    ''' </summary>
    Public Shared Sub AppendText(secureString As System.Security.SecureString, content As String)
        If Not String.IsNullOrEmpty(content) Then
            For Each c As Char In content.ToCharArray()
                secureString.AppendChar(c)
            Next
        End If
    End Sub

    Public Shared Shadows Function IsNullOrEmpty(secureString As System.Security.SecureString) As Boolean
        Return (secureString Is Nothing) OrElse (secureString.Length = 0)
    End Function

End Class

Public NotInheritable Class SecureStringEqualityComparer
    Implements IEqualityComparer(Of System.Security.SecureString)

    Public Property StringComparison As StringComparison = StringComparison.Ordinal

    ''' <summary>
    ''' Two nulls are equal and one null is not. Lengths are compared before anything is decoded, so
    ''' strings of different length never match, even under a comparison type that might equate
    ''' them. A disposed argument is logged and gives False.
    ''' </summary>
    Public Overloads Function Equals(x As System.Security.SecureString, y As System.Security.SecureString) As Boolean Implements IEqualityComparer(Of System.Security.SecureString).Equals
        Dim result As Boolean
        Dim sy As String
        Try
            If (x Is Nothing) AndAlso (y Is Nothing) Then
                Return True
            End If
            If (x Is Nothing) OrElse (y Is Nothing) Then
                Return False
            End If

            If x.Length <> y.Length Then
                Return False
            End If

            Dim sx As String = Security.SecureString.ConvertToString(x)
            sy = Security.SecureString.ConvertToString(y)
            result = String.Equals(sx, sy, Me.StringComparison)
        Catch ex As ObjectDisposedException
            ex.Log
        Finally
            sy = Nothing
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Equal strings always have equal Length here, so hashing by length keeps Equals and
    ''' GetHashCode consistent. Every 8-character string, for example, gets hash 8.
    ''' </summary>
    Protected Overloads Function GetHashCode(obj As System.Security.SecureString) As Integer
        If (obj Is Nothing) Then
            Return 0
        End If
        Return obj.Length
    End Function

    ''' <summary>
    ''' Interface entry point, routed to the protected overload.
    ''' </summary>
    Private Overloads Function IEqualityComparer_GetHashCode(obj As System.Security.SecureString) As Integer Implements IEqualityComparer(Of System.Security.SecureString).GetHashCode
        Return GetHashCode(obj)
    End Function

End Class
