' Models a PDF annotation as a bindable object: each settable property stores its value through
' BindableBase.SetProperty, so bound views are notified when it changes. The class also acts as
' its own comparer. It hands ordering to AnnotationComparer.Default and judges equality by Name
' alone, ignoring case. The page is fixed at construction and changes afterwards only through the
' protected SetPage. Subclasses can veto changes of the annotation type by overriding
' CanSetAnnotationType.
Imports System.ComponentModel
Imports System.Data.Linq.Mapping
Imports System.Windows.Media
Imports MELVANIA.Diagnostics.Logging
Imports DevExpress.Mvvm

Namespace Pdf.Annotations
    <Table(Name:="Annotation")>
    <DebuggerDisplay("Content={Content}")>
    Public Class Annotation
        Inherits BindableBase
        Implements IAnnotation, IComparable(Of IAnnotation), IEqualityComparer(Of IAnnotation)

        Public Sub New()
        End Sub

        ''' <summary>
        ''' The parameterless form leaves Page as Nothing, and AnnotationComparer sorts such
        ''' annotations before annotations that have a page.
        ''' </summary>
        Public Sub New(page As IPage)
            Me.New()
            _Page = page
        End Sub

        ''' <summary>
        ''' Sort order comes from page, position and content, while Equals below looks only at Name,
        ''' so equal names do not imply a CompareTo of 0.
        ''' </summary>
        Public Function CompareTo(other As IAnnotation) As Integer Implements IComparable(Of IAnnotation).CompareTo
            Return AnnotationComparer.Default.Compare(Me, other)
        End Function

        ''' <summary>
        ''' Two Nothing arguments are equal and a single Nothing is unequal; otherwise names match
        ''' without regard to case, so "Note" equals "NOTE".
        ''' </summary>
        Public Overloads Function Equals(x As IAnnotation, y As IAnnotation) As Boolean Implements IEqualityComparer(Of IAnnotation).Equals
            Return If(x Is Nothing OrElse y Is Nothing, x Is y, String.Equals(x.Name, y.Name, StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>
        ''' Hashes the name with the same case-insensitive rule as Equals, so "Note" and "NOTE"
        ''' share a hash; a missing annotation or name hashes to 0.
        ''' </summary>
        Public Overloads Function GetHashCode(obj As IAnnotation) As Integer Implements IEqualityComparer(Of IAnnotation).GetHashCode
            Return If(obj?.Name Is Nothing, 0, StringComparer.OrdinalIgnoreCase.GetHashCode(obj.Name))
        End Function

        Private _annotationType As AnnotationType
        Private _name As String
        Private _content As String
        Private _Page As IPage
        Private _rectangle As IRectangle
        Private _modified As DateTimeOffset?
        ' A WPF Color made on first use, so that the type loads where WPF is absent (Mono).
        Private _color As Object

        Public Property AnnotationType As AnnotationType Implements IAnnotation.AnnotationType
            Get
                Return _annotationType
            End Get
            Set(value As AnnotationType)
                ' A rejected value is dropped and the field keeps its old value; a warning-level
                ' message with both values goes to the logger instead.
                If CanSetAnnotationType(value) Then
                    SetAnnotationType(value)
                Else
                    Logger.GetOrCreateLogger.Confirm(MELVANIA.Diagnostics.Logging.LogLevel.Warning).Log(String.Format("Changing '{0}' is not supported.", NameOf(Me.AnnotationType)),
                            "Current value:'" & AnnotationType?.ToString & "'" & Environment.NewLine &
                            "Input value: '" & value?.ToString & "'" & Environment.NewLine & Environment.NewLine &
                            "If not already done, you might consider to overwrite the '" & NameOf(CanSetAnnotationType) & "' method.")
                End If
            End Set
        End Property

        Public Overridable Property Name As String Implements IAnnotation.Name
            Get
                Return _name
            End Get
            Set(value As String)
                SetProperty(_name, value, NameOf(Me.Name))
            End Set
        End Property

        ''' <summary>
        ''' One field backs both the Content and Contents members of IAnnotation, and a change
        ''' through either is announced under the name Content.
        ''' </summary>
        Public Overridable Property Content As String Implements IAnnotation.Content, IAnnotation.Contents
            Get
                Return _content
            End Get
            Set(value As String)
                SetProperty(_content, value, NameOf(Me.Content))
            End Set
        End Property
        Public Overridable ReadOnly Property Page As IPage Implements IAnnotation.Page
            Get
                Return _Page
            End Get
        End Property

        Public Overridable Property Rectangle As IRectangle Implements IAnnotation.Rectangle
            Get
                Return _rectangle
            End Get
            Set(value As IRectangle)
                SetProperty(_rectangle, value, NameOf(Me.Rectangle))
            End Set
        End Property
        Public Overridable Property Modified As DateTimeOffset? Implements IAnnotation.Modified
            Get
                Return _modified
            End Get
            Set(value As DateTimeOffset?)
                SetProperty(_modified, value, NameOf(Me.Modified))
            End Set
        End Property

        Public Overridable Property Color As Color
            Get
                ' Reading before any set stores and returns a default Color, so the field is never
                ' Nothing after the first access.
                If _color Is Nothing Then _color = New Color()
                Return CType(_color, Color)
            End Get
            Set(value As Color)
                ' Filling the field first lets SetProperty compare two boxed Colors; assigning a
                ' default Color as the very first value therefore raises no notification.
                If _color Is Nothing Then _color = New Color()
                SetProperty(_color, CObj(value), NameOf(Me.Color))
            End Set
        End Property

        Private Sub SetAnnotationType(value As AnnotationType)
            SetProperty(_annotationType, value, NameOf(Me.AnnotationType))
        End Sub

        ''' <summary>
        ''' The default allows every value; an override that returns False makes the AnnotationType
        ''' setter drop the value and log a warning.
        ''' </summary>
        Protected Overridable Function CanSetAnnotationType(ByVal value As AnnotationType) As Boolean
            Return True
        End Function

        ''' <summary>
        ''' Returns whether the page actually changed, as SetProperty reports it; the Page
        ''' notification is raised only in that case.
        ''' </summary>
        Protected Overridable Function SetPage(value As IPage) As Boolean
            Return SetProperty(_Page, value, NameOf(Me.Page))
        End Function
    End Class
End Namespace
