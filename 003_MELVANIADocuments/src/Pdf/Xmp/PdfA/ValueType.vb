Namespace Pdf.Xmp.PdfA
Public Class ValueType
    Inherits Enumeration

    Public Shared ReadOnly [Boolean] As ValueType
    Public Shared ReadOnly [Date] As ValueType
    Public Shared ReadOnly [Integer] As ValueType
    Public Shared ReadOnly [Real] As ValueType
    Public Shared ReadOnly [Text] As ValueType

    Shared Sub New()

        ' Starting the counter at 0 gives Boolean id 0; a different start would shift all five ids
        ' by that amount.
        Dim id = 0
        [Boolean] = Create(id, "Boolean")
        [Date] = Create(id, "Date")
        [Integer] = Create(id, "Integer")
        [Real] = Create(id, "Real")
        [Text] = Create(id, "Text")

    End Sub

    ''' <summary>
    ''' The constructor is private, so instances exist only where this class creates them, through
    ''' Create in the shared constructor.
    ''' </summary>
    Private Sub New(id As Integer, name As String)

        MyBase.New(id, name)

    End Sub

    ''' <summary>
    ''' Ids follow call order: Boolean=0, Date=1, Integer=2, Real=3, Text=4. Inserting a call shifts
    ''' the later ids.
    ''' </summary>
    Private Shared Function Create(ByRef id As Integer, name As String) As ValueType

        Dim enumeration As New ValueType(id, name)

        ' The increment reaches the caller because id is ByRef; passed ByVal, every value would
        ' get the same id.
        id += 1

        Return enumeration

    End Function

End Class
End Namespace
