Namespace Communication.IO
Partial Public Class ResourceProvider

  ''' <summary>
  ''' Calls the generic GetContentStream / GetRendition of a provider with a stream type that is
  ''' known only at run time (the return type of the stream factory, or a Type given instead).
  ''' </summary>
  Private MustInherit Class GenericRuntimeHelper

    Public Shared Function GetInstance(streamType As Type) As GenericRuntimeHelper
      Return DirectCast(Activator.CreateInstance(GetType(GenericRuntimeHelper(Of )).MakeGenericType(streamType)), GenericRuntimeHelper)
    End Function

    Public MustOverride Function GetContentStream(provider As ResourceProvider, streamFactory As [Delegate]) As ContentStream

    Public MustOverride Function GetRendition(provider As ResourceProvider, streamId As String, streamFactory As [Delegate]) As ContentStream

  End Class

  Private Class GenericRuntimeHelper(Of TStream As System.IO.Stream)
    Inherits GenericRuntimeHelper

    Public Overrides Function GetContentStream(provider As ResourceProvider, streamFactory As [Delegate]) As ContentStream
      Return provider.GetContentStream(Of TStream)(DirectCast(streamFactory, Func(Of TStream)))
    End Function

    Public Overrides Function GetRendition(provider As ResourceProvider, streamId As String, streamFactory As [Delegate]) As ContentStream
      Return provider.GetRendition(Of TStream)(streamId, DirectCast(streamFactory, Func(Of TStream)))
    End Function

  End Class

End Class
End Namespace
