Namespace Converting.Handlers

  ''' <summary>
  ''' Contract for making the given converter the default one, asynchronously and with a
  ''' cancellation token.
  ''' </summary>
  Public Interface IChangeDefaultConverterHandler

    Function ChangeDefaultConverterAsync(converter As Converter, cancellationToken As System.Threading.CancellationToken) As Task

  End Interface

End Namespace
