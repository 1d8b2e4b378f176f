Imports ObroFen.Data.Validation
Imports PatConstants
Imports ObroFen

Namespace BaseTypes.PS.LFLD

    ' LFLD
    ''' <summary>
    ''' LFLDDocument
    ''' </summary>
    <ObroFen.ComponentModel.Server.ModelDocument("PS.LFLD")> _
    Public Class LFLDDocument
        Inherits ObroFen.Data.Specialized.ModelDocument

        ''' <summary>
        ''' Shared initializer, so the column definitions load once per application domain during
        ''' type initialization rather than per document; the field only serves to trigger that
        ''' load.
        ''' </summary>
        Private Shared ReadOnly _void As Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        '...........................................................................
        ''' <summary>
        ''' Konstruktor
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub


        '...........................................................................
        ''' <summary>Create a new mainRowContainer</summary>
        Protected Overrides Function CreateMainRowContainer() As Data.ModelRowContainer
            ' Each call builds a new LFLDTable bound to this document instance.
            Return New LFLDView.LFLDTable(Me)
        End Function


        '...........................................................................
        ''' <summary>
        ''' Überschreibt die abstrakte Methode zur Validierung der Daten des Dokuments.
        ''' </summary>
        ''' <param name="vc">Der Validationcontext zum Aufzeichnen der Änderungen.</param>
        Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)

        End Sub


        ''' <summary>
        ''' Has no members beyond a public parameterless constructor.
        ''' </summary>
        Public Class MissingRefIDHandler
            Public Sub New()
            End Sub
        End Class

    End Class


End Namespace
