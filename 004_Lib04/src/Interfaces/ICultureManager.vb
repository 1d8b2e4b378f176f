' Holds a readable and writable UI culture as a CultureInfo.
Imports System.Globalization
Namespace Interfaces
	Public Interface ICultureManager
		Property UICulture() As CultureInfo
	End Interface
End Namespace
