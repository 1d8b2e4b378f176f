Imports System
Imports System.Collections.Generic

Namespace Florence.Models
    <Serializable>
    Public Class Question
        Public Property Id As String
        Public Property Question As String
        ''' <summary>
        ''' Each DE property holds the German text beside its English counterpart.
        ''' </summary>
        Public Property QuestionDE As String
        Public Property Description As String
        Public Property DescriptionDE As String
        ''' <summary>
        ''' The codes are stored as text, so compare against "0", "1" or "2", not numbers.
        ''' </summary>
        Public Property AnswerType As String '0-comment only, 1-p checkbox, 2-section checkbox
        ''' <summary>
        ''' Answer stays Nothing until it is assigned.
        ''' </summary>
        Public Property Answer As Answer
        Public Property Comments As List(Of Comment)
        Public Property Toggleable As Boolean
        Public Property ReversedToggleable As Boolean
        Public Property Required As Boolean
        Public Property Scoped As Boolean 'checks if answer is true before showing is answered meaning
        Public Property IsThumbnail As Boolean 'displayed on dashboard
    End Class
End Namespace
