' Text field with multiline and scrollable flags.
Namespace Pdf.Forms

    Public Interface ITextBox
        Inherits IField

        Property IsMultiline As Boolean

        Property IsScrollable As Boolean

    End Interface

End Namespace
