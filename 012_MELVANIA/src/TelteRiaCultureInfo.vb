' Maps culture names for four languages to shared CultureNameInfo records holding a one-letter
' code and a base name. Each instance builds its mapping from the framework's specific cultures
' whose names start with that base name, plus the base name itself. The lookup methods translate
' between full names, base names and letters. Unknown input falls back to the configured defaults.
Imports System.Collections.ObjectModel
Imports System.Diagnostics


Public Class TelteRiaCultureInfo


#Region "Class"



#Region "CultureNameInfo"
	<DebuggerDisplay("SingleCharCultureName={SingleCharCultureName}, DefaultCultureName={DefaultCultureName}")>
	Public Class CultureNameInfo
		Friend Sub New(singleCharCultureName As String, defaultCultureName As String)
			MyBase.New()

			_SingleCharCultureName = singleCharCultureName
			_DefaultCultureName = defaultCultureName
		End Sub


		Private _SingleCharCultureName As String

		Public ReadOnly Property SingleCharCultureName As String
			Get
				Return _SingleCharCultureName
			End Get
		End Property


		Private _DefaultCultureName As String

		Public ReadOnly Property DefaultCultureName As String
			Get
				Return _DefaultCultureName
			End Get
		End Property
	End Class
#End Region


#End Region


	''' <summary>
	''' The parameterless chain gives "de" as the TelteRia default and "en" as the general default.
	''' </summary>
	Public Sub New()
		Me.New("de")
	End Sub
	Public Sub New(defaultTelteRiaCultureName As String)
		Me.New(defaultTelteRiaCultureName, "en")
	End Sub
	Public Sub New(defaultTelteRiaCultureName As String, defaultCultureName As String)
		MyBase.New()

		_DefaultTelteRiaCultureName = defaultTelteRiaCultureName
		_DefaultCultureName = defaultCultureName
	End Sub


	''' <summary>
	''' Initialized before the constructor body runs, so building the mapping cannot use the default
	''' names.
	''' </summary>
	Private ReadOnly _CultureNameMapping As IReadOnlyDictionary(Of String, CultureNameInfo) = CreateLanguageNameMapping()

	Public ReadOnly Property CultureNameMapping As IReadOnlyDictionary(Of String, CultureNameInfo)
		Get
			Return _CultureNameMapping
		End Get
	End Property


	Private ReadOnly _DefaultCultureName As String

	Public ReadOnly Property DefaultCultureName As String
		Get
			Return _DefaultCultureName
		End Get
	End Property


	Private ReadOnly _DefaultTelteRiaCultureName As String

	Public ReadOnly Property DefaultTelteRiaCultureName As String
		Get
			Return _DefaultTelteRiaCultureName
		End Get
	End Property


	Private Function CreateLanguageNameMapping() As IReadOnlyDictionary(Of String, CultureNameInfo)
		' Specific cultures carry a region, so base names such as "de" are not among them and are
		' added separately.
		Dim allCultures = Globalization.CultureInfo.GetCultures(Globalization.CultureTypes.SpecificCultures).ToList()
		Dim result As New Dictionary(Of String, CultureNameInfo)

		GetCultureNameInfo(result, allCultures, "de", "D")
		GetCultureNameInfo(result, allCultures, "en", "E")
		GetCultureNameInfo(result, allCultures, "fr", "F")
		GetCultureNameInfo(result, allCultures, "ja", "J")

		Return New ReadOnlyDictionary(Of String, CultureNameInfo)(result)
	End Function
	Private Sub GetCultureNameInfo(cultureNameMapping As IDictionary(Of String, CultureNameInfo), allCultures As IEnumerable(Of Globalization.CultureInfo), cultureName As String, singleCharCultureName As String)
		' One instance is shared by the base name and all its variants; e.g. "de", "de-DE" and
		' "de-AT" point to the same object.
		Dim nameDescriptor As New CultureNameInfo(singleCharCultureName, cultureName)

		' Dictionary.Add throws on duplicate keys, so the name sets matched for the four prefixes
		' must not overlap.
		cultureNameMapping.Add(cultureName, nameDescriptor)

		For Each x In GetSupportedCultureNames(allCultures, cultureName)
			cultureNameMapping.Add(x, nameDescriptor)
		Next x
	End Sub

	Public Function GetSupportedCulturNames() As IReadOnlyList(Of String)
		' Distinct works by reference, which collapses the shared records to one base name per
		' language.
		Return CultureNameMapping.Values.Distinct().Select(Function(x) x.DefaultCultureName).ToList().AsReadOnly()
	End Function
	Private Function GetSupportedCultureNames(allCultures As IEnumerable(Of Globalization.CultureInfo), cultureName As String) As IEnumerable(Of String)
		' The match is a plain case-insensitive prefix, so "en" matches "en-US" and "en-GB".
		Return allCultures.Where(Function(x) x.Name.StartsWith(cultureName, StringComparison.OrdinalIgnoreCase)).Select(Function(x) x.Name).ToList()
	End Function


	''' <summary>
	''' Null or empty input, or a name not in the case-sensitive mapping, falls back to
	''' DefaultCultureName; e.g. "de-AT" gives "de" and "es-ES" gives "en" with the defaults.
	''' </summary>
	Public Function GetTelteRiaCulture(cultureName As String) As String
		If String.IsNullOrEmpty(cultureName) Then
			Return DefaultCultureName
		End If

		Dim nameInfo As CultureNameInfo = Nothing
		Dim language As String = Nothing
		If Me.CultureNameMapping.TryGetValue(cultureName, nameInfo) Then
			language = nameInfo.DefaultCultureName
		Else
			language = Me.DefaultCultureName
		End If

		Return language
	End Function
	Public Function GetTelteRiaCultureBySingleCharCulture(singleCharCulture As String) As String
		Dim cultureName As String = Nothing
		' The letter comparison ignores case, so "e" gives "en"; a miss yields a default pair
		' whose Value is Nothing.
		Dim nameInfo = Me.CultureNameMapping.FirstOrDefault(Function(x) String.Equals(x.Value.SingleCharCultureName, singleCharCulture, StringComparison.OrdinalIgnoreCase)).Value

		If nameInfo IsNot Nothing Then
			cultureName = nameInfo.DefaultCultureName
		End If

		If String.IsNullOrEmpty(cultureName) Then
			' This fallback is DefaultTelteRiaCultureName, unlike GetTelteRiaCulture, which falls back
			' to DefaultCultureName.
			cultureName = Me.DefaultTelteRiaCultureName
		End If

		Return cultureName
	End Function

	Public Function GetSingleCharCulture(cultureName As String) As String
		Dim nameInfo As CultureNameInfo = Nothing

		' An unknown name takes the default culture's letter, e.g. "es-ES" gives "E". Nothing is
		' returned only when DefaultCultureName is not a key, and a null cultureName makes
		' TryGetValue throw.
		If Me.CultureNameMapping.TryGetValue(cultureName, nameInfo) OrElse Me.CultureNameMapping.TryGetValue(Me.DefaultCultureName, nameInfo) Then
			Return nameInfo.SingleCharCultureName
		Else
			Return Nothing
		End If
	End Function

End Class
