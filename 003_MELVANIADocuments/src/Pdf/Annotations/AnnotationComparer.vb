' Orders annotations by a fixed chain of criteria: nulls and identity, page number, rectangle
' presence, upper-right Y with higher values first, upper-right X ascending, and finally Content.
' Each criterion returns True once it has decided and writes the order into the ByRef result, so
' later criteria run only on ties. Annotation.CompareTo uses the shared Default instance.
Imports System

Namespace Pdf.Annotations
    Public Class AnnotationComparer
        Implements IComparer(Of IAnnotation)

        Public Shared ReadOnly [Default] As AnnotationComparer

        Shared Sub New()
            [Default] = New AnnotationComparer
        End Sub

        Public Function Compare(ByVal x As IAnnotation, ByVal y As IAnnotation) As Integer Implements IComparer(Of IAnnotation).Compare
            Dim compareToResult = 0

            ' The empty Then branch stops the chain at the first deciding criterion;
            ' CompareContent runs only when all earlier criteria tie, and if it also ties the
            ' result stays 0.
            If CompareInstances(x, y, compareToResult) OrElse
               ComparePages(x, y, compareToResult) OrElse
               CompareCoordinates(x, y, compareToResult) Then
            Else
                CompareContent(x, y, compareToResult)
            End If

            Return compareToResult
        End Function

        ''' <summary>
        ''' This method dereferences x and y without checking them, so neither may be Nothing;
        ''' Compare ensures this by testing the instances first.
        ''' </summary>
        Public Function ComparePages(ByVal x As IAnnotation, ByVal y As IAnnotation, ByRef compareToResult As Integer) As Boolean
            ' A missing page sorts first; two missing pages leave the order to the next criterion.
            If x.Page Is Nothing OrElse y.Page Is Nothing Then
                Return x.Page IsNot y.Page AndAlso CompareInstances(x.Page, y.Page, compareToResult)
            End If
            ' Example: pages 2 and 1 give 2.CompareTo(1) = 1, so the annotation on page 1 sorts
            ' first.
            Return Compare(Of Integer)(AddressOf GetPageNumber, x, y, compareToResult)
        End Function

        Private Function CompareCoordinates(ByVal x As IAnnotation, ByVal y As IAnnotation, ByRef compareToResult As Integer) As Boolean
            ' Rectangles that are one instance, or both Nothing, end the whole comparison here
            ' with 0, so Content is not consulted for them. Y is read with y and x swapped: 700
            ' against 500 gives 500.CompareTo(700) = -1, which places the upper annotation first
            ' because PDF y grows upward.
            If CompareInstances(x.Rectangle, y.Rectangle, compareToResult) OrElse
               Compare(Of Double)(AddressOf GetUpperRightY, y, x, compareToResult) OrElse
               Compare(Of Double)(AddressOf GetUpperRightX, x, y, compareToResult) Then
                Return True
            Else
                Return False
            End If
        End Function

        Private Function CompareContent(ByVal x As IAnnotation, ByVal y As IAnnotation, ByRef compareToResult As Integer) As Boolean
            ' String.CompareTo is culture-sensitive, so Content order follows the current culture.
            Return Compare(x.Content, y.Content, compareToResult)
        End Function

        Private Function GetPageNumber(ByVal annotation As IAnnotation) As Integer
            Return annotation.Page.PageNumber
        End Function

        Private Function GetUpperRightY(ByVal annotation As IAnnotation) As Double
            Return annotation.Rectangle.UpperRightY
        End Function

        Private Function GetUpperRightX(ByVal annotation As IAnnotation) As Double
            Return annotation.Rectangle.UpperRightX
        End Function

        Private Function Compare(Of T As IComparable(Of T))(ByVal func As Func(Of IAnnotation, T), ByVal x As IAnnotation, ByVal y As IAnnotation, ByRef compareToResult As Integer) As Boolean
            Dim xValue = func.Invoke(x)
            Dim yValue = func.Invoke(y)

            Return Compare(Of T)(xValue, yValue, compareToResult)
        End Function

        Private Function Compare(Of T As IComparable(Of T))(x As T, y As T, ByRef compareToResult As Integer) As Boolean
            ' Two null values leave the order undecided, so the next criterion applies or the
            ' result stays 0. A single null value sorts first.
            If x Is Nothing AndAlso y Is Nothing Then Return False
            If x Is Nothing Then Return Compare(-1, compareToResult)
            If y Is Nothing Then Return Compare(1, compareToResult)

            Return Compare(x.CompareTo(y), compareToResult)
        End Function

        ''' <summary>
        ''' A zero leaves compareToResult untouched and returns False, so the next criterion runs.
        ''' </summary>
        Private Function Compare(compareToFuncResult As Integer, ByRef compareToResult As Integer) As Boolean
            If compareToFuncResult = 0 Then
                Return False
            Else
                compareToResult = compareToFuncResult
                Return True
            End If
        End Function

        ''' <summary>
        ''' Settles only the null and same-instance cases. The same instance or two Nothing values
        ''' give 0, and a lone Nothing sorts first. Two distinct objects return False.
        ''' </summary>
        Private Function CompareInstances(ByVal x As Object, ByVal y As Object, ByRef result As Integer) As Boolean
            If x Is y Then
                result = 0
                Return True
            ElseIf x Is Nothing Then
                result = -1
                Return True
            ElseIf y Is Nothing Then
                result = 1
                Return True
            End If

            Return False
        End Function
    End Class
End Namespace
