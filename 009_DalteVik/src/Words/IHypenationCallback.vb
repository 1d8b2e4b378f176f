' Callback through which a hyphenation dictionary is requested for a language.
Namespace Words
	Public Interface IHypenationCallback
		Sub RequestDictionary(language As String)
	End Interface
End Namespace
