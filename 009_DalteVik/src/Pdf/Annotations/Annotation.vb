' Wraps an Aspose PDF annotation behind the IAnnotation interface, with change notification from
' BindableBase. The non-generic class holds the Aspose object as Adapter. Its constructor copies
' content, rectangle and modification date from the adapter once. After that, each setter writes
' back to the adapter only when SetProperty reports a change. The generic subclass keeps the same
' object a second time under its concrete Aspose type, so derived wrappers can use type-specific
' members without casts. Name is the only property read and written live on the adapter; Color is
' converted on first read and then cached.
Imports MELVANIA.Diagnostics.Logging

Namespace Pdf.Annotations
    Public Class Annotation(Of TAnnotation As Aspose.Pdf.Annotations.Annotation)
        Inherits Annotation
        ''' <summary>
        ''' Same object as the base Adapter, typed as TAnnotation.
        ''' </summary>
        Friend ReadOnly GenericAdapter As TAnnotation

        Friend Sub New(ByVal annotation As TAnnotation, ByVal page As MELVANIA.Documents.Pdf.IPage)
            MyBase.New(annotation, page)
            Me.GenericAdapter = annotation
        End Sub
    End Class

    Public Class Annotation
        Inherits MELVANIA.Core.BindableBase
        Implements MELVANIA.Documents.Pdf.Annotations.IAnnotation

        Friend ReadOnly Adapter As Aspose.Pdf.Annotations.Annotation
        Private _annotationType As MELVANIA.Documents.Pdf.Annotations.AnnotationType
        Private _content As String
        Private _Page As MELVANIA.Documents.Pdf.IPage
        Private _rectangle As MELVANIA.Documents.Pdf.IRectangle
        Private _modified As DateTimeOffset?
        ' A System.Windows.Media.Color made on first use: PresentationCore (WPF) is not in Mono, so no
        ' field or constructor of a non-WPF job may touch the type.
        Private _color As Object

        Friend Sub New(ByVal annotation As Aspose.Pdf.Annotations.Annotation, ByVal page As MELVANIA.Documents.Pdf.IPage)
            MyBase.New()
            Me.Adapter = MELVANIA.ArgumentValidation.ThrowIfNull(annotation, NameOf(annotation))

            ' Content, rectangle and date are snapshots: the getters return these fields, so
            ' changes made directly on the Aspose object afterwards are not seen.
            _Page = page
            _content = Me.Adapter.Contents
            _rectangle = New Rectangle(Me.Adapter.Rect)
            ' A default DateTime becomes a default DateTimeOffset, so _modified is never Nothing
            ' after construction. Otherwise the DateTimeOffset constructor takes the offset from
            ' the DateTime's Kind: the local offset for Local or Unspecified, zero for Utc.
            _modified = If(Me.Adapter.Modified = Nothing, New DateTimeOffset(), New DateTimeOffset(Me.Adapter.Modified))
        End Sub

        ''' <summary>
        ''' Hook for subclasses to refuse a new AnnotationType; the base accepts every value.
        ''' </summary>
        Protected Overridable Function CanSetAnnotationType(value As MELVANIA.Documents.Pdf.Annotations.AnnotationType) As Boolean
            Return True
        End Function

        Public Property AnnotationType As MELVANIA.Documents.Pdf.Annotations.AnnotationType Implements MELVANIA.Documents.Pdf.Annotations.IAnnotation.AnnotationType
            Get
                Return _annotationType
            End Get
            Set(ByVal value As MELVANIA.Documents.Pdf.Annotations.AnnotationType)
                ' A refused value leaves the field unchanged and is only logged, so no exception
                ' reaches the caller. The null-conditional call skips the entry when Confirm
                ' returns Nothing.
                If CanSetAnnotationType(value) Then
                    SetProperty(_annotationType, value)
                Else
                    Dim title = $"Changing '{NameOf(AnnotationType)}' is not supported."
                    Dim message = $"Current value:'{AnnotationType?.ToString()}'{Environment.NewLine}Input value: '{value?.ToString()}'{Environment.NewLine}{Environment.NewLine}If not already done, you might consider to overwrite the '{NameOf(CanSetAnnotationType)}' method."
                    MELVANIA.Diagnostics.Logging.Logger.GetOrCreateLogger().Confirm(MELVANIA.Diagnostics.Logging.LogLevel.[Error])?.LogDebugEntry(title, message)
                End If
            End Set
        End Property

        Public Property Name As String Implements MELVANIA.Documents.Pdf.Annotations.IAnnotation.Name
            Get
                Return Me.Adapter.Name
            End Get
            Set(ByVal value As String)
                ' The adapter property is passed ByRef, so Visual Basic copies it into a temporary
                ' and writes the temporary back to Adapter.Name after SetProperty returns.
                SetProperty(Me.Adapter.Name, value)
            End Set
        End Property

        <Obsolete("20.05.2020 jdo: Use Content instead!")>
        Public Property Contents As String Implements MELVANIA.Documents.Pdf.Annotations.IAnnotation.Contents
            Get
                Return Me.Content
            End Get
            Set(ByVal value As String)
                Me.Content = value
            End Set
        End Property

        Public Property Content As String Implements MELVANIA.Documents.Pdf.Annotations.IAnnotation.Content
            Get
                Return _content
            End Get
            Set(ByVal value As String)
                ' The adapter is updated only when SetProperty reports a change, so assigning the
                ' current text again does not touch the PDF.
                If SetProperty(_content, value) Then Me.Adapter.Contents = value
            End Set
        End Property

        Public ReadOnly Property Page As MELVANIA.Documents.Pdf.IPage Implements MELVANIA.Documents.Pdf.Annotations.IAnnotation.Page
            Get
                Return _Page
            End Get
        End Property

        ''' <summary>
        ''' Private, so it is reachable only through the IAnnotation interface.
        ''' </summary>
        Private Property Rectangle As MELVANIA.Documents.Pdf.IRectangle Implements MELVANIA.Documents.Pdf.Annotations.IAnnotation.Rectangle
            Get
                Return _rectangle
            End Get
            Set(ByVal value As MELVANIA.Documents.Pdf.IRectangle)
                If SetProperty(_rectangle, value) Then
                    ' The Aspose rectangle is rebuilt from the four corner coordinates rather than
                    ' sharing the IRectangle instance.
                    Adapter.Rect = New Aspose.Pdf.Rectangle(value.LowerLeftX, value.LowerLeftY, value.UpperRightX, value.UpperRightY)
                End If
            End Set
        End Property

        Public Property Modified As DateTimeOffset? Implements MELVANIA.Documents.Pdf.Annotations.IAnnotation.Modified
            Get
                Return _modified
            End Get
            Set(ByVal value As DateTimeOffset?)
                ' The value is written as the same instant in local time, since the PDF date
                ' carries no separate offset here. Setting Nothing clears the cached
                ' value but leaves the PDF date unchanged.
                If SetProperty(_modified, value) AndAlso value IsNot Nothing Then Adapter.Modified = value.Value.LocalDateTime
            End Set
        End Property

        Public Property Color As System.Windows.Media.Color
            Get
                ' Converted once from the adapter colour via ToRgb and cached; later changes made
                ' straight on the adapter colour are not picked up.
                If _color Is Nothing Then
                    Dim c = Adapter.Color.ToRgb()
                    _color = System.Windows.Media.Color.FromArgb(c.A, c.R, c.G, c.B)
                End If
                Return _color
            End Get
            Set
                ' Value is boxed to match the Object field; the adapter gets the same ARGB
                ' channels only when SetProperty reports a change.
                If SetProperty(_color, CObj(Value)) Then
                    Adapter.Color = Aspose.Pdf.Color.FromArgb(Value.A, Value.R, Value.G, Value.B)
                End If
            End Set
        End Property

    End Class
End Namespace
