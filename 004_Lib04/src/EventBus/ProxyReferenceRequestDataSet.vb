Namespace EventBus
	''' <summary>
	''' Names for the request table that pairs an original reference with its proxy reference.
	''' </summary>
	Friend Class ProxyReferenceRequestDataSet
		Public Const RequestTableName As String = "Request"
		Public Class RequestDataTable
			Public Const OriginalReferenceColumnName As String = "OriginalReference"
			Public Const ProxyReferenceColumnName As String = "ProxyReference"
		End Class
	End Class
End Namespace
