Namespace Convert.Dialog
    Partial Public Class ConvertProbablyFails

        ''' <summary>
        ''' Shows the findings of several documents at once: their flags are combined.
        ''' </summary>
        Public Sub New(ByVal results As IEnumerable(Of DalteVik.Words.CheckPreConditionsForConvertResult))
            Me.New(results.Aggregate(DalteVik.Words.CheckPreConditionsForConvertResult.None, Function(all, result) all Or result))
        End Sub

    End Class
End Namespace
