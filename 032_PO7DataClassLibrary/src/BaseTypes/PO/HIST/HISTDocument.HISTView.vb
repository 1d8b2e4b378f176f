' Runs ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions once, when HISTDocument's
' shared fields are initialised, and keeps the result in a private field; the nested HISTView
' partial is empty.
Imports ObroFen.Data
Imports ObroFen.Common
Imports ObroFen.DataExtensions
Imports ObroFen.DataUtilities
Imports ObroFen.Data.Specialized
Imports ObroFen.Validation

Namespace BaseTypes.PO.HIST

  Partial Public Class HISTDocument

    Private Shared ReadOnly _void As SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

    '### DON'T TOUCH THE ABOVE LINES !

    Partial Public Class HISTView

    End Class

  End Class

End Namespace
