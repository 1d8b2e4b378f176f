''' <summary>
''' Marker attribute that takes a user name; the constructor stores nothing.
''' </summary>
Friend Class TALDENOThreadSafe
	Inherits Attribute
	Public Sub New(taldenoAddedUser As String)
	End Sub
End Class
