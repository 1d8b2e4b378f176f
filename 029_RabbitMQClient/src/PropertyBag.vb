' Provides a serializable, string-keyed dictionary of arbitrary values.
Imports System
Imports System.Collections.Generic
Imports System.Runtime.Serialization


<Serializable>
Public Class PropertyBag
	Inherits Dictionary(Of String, [Object])
	Public Sub New()
		MyBase.New()
	End Sub
	''' <summary>
	''' Lets serialization rebuild the bag through the base dictionary's own deserialization.
	''' </summary>
	Protected Sub New(info As SerializationInfo, context As StreamingContext)
		MyBase.New(info, context)
	End Sub
End Class
