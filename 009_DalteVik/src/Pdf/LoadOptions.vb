Imports Aspose.Pdf
Imports MELVANIA.Documents.Loading
Imports MELVANIA.Core
Imports MELVANIA.Documents.Mapping
Imports MELVANIA.Core.Base
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Documents.Base
Imports MELVANIA.Security
Namespace Pdf
    ''' <summary>
    ''' PDF load options with mime type "application/pdf". The password is read by
    ''' DocumentFactory.Load.
    ''' </summary>
    Public Class LoadOptions
        Inherits ConvertableLoadOptions(Of Aspose.Pdf.LoadOptions)
        Implements IConvertableLoadOptions(Of LoadOptions)

        Private Class AsposeLoadOptions
            Inherits Aspose.Pdf.LoadOptions

        End Class

        Public Sub New()
            MyBase.New("application/pdf")
        End Sub

        ''' <summary>
        ''' PDF options from other load options: their password is copied.
        ''' </summary>
        Public Sub New(loadOptions As ILoadOptions)
            MyBase.New(loadOptions)
        End Sub

        ''' <summary>
        ''' Each access returns a new instance, so setting a password on it affects no other caller.
        ''' </summary>
        Public Shared ReadOnly Property [Default] As LoadOptions
            Get
                Return New LoadOptions()
            End Get
        End Property

        Protected Overrides Function Convert() As Aspose.Pdf.LoadOptions
            ' The Aspose options carry no password. DocumentFactory passes the password to the
            ' Document constructor separately.
            Return New AsposeLoadOptions()
        End Function

        ''' <summary>
        ''' The interface conversion returns this same instance.
        ''' </summary>
        Private Shadows Function ConvertInterface1() As LoadOptions Implements IConvertableLoadOptions(Of LoadOptions).Convert
            Return Me
        End Function

    End Class

End Namespace
