Namespace RuntimeTables

    ''' <summary>
    ''' Each row describes one field, identified by IDFELD. KEINEINTRAG and LEEREINTRAG are two
    ''' separate flag columns, each with its own effect.
    ''' </summary>
    Public Class TabK096AKTE

        ''' <summary>Flag, der angibt, ob dieser Feld für eine spezielle Akte einfach mitübernommen (kopiert und nicht angezeigt) oder weggelassen werden soll</summary>
        Public Const csColKeinEintrag As String = "KEINEINTRAG"

        ''' <summary>Flag, der angibt, ob dieser Feld für eine spezielle Akte auf leer gesetzt werden soll</summary>
        Public Const csColLeerEintrag As String = "LEEREINTRAG"

        ''' <summary>Flag, der angibt, ob dieser Feld aus einer anderen Tabelle kommt</summary>
        Public Const csColFremdTab As String = "FREMDTAB"
        ''' <summary>ID des Feldes - Unique identifier for the field </summary>
        Public Const csColIdFeld As String = "IDFELD"

        ''' <summary>Bezeichnung des Feldes </summary>
        Public Const csColBezFeld As String = "BEZFELD"

        ''' <summary>Bezeichnung des Feldes aus BEZAUSL-Tabelle, falls aBEZFELD nicht verfügbar ist </summary>
        Public Const csColBezFeldAuslBer As String = "BEZFELDAUSLBER"

        ''' <summary>Where-Klausel zum Abholen der entsprechenden (Fremd)Tabelle</summary>
        Public Const csColWhereKlausel As String = "WHEREKLAUSEL"

        ''' <summary>Sortierung</summary>
        Public Const csColOrderByKlausel As String = "ORDERBYKLAUSEL"

        ''' <summary>
        ''' TABNAME has no summary. The numbered COMBOWERTAUSL01BER to 04BER columns below follow
        ''' K047.GRUPPE1 to GRUPPE4 by number, and COMBOWERTBER follows the unnumbered GRUPPE.
        ''' </summary>
        Public Const csColTabName As String = "TABNAME"
        ' Belegung beim Combobox - K047.GRUPPE

        ''' <summary>Text des Tooltips für das Feld (für eingabe BEA) </summary>
        Public Const csColToolTipText As String = "TOOLTIPTEXT"

        ''' <summary>Belegung beim Combobox / CheckBox - As bezogene K047.GRUPPE - für die Auslesung</summary>
        Public Const csColComboWertBer As String = "COMBOWERTBER"

        ''' <summary>Belegung beim Combobox - K047.GRUPPE1 - für die Auslesung</summary>
        Public Const csColComboWertAusl01Ber As String = "COMBOWERTAUSL01BER"

        ''' <summary>Belegung beim Combobox - K047.GRUPPE2 - für die Auslesung</summary>
        Public Const csColComboWertAusl02Ber As String = "COMBOWERTAUSL02BER"

        ''' <summary>Belegung beim Combobox - K047.GRUPPE3 - für die Auslesung</summary>
        Public Const csColComboWertAusl03Ber As String = "COMBOWERTAUSL03BER"

        '13.04.2007 - Aufgaben aus Lastenheft 2007#006
        ''' <summary>Belegung beim Combobox - K047.GRUPPE4 - für die Auslesung</summary>
        Public Const csColComboWertAusl04Ber As String = "COMBOWERTAUSL04BER"

    End Class

End Namespace
