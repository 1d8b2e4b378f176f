' Records one date found in a document: the original string, parsed value, index, length and
' positions.
Namespace P6.DOCL.Data
    Public Class DocDate
        Public Property OrgDateStr As String

        ''' <summary>
        ''' Defaults to DateTime.MinValue rather than Nothing, so a check for Nothing alone still
        ''' finds a value.
        ''' </summary>
        Public Property FoundDateTime As DateTime? = New System.DateTime()
        Public Property Index As Integer

        Public Property DLength As Integer

        Public Property Positions As New List(Of CytaRia.P6.DOCL.Data.Position)

        Public Sub New()
        End Sub

        Public Sub New(orgDateStr As String, dt As DateTime, index As Integer, dlength As Integer)
            MyBase.New()
            Me.OrgDateStr = orgDateStr
            Me.FoundDateTime = dt
            Me.Index = index
            Me.DLength = dlength
        End Sub

    End Class
End Namespace
