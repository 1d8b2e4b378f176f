Option Strict On
Option Explicit On
Option Infer Off

Imports ObroFen.Data
Imports ObroFen.Data.Validation
Imports ObroFen.ComponentModel

Namespace BaseTypes.PS.DIALOG

    ' define a document class: note this is a minimal version
    ' simply defining that this document uses 'DIALOGTable'
    <Server.ModelDocument("PS.DIALOG")>
    Public Class DIALOGDocument
        Inherits ObroFen.Data.Specialized.ModelDocument

        ''' <summary>
        ''' The shared initializer loads the definitions once, before the first DIALOGDocument is
        ''' used; if LoadDefinitions throws, every later use of the type fails with
        ''' TypeInitializationException. Shadows hides the base member of the same name.
        ''' </summary>
        Private Shared Shadows ReadOnly _void As ObroFen.Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()


        ''' <summary>
        ''' create the table containing 
        ''' all what is defined by the DIALOG table
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            ' We return the DIALOGTable
            Return New DIALOGView.DIALOGTable(Me)
        End Function

        ''' <summary>callback to set up validation rules </summary>
        ''' <param name="vc">a control used to add rules</param>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)

        End Sub

        Public Class MissingRefIDHandler
        End Class

    End Class
End Namespace
