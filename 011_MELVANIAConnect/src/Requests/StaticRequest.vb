' StaticRequest captures a DataSet once, either given directly or built from another IRequest at
' construction. ToDataSet then returns that same instance on every call.
Namespace Requests

    Friend Class StaticRequest
        Inherits RequestBase

        Protected ReadOnly Data As DataSet

        Friend Sub New(context As String, requestData As DataSet)
            MyBase.New(context)
            Me.Data = requestData
        End Sub

        Friend Sub New(request As IRequest)
            MyClass.New(request.Context, request.ToDataSet())
        End Sub

        Public Overrides Function ToDataSet() As DataSet
            Return Data
        End Function

    End Class

End Namespace
