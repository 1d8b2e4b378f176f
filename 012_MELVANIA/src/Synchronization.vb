Public NotInheritable Class Synchronization

	Public Sub New()
		MyBase.New()
	End Sub


	''' <summary>
	''' Returns the Value of 'propertyField'. If this is null, it is assigned to the value of the parameter 'value' in a synchronized block - using the 'synchronizationObject'. Anyway, the Value of newly assigned or da new propertyField is returned.
	''' </summary>
	Public Shared Function GetPropertyValue(Of T)(ByRef propertyField As T, value As T, synchronizationObject As Object) As T
		' value is evaluated before the call even when the field is already set; only the
		' assignment is deferred.
		Return GetPropertyValue(propertyField, Function() value, synchronizationObject)
	End Function
	''' <summary>
	''' Returns the Value of 'propertyField'. If this is null, it is assigned to the result of call 'valueFactory' in a synchronized block - using the 'synchronizationObject'. Anyway, the Value of newly assigned or da new propertyField is returned.
	''' </summary>
	Public Shared Function GetPropertyValue(Of T)(ByRef propertyField As T, valueFactory As Func(Of T), synchronizationObject As Object) As T
		' Ist die Eigenschaft bisher nicht mit einem Wert belegt, wird er - thread-safe - ermittelt.
		If propertyField Is Nothing Then
			' All callers for a field must pass the same non-Nothing lock object, or the factory
			' can run more than once.
			SyncLock synchronizationObject
				' Result ein zweites Mal auf Nothing prüfen, da ein anderer Thread zwischenzeitlich die Eigenschaft bereits belegt hat.
				If propertyField Is Nothing Then
					' If the factory returns Nothing, the next call runs it again. For value types
					' the Nothing check is always False, so the field is returned unchanged.
					propertyField = valueFactory()
				End If
			End SyncLock
		End If

		' Result zurückgeben.
		Return propertyField
	End Function
End Class
