' Extracts page ranges from a PDF given as a path or a stream, using Aspose's
' PdfFileEditor.SplitToBulks; the shared constructor sets the PDF license before any split. Each
' public overload checks its arguments and then calls SplitCore. SplitCore turns the ranges into
' integer arrays and runs the split through Invoker.Invoke. Single-range overloads keep only the
' first resulting stream and either return it or copy it into out.
Imports MELVANIA

Namespace Pdf

  Public Class Splitter

    Shared Sub New()
      License.SetLicense(License.LicenseType.PDF)
    End Sub

    Public Shared Sub Split(input As String, range As IRange, out As System.IO.Stream)
      'Arg checks
      If String.IsNullOrWhiteSpace(input) Then
        Throw New ArgumentNullException(NameOf(input))
      End If
      If range Is Nothing Then
        Throw New ArgumentNullException(NameOf(range))
      End If
      If out Is Nothing Then
        Throw New ArgumentNullException(NameOf(out))
      End If

      'Split
      Dim result = SplitCore(input, {range})
      ' A Nothing result ends the call with out left untouched. An empty result copies nothing
      ' either, because FirstOrDefault then gives Nothing.
      If result Is Nothing Then Exit Sub

      result.FirstOrDefault()?.CopyTo(out)
    End Sub

    Public Shared Function Split(input As String, range As IRange) As System.IO.Stream
      'Arg checks
      If String.IsNullOrWhiteSpace(input) Then
        Throw New ArgumentNullException(NameOf(input))
      End If
      If range Is Nothing Then
        Throw New ArgumentNullException(NameOf(range))
      End If

      ' Returns Nothing when the split result is Nothing or empty.
      Return SplitCore(input, {range})?.FirstOrDefault()
    End Function

    Public Shared Function Split(input As String, ranges As IEnumerable(Of IRange)) As IEnumerable(Of System.IO.Stream)
      'Arg checks
      If String.IsNullOrWhiteSpace(input) Then
        Throw New ArgumentNullException(NameOf(input))
      End If
      If ranges Is Nothing Then
        Throw New ArgumentNullException(NameOf(ranges))
      End If

      Return SplitCore(input, ranges)
    End Function

    Public Shared Function SplitCore(input As String, ranges As IEnumerable(Of IRange)) As IEnumerable(Of System.IO.Stream)
      ' A new PdfFileEditor is created on each call, so splits share no editor state.
      Return Invoker.Invoke(Function() CreatePdfFileEditor().SplitToBulks(input, CreateSplitArgument(ranges)))
    End Function

    ''' <summary>
    ''' The stream overloads mirror the path overloads and differ only in the input check, which is
    ''' a plain null test.
    ''' </summary>
    Public Shared Sub Split(input As System.IO.Stream, range As IRange, out As System.IO.Stream)
      'Arg checks
      If input Is Nothing Then
        Throw New ArgumentNullException(NameOf(input))
      End If
      If range Is Nothing Then
        Throw New ArgumentNullException(NameOf(range))
      End If
      If out Is Nothing Then
        Throw New ArgumentNullException(NameOf(out))
      End If

      'Split
      Dim result = SplitCore(input, {range})
      If result Is Nothing Then Exit Sub

      result.FirstOrDefault()?.CopyTo(out)
    End Sub

    Public Shared Function Split(input As System.IO.Stream, range As IRange) As System.IO.Stream
      'Arg checks
      If input Is Nothing Then
        Throw New ArgumentNullException(NameOf(input))
      End If
      If range Is Nothing Then
        Throw New ArgumentNullException(NameOf(range))
      End If

      Return SplitCore(input, {range})?.FirstOrDefault()
    End Function

    Public Shared Function Split(input As System.IO.Stream, ranges As IEnumerable(Of IRange)) As IEnumerable(Of System.IO.Stream)
      'Arg checks
      If input Is Nothing Then
        Throw New ArgumentNullException(NameOf(input))
      End If
      If ranges Is Nothing Then
        Throw New ArgumentNullException(NameOf(ranges))
      End If

      Return SplitCore(input, ranges)
    End Function

    Private Shared Function SplitCore(input As System.IO.Stream, ranges As IEnumerable(Of IRange)) As IEnumerable(Of System.IO.Stream)
      Return Invoker.Invoke(Function() CreatePdfFileEditor().SplitToBulks(input, CreateSplitArgument(ranges)))
    End Function

    Private Shared Function CreatePdfFileEditor() As Aspose.Pdf.Facades.PdfFileEditor
      Return New Aspose.Pdf.Facades.PdfFileEditor()
    End Function

    ''' <summary>
    ''' Each range becomes a two-element array {Start, End}, kept in input order; ranges (1,3) and
    ''' (4,4) give {{1,3},{4,4}}.
    ''' </summary>
    Private Shared Function CreateSplitArgument(ranges As IEnumerable(Of IRange)) As Integer()()
      Return ranges _
        .Select(Function(x) New Integer() {x.Start, x.End}) _
        .ToArray()
    End Function

  End Class

End Namespace
