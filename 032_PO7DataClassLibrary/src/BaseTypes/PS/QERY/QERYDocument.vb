' Registers a model document under the PS.QERY and PS.QERYADMIN keys, whose main rows live in a
' QERYView.QERYTable built for this document.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.ComponentModel.Server


Namespace BaseTypes.PS.QERY
    <ModelDocumentAttribute("PS.QERY")> _
    <ModelDocumentAttribute("PS.QERYADMIN")> _
    <ModelDocumentAttribute("PS.QERYADMIN")> _
    Public Class QERYDocument
        Inherits ModelDocument


        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New QERYView.QERYTable(Me)
        End Function

        ''' <summary>
        ''' Sealed and empty, so subclasses cannot add checks through this override.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)

        End Sub

        Public Class MissingRefIDHandler

        End Class

    End Class

End Namespace
