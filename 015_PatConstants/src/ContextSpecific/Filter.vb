Imports System.Xml

Namespace ContextSpecific

Public Class Filter
    ''' <summary>
    ''' Element names are upper case. XML names are case-sensitive, so VALUE differs from
    ''' LFLD.Parameters.csValue (Value).
    ''' </summary>
    Public Class XmlNodes
        ''' <summary>
        ''' Element das die Daten der eigentlichen Filterung enthält
        ''' </summary>
        Public Const csValue As String = "VALUE"
        ''' <summary>
        ''' Element welches den Filter angibt
        ''' </summary>
        Public Const csID As String = "ID"
    End Class

    ''' <summary>
    ''' Filter ids here carry the NONE. prefix, except the CPME. ones. The autosuggest names
    ''' SEARCHOPTION, STARTINDEX, MAXCOUNT and ORDERBYLASTMODIFIEDDATE have no prefix; they are
    ''' parameter names, not filter ids.
    ''' </summary>
    Public Class StaticFilters
        ''' <summary>
        ''' Filter existiert nicht
        ''' </summary>
        Public Const csStNotSupported As String = "NONE.NOTSUPPORTED"
        ''' <summary>
        ''' keine Veränderung der Suchvermutung für diesen Filter
        ''' </summary>
        Public Const csStPKey As String = "NONE.PKEYEXACT"
        ''' <summary>
        ''' keine Veränderung der Suchvermutung für diesen Filter
        ''' </summary>
        Public Const csStCaseInsensitivePKey As String = "NONE.CASEINSENSITIVEPKEY"
        ''' <summary>
        ''' The value is spelled BEZEICHNNG, here and in csStBezeichnungStartsWith; copy it through
        ''' the constants.
        ''' </summary>
        Public Const csStBezeichnung As String = "NONE.BEZEICHNNG"
        Public Const csStPKeys As String = "NONE.PKEYS"
        Public Const csStPKeysDirect As String = "NONE.PKEYSDIRECT"
        Public Const csStPKeyLike As String = "NONE.PKEYLIKE"
        Public Const csStPkeyStartsWith As String = "NONE.PKEYSTARTSWITH"
        Public Const csStBezeichnungStartsWith As String = "NONE.BEZEICHNNGSTARTSWITH"
        Public Const csStStartRow As String = "NONE.STARTROW"
        Public Const csStMaxRowCount As String = "NONE.MAXROWCOUNT"
        ''' <summary>Row must be consisten with csStStartRow and csStMaxRowCount </summary>
        ''' <remarks>This Filter isnt't persisted nor serialized. It is only generated in the appRap.P56.Constaints</remarks>
        Public Const csStMaxRowNum As String = "NONE.MAXROWNUM"
        Public Const csStIdx As String = "NONE.IDX"
        Public Const csStSQL As String = "NONE.SQL"
        Public Const csStInFamily As String = "NONE.INFAMILY"
        Public Const csStModificationdate As String = "NONE.MODIFICATIONDATE"
        Public Const csStCreationdate As String = "NONE.CREATIONDATE"
        Public Const csStLastModificationdate As String = "NONE.LASTMODIFICATIONDATE"
        Public Const csStModifiedBy As String = "NONE.MODIFIEDBY"
        Public Const csStLastModfiedBy As String = "NONE.LASTMODIFIEDBY"
        Public Const csStCreatedBy As String = "NONE.CREATEDBY"
        ''' <summary>Dieser Filter nimmt aktuell verschiedene Werte (siehe PatSearchEng.fSuchmaske.vb) an.</summary>
        Public Const csStSEARCH As String = "NONE.SEARCH"
        ''' <summary>Diese Filter ist für den FactFinderNavigator und wird dort an PatSearchEng weitergeleitet.</summary>
        Public Const csStSEARCH_FILES As String = "NONE.SEARCH_FILES"

        ''' <summary>Dieser Filter aktiviert die AutoSuggest Ñ Funktionalität.</summary>
        Public Const csStSEARCHAUTOSUGGEST As String = "NONE.SEARCHAUTOSUGGEST"
        ''' <summary>Dieser Filter aktiviert die AutoSuggest Ñ Funktionalität.</summary>
        Public Const csStSEARCHAUTOSUGGESTFULL As String = "NONE.SEARCHAUTOSUGGESTFULL"
        ''' <summary>Dieser Filter aktiviert die AutoSuggest Ñ Funktionalität.</summary>
        Public Const csStSEARCHAUTOSUGGESTATTACHMENT As String = "NONE.SEARCHAUTOSUGGESTATTACHMENT"

        'is one of these Filters
        Public Const csStSEARCHAUTOSUGGEST_SEARCHOPTION As String = "SEARCHOPTION"        ' paramer name
        Public Const csStSEARCHAUTOSUGGEST_SEARCHOPTION_DEFAULT As Integer = -1   ' default value

        Public Const csStSEARCHAUTOSUGGEST_STARTINDEX As String = "STARTINDEX"      ' parameter name   
        Public Const csStSEARCHAUTOSUGGEST_STARTINDEX_DEFAULT As Integer = 0    ' default value

        Public Const csStSEARCHAUTOSUGGEST_MAXCOUNT As String = "MAXCOUNT"       ' parameter name
        Public Const csStSEARCHAUTOSUGGEST_MAXCOUNT_DEFAULT As Integer = 50    ' default value

        Public Const csStSEARCHAUTOSUGGEST_ORDERBYLASTMODIFIED As String = "ORDERBYLASTMODIFIEDDATE"       ' parameter name

        'is one of these Filters

        Public Const csStMININGSERVICE As String = "NONE.MININGSERVICE"
        Public Const csStMININGSERVICEFULL As String = "NONE.MININGSERVICEFULL"

        Public Const csStCPMECLASSNAME As String = "CPME.CLASSNAME"
        Public Const csStCPMETYP As String = "CPME.TYP"


        ''' <summary>
        ''' PKeysToXml("a", "B") returns &lt;PKeys Count="2" P0="a" P1="B" /&gt;. No keys or Nothing
        ''' gives &lt;PKeys /&gt;, which XmlToPKeys reads back as an empty array.
        ''' </summary>
        Public Shared Function PKeysToXml(ByVal ParamArray pKeys() As String) As String

            ' Each call creates its own XmlDocument, which serves only to create nodes. The PKeys
            ' element is never appended to it, so the document stays empty.
            Dim documentTemplate As New XmlDocument
            Dim pKeysNode As XmlNode = documentTemplate.CreateElement("PKeys")

            If Not pKeys Is Nothing AndAlso pKeys.Length > 0 Then
                ' XmlToPKeys reads only as many P attributes as Count states, so Count must equal
                ' the number of keys written.
                pKeysNode.Attributes.Append(documentTemplate.CreateAttribute("Count")).InnerText = CStr(pKeys.Length)
                For idx As Integer = 0 To pKeys.Length - 1
                    ' Attribute values are escaped when written, so keys may contain quotes, < or
                    ' &.
                    pKeysNode.Attributes.Append(documentTemplate.CreateAttribute("P" & CStr(idx))).Value = pKeys(idx)
                Next
            End If

            Return pKeysNode.OuterXml
        End Function

        ''' <summary>
        ''' Beachtet nur Attribute als FilterInformation, die als Attribute gesetzt sind.
        ''' AttributeNamen sind "Count" bzw. "P0", "P1", ..., "Pn-1". Evtl. kann später auch
        ''' eine lexalphanumerische Ordnung hergestellt werden. (für Kurzform Xpath-Expr: "//P*")
        ''' Die Werte der PKey-Attribute können gemischt auftreten (Groß-Kleinschreibung).
        ''' </summary>
        ''' <param name="xmlText"></param>
        ''' <returns></returns>
        ''' <remarks>
        ''' Eine XMLSchema-Definition kann wie folgt lauten:
        '''    <?xml version="1.0" encoding="ISO-8859-1" ?>
        '''    <xs:schema id="assignDocs"
        '''       targetNamespace="http://tempuri.org/" 
        '''       elementFormDefault="qualified" 
        '''       xmlns="http://tempuri.org/" 
        '''       xmlns:xs="http://www.w3.org/2001/XMLSchema" 
        '''       xmlns:msdata="urn:schemas-microsoft-com:xml-msdata">
        '''       <xs:element name="PKeys">
        '''          <xs:complexType>
        '''             <xs:attribute name="Count" form="unqualified" type="xs:integer">
        '''                <xs:annotation>
        '''                   <xs:documentation>
        '''                      The count of key values.
        '''                   </xs:documentation>
        '''               </xs:annotation>
        '''             </xs:attribute>
        '''             <xs:attribute name="P" form="qualified" type="xs:integer">
        '''                <xs:annotation>
        '''                   <xs:documentation>
        '''                      n-th primary key
        '''                   </xs:documentation>
        '''               </xs:annotation>
        '''             </xs:attribute>
        '''          </xs:complexType>
        '''       </xs:element>
        '''    </xs:schema>
        ''' </remarks>
        Public Shared Function XmlToPKeys(ByVal xmlText As String) As String()

            ' In Visual Basic, = "" is also true for Nothing, so both return an empty array.
            If xmlText = "" Then Return New String() {}

            Try
                Dim documentTemplate As New XmlDocument
                documentTemplate.LoadXml(xmlText)

                ' FirstChild must be the key element itself. Text that starts with an XML
                ' declaration or a comment has no Attributes there and falls into the Catch,
                ' returning an empty array.
                Dim pKeysNode As XmlNode = documentTemplate.FirstChild
                ' The element name is not checked; any first element with Count and P attributes
                ' is read.
                Dim countAttr As XmlAttribute = pKeysNode.Attributes("Count")
                ' A Count that CInt cannot convert throws and ends in the Catch. An absent, zero
                ' or negative Count yields an empty array.
                Dim count As Integer = If(countAttr Is Nothing, 0, CInt(countAttr.Value))
                If count > 0 Then
                    Dim list As New List(Of String)(count)
                    ' Only P0 to P(Count-1) are read. Extra P attributes are ignored and missing
                    ' ones are skipped, so the result can be shorter than Count.
                    For idx As Integer = 0 To count - 1
                        countAttr = pKeysNode.Attributes("P" & CStr(idx))
                        If Not countAttr Is Nothing Then
                            list.Add(countAttr.Value)
                        End If
                    Next
                    Return list.ToArray
                End If
            Catch
                'bei fehlerhaftem xml-Document, gebe leeres Array zurück.
            End Try

            Return New String() {}

        End Function

    End Class


    ''' <summary>
    ''' Prefixes differ here: NONE.PATTERN, the unprefixed KOMUSTRAND and PM.PTMGAKTENZEICHEN.
    ''' </summary>
    Public Class SpecialFilters
        Public Const csStPattern As String = "NONE.PATTERN"
        Public Const csStKomuStrand As String = "KOMUSTRAND"
        Public Const csStPmPtMgAktenzeichen As String = "PM.PTMGAKTENZEICHEN"
    End Class


    Public Class PO_XDOC
        '' Filterindikatoren für DMS-Dokumente (PO.XDOC-Objekte)

        ''' <summary>Referenz für die Filterung XDOCPKEY|XDOCLFDNR|XDOCTXTFELDLFDNR</summary>
        Public Const csPO_XDocReference As String = "PO.XDOCREFERENCE"
        Public Const csPO_XDocCategory As String = "PO.XDOCCATEGORY"
        ''' <summary>Filtert das Originaldokument eines PO.XDOC-Objektes (Typ 2).</summary>
        Public Const csPO_XDocOriginalFileName As String = "PO.XDOCORIGINALFILENAME"

        ''' <summary>
        ''' Falls nicht leer, werden nur die Dokumente selektiert, die vor oder nach der eingestellten Uhrzeit
        ''' erst erstellt oder modifiziert wurden
        ''' </summary>
        Public Const csPO_XDocTextField As String = "PO.XDOCTXTFIELD"
    End Class

    ''' <summary>
    ''' Each id is the class prefix, here PO.RELA, followed by an upper-case suffix, e.g.
    ''' PO.RELALEFTPKEY.
    ''' </summary>
    Public Class PO_RELA
        ''' <summary>Referenz für die Filterung (Gegenposition) von Relationen.</summary>
        Public Const csLeftContext As String = "PO.RELALEFTCONTEXT"
        ''' <summary>Referenz für die Filterung (Gegenposition) von Relationen.</summary>
        Public Const csLeftPkey As String = "PO.RELALEFTPKEY"
        ''' <summary>Referenz für die Filterung (Gegenposition) von Relationen.</summary>
        Public Const csRightContext As String = "PO.RELARIGHTCONTEXT"
        ''' <summary>Referenz für die Filterung (Gegenposition) von Relationen.</summary>
        Public Const csRightPkey As String = "PO.RELARIGHTPKEY"
        ''' <summary>Spalte für die Filterung nach dem Relationstyp.</summary>
        Public Const csRelation As String = "PO.RELARELATION"
        ''' <summary>Gleichwertig (symmetrisch) zum RELAUP, RELADN und RELAEQUAL</summary>
        Public Const csBidirectional As String = "PO.RELABIDIRECTIONAL"
        ''' <summary>Gleichwertig zum LeftPkey und LeftContext als höherwertigem bzw. Bekanntmachungsrecht an Obhut.</summary>
        Public Const csUp As String = "PO.RELAUP"
        ''' <summary>Gleichwertig zum RightPKey und RightContext als höherwertigem bzw. Bekanntmachungsrecht an Obhut.</summary>
        Public Const csDown As String = "PO.RELADOWN"
        Public Const csEqual As String = "PO.RELAEQUAL"
    End Class

    Public Class PO_TAGS
        ''' <summary>Referenz für die Filterung nach einem context/pkey details.</summary>
        Public Const csContext As String = "PO.TAGSTAGCONTEXT"
        ''' <summary>Referenz für die Filterung nach einem Pkey-Wert. Ist auch 3jähriges-Kennzeichen-Pkey.</summary>
        Public Const csPkey As String = "PO.TAGSTAGPKEY"
        ''' <summary>Column für die Filterung nach Tag-Wert.</summary>
        Public Const csTag As String = "PO.TAGSTAG"
    End Class

    Public Class PS_PAIN
        Public Const csContext As String = "PS.PAINCONTEXT"
        ''' <summary>Pkey des Pattern-Objectes</summary>
        Public Const csPatternPKey As String = "PS.PAINPATTERNPKEY"
    End Class

    Public Class PO_S022
        Public Const csLand As String = "PO.S022LAND"
        Public Const csAgreement As String = "PO.S022AGREEMENT"
    End Class

    Public Class PO_FAMLWORK
        Public Const csRelaFamlId As String = "PO.FAMLWORKRELAFAMLID"
    End Class


    Public Class PM_DMKB
        ' Sachgebietsfelder
        Public Const csSubject As String = "PM.DMKBSUBJECT"
    End Class

    Public Class PI_PIKB
        ' PI-Daten
        Public Const csSubject As String = "PI.PIKBSUBJECT"
    End Class

    Public Class PO_ADRS
        Public Const csAdrsRela As String = "PO.ADRSRELA"
        Public Const csAdrsRelaUp As String = "PO.ADRSRELAUP"
        Public Const csAdrsRelaDown As String = "PO.ADRSRELADOWN"
        Public Const csAdrsRelaWith As String = "PO.ADRSRELAWITH"
    End Class

    Public Class PO_VZDF
        Public Class ST01
            Public Const csIdKeyStartsWith As String = "PO.VZDFST01IDKEYSTARTSWITH"
        End Class
    End Class

    ''' <summary>
    ''' The nested ST01 class keeps the parent prefix and adds ST01, e.g. PO.CASCST01IDSTARTSWITH.
    ''' </summary>
    Public Class PO_CASC
        Public Class ST01
            ''' <summary>
            ''' Bezeichnung des Filters, der vorgibt, dass der Kaskadierungs-ID mit einbestimmter Zeichenkette beginnen soll.
            ''' </summary>
            ''' <remarks>
            ''' Verwendet zur Implementierung der Suche im FactFinder
            ''' </remarks>
            Public Const csIdStartsWith As String = "PO.CASCST01IDSTARTSWITH"
            Public Const csValueStartsWith As String = "PO.CASCST01VALUESTARTSWITH"
        End Class
    End Class

    Public Class PS_MBAR
        ''' <summary>
        ''' Bezeichnung des Filters, der das Filterkriterium enthält, in welchen Kontext(en) des Feldes 
        ''' mit der Musterbarcode gesucht werden soll
        ''' </summary>
        ''' <remarks>
        ''' Verwendet um Musterbarcode sowohl auf Layout-Barcodes als auch auf Email-Barcodes zu prüfen.
        ''' </remarks>
        Public Const csContext As String = "PS.MBARCONTEXT"
    End Class

End Class 'Filter

End Namespace
