Namespace Pdf

  Partial Public NotInheritable Class DocumentSigner

    ''' <summary>The form whose document is signed; disposed with the signer.</summary>
    Private _form As DalteVik.Pdf.Forms.Form

  End Class

End Namespace
