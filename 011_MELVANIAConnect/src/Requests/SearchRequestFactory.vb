' SearchRequestFactory maps a one-letter key, or a direct call, to a SearchRequest with a fixed
' context and, for addresses, a fixed SQL filter. Each request goes through the SearchRequest
' constructors, so it gets the default list definition for its context and Limit 50.
Namespace Requests
    ''' <summary>
    ''' Factory zum Erzeugen von <seealso cref="SearchRequest"/> Objekten.
    ''' </summary>
    Public Class SearchRequestFactory

        ''' <summary>
        ''' Erzeugt eine <see cref="SearchRequest"/> für den angegeben Key.
        ''' </summary>
        ''' <param name="assignmentKey">C = Akten,P = Person</param>
        ''' <returns>Erzeugter <seealso cref="SearchRequest"/></returns>
        ''' <exception cref="System.NotSupportedException"></exception>
        Public Shared Function Create(assignmentKey As String) As SearchRequest
            ' Both Nothing and an empty string throw ArgumentNullException.
            If String.IsNullOrEmpty(assignmentKey) Then Throw New ArgumentNullException("assignmentKey")

            ' ToUpper makes the key case-insensitive. For example, "v" reaches
            ' CreateAdrsSubRequest and returns context P6.ADRS, empty text and SQL SATZTYP IN
            ' ('V','A'). Any key other than C, P, V or D throws NotSupportedException.
            Select Case assignmentKey.ToUpper
                Case "C" ' Akte
                    Return CreateAkteRequest()
                Case "P" ' Adresse
                    Return CreateAdrsRequest()
                Case "V"
                    Return CreateAdrsSubRequest()
                Case "D"
                    Return CreateDoveRequest()
                Case Else
                    Throw New NotSupportedException
            End Select

        End Function

        Public Shared Function CreateAutoSuggestRequest(searchRequest As SearchRequest) As IRequest
            Return New AutoSuggestRequest(searchRequest)
        End Function

        Public Shared Function CreateAkteRequest() As SearchRequest
            ' The parameterless overloads pass String.Empty, so FilterText starts empty rather
            ' than Nothing.
            Return CreateAkteRequest(String.Empty)
        End Function

        Public Shared Function CreateAkteRequest(text As String) As SearchRequest
            Return New SearchRequest("P6.AKTE", text)
        End Function

        Public Shared Function CreateAdrsRequest() As SearchRequest
            Return CreateAdrsRequest(String.Empty)
        End Function

        Public Shared Function CreateAdrsRequest(text As String) As SearchRequest
            ' The P and V requests share context P6.ADRS and differ only in their SATZTYP
            ' condition: 'H' here, 'V' or 'A' for the sub request.
            Return New SearchRequest("P6.ADRS", text, "SATZTYP ='H'")
        End Function

        Public Shared Function CreateAdrsSubRequest() As SearchRequest
            Return CreateAdrsSubRequest(String.Empty)
        End Function

        Public Shared Function CreateAdrsSubRequest(text As String) As SearchRequest
            Return New SearchRequest("P6.ADRS", text, "SATZTYP IN ('V','A')")
        End Function

        Public Shared Function CreateDoveRequest() As SearchRequest
            Return CreateDoveRequest(String.Empty)
        End Function

        Public Shared Function CreateDoveRequest(text As String) As SearchRequest
            Return New SearchRequest("P6.DOVE", text)
        End Function


    End Class


End Namespace
