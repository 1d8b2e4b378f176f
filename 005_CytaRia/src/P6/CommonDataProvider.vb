' Gives data providers a common abstract base that carries a DataAccessManager and requires Load
' and Update overrides. It also defines small holder classes that pair an id with a string value
' or a date.
Namespace P6
    Public MustInherit Class CommonDataProvider
        <ComponentModel.Browsable(False)>
        Public Property DAM As Data.DataAccessManager

        Sub New()

        End Sub
        Sub New(iDAM As Data.DataAccessManager)
            DAM = iDAM
        End Sub

        Public MustOverride Sub Load()
        Public MustOverride Sub Update()
    End Class
End Namespace

Namespace P6.CommonSubClasses
    Public Class IdAndValue

        Public Property Id As String
        Public Property Value As String

    End Class

    Public Class IdAndDate

        Public Property Id As String
        Public Property [Date] As Date

    End Class

    Public Class CheckBoxWithDate
        Inherits IdAndValue

        ''' <summary>
        ''' This three-state enum Value replaces the inherited string Value; ConvertToBool maps it
        ''' to a nullable Boolean.
        ''' </summary>
        Public Property Value As Constants.MELRIDOR20Lib_enumValue1
        Public Property [Date] As Date
        Public Property Text As String

    End Class
End Namespace
