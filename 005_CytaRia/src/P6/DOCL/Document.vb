' Represents a loaded document with its text content, file name, an optional image and the dates
' found in it. Dates are recorded through AddDocDate. The query methods then pick the latest date,
' or the date whose positions reach the smallest or largest y0.
Imports System.Runtime.CompilerServices
Namespace P6.DOCL

Public Class Document
    Private _image As System.Drawing.Image
    Public Property Content As String = String.Empty
    Public Property DocDates As New List(Of P6.DOCL.Data.DocDate)
    Public Sub New()

    End Sub
    Public Sub New(image As System.Drawing.Image)
        Me.New()
        Me._image = image
    End Sub

    Public Property Filename As String

    Public Function GetMaxDate(Optional allowFuture As Boolean = True) As Date
        Dim maxDate As Date = Nothing
        ' The search starts from the smallest Date value, year 1, which is also returned when no
        ' dates are stored or none qualify.
        maxDate = New DateTime(1, 1, 1)

        For Each d As Data.DocDate In DocDates
            Dim foundDate As Date = CType(d.FoundDateTime, Date)
            If maxDate.CompareTo(foundDate) < 0 Then
                If allowFuture Then
                    maxDate = CType(d.FoundDateTime, Date)
                Else
                    ' With allowFuture False, a found date later than the current time is skipped,
                    ' so the result is the latest date not after now.
                    If foundDate.CompareTo(Date.Now) <= 0 Then
                        maxDate = CType(d.FoundDateTime, Date)
                    End If
                End If
            End If
        Next
        Return maxDate
    End Function

    Public Function GetLowestYDocDate() As Data.DocDate
        ' Each date is scored by the smallest y0 among its positions, and ties keep the earlier
        ' date because the comparison is strict. Dates without positions are never chosen, and
        ' Nothing is returned if no date has any position.
        Dim minYPos As Integer = Integer.MaxValue
        Dim lowestDocDate As Data.DocDate = Nothing
        For Each d As Data.DocDate In DocDates
            For Each pos As Data.Position In d.Positions
                If pos.y0 < minYPos Then
                    lowestDocDate = d
                    minYPos = pos.y0
                End If
            Next
        Next
        Return lowestDocDate
    End Function

    Public Function GetHighestYDocDate() As Data.DocDate
        ' Mirrors the lowest search: picks the date holding the largest y0 and returns Nothing
        ' when no positions exist.
        Dim maxYPos As Integer = Integer.MinValue
        Dim highestDocDate As Data.DocDate = Nothing
        For Each d As Data.DocDate In DocDates
            For Each pos As Data.Position In d.Positions
                If pos.y0 > maxYPos Then
                    highestDocDate = d
                    maxYPos = pos.y0
                End If
            Next
        Next
        Return highestDocDate
    End Function

    Public Sub AddDocDate(orgDateStr As String, dt As Date, index As Integer, dlength As Integer)
        Dim docDate As Data.DocDate = New Data.DocDate(orgDateStr, dt, index, dlength)
        ' FoundDateTime is set explicitly to dt, so GetMaxDate compares against the date passed
        ' here.
        docDate.FoundDateTime = dt
        DocDates.Add(docDate)
    End Sub


End Class

End Namespace
