' Turns a fixed set of type-id strings into shared singleton objects, so callers pass typed values
' instead of raw text. The nested Resource and PredefinedFolder subclasses have private
' constructors and Friend factories, so their instances come from the shared fields on
' ObjectTypeId, P6, PO and PW. Implicit conversions go both ways: to String yields the stored id,
' and from String returns the matching shared instance. Because of that, a recognised id converted
' back gives the very same object, while unrecognised text gives Nothing.
Namespace Communication
Public Class ObjectTypeId

    Public Shared ReadOnly Package As PredefinedFolder = PredefinedFolder.CreatePackage()
    Public Shared ReadOnly Template As PredefinedFolder = PredefinedFolder.CreateTemplate()

    Private _objectTypeId As String

    Private Sub New(ByVal objectTypeId As String)
        _objectTypeId = objectTypeId
    End Sub

    ''' <summary>
    ''' A Nothing value converts to a Nothing string instead of throwing, so an unset id passes
    ''' through unchanged.
    ''' </summary>
    Public Shared Widening Operator CType(ByVal value As ObjectTypeId) As String
        Return If(value Is Nothing, Nothing, value._objectTypeId)
    End Operator

    ''' <summary>
    ''' Each recognised id returns the existing shared field, so a parsed value is reference-equal
    ''' to it; for example "PAK" yields the Package instance itself.
    ''' </summary>
    Public Shared Widening Operator CType(ByVal value As String) As ObjectTypeId
        Select Case value
            Case "P6.DOVE"
                Return P6.DOVE
            Case "P6.DOVEMASK"
                Return P6.DOVEMASK
            Case "PO.XDOC"
                Return PO.XDOC
            Case "PW.DOVE"
                Return PW.DOVE
            Case "PAK"
                Return Package
            Case "TPL"
                Return Template
            ' A new id needs both a shared field and a case here, otherwise it converts to String
            ' but comes back as Nothing.
            Case Else
                Return Nothing
        End Select
    End Operator

    Public Overrides Function ToString() As String
        Return _objectTypeId
    End Function

    Public NotInheritable Class Resource
        Inherits ObjectTypeId

        Friend Shared Function CreateDOVE() As Resource
            Return New Resource("P6.DOVE")
        End Function

        Friend Shared Function CreateDOVEMASK() As Resource
            Return New Resource("P6.DOVEMASK")
        End Function

        Friend Shared Function CreatePWDOVE() As Resource
            Return New Resource("PW.DOVE")
        End Function

        Friend Shared Function CreateXDOC() As Resource
            Return New Resource("PO.XDOC")
        End Function

        Private Sub New(ByVal objectTypeId As String)
            MyBase.New(objectTypeId)
        End Sub

    End Class

    Public NotInheritable Class PredefinedFolder
        Inherits ObjectTypeId

        Friend Shared Function CreatePackage() As PredefinedFolder
            Return New PredefinedFolder("PAK")
        End Function

        Friend Shared Function CreateTemplate() As PredefinedFolder
            Return New PredefinedFolder("TPL")
        End Function

        Private Sub New(ByVal objectTypeId As String)
            MyBase.New(objectTypeId)
        End Sub

    End Class

    Public NotInheritable Class P6
        ''' <summary>
        ''' P6.DOVE and PW.DOVE share a field name but hold different ids, "P6.DOVE" and "PW.DOVE",
        ''' so the enclosing class tells them apart.
        ''' </summary>
        Public Shared ReadOnly DOVE As Resource = Resource.CreateDOVE()
        Public Shared ReadOnly DOVEMASK As Resource = Resource.CreateDOVEMASK()

        Public Sub New()
        End Sub

    End Class

    Public NotInheritable Class PO
        Public Shared ReadOnly XDOC As Resource = Resource.CreateXDOC()

        Public Sub New()
        End Sub

    End Class

    Public NotInheritable Class PW
        Public Shared ReadOnly DOVE As Resource = Resource.CreatePWDOVE()

        Public Sub New()
        End Sub

    End Class

End Class
End Namespace
