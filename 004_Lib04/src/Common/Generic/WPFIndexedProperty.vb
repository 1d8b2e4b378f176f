' Exposes a computed value through a default indexer, so a binding or caller can write obj(param)
' and get the result of the delegate given to the constructor. The valid parameters can come from
' a delegate evaluated on each read, from a fixed array stored in the base class field
' _allowedParameterValues, or from neither. The delegate takes precedence when present.
Namespace Common.Generic
    ''' <summary>
    ''' https://stackoverflow.com/questions/4595687/use-indexers-within-xaml-bindings
    ''' https://docs.microsoft.com/de-de/dotnet/framework/wpf/app-development/binding-to-arrays-and-other-collections
    ''' </summary>
    ''' <typeparam name="TResult">TResult ("result")</typeparam>
    ''' <typeparam name="TParameter">TParameter ("paramter")</typeparam>
    Public Class WPFIndexedProperty(Of TResult, TParameter)
        Inherits Lib04.Common.WPFIndexedProperty

#Region "private types"
        Public Delegate Function CreateResultMethod(param As TParameter) As TResult
        Public Delegate Function GetAllowedParameterValuesMethod() As TParameter()
#End Region

#Region "private variables"
        Private ReadOnly _method As CreateResultMethod
        Private ReadOnly _getAllowedParameterValuesMethod As GetAllowedParameterValuesMethod
#End Region

#Region "constructor"
        Public Sub New(method As CreateResultMethod)
            Me._method = method
        End Sub

        Public Sub New(method As CreateResultMethod, getAllowedParameterValuesMethod As GetAllowedParameterValuesMethod)
            Me.New(method)
            Me._getAllowedParameterValuesMethod = getAllowedParameterValuesMethod
        End Sub

        Public Sub New(method As CreateResultMethod, ParamArray allowedParameterValues As TParameter())
            Me.New(method)
            Me._allowedParameterValues = allowedParameterValues
        End Sub
#End Region

#Region "public properties"
        Default Public ReadOnly Property Item(param As TParameter) As TResult
            Get
                ' The constructor's delegate must not be Nothing; it is called anew on every read,
                ' with no caching.
                Return Me._method.Invoke(param)
            End Get
        End Property
#End Region

#Region "public methods"
        Public Overrides ReadOnly Property AllowedParameterValues() As Array
            Get
                If Me._getAllowedParameterValuesMethod Is Nothing Then
                    Return MyBase.AllowedParameterValues
                Else
                    ' Returns the delegate's array as it is; when no delegate was given, the base
                    ' class answers.
                    Return Me._getAllowedParameterValuesMethod.Invoke()
                End If
            End Get
        End Property

        Public Overrides ReadOnly Property HasAllowedParameterValues() As Boolean
            Get
                ' True whenever a delegate was supplied, even if that delegate later returns
                ' Nothing or an empty array.
                Return (Me._getAllowedParameterValuesMethod IsNot Nothing) OrElse
                       MyBase.HasAllowedParameterValues
            End Get
        End Property
#End Region
    End Class
End Namespace
