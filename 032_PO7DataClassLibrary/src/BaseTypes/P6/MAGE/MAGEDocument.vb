Imports PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition
Imports ObroFen.Data
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Common.SystemHelper

Namespace BaseTypes.P6.MAGE

    ''' <summary>
    ''' The server document of "P6.MAGE" that P6.MAGE.MAGEDocument and the MAGEView/MAGETable
    ''' constructors name; its main container is the MAGE table.
    ''' </summary>
    <ModelDocument("P6.MAGE")>
    Public Class MAGEDocument
        Inherits Specialized.ModelDocument
        ''' <summary>
        ''' Runs LoadDefinitions once, when this type is first initialized.
        ''' </summary>
        Private Shared ReadOnly _void As Void = LoadDefinitions()

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New MAGEView.MAGETable(Me)
        End Function

    End Class

End Namespace
