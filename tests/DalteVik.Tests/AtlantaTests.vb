Imports System.Text
Imports DalteVik
Imports Xunit

Public Class AtlantaTests

    ''' <summary>Instructions of a letter: @Name@ and @Lines@ are values, @Cx@ conditions, @E@ their end.</summary>
    Private Class Instructor
        Implements IAtInstructor

        Public Property WebDocument As Web.AtlantaDocument Implements IAtInstructor.WebDocument
        Public Property MailMessage As Mails.MailMessage Implements IAtInstructor.MailMessage
        ''' <summary>The file that variable 001 names, for @X40mA001@.</summary>
        Public Property IncludePath As String

        Public Function IsValidInstruction(ByRef atExpression As String) As IAtInstructor.InstructionType Implements IAtInstructor.IsValidInstruction
            Select Case atExpression
                Case "@Name@", "@Lines@", "@Bad@", "@X40mA001@" : Return IAtInstructor.InstructionType.RegularInstruction
                Case "@CTrue@", "@CFalse@" : Return IAtInstructor.InstructionType.ConditionStart
                Case "@E@" : Return IAtInstructor.InstructionType.ConditionEnd
                Case Else : Return IAtInstructor.InstructionType.NoInstruction
            End Select
        End Function

        Public Function EvaluateKAff(kAffExpression As String) As Object Implements IAtInstructor.EvaluateKAff
            Select Case kAffExpression
                Case "@Name@" : Return "Müller"
                Case "@Lines@" : Return "Zeile 1" & vbCrLf & "Zeile 2"
                Case "@CTrue@" : Return True
                Case "@CFalse@" : Return False
                Case Else : Return New InvalidOperationException("unbekannt")
            End Select
        End Function

        Public Function InitLoop(workflowTableIdentifier As String) As Boolean Implements IAtInstructor.InitLoop
            Return False
        End Function

        Public Function MoveNext(workflowTableIdentifier As String) As Boolean Implements IAtInstructor.MoveNext
            Return False
        End Function

        Public Function ReadVariable(variableName As String) As Object Implements IAtInstructor.ReadVariable
            Return If(variableName = "001", IncludePath, Nothing)
        End Function
    End Class

    <Fact>
    Public Sub TemplateValuesConditionsAndLineBreaksAreResolved()
        Dim errors As New StringBuilder()
        Dim html As String
        Using builder As New Web.AtlantaDocumentBuilder(New Instructor())
            html = builder.ExecuteHtmlString("<html><body><p>Sehr geehrter @Name@, @x@</p><p>@CFalse@weg@E@@CTrue@bleibt@E@</p><p>@Lines@</p><p>@Bad@</p></body></html>", errors)
        End Using
        Assert.Contains("Sehr geehrter Müller, @x@", html)
        Assert.DoesNotContain("weg", html)
        Assert.Contains("bleibt", html)
        Assert.Matches("Zeile 1<br\s*/?>Zeile 2", html)
        Assert.Contains("@Bad@", errors.ToString())
    End Sub

    <Fact>
    Public Sub TextEndingWithTheRtfHeaderIsResolved()
        Dim html As String = Nothing
        Dim run = Task.Run(Sub()
                               Using builder As New Web.AtlantaDocumentBuilder(New Instructor())
                                   html = builder.ExecuteHtmlString("<html><body><p>{\rtf1</p></body></html>", New StringBuilder())
                               End Using
                           End Sub)
        Assert.True(run.Wait(TimeSpan.FromSeconds(20)), "the split never ends")
        Assert.NotNull(html)
        Assert.DoesNotContain("rtf1", html)
    End Sub

    <Fact>
    Public Sub TextAfterAFileIncludeIsKept()
        Dim include = IO.Path.GetTempFileName()
        Try
            IO.File.WriteAllText(include, "<html><body><p>Inhalt der Anlage</p></body></html>")
            Dim html As String
            Using builder As New Web.AtlantaDocumentBuilder(New Instructor() With {.IncludePath = include})
                html = builder.ExecuteHtmlString("<html><body><p>Anlage: @X40mA001@ siehe oben</p></body></html>", New StringBuilder())
            End Using
            Assert.Contains("Anlage: ", html)
            Assert.Contains("Inhalt der Anlage", html)
            Assert.Contains(" siehe oben", html)
        Finally
            IO.File.Delete(include)
        End Try
    End Sub

End Class
