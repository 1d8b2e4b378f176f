Imports System
Imports System.Diagnostics

Namespace Core
''' <summary>
''' Represents a range within strings or comparable objects.
''' </summary>
<Obsolete("17.11.2020 abc: Use MELVANIA.Range instead!")>
<DebuggerDisplay("Start={Start}, End={End}, Length={Length}")>
Public NotInheritable Class Range
    Implements IRange

   ''' <summary>
   ''' Represents a range that is only <b>one</b> element.
   ''' </summary>
   ''' <remarks>
   ''' It's start and end values are set to <c>0</c> which <b>is important</b> for comparing different ranges
   ''' whereas different ranges means different length: The localized start value doesn't care about
   ''' absolute positions and the defined range length value gives absolute information for comparing purposes!
   ''' </remarks>
   Public Shared ReadOnly FirstOnly As New Range(0, 0, 1)
   ''' <summary>
   ''' Represents a 'all-encompassing' range.
   ''' </summary>
   Public Shared ReadOnly Total As New Range(0, Int32.MaxValue, Int32.MaxValue)

   ''' <summary>
   ''' Creates a range with the specified start index and length.
   ''' </summary>
   ''' <param name="start">The zero-based index of the first element in the range.</param>
   ''' <param name="length">The number of elements in the range.</param>
   ''' <returns>A range that contains the specified elements.</returns>
   ''' <exception cref="ArgumentOutOfRangeException">
   ''' start or length is less than 0.
   ''' </exception>
   ''' <exception cref="OverflowException">
   ''' start + length is larger than <see cref="Int32.MaxValue"/>.
   ''' </exception>
   Public Shared Function CreateByLength(start As Int32, length As Int32) As Range
      StartArgumentValidation(start)
      LengthArgumentValidation(length)
      ' Example: CreateByLength(3, 4) gives Start 3, End 7, Length 4, so End is one past the last
      ' element. With overflow checking, start + length above Int32.MaxValue raises
      ' OverflowException.
      Return New Range(start, start + length, length)
   End Function

   ''' <summary>  
   ''' Initializes a new instance of the <see cref="Range" /> class.  
   ''' </summary>
   ''' <param name="range">The start and end value.</param>
   ''' <exception cref="ArgumentOutOfRangeException">
   ''' range is negative or less than zero.
   ''' </exception>
   Public Sub New(range As Int32)
      ' New(n) makes an empty range at n: Start n, End n, Length 0.
      Me.New(range, range)
   End Sub

   ''' <summary>  
   ''' Initializes a new instance of the <see cref="Range" /> class.  
   ''' </summary>
   ''' <param name="start">The start value.</param>
   ''' <param name="end">The end value.</param>
   ''' <exception cref="ArgumentOutOfRangeException">
   ''' start or end is less than zero.
   ''' -or- start is greater than end.
   ''' </exception>
   Public Sub New(start As Int32, [end] As Int32)
      ' Start is validated first, so a negative start is reported even when end is also invalid.
      StartArgumentValidation(start)
      EndArgumentValidation(start, [end])

      Me._Start = start
      Me._End = [end]
      ' Length is End minus Start; New(2, 5) gives Length 3.
      Me._Length = [end] - start
   End Sub

   ''' <summary>
   ''' Skips validation and takes Length as given. This lets FirstOnly hold Length 1 with Start and
   ''' End both 0, and Total hold Length Int32.MaxValue.
   ''' </summary>
   Private Sub New(start As Int32, [end] As Int32, length As Int32)
      Me._Start = start
      Me._End = [end]
      Me._Length = length
   End Sub

   Private Shared Sub StartArgumentValidation(start As Int32)
      If (start < 0) Then Throw New ArgumentOutOfRangeException(NameOf(start))
   End Sub

   Private Shared Sub EndArgumentValidation(start As Int32, [end] As Int32)
      If ([end] < 0 OrElse start > [end]) Then Throw New ArgumentOutOfRangeException(NameOf([end]))
   End Sub

   Private Shared Sub LengthArgumentValidation(length As Int32)
      If (length < 0) Then Throw New ArgumentOutOfRangeException(NameOf(length))
   End Sub

#Region "Operators"
   ''' <summary>  
   ''' Indicates whether two <see cref="Range"/> are equal.  
   ''' </summary>  
   ''' <param name="x">The <see cref="Range"/> to compare to <paramref name="y"/>.</param>  
   ''' <param name="y">The <see cref="Range"/> to compare to <paramref name="x"/>.</param>  
   ''' <returns><c>true</c> if the <see cref="Range"/> are equal; otherwise, <c>false</c>.</returns>  
   Public Shared Operator =(x As Range, y As Range) As Boolean
      ' Start, End and Length are all compared, so FirstOnly differs from New(0) because their
      ' lengths are 1 and 0. Both operands must be non-Nothing, because their members are read
      ' directly.
      Return x.Start.Equals(y.Start) AndAlso x.[End].Equals(y.[End]) AndAlso x.Length.Equals(y.Length)
   End Operator

   ''' <summary>  
   ''' Indicates whether two <see cref="Range"/> are unequal.  
   ''' </summary>  
   ''' <param name="x">The <see cref="Range"/> to compare to <paramref name="y"/>.</param>  
   ''' <param name="y">The <see cref="Range"/> to compare to <paramref name="x"/>.</param>  
   ''' <returns><c>true</c> if the <see cref="Range"/> are unequal; otherwise, <c>false</c>.</returns>  
   Public Shared Operator <>(x As Range, y As Range) As Boolean
      Return Not (x = y)
   End Operator

#End Region

#Region "Properties"
   Private _Start As Int32
   ''' <summary>
   ''' Gets the start of the <see cref="Range"/>.
   ''' </summary>
   ''' <returns>The start of the <see cref="Range"/>.</returns>
   Public ReadOnly Property Start As Int32 Implements IRange.Start
      Get
         Return Me._Start
      End Get
   End Property

   Private _End As Int32
   ''' <summary>
   ''' Gets the end of the <see cref="Range"/>.
   ''' </summary>
   ''' <returns>The end of the <see cref="Range"/>.</returns>
   Public ReadOnly Property [End] As Int32 Implements IRange.[End]
      Get
         Return Me._End
      End Get
   End Property

   Private _Length As Int32
   ''' <summary>
   ''' Gets the length of the <see cref="Range"/>.
   ''' </summary>
   ''' <returns>The length of the <see cref="Range"/>.</returns>
   Public ReadOnly Property Length As Int32 Implements IRange.Length
      Get
         Return Me._Length
      End Get
   End Property

#End Region
End Class
End Namespace
