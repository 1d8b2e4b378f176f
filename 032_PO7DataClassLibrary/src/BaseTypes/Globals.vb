Namespace BaseTypes

  ''' <summary>
  ''' Column filters that generated views hand to every view column they build
  ''' (Globals.CommonFilters.ToArray); none are defined, so the columns keep only their own.
  ''' </summary>
  Public Module Globals

    Public ReadOnly CommonFilters As New List(Of ObroFen.Data.ModelColumnFilter)

  End Module

End Namespace
