' Defines the document marked with the ModelDocument attribute "P6.K075". Its main row container
' is a K075 table built with the document itself. Its validation performs no checks.
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Common.SystemHelper
Imports ObroFen.ComponentModel.Server
Imports PatConstants
Namespace BaseTypes.P6.K075
  <ModelDocument("P6.K075")>
  Public Class K075Document
    Inherits ModelDocument

        ''' <summary>
        ''' The shared initializer calls LoadDefinitions once, during type initialization, before
        ''' the first document is constructed.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Sub New()
            MyBase.New()
        End Sub

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New K075View.K075Table(Me)
        End Function

        ''' <summary>
        ''' Empty and NotOverridable, so derived documents cannot add checks here.
        ''' </summary>
        Protected Overloads NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
        End Sub

        Public Class MissingRefIDHandler
        End Class

    End Class

End Namespace
