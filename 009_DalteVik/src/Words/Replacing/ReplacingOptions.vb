' Holds find-and-replace settings and turns them into Aspose.Words FindReplaceOptions, mapping
' case sensitivity and whole-word matching and either including or leaving out the internal
' replacing callback.
Imports Aspose.Words.Replacing

Namespace Words.Replacing
  Public NotInheritable Class ReplacingOptions
    Public Property CaseSensitive As Boolean
    Public Property WholeWordsOnly As Boolean
    Friend Property ReplacingCallback As ReplacingCallback

    Friend Function ToAsposeReplacingOptions() As FindReplaceOptions
      Return New FindReplaceOptions With {
          .MatchCase = Me.CaseSensitive,
          .FindWholeWordsOnly = Me.WholeWordsOnly,
          .ReplacingCallback = Me.ReplacingCallback
        }
    End Function

    ''' <summary>
    ''' Same mapping as ToAsposeReplacingOptions, but the callback stays unset, so a replace run
    ''' with these options calls no callback.
    ''' </summary>
    Friend Function ToAsposeReplacingOptionsWithoutCallback() As FindReplaceOptions
      Return New FindReplaceOptions With {
          .MatchCase = Me.CaseSensitive,
          .FindWholeWordsOnly = Me.WholeWordsOnly
        }
    End Function
  End Class
End Namespace
