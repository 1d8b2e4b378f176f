Imports DalteVik.Pdf.Forms.Arguments
Imports Aspose.Words.Drawing
Imports MELVANIA.Core

Namespace Pdf.Forms.Arguments

    ''' <summary>
    ''' Holds the inputs for turning a Shape into a submit button. Disposing only drops the four
    ''' references and does not dispose the Shape.
    ''' </summary>
    Friend Class CreateSumbitButtonFromShapeArguments
        Implements IDisposable

        Private disposedValue As Boolean ' Dient zur Erkennung redundanter Aufrufe.

        ' IDisposable
        Protected Overridable Sub Dispose(disposing As Boolean)
            ' The guard makes clearing run once, and repeated Dispose calls do nothing more.
            If Not disposedValue Then
                GUID = Nothing
                Shape = Nothing
                SubmitCaption = Nothing
                FinalizeCaption = Nothing
            End If
            disposedValue = True
        End Sub

        ' Dieser Code wird von Visual Basic hinzugefügt, um das Dispose-Muster richtig zu implementieren.
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Ändern Sie diesen Code nicht. Fügen Sie den Bereinigungscode weiter oben in der Überladungsmethode Dispose(disposing As Boolean) ein.
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

        ''' <summary>
        ''' GUID$ and the caption parameters are Strings, marked by the type character.
        ''' </summary>
        Public Sub New(GUID$, shape As Shape, submitCaption$, finalizeCaption$)
            Me.GUID = GUID
            Me.Shape = shape
            Me.SubmitCaption = submitCaption
            Me.FinalizeCaption = finalizeCaption
        End Sub

        Public Property GUID As String
        Public Property Shape As Shape
        Public Property SubmitCaption() As String
        Public Property FinalizeCaption() As String
    End Class

End Namespace
