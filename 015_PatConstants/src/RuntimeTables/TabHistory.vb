Namespace RuntimeTables

    ''' <summary>TabConstants relating to the History Module</summary>
    ''' <remarks>See: select * from tabhist, tabhistst01, tabhistst02 </remarks>
    Public Class TabHistGalbeto

        ''' <summary>
        ''' This context column is CONTEXT, while TabHistory uses REFCONTEXT and TabEXECWOFL uses
        ''' GALBETO. Use each class only with its own table.
        ''' </summary>
        Public Const csColContext As String = "CONTEXT"

        ''' <summary>
        ''' TabHistGalbeto.ST01 and TabHistory.ST01 both define csColLevel as ST01LEVEL. The classes
        ''' are not related by inheritance, so renaming one leaves the other unchanged.
        ''' </summary>
        Public Class ST01
            ''' <summary>LFLD-ID (LFLDEFINITIONS, '$LFLDTABLENAME$LFLDNAME')</summary>
            Public Const csColLFldId As String = "LFLD"

            ''' <summary>Parameters for specific LFLD-ID Custom LFLD needs additional parameters</summary>
            Public Const csColLFldParams As String = "LFLDPARAM"

            ''' <summary>Erstellung von Historie-Einträgen kann durch die Anwendung erzwungen werden</summary>
            Public Const csColCommentRequired As String = "COMMENTREQUIRED"

            ''' <summary>Eine Historie enthält mindestens einen Vorgangskopf,
            ''' dem alle anderen Historieinformationen zugeordnet sind und geben dem
            ''' Vorgang eine Bedeutung. Vorgangsköpfe werden durch Action-ID
            ''' (multilingual) und Vorgangs-Level gekennzeichnet.</summary>
            Public Const csColLevel As String = "ST01LEVEL"

            ''' <summary>CONTEXT which should be ignored during Fieldinfo handling. actually only used in ET_POM, DOVE and KOMMBE.
            ''' But can be used for all ContextaAbbreviations (abbreviation field in tablotab.previous Abr field)</summary>
            ''' <remarks>20100617 D25769</remarks>
            Public Const csColIgnoreFI As String = "ABBREVIATION"

            ''' <summary>
            ''' These values differ from ST01's LFLD and LFLDPARAM by the AUTOCOMMENT prefix, so
            ''' both pairs can appear in the same row set without clashing.
            ''' </summary>
            Public Class ST01ST01

                ''' <summary>LFLD-ID (LFLDEFINITIONS, '$LFLDTABLENAME$LFLDNAME') welches als Kommentar geschrieben werden kann</summary>
                ''' <remarks>Die Felder in ST01ST01 sind identisch zu ST01</remarks>
                Public Const csColAutoCommentLFldId As String = "AUTOCOMMENTLFLD"

                '''<summary>Parameters for specific LFLD-ID Custom LFLD needs additional parameters</summary>
                Public Const csColAutoCommentLFldParams As String = "AUTOCOMMENTLFLDPARAM"

            End Class

        End Class

        ''' <summary>
        ''' Each LFLD id column here pairs with a PARAM column for its extra parameters, as in ST01.
        ''' Add or remove them in pairs.
        ''' </summary>
        Public Class ST02

            ''' <summary>LFLD-ID, which describes the referenced Context (mostly DOVE*Val)</summary>
            Public Const csColRefGalbetoLFldId As String = "REFCNTXLFLD"

            ''' <summary>Parameters for specific LFLD-ID Custom LFLD needs additional parameters</summary>
            Public Const csColRefGalbetoLFldParams As String = "REFCNTXLFLDPARAM"

            ''' <summary>LFLD-ID, which describes the referenced Id (mostly DOVE*Val)</summary>
            Public Const csColRefIdLFldId As String = "REFIDLFLD"

            ''' <summary>Parameters for specific LFLD-ID Custom LFLD needs additional parameters</summary>
            Public Const csColRefIdLFldParams As String = "REFIDLFLDPARAM"

            ''' <summary>BOOL-Value decides if we have to write only according to history first set of ref or add it anyway</summary>
            ''' <remarks>used only for Kommbe at the moment</remarks>
            Public Const csColStrict As String = "STRICT"

        End Class

    End Class

    ''' <summary>
    ''' The header holds REFCONTEXT and REFID, the same values TabRecordLocks uses for csRefContext
    ''' and csRefId. Const values are compiled into every assembly that reads them, so changing one
    ''' here means rebuilding all using modules.
    ''' </summary>
    Public Class TabHistory

        ''' <summary>Spalte: Kontext auf den sich dieser Eintrag in der Historie bezieht</summary>
        Public Const csColRefContext As String = "REFCONTEXT"
        ''' <summary>Spalte: Eindeutige ID innerhalb des Herunftskontextes</summary>
        Public Const csColRefId As String = "REFID"

        ''' <summary>Spalte: Referenz auf Kompressionsart, mit der Inhalt in HISTST02 komprimiert wurde</summary>
        Public Const csColCompressionPKey As String = "CURRENTHISTST02PKEY"

        ''' <summary>Spalte: UserID</summary>
        Public Const csColCreationUser As String = "CREATIONUSERID"
        ''' <summary>Spalte: Erstellungszeitpunkt</summary>
        Public Const csColCreationTimestamp As String = "CREATIONTIMESTAMP"
        ''' <summary>Spalte: PKey des letzten Logeintrages zu diesen Referenz</summary>
        Public Const csColLastLogEntry As String = "LASTLOGENTRY"

        ''' <summary>
        ''' ST01.csColCompressionPKey is HISTST02PKEY, while the header's csColCompressionPKey is
        ''' CURRENTHISTST02PKEY. The member names are equal, so qualify them with the class.
        ''' </summary>
        Public Class ST01
            ''' <summary>Spalte: Auf welche Aktion verweist dieser Eintrag</summary>
            ''' <remarks>Hier auch Spezial-Aktionen wie Speicherung eines Kontextes oder einer Id</remarks>
            Public Const csColAction As String = "ST01ACTION"
            ''' <summary>Spalte: Kommentar zur Aktion</summary>
            Public Const csColComment As String = "ST01COMMENT"

            ''' <summary>Spalte: Referenz auf Kompressionsart, mit der Inhalt (Kommentar) in HISTST02 komprimiert wurde</summary>
            Public Const csColCompressionPKey As String = "HISTST02PKEY"

            ''' <summary>Spalte: Internaler Key (GUID) - Verwendung in History nur in Eiznelfällen - verwenden um auf URL-Eintrag etc. zu Verweisen! </summary>
            Public Const csColInternalKey As String = "INTERNALKEY"

            ''' <summary>Spalte: UserID des Bearbeiters</summary>
            Public Const csColChangedUserId As String = "CHANGEDUSERID"

            ''' <summary>Spalte: Wirksamkeitsdatum</summary>
            Public Const csColChangedTimestamp As String = "CHANGEDTIMESTAMP"

            ''' <summary>Spalte: Referenz auf HIST zu welcher der ARPE ST01ACTION gehört</summary>
            Public Const csColForeignEntry As String = "FOREIGNHISTST01PKEY"

            ''' <summary>Spalte: Vorgangsart (als ActionID) </summary>
            Public Const csColLevel As String = "ST01LEVEL"

            ''' <summary>
            ''' csColLevel here is ST01ST01LEVEL, not ST01's ST01LEVEL. ContentFieldMappings pairs
            ''' each history content type with its content column, six entries from BLOB to Xml. A
            ''' content type without an entry has no column to read or write. The array does not
            ''' enforce unique keys, so keep one entry per type. ReadOnly fixes only the field, not
            ''' the array elements. Every caller shares this one instance, so no caller may write
            ''' into it. The brackets around date and string escape VB keywords and are not part of
            ''' the enum member names.
            ''' </summary>
            Public Class ST01ST01

                ''' <summary>Spalte: Kommentar- Deklarativ (DON'T - DOVE.FLOAT.4-  Kenn. lt. DON'T - DOVE.FLOAT.4- dieser Arpe kann Kommentar DOVE.MEMO.3- zur Aktion DOVE.GEBO.5- enthalten</summary>
                Public Const csColComment As String = "ST01ST01COMMENT"

                ''' <summary>Spalte: Action</summary>
                Public Const csColAction As String = "ST01ST01ACTION"

                ''' <summary>Spaltenname in der Temptabelle für die Liste alle bisherigen Verweisungen</summary>
                Public Const csColLFLDPKey As String = "LFLDPKEY"

                ''' <summary>Spaltenname in der Tab für die Liste der Parameter für besondere Lokale Felder</summary>
                Public Const csColLFLDParams As String = "LFLDPARAMS"

                ''' <summary>Spalte in TEMPTABLE, mit Originalpkey </summary>
                ''' <remarks>Verwendung in Tempwoferweiterung</remarks>
                Public Const csColOriginalPKey As String = "ORIGINALPKEY"

                ''' <summary>Spaltenname in LFLDCONTENTTABLECOMPOSER, der die Verbindung mit Inhalten zwischen Temptable und richtigen Bestand hält </summary>
                Public Const csColStringContent As String = "VARCHAR2CONTENT"

                ''' <summary>Spaltenname in LFLDCONTENTTABLECOMPOSER, der die Verbindung mit Inhalten zwischen Temptable und richtigen Bestand hält </summary>
                Public Const csColDateContent As String = "DATECONTENT"

                ''' <summary>Spaltenname in LFLDCONTENTTABLECOMPOSER, der die Verbindung mit Inhalten zwischen Temptable und richtigen Bestand hält </summary>
                Public Const csColNumberContent As String = "NUMBERCONTENT"

                ''' <summary>Spaltenname in LFLDCONTENTTABLECOMPOSER, der die Verbindung mit Inhalten zwischen Temptable und richtigen Bestand hält </summary>
                Public Const csColCLOBContent As String = "CLOBCONTENT"

                ''' <summary>Spaltenname in LFLDCONTENTTABLECOMPOSER, der die Verbindung mit Inhalten zwischen Temptable und richtigen Bestand hält </summary>
                Public Const csColBLOBContent As String = "BLOBCONTENT"

                ''' <summary>Spaltenname in LFLDCONTENTTABLECOMPOSER, der die Verbindung mit Inhalten zwischen Temptable und richtigen Bestand hält </summary>
                Public Const csColXmlContent As String = "XMLCONTENT"

                ''' <summary>Spaltenname in der Temptabelle für die Levelangabe bei der Verweisungen</summary>
                Public Const csColLevel As String = "ST01ST01LEVEL"

                ''' <summary>Spaltenname in LFLDCONTENTTABLECOMPOSER, der den Inhaltstyp beschreibt</summary>
                Public Const csColContentType As String = "CONTENTTYPE"

                ''' <summary>Spaltenname in LFLDCONTENTTABLECOMPOSER, der die Zielkontextbeschreibung enthält</summary>
                Public Const csColTargetContextDescription As String = "TARGETDESC"

                ''' <summary>MULId</summary>
                ''' <remarks>wird benötigt, um im Mutationsmodus eine LFLD-Value direkt zu übernehmen
                '''          History/Abteilung Controlling</remarks>
                Public Const csColMULId As String = "MULID"
                ''' <summary>List of fieldmapping between PAT.ContentType enum and RT columns</summary>
                ''' <remarks>Wehn content type has new content column, just add both piece or information here</remarks>
                Public Shared ReadOnly ContentFieldMappings As KeyValuePair(Of enumHistoryContentType, String)() = {
                                                                    New KeyValuePair(Of enumHistoryContentType, String)(enumHistoryContentType.BLOB, csColBLOBContent),
                                                                    New KeyValuePair(Of enumHistoryContentType, String)(enumHistoryContentType.CLOB, csColCLOBContent),
                                                                    New KeyValuePair(Of enumHistoryContentType, String)(enumHistoryContentType.[date], csColDateContent),
                                                                    New KeyValuePair(Of enumHistoryContentType, String)(enumHistoryContentType.number, csColNumberContent),
                                                                    New KeyValuePair(Of enumHistoryContentType, String)(enumHistoryContentType.[string], csColStringContent),
                                                                    New KeyValuePair(Of enumHistoryContentType, String)(enumHistoryContentType.Xml, csColXmlContent)
                                                                    }
            End Class

        End Class

        ''' <summary>
        ''' Per the summaries of HISTST02PKEY and CURRENTHISTST02PKEY, those columns point into this
        ''' compressed content. COMPRESSIONTYPE tells how CONTENT was compressed, and BOR and EOR
        ''' are separate columns next to it.
        ''' </summary>
        Public Class ST02

            ''' <summary>Spalte: Kompressionsart (internal)</summary>
            Public Const csColCompressionType As String = "COMPRESSIONTYPE"
            ''' <summary>Spalte: Inhalt (komprimiert)</summary>
            Public Const csColContent As String = "CONTENT"

            ''' <summary>Spalte: Beginn, end of record</summary>
            Public Const csColBOR As String = "BOR"
            ''' <summary>Spalte: End or record, End of record</summary>
            Public Const csColEOR As String = "EOR"

            ''' <summary>
            ''' Named csPersistMode, without the Col part, but declared alongside the ST02 columns.
            ''' </summary>
            Public Const csPersistMode As String = "PERSISTMODE"


        End Class

    End Class
End Namespace
