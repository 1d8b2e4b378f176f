' Collects e-mail values for ADRS rows. For each row, it takes the first MUFUIDBER row whose
' REFPKEY equals that row's PKEY and whose IDDB is "EMA", and keeps that row's VALUEDB. Non-empty
' values are kept once each, ignoring case. Overloads narrow the rows by PKEY, and the
' single-value forms return the first result or Nothing.
Imports System.Collections.ObjectModel

Namespace Extractor
Public Class Person
    Public Shared Function GetMailAddress(ds As DataSet) As String
        Return GetMailAddresses(ds).FirstOrDefault()
    End Function

    Public Shared Function GetMailAddress(ds As DataSet, pkey As String) As String
        Return GetMailAddresses(ds, pkey).FirstOrDefault()
    End Function

    Public Shared Function GetMailAddresses(ds As DataSet) As ICollection(Of String)
        Return GetMailAddresses(ds, String.Empty)
    End Function

    ''' <summary>
    ''' Gibt die Mailadressen einer konkreten Person zurück.
    ''' </summary>
    Public Shared Function GetMailAddresses(ds As DataSet, pkey As String) As ICollection(Of String)
        Dim adrsrows As IEnumerable(Of DataRow)

        ' A blank or whitespace pkey selects every ADRS row; otherwise PKEY must match exactly,
        ' case-sensitively.
        If String.IsNullOrWhiteSpace(pkey) Then
            adrsrows = ds.Tables("ADRS").AsEnumerable()
        Else
            adrsrows = ds.Tables("ADRS").AsEnumerable().Where(Function(dr) String.CompareOrdinal(CStr(dr("PKEY")), pkey) = 0)
        End If

        Return GetMailAddresses(ds, adrsrows)

    End Function

    ''' <summary>
    ''' A missing or empty MUFUIDBER table gives an empty collection.
    ''' </summary>
    Public Shared Function GetMailAddresses(ds As DataSet, adrsRows As IEnumerable(Of DataRow)) As ICollection(Of String)
        Dim mailAddresses As ICollection(Of String) = New Collection(Of String)()

        For Each adrsrow As DataRow In adrsRows
            If ds.Tables.Contains("MUFUIDBER") AndAlso ds.Tables("MUFUIDBER").Rows.Count > 0 Then
                ' Only the first matching MUFUIDBER row per address counts, so a person with two
                ' EMA rows contributes one value; the = comparisons on field values are late-bound
                ' Object comparisons.
                Dim mailAddress As String = CStr(ds.Tables("MUFUIDBER").Rows.Cast(Of Object).[Select](Function(muFuIdBerItem) DirectCast(muFuIdBerItem, DataRow)).Where(Function(muFuIdBerItem) Not muFuIdBerItem.IsNull("REFPKEY") AndAlso muFuIdBerItem("REFPKEY") = adrsrow("PKEY") AndAlso Not muFuIdBerItem.IsNull("IDDB") AndAlso muFuIdBerItem("IDDB") = "EMA" AndAlso Not muFuIdBerItem.IsNull("VALUEDB")).[Select](Function(muFuIdBerItem) muFuIdBerItem("VALUEDB")).FirstOrDefault())

                ' The duplicate test ignores case and keeps the first spelling: "Ab" followed by
                ' "aB" leaves only "Ab".
                If Not String.IsNullOrEmpty(mailAddress) AndAlso mailAddresses.Where(Function(s) String.Compare(s, mailAddress, StringComparison.OrdinalIgnoreCase) = 0).Count = 0 Then
                    mailAddresses.Add(mailAddress)
                End If
            End If
        Next

        Return mailAddresses
    End Function
End Class
End Namespace
