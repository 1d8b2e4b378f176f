''' <summary>
''' CommandOptions.csv enthält Zuordnungen von Kommandooptionen zu Funktionsschlüsseln, z.B. "TrueUpdate,2"
''' Diese Klasse enhält Konstanten, die der string des Funktionsschlüssels wiedergeben.
''' </summary>
Public Class CommandOptions
    Public Const csCOTargetDir = "TargetDir" 'als einzige erste Wert, kein csv-Zusammenhang

    Public Const csCOEmbeddedTransaction = "EmbeddedTrans" ' Wert kein csv-Zusammenhang
    Public Const csCOTransactionId = "TransId" ' Wert kein csv-Zusammenhang

    ''' <summary>
    ''' From here on each value repeats its member name, spelling included. Renaming a member must
    ''' not change its string.
    ''' </summary>
    Public Const csCOAdminProvider As String = "csCOAdminProvider"
    Public Const csCOSvcQueryResultProcessor = "csCOSvcQueryResultProcessor" 'kommt in Switches vor
    Public Const csCOSvcQeryID = "csCOSvcQeryID" 'kommt in Switches VOR
    Public Const csCOMainRowCardinality As String = "csCOMainRowCardinality"
End Class
