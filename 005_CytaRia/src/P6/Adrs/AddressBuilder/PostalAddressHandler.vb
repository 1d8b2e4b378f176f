' Finds a postal code of fixed length inside free address text and returns it with the location
' text. `Extract` scans for a run of `PostalCodeLength` digits that may contain spaces or hyphens
' and must be followed by a space or the end of the text. For the "US" algorithm the city and
' state are taken from the text before the code; otherwise the location is the text after the code
' up to the next carriage return. The handler works on the caller's `PostalAddress` instance,
' which `Handle` overwrites.
Namespace P6.Adrs.AddressBuilder
Public Class PostalAddressHandler
#Region "constructor"

    Public Sub New(ByVal postalAddress As AddressBuilder.PostalAddress)
        _postalAddress = postalAddress
    End Sub

#End Region

#Region "public member functions"

    Public Function Handle(ByVal address As String) As PostalAddressResult
        ' Writes into the shared `PostalAddress`, so the caller's object keeps the last address
        ' handled.
        _postalAddress.Address = address
        Return Extract()
    End Function

    Public Function Extract() As PostalAddressResult
        Dim retVal As New PostalAddressResult()
        If _
            String.IsNullOrEmpty(_postalAddress.Address) OrElse
            Me.IsInvalid() Then

            ' Rejected input is flagged as invalid; a valid address without a code instead returns
            ' a result with no postal code and `IsInValid` False.
            retVal.IsInValid = True
            Return retVal
        End If

        Dim totalBuffer As Char() = _postalAddress.Address.ToCharArray()
        Dim bufferLength As Integer = totalBuffer.Length
        Dim resultBuffer As Char() = New Char(_postalAddress.PostalCodeLength - 1) {}
        Dim currentChar As Char = Nothing

        '-- # -'
        Dim allowedCharacterSeparateBetween As Char() = New Char() {" "c, "-"c}
        ' `i` is the start of the current candidate and `j` the number of digits collected; the
        ' character being read is always at `i + j`.
        Dim i As Integer = 0, j As Integer = 0
        For i = 0 To bufferLength - 1 - 1
            Do
                ' Running off the end mid-candidate ends the scan without a code.
                If i + j >= bufferLength Then
                    Return retVal
                End If
                currentChar = totalBuffer(i + j)
                If Char.IsDigit(currentChar) Then
                    resultBuffer(j) = currentChar
                    j += 1

                    ' The last slot holds a digit only when `j` has just reached the code length,
                    ' because it is cleared whenever a candidate is rejected.
                    If Char.IsDigit(resultBuffer(_postalAddress.PostalCodeLength - 1)) Then
                        i = j + i
                        ' Example "D-80 331 Munich" with length 5: the hyphen is skipped and the
                        ' space inside the code moves `i` to 3. The digits fill the buffer at
                        ' index 7, `i` becomes 8 (a space), so the code is "80331" and the
                        ' location is "Munich".
                        If i = bufferLength OrElse
                           (i <= bufferLength - 1 AndAlso
                            totalBuffer(i) = " "c) Then

                            retVal.PostalCode = New String(resultBuffer)
                            ' For US addresses the start index is the character just before the
                            ' code. For the others the location runs from just after the code to
                            ' the next carriage return, or to the end of the text.
                            retVal.Location = (If( _
                                                    _postalAddress.AddressAlgorithm.Equals("US", StringComparison.OrdinalIgnoreCase),
                                                    GetUSPostalCity(totalBuffer, i - _postalAddress.PostalCodeLength - 1,
                                                                    retVal),
                                                    New String(totalBuffer, i, LengthTo(_postalAddress.Address, ControlChars.Cr, i))
                                              )).Trim()
                            Return retVal
                        End If
                        ' A run longer than the code, or one not followed by a space, is rejected;
                        ' the slot is cleared and scanning resumes past it.
                        resultBuffer(_postalAddress.PostalCodeLength - 1) = Nothing
                        j = 0
                        Exit Do
                    End If
                Else
                    If allowedCharacterSeparateBetween.Contains(currentChar) Then
                        ' A space or hyphen moves the candidate start forward while keeping the
                        ' digits collected, so the separator is skipped without counting.
                        i += 1
                    Else
                        ' Any other character ends the candidate; the loop's increment then moves
                        ' one past it.
                        i = j + i
                        j = 0
                        Exit Do
                    End If
                End If
            Loop
        Next

        Return retVal
    End Function

#End Region

    ''' <summary>
    ''' Walks backwards from the character before the code. The first line feed or comma marks the
    ''' state, and the next line feed marks the start of the city. Example "1 Main St" LF
    ''' "Springfield, IL 62704": the comma at 21 gives state "IL" (four characters untrimmed), and
    ''' the line feed at 9 gives city "Springfield".
    ''' </summary>
    Private Function GetUSPostalCity(ByVal totalBuffer As Char(),
                                     ByVal startIndex As Integer,
                                     ByVal result As PostalAddressResult) As String
        'StreetNumber
        'Street
        'StreetNumber
        'City, ST
        Dim j As Integer = startIndex
        Dim stateLength As Integer = 0
        ' Cleared so that a state from an earlier call is not taken as already found.
        result.State = Nothing

        While j > 0
            If totalBuffer(j) = ControlChars.Lf OrElse totalBuffer(j) = ","c Then
                If result.State Is Nothing Then
                    result.State = New String(totalBuffer, j + 1, startIndex - j)
                    stateLength = result.State.Length
                    result.State = result.State.Trim()
                Else
                    If totalBuffer(j) = vbLf Then
                        ' The city ends just before the state separator: `startIndex -
                        ' stateLength` is the comma's index.
                        Return If(j > 0, New String(totalBuffer, j + 1, startIndex - stateLength - j - 1), String.Empty)
                    End If
                End If
            End If
            j = j - 1
        End While

        ' Reached when no line feed precedes the state separator; the city then starts at index 0.
        ' Index 0 is never examined.
        If result.State IsNot Nothing Then
            Return New String(totalBuffer, 0, startIndex - stateLength)
        End If
        Return String.Empty
    End Function

    Private Function IsInvalid() As Boolean
        ' A zero code length or a missing algorithm name makes the settings unusable, so `Extract`
        ' reports the input as invalid.
        Return _postalAddress.PostalCodeLength = 0 OrElse _
               String.IsNullOrEmpty(_postalAddress.AddressAlgorithm)
    End Function

    Private Function LengthTo(ByVal value As String,
                              ByVal [to] As Char,
                              Optional ByVal startIndex As Integer = 0) As Integer
        ' Gives the distance from `startIndex` to the next `[to]`. If it is absent, or sits right
        ' at `startIndex`, the rest of the string is used, which is 0 when `startIndex` equals the
        ' length.
        Dim len As Integer = value.IndexOf([to], startIndex) - startIndex
        Return If(len <= 0, value.Length - startIndex, len)
    End Function

#Region "private members"
    Private _postalAddress As PostalAddress
#End Region
End Class
End Namespace
