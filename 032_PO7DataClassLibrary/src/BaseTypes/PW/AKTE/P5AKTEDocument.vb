Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel.Server

Namespace BaseTypes.PW.AKTE
  <ModelDocument("PW.AKTE")>
  Public Class P5AKTEDocument
    Inherits ModelDocument
    ''' <summary>
    ''' Shared initializer: the column validation definitions are loaded once, when this type is
    ''' first used.
    ''' </summary>
    Private Shared Shadows ReadOnly _void As ObroFen.Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

    Public Sub New()
    End Sub

    ''' <summary>
    ''' In einem Typisierten ModelDocument muß diese Methode überschrieben werden
    ''' und eine Instanz des korrekten RowContainers zurückgeben
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
      Return New P5AKTEView.P5AKTETable(Me)
    End Function

    ''' <summary>
    ''' Empty and sealed, so this document adds no checks and subclasses cannot add any here.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(vc As ObroFen.Data.Validation.ValidationContext)
    End Sub

    Class MissingRefIDHandler

    End Class
  End Class

End Namespace
