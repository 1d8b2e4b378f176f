' Combinable check flags; OK and Success are aliases of Passed.
Namespace Words
	<Flags()>
	Public Enum CheckPreConditionsForConvertResult
		None = 0
		Passed = 1 << 0
		OK = Passed
		Success = Passed
		Hyphenation = 1 << 1
		LineNumbers = 1 << 2
		TrackingChanges = 1 << 3
	End Enum
End Namespace
