Namespace Pdf.Annotations

	''' <summary>
	''' Closed set of annotation kinds. Instances exist only as the shared fields below, because the
	''' constructors are private.
	''' </summary>
	Public Class AnnotationType
		Inherits Enumeration

#Region "Constructors"

		''' <summary>
		''' Kinds built through this overload have a Group of Nothing.
		''' </summary>
		Private Sub New(id As Integer, name As String)
			MyBase.New(id, name)
		End Sub

		''' <summary>
		''' Group ties related kinds together. TextMarkupAnnotation compares it by exact ordinal
		''' text, so the strings here must keep their spelling and case.
		''' </summary>
		Private Sub New(id As Integer, name As String, group As String)
			MyBase.New(id, name)
			Me._Group = group
		End Sub

#End Region

#Region "Static Fields and Types"

		Public Shared ReadOnly Text As AnnotationType
		Public Shared ReadOnly Link As AnnotationType

		Public Shared ReadOnly FreeText As AnnotationType
		Public Shared ReadOnly Line As AnnotationType
		Public Shared ReadOnly Square As AnnotationType
		Public Shared ReadOnly Circle As AnnotationType
		Public Shared ReadOnly Polygon As AnnotationType
		Public Shared ReadOnly PolyLine As AnnotationType

		Public Shared ReadOnly Highlight As AnnotationType
		Public Shared ReadOnly Underline As AnnotationType
		Public Shared ReadOnly Squiggly As AnnotationType
		Public Shared ReadOnly StrikeOut As AnnotationType

		Public Shared ReadOnly Stamp As AnnotationType
		Public Shared ReadOnly Caret As AnnotationType
		Public Shared ReadOnly Ink As AnnotationType
		Public Shared ReadOnly Popup As AnnotationType

		Public Shared ReadOnly FileAttachment As AnnotationType
		Public Shared ReadOnly Sound As AnnotationType
		Public Shared ReadOnly Movie As AnnotationType

		Public Shared ReadOnly Widget As AnnotationType
		Public Shared ReadOnly Screen As AnnotationType
		Public Shared ReadOnly PrinterMark As AnnotationType
		Public Shared ReadOnly TrapNet As AnnotationType
		Public Shared ReadOnly Watermark As AnnotationType
		Public Shared ReadOnly Redact As AnnotationType

		''' <summary>
		''' Declared after Redact, but constructed before it in the shared constructor. Ids follow
		''' construction order, not declaration order.
		''' </summary>
		Public Shared ReadOnly ThreeD As AnnotationType

		Shared Sub New()
			' Interlocked.Increment returns the new value. Starting at -1 gives Text id 0, Link 1
			' and so on up to Redact 25. Moving a line renumbers every kind after it.
			Dim i As Integer = -1
			Text = New AnnotationType(System.Threading.Interlocked.Increment(i), "Text")
			Link = New AnnotationType(System.Threading.Interlocked.Increment(i), "Link")

			FreeText = New AnnotationType(System.Threading.Interlocked.Increment(i), "FreeText")
			Line = New AnnotationType(System.Threading.Interlocked.Increment(i), "Line")
			' Square and Circle share one group, as do Polygon and PolyLine. Highlight, Underline,
			' Squiggly and StrikeOut form the text markup group.
			Square = New AnnotationType(System.Threading.Interlocked.Increment(i), "Square", "SquareAndCircleAnnotation")
			Circle = New AnnotationType(System.Threading.Interlocked.Increment(i), "Circle", "SquareAndCircleAnnotation")
			Polygon = New AnnotationType(System.Threading.Interlocked.Increment(i), "Polygon", "PolygonAndPolyLineAnnotation")
			PolyLine = New AnnotationType(System.Threading.Interlocked.Increment(i), "PolyLine", "PolygonAndPolyLineAnnotation")

			Highlight = New AnnotationType(System.Threading.Interlocked.Increment(i), "Highlight", "TextMarkupAnnotation")
			Underline = New AnnotationType(System.Threading.Interlocked.Increment(i), "Underline", "TextMarkupAnnotation")
			Squiggly = New AnnotationType(System.Threading.Interlocked.Increment(i), "Squiggly", "TextMarkupAnnotation")
			StrikeOut = New AnnotationType(System.Threading.Interlocked.Increment(i), "StrikeOut", "TextMarkupAnnotation")

			Stamp = New AnnotationType(System.Threading.Interlocked.Increment(i), "Stamp")
			Caret = New AnnotationType(System.Threading.Interlocked.Increment(i), "Caret")
			Ink = New AnnotationType(System.Threading.Interlocked.Increment(i), "Ink")
			Popup = New AnnotationType(System.Threading.Interlocked.Increment(i), "Popup")

			FileAttachment = New AnnotationType(System.Threading.Interlocked.Increment(i), "FileAttachment")
			Sound = New AnnotationType(System.Threading.Interlocked.Increment(i), "Sound")
			Movie = New AnnotationType(System.Threading.Interlocked.Increment(i), "Movie")

			Widget = New AnnotationType(System.Threading.Interlocked.Increment(i), "Widget")
			Screen = New AnnotationType(System.Threading.Interlocked.Increment(i), "Screen")
			PrinterMark = New AnnotationType(System.Threading.Interlocked.Increment(i), "PrinterMark")
			TrapNet = New AnnotationType(System.Threading.Interlocked.Increment(i), "TrapNet")
			Watermark = New AnnotationType(System.Threading.Interlocked.Increment(i), "Watermark")

			' The name is "3D", since an identifier cannot start with a digit. ThreeD gets id 24
			' and Redact gets 25.
			ThreeD = New AnnotationType(System.Threading.Interlocked.Increment(i), "3D")
			Redact = New AnnotationType(System.Threading.Interlocked.Increment(i), "Redact")
		End Sub

#End Region

#Region "Public properties"
		Private ReadOnly _Group As String

		Public ReadOnly Property Group As String
			Get
				Return _Group
			End Get
		End Property

#End Region
	End Class

End Namespace
