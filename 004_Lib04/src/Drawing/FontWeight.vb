' Maps font weight names to numeric weights from 100 to 900, with synonyms sharing a value; for
' example, Heavy and Black are both 900.
Namespace Drawing
	Public Enum fontWeight
		Black = 900
		Bold = 700
		DemiBold = 600
		DontCare = 0
		ExtraBold = 800
		ExtraLight = 200
		Heavy = 900
		Light = 300
		Medium = 500
		Normal = 400
		Regular = 400
		SemiBold = 600
		Thin = 100
		UltraBold = 800
		UltraLight = 200
	End Enum
End Namespace
