''' <summary>
''' By default a copy reads the source from its start and leaves source and target at position 0.
''' </summary>
Public Class CopyStreamOptions
    Implements ICopyStreamOptions

    Public Property ResetSourcePositionBeforeCopy As Boolean = True Implements ICopyStreamOptions.ResetSourcePositionBeforeCopy
    Public Property ResetSourcePositionAfterCopy As Boolean = True Implements ICopyStreamOptions.ResetSourcePositionAfterCopy
    Public Property ResetTargetPositionAfterCopy As Boolean = True Implements ICopyStreamOptions.ResetTargetPositionAfterCopy
    Public Property Preamble As Byte() Implements ICopyStreamOptions.Preamble

End Class
