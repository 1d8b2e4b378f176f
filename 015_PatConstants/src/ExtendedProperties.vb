''' <summary>
''' Property names use mixed casing, e.g. sourceRowDesc, listidentifier, IsMaintable, and
''' Passthrough for csPassThrough. Several values also differ from their member names:
''' csIsMajorRelease is IsMajor. Copy names through these constants instead of retyping them.
''' </summary>
Public Class ExtendedProperties

    Public Const csSourceRowDesc = "sourceRowDesc"

    ''' <summary>
    ''' The value is all lowercase, unlike tableName and sourceRowDesc.
    ''' </summary>
    Public Const csListIdentifier As String = "listidentifier"

    ''' <summary>
    ''' data, scheme and tableName are generic words. Use them only as property names, not as
    ''' values.
    ''' </summary>
    Public Const csData As String = "data"
    Public Const csScheme As String = "scheme"
    Public Const csTableName As String = "tableName"

    Public Const csNotationAction As String = "NotationAction"

    Public Const csDataSetState As String = "DataSetState"
    ''' <summary> 20090326 ExtendedProperty­name: Kommentar ist Pflichteingabe </summary>
    Public Const csCommentRequired As String = "CommentRequired"
    ''' <summary> 20090326 ExtendedProperty­name: Beschriftungstext für Kommentar </summary>
    Public Const csCommmentCaption As String = "CommentCaption"
    ''' <summary> 20090325 ExtendedProperty­name: Default Wert für History-Kommentar </summary>
    Public Const csComment As String = "Comment"
    ''' <summary> 20090326 ExtendedProperty­name: Bestätigung Kontextinformation ist Pflicht </summary>
    Public Const csAcknowledgeRequired As String = "AcknowledgeRequired"
    ''' <summary> 20090326 ExtendedProperty­name: Kontextinformation </summary>
    Public Const csHistoryIsObsolete As String = "HistoryIsObsolete"
    ''' <summary> 20091125 ExtendProperty-Name: . Aktion von Query(ListFields) </summary>
    Public Const csKontextZuord As String = "KontextZuOrd"
    ''' <summary>
    ''' The value is TransactionId, which is not CommandOptions.csCOTransactionId (TransId); the two
    ''' are not interchangeable.
    ''' </summary>
    Public Const csTransactionId As String = "TransactionId"
    ''' <summary> Wird für das MainTable­Ablaufsteuerung gebraucht. (used by System.Workflow.Activities.CodeConditions) </summary>
    Public Const csIsMaintable As String = "IsMaintable"
    ''' <summary> für Dünnadmin-Formulare </summary>
    Public Const csApdxPkey As String = "ApdxPkey"
    ''' <summary> für Dünnadmin-Formulare </summary>
    Public Const csPassThrough As String = "Passthrough" ' Value wird vom Client vorbestückt (false). False für normale Options-, True für Passthrough-Optionen.
    ''' <summary> gibt an, dass die Message später beantwortet wird, also dass der ClientMessageRequest Activity Status auf Executing gesetzt wurde</summary>
    Public Const csClientMessageRespose As String = "ClientMessageResponse"
    ''' <summary> gibt an, dass einer oder mehrere EngProject-Daten und mindestens ein Adressdatensatz gespeichert wurden</summary>
    Public Const csIsCmisCheckIn As String = "IsCmisCheckIn"
    ''' <summary> gibt an, dass bei der Freigabe ein Major Versions muster hochgezählt werden. z.B. 1.0, 2.0 etc </summary>
    Public Const csIsMajorRelease As String = "IsMajor"

    ''' <summary>
    ''' Kennzeichnet Update-Operationen, möglicherweise werden alternative Felder nicht mitgeschickt, so dass deren Wert nicht verändert werden soll.
    ''' Der Value des ExtendedProperty ist (fast) immer "True"
    ''' </summary>
    Public Const csForUpdateOnly As String = "forUpdateOnly"

    ''' <summary>
    ''' Zur Übergabe von Umgebungsvariablen 
    ''' </summary>
    Public Const csP6Environment As String = "P6Environment"

    ''' <summary>
    ''' Besonderes Update-Verhalten (die Performanz erhöhend) unterdrücken.
    ''' </summary>
    Public Const csSuppressInsertOrUpdateRecordFast As String = "SuppressInsertOrUpdateRecordFast"

    ' <summary>
    ' Übergibt Einschränkungen an die DB-Abfrage, die der Core Functions kennen muss. 
    ' <remarks>
    ' "Extend.UserInfo.Role = ""Adminstrator""" um KundenContext betrachten zu können.
    ' </remarks>
    ' </summary>
    Public Const csCoreFunctionConstraints As String = "coreFunctionConstraints"
End Class
