' Serializable base that holds the shared fields of the models: bilingual title, description,
' agreement and introduction text, questions grouped into sections, email templates keyed by
' string, and menu settings. The constructor only sets ShowInMenu to False. Every List and
' Dictionary property therefore starts as Nothing and must be assigned before use.
Imports System
Imports System.Collections.Generic

Namespace Florence.Models
    <Serializable>
    Public Class ModelBase
        Public Sub New()
            ShowInMenu = False
        End Sub

        Public Property Id As Integer
        Public Property CreationDate As String
        Public Property LastEditDate As String
        Public Property Title As String
        Public Property TitleDE As String
        Public Property Description As String
        Public Property DescriptionDE As String
        Public Property Agreement As String
        Public Property AgreementDE As String
        Public Property Questions As List(Of Question)
        Public Property Splits As List(Of Integer)
        Public Property Sections As List(Of Section)
        Public Property SubmitQuestions As List(Of Question)
        Public Property Author As String 'for filled questionnaires
        Public Property InventorFormId As String
        Public Property Introduction As String
        Public Property IntroductionDE As String
        ''' <summary>
        ''' Lookups by key are exact string matches. Reading a missing key through the indexer
        ''' throws KeyNotFoundException.
        ''' </summary>
        Public Property EmailTemplates As Dictionary(Of String, EmailTemplate)
        Public Property ShowInMenu As Boolean 'To be used with forms and questionnaires linked with Introduction in navigation bar
        Public Property MenuIcon As String
        Public Property FilledOutLockedBy As String
        Public Property CharGraphLimit As Boolean
    End Class
End Namespace
