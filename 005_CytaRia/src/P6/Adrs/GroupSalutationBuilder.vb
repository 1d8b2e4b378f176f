' Joins several salutations into one multi-line text in a `StringBuilder` and adjusts the
' punctuation where two salutations meet. `TryAppendGroupSalutations` walks the space-separated
' member keys, fetches each member's address fields and picks a salutation. It hands each one to a
' `groupSalutationCompleted` callback, such as `TryAppendGroupStartSalutation` or
' `TryAppendGroupEndSalutation`. The first callback returning True ends the walk.
' `_previousSalutation` carries the last appended salutation between calls, so `Append` depends on
' call order.
Imports System.Activities
Imports System.Text


Imports CytaRia.Common
Imports CytaRia.Data

Namespace P6.Adrs
Public Class GroupSalutationBuilder
#Region "constructor"

    Public Sub New()
        _sb = New StringBuilder()
    End Sub

    Public Sub New(ByVal sb As StringBuilder)
        ' A supplied builder is written to directly, so text already in it is kept and counts
        ' toward `Length`.
        _sb = If(sb, New StringBuilder())
    End Sub

#End Region

#Region "private member functions"

    ''' <summary>
    ''' Only the first character is lowered; callers pass non-empty strings because `Append` skips
    ''' empty ones.
    ''' </summary>
    Private Function ToFirstLower(ByVal salutation As String) As String
        Dim retVal As Char() = salutation.ToCharArray()
        retVal(0) = Char.ToLower(retVal(0))
        Return New String(retVal)
    End Function

#End Region

#Region "delegates"

    ''' <summary>
    ''' Returning True tells `TryAppendGroupSalutations` to stop at the current member.
    ''' </summary>
    Public Delegate Function groupSalutationCompleted(ByVal activity As Activity,
                                                      ByVal firm As String,
                                                      ByVal salutation As String) As Boolean

#End Region

#Region "public member functions"

    Public Overloads Function ToString() As String
        Return _sb.ToString()
    End Function

    ''' <summary>
    ''' The first salutation is appended unchanged. Later ones go on a new line with a lowered first
    ''' letter, and the join depends on how the previous salutation ended. A comma or semicolon is
    ''' kept, a colon becomes a comma, and any other ending gets a comma. After "." or "!" the new
    ''' salutation is not appended, but it still becomes the previous one. Example: "Dear Sir:" then
    ''' "Madam" gives "Dear Sir," and "madam" on the next line.
    ''' </summary>
    Public Sub Append(ByVal salutation As String)
        If String.IsNullOrEmpty(salutation) Then
            Return
        End If
        If _previousSalutation Is Nothing Then
            _sb.Append(salutation)
        Else
            Select Case _previousSalutation(_previousSalutation.Length - 1)
                Case ","c, ";"c
                    _sb.AppendLine()
                    _sb.Append(ToFirstLower(salutation))
                Case ":"c
                    ' Removes the trailing colon, which requires the builder still to end with the
                    ' previous salutation.
                    _sb.Length = _sb.Length - 1
                    _sb.Append(",")
                    _sb.AppendLine()
                    _sb.Append(ToFirstLower(salutation))
                Case "."c, "!"c
                Case Else
                    _sb.Append(",")
                    _sb.AppendLine()
                    _sb.Append(ToFirstLower(salutation))
            End Select
        End If
        _previousSalutation = salutation
    End Sub

    Public ReadOnly Property Length As Integer
        Get
            Return _sb.Length
        End Get
    End Property

    Public Function TryAppendGroupSalutations(ByVal activity As Activity,
                                              ByVal firm As String,
                                              ByVal mainPkey As String,
                                              ByVal members As String,
                                              ByVal userId As String,
                                              ByVal fields As String(),
                                              ByVal groupSalutationCompleted As groupSalutationCompleted
                                             ) As Boolean
        Dim salutation As String = Nothing
        Dim salutationLvsNr As String = Nothing
        Dim salutationFromAdrs As String = Nothing
        Dim salutationOnly As String = Nothing
        Dim memberData As Object() = Nothing
        Dim memberPKey As String = Nothing

        ' A null member list is split as an empty string, yielding one empty part. Parts longer
        ' than three characters are used as full keys; shorter ones are combined with `mainPkey`.
        For Each pKeyPart As String In (If(members, String.Empty).Split(" "c))
            memberPKey =
                If(pKeyPart.Length > 3,
                   pKeyPart,
                   P6AdrsDataAccessManager.CombinePKey(mainPkey, pKeyPart))
            ' If there is no provider or no data, an array of Nothing sized to `fields` is used.
            ' `fields` must name at least two columns, since the first two elements are always
            ' read.
            memberData =
                DirectCast(
                    If(Common.CommonFunctions.DataProvider?.GetValue(activity, firm, "P6.ADRS", memberPKey, fields),
                       Array.CreateInstance(GetType(Object), fields.Length)),
                    Object())
            salutationLvsNr = CStr(memberData(0))
            salutationFromAdrs = CStr(memberData(1))
            ' The salutation matched to `userId` wins; otherwise a third field is used if
            ' requested, and else the member is skipped.
            salutationOnly =
                If(TryGetSalutation(userId, salutationLvsNr, salutationFromAdrs, salutation),
                   salutation,
                   If(memberData.Length > 2,
                      CStr(memberData(2)),
                      Nothing)
                  )

            If Not salutationOnly Is Nothing Then
                If groupSalutationCompleted(activity, firm, salutationOnly) Then
                    Return True
                End If
            End If
        Next

        ' Without an early stop, success means the builder holds any text, including text present
        ' before the call.
        Return Length > 0
    End Function

    Public Function TryAppendGroupStartSalutation(ByVal activity As Activity,
                                                  ByVal firm As String,
                                                  ByVal salutation As String) As Boolean

        ' Es wird einfach immer eine Anrede ausgegeben, auch wenn 
        ' der verwendete Bvberel-Eintrag vielleicht nicht einer An/Grussfunktion dient!
        Append(salutation)
        ' Returns False so the member walk goes on to the next member.
        Return False
    End Function

    Public Function TryAppendGroupEndSalutation(ByVal activity As Activity,
                                                ByVal firm As String,
                                                ByVal salutation As String) As Boolean

        ' The salutation key is looked up in "P6.K019". Only when its "BEZEICHNUNG" is non-empty
        ' is a line break appended and the walk stopped; the looked-up text itself is not
        ' appended.
        Dim txtValue As String =
                CStr(Common.CommonFunctions.DataProvider?.GetValue(activity, firm, "P6.K019", salutation, "BEZEICHNUNG"))
        If Not String.IsNullOrEmpty(txtValue) Then
            _sb.AppendLine()
            Return True
        End If

        Return False
    End Function

#End Region

#Region "private member functions"

    Private Function TryGetSalutation(ByVal userId As String,
                                      ByVal userIds As String,
                                      ByVal salutations As String,
                                      ByRef retVal As String) _
        As Boolean

        ' Matches entries against `userId` with a substring test, so any user-id entry containing
        ' it counts; Nothing means no match.
        retVal = Common.CommonFunctions.GetBVBerEl(userIds, salutations, Function(value As String) value.Contains(userId))
        Return Not retVal Is Nothing
    End Function

#End Region

#Region "private members"

    Private _previousSalutation As String
    Private _sb As StringBuilder

#End Region
End Class
End Namespace
