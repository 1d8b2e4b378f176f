' Makes sure that save options are of the type a subclass handles, named by TSaveOptions. Options
' of another type go through the converter, or through CreateOriginalSaveOptions when their format
' is Original.
Imports MELVANIA.Documents.Saving

Namespace Saving
Public MustInherit Class SaveOptionsVerifierBase(Of TSaveOptions)
    Implements ISaveOptionsVerifier

#Region "Interface -------------------------------------------------------------------------------"

    Public Function Verify(saveOptions As ISaveOptions) As ISaveOptions _
            Implements ISaveOptionsVerifier.Verify

        ' The input must not be Nothing, since its SaveFormat is read at once. Options that are
        ' already of type TSaveOptions are returned as the same instance.
        Dim resultSaveOptions As ISaveOptions = saveOptions

        If resultSaveOptions.SaveFormat = SaveFormat.Original Then

            ' With Original, a foreign options type goes to CreateOriginalSaveOptions, which by
            ' default returns it unchanged. It is not converted.
            If Not TypeOf resultSaveOptions Is TSaveOptions Then

                resultSaveOptions = CreateOriginalSaveOptions(saveOptions)

            End If

        ElseIf Not TypeOf resultSaveOptions Is TSaveOptions Then

            ' The converter supplies new options for the same format, with settings copied for PDF
            ' and HTML.
            resultSaveOptions = _
                SaveOptionsConverter.Convert(resultSaveOptions)

        End If


        Return resultSaveOptions

    End Function

#End Region 'Interface

#Region "Implementation --------------------------------------------------------------------------"

#Region "auto properties"

    Private _SaveOptionsConverter As ISaveOptionsConverter

    Public ReadOnly Property SaveOptionsConverter As ISaveOptionsConverter
        Get
            Return Me._SaveOptionsConverter
        End Get
    End Property

#End Region

#Region "constructors"

    Protected Sub New(saveOptionsConverter As ISaveOptionsConverter)
        ' Stores whatever ArgumentValidation.ThrowIfNull returns for the given converter. Verify
        ' uses it for every conversion.
        Me._SaveOptionsConverter = ArgumentValidation.ThrowIfNull(saveOptionsConverter, NameOf(saveOptionsConverter))
    End Sub

#End Region

#Region "methods"

    ''' <summary>
    ''' Subclasses can override this to build TSaveOptions for the Original format.
    ''' </summary>
    Protected Overridable Function CreateOriginalSaveOptions(saveOptions As ISaveOptions) As ISaveOptions

        Return saveOptions

    End Function

#End Region

#End Region 'Implementation

End Class
End Namespace
