Namespace RuntimeTables
    ''' <summary>Constants for Dokumentenverwaltung</summary>
    Public Class TabDove

        ''' <summary>VerzID Re-Input-Generator/RE-Geschäftsprozess. ID des Dokumententyps. FI zum ET_ZIEL (Konkordanz von Dokumententypen)</summary>
        Public Const csColREINPKey As String = "REINPKEY"

        'Verzeichnisstruktur
        ''' <summary>VerzID wird leider schon in der DOVE-Suche benötigt (wird später von MASKVerzID überschrieben)</summary>
        Public Const csColVerzId As String = "VERZID"

        ''' <summary>Eindeutige Description des Containers. Enthält weitere Inform. über Dokument (je nach VerzID)</summary>
        ''' <remarks>Enthält MAYBE (Inhalt ist noch unklar!) Informationen über Art des zu übergebenden Dokumentes</remarks>
        Public Const csColContainer As String = "CONTAINER"

        ''' <summary>Datum letzte manuelle Änderung</summary>
        ''' <remarks>Namenskonvention wird durch CIE erzeugt, d.h. alle Rtabs, die älter als 07.2003 sind, haben keinen
        '''          Unterstrich</remarks>
        Public Const csColDomeDatMan As String = "DOMEDATMAN"

        ''' <summary>Date of Revisions (EVERY UPDATEORDER has to INSERT a new VERSION Record for each vekid)</summary>
        '''<remarks>MUST NOT MUTATE AFTER 1st update</remarks>
        Public Const csColDomeDat As String = "DOMEDAT"

        ''' <summary>StatusDatum (last STATUIS change)</summary>
        Public Const csColStatusDat As String = "STATUSDAT"

        ''' <summary>StatusUID (URSPID of last Status change)</summary>
        Public Const csColStatusUID As String = "STATUSUID"

        'Ablage
        ''' <summary>(even for virtual EIPO-UZ) DMS- DokumentenverwaltungsID (REF-Key der Dokumentenverwaltung (Storagesystem))</summary>
        Public Const csColVerbDatei As String = "VERBDATEI"

        ''' <summary>Dateiname, wie sie gekommen ist (auch mit Umlauten) </summary>
        ''' <remarks>Ist mit VERBDATEI identisch, außer bei langen Dateinamen. Damit ein Dokument in Infobase finde, brauchst
        ''' ich eigentlich nur diesen (und VERZID, aber den habe ich in der Regel)
        ''' <para>Hier kann man auch erkennen, ob es sich um einen Container-Versenderweg handelt </para></remarks>
        Public Const csColOriginalFileName As String = "ORIGINALFILENAME"

        ''' <summary>Maske (default oder aus dem EIPO). Maske entspricht Verzeichniss in der DMS.
        ''' Die Anlagenmaske (Dialog, Emailtrack, ...) wird aber separat konfiguriert</summary>
        Public Const csColDoveMask As String = "DOVEMASK"


        'Container Rückläufer / Übernahmeprotokoll - nicht vergleichbar mit DD2
        ''' <summary>Anlagenmaske für Dove-Emails (Container, Versenderweg, NICHT DD2! E-Mail)
        ''' DatumsFI2, empfängt die version, die zur Bearbeitung geladen werden könnte
        ''' (UZ_Versionen und Versionen-Vergleich- UZWahlListenTree, OhteComm()</summary>
        Public Const csColEmaDescriptiveFilename As String = "EMADESCRIPTIVEFILENAME"

        ''' <summary>Berechneter Dateiname - Historie</summary>
        Public Const csColEmaDescriptiveFilenameBer As String = "EMADESCRIPTIVEFILENAMEBER"

        ''' <summary>AnlageMAske Email</summary>
        Public Const csColEmaAsAtt As String = "EMAASATT"

        'FI2/FI8
        ''' <summary>FI2 - Bearbeitungstermin (Balken vor Karteikartentext) - Adressatendok</summary>
        Public Const csColTxtDatumÄn As String = "TXTDATUMÄN"

        ''' <summary>FI2 - Vorlagentermin (Balken vor Karteikartentext) - Adressatendok</summary>
        Public Const csColTxtDatumZu As String = "TXTDATUMZU"

        'Edit-Felder -tabQBBind52SLM_XSQ/CIE: Am 01.07.2004 vom FTI-Projekt übernommen, um Sortierung in Dokumentenliste zu realisieren
        ''' <summary>Geschäftsprozess -> Anlagendatum des Dokumentes (sortierbar) </summary>
        Public Const csColEditDatZu As String = "EDITDATZU"

        ''' <summary>Anwender, der das Dokument eingeladen hat (sortierbar)</summary>
        Public Const csColEditUsrZu As String = "EDITUSRZU"

        ''' <summary>Datum letzte manuelle Änderung (Historie frei)</summary>
        Public Const csColEditDatÄn1 As String = "EDITDATÄN1"

        ''' <summary>Datum letzte manuelle Änderung (Historie geschützt)</summary>
        Public Const csColEditDatÄn2 As String = "EDITDATÄN2"

        ''' <summary>Datum letzte manuelle Änderung (später)</summary>
        Public Const csColEditDatÄn3 As String = "EDITDATÄN3"

        ''' <summary>Anwender, der letzte manuelle Änderung vorgenommen hat (Historie frei)</summary>
        Public Const csColEditUsrÄn1 As String = "EDITUSRÄN1"

        ''' <summary>Anwender, der letzte manuelle Änderung vorgenommen hat (Historie geschützt)</summary>
        Public Const csColEditUsrÄn2 As String = "EDITUSRÄN2"

        ''' <summary>Anwender, der letzte manuelle Änderung vorgenommen hat (später)</summary>
        Public Const csColEditUsrÄn3 As String = "EDITUSRÄN3"

        'Gültigkeit des Dokumentes + Steuerdaten - aD.10.1.14

        'Versand Eingehend - Validierung
        ''' <summary>StoreLoc (e.g. @ZIEL) OE, an die die Dokumente versendet wurden</summary>
        Public Const csColStoreLoc As String = "STORELOC"

        'FI1/FI2
        '''<summary>Offen (0), Freigegeben (1), nicht freigegeben/Ohne Übernahme (2), Unterbrochen (6),  Archiviert (9)</summary>
        Public Const csColStatus As String = "STATUS"
        'Entwürfe (20) / AnTemplateGrid.vb (Als Entwurf erzeugt)

        'Listenverlauf
        ''' <summary>Anlageformat (SEND, REIN, EGDK, ERZO, EIPO) </summary>
        Public Const csColDomeArt As String = "DOMEART"

        'FI3 -> Spezifikation FI -> Import-Herkunft des Dokumentes
        ''' <summary>Herkunftsverzeichnis e.g. Verzeichnis des Archivs, der Vorlagen, eines Werkes, OAB</summary>
        Public Const csColHerkunft As String = "HERKUNFT"

        'FI4 -> Spezifikation FI -> Verfahrensstand zur Sortieur über D23 i.d R hinaus
        ''' <summary>Verfahrensstand (optional)(verzeichnis)</summary>
        Public Const csColVerfStand As String = "VERFSTAND"

        'Listenansicht Dokumentenliste
        ''' <summary>Druckansicht für Abteilung- DokumentenAnlagendatum (quasi FI5)</summary>
        Public Const csColAnsichtT11 As String = "ANSICHTT11"

        'FI7/G5 -IndizierungFI - Dokumentenverwaltungsindizierung- FI Kategorie
        'FI7 acc D23: FI bis T23Pkt.16) / FI5 seit D23Pkt.17xxx bei UZn(I4, I6)(GA-Gespräch 27.10.09)
        ''' <summary>Dokumentenkategorie (Falltypspezifisch)(ID)</summary>
        Public Const csColKateg As String = "KATEG"


        ''' <summary>Bereich (Rubrik in der Dokumentenverwaltung / Art der Gespraeche)(ID)</summary>
        Public Const csColBereich As String = "BEREICH"


        ''' <summary>Gespraechsparameter(ID), durch Ablauftermin und Gesprächsart kann man die "Gültigkeit" beschreiben</summary>
        ''' <remarks>T23: Ablaufdatum in DOVE existierte als Feld. Theoretisch wäre das Ziel, eine Funktion, die ablaufende/abgelaufene Elemente selektiert (DD2 führt F7-Parameter ein)</remarks>
        Public Const csColParam As String = "PARAM"


        ''' <summary>Anzeige von EIPOs der ActionID 90000 zur Verfügung (Hauptsteuerdokument = A, Nebensteuerdokument  = N)</summary>
        Public Const csColAnsichtSteuer As String = "ANSICHTSTEUER"

        'Email
        ''' <summary>Versender Mail  (2. Mail-Modul)</summary>
        Public Const csColEmailVon As String = "EMAILVON"

        ''' <summary>Versanddatum  (2. Mail-Modul)</summary>
        Public Const csColEmailDat As String = "EMAILDAT"

        ''' <summary>Resource  (2. Mail-Modul)</summary>
        Public Const csColEmailUnsent As String = "EMAILUNSENT"

        ''' <summary>Empfänger Mail  (2. Mail-Modul)</summary>
        Public Const csColEmailAn As String = "EMAILAN"

        ''' <summary>Kopie Mail  (2. Mail-Modul)</summary>
        Public Const csColEmailCc As String = "EMAILCC"

        ''' <summary>Blindkopie Mail  (2. Mail-Modul)</summary>
        Public Const csColEmailBcc As String = "EMAILBCC"

        ''' <summary>Betreff der Email  (2. Mail-Modul)</summary>
        Public Const csColEmailSubj As String = "EMAILSUBJ"

        ''' <summary>Woher kommt oder wohin geht das Dokument?</summary>
        Public Const csColRichtung As String = "RICHTUNG"

        ''' <summary>MessageId  (2. Mail-Modul)</summary>
        Public Const csColMessageId As String = "MESSAGEID"

        ''' <summary>ThreadId  (2. Mail-Modul)</summary>
        Public Const csColThreadId As String = "THREADID"

        'EMA
        ''' <summary>Empfänger  (1. Mail-Modul)</summary>
        Public Const csColEmaEmpf As String = "EMAEMPF"

        ''' <summary>Kopie  (1. Mail-Modul)</summary>
        Public Const csColEmaCC As String = "EMACC"

        ''' <summary>Copy Mail Infos auf Dove  (1. Mail-Modul)</summary>
        Public Const csColEmaMakeDoVe As String = "EMAMAKEDOVE"

        ''' <summary>Anlage zu Mail als pdf  (1. Mail-Modul)</summary>
        Public Const csColEmaPDF As String = "EMAPDF"

        ''' <summary>Anlage zu Mail als bpp  (1. Mail-Modul)</summary>
        Public Const csColEmaBPP As String = "EMABPP"

        ''' <summary>Maske für die Anlage zu Mail  (1. Mail-Modul)</summary>
        Public Const csColEmaAttBer As String = "EMAATTBER"

        ''' <summary>Betreff der Email</summary>
        Public Const csColEmaBetreff As String = "EMABETREFF"

        ''' <summary>Bezeichnung des Steuerdokumentes.(für die Statistik)</summary>
        Public Const csColBelegArt As String = "BELEGART"

        ''' <summary>ID eines Wofl, das sofort beendet wird</summary>
        Public Const csColWoFlId As String = "WOFLID"

        ''' <summary>Abschnitt für die Abrechnung</summary>
        Public Const csColWoFlAbs As String = "WOFLABS"

        ''' <summary>Dialog für Benutzung im Wofl</summary>
        Public Const csColDlgWofl As String = "DLGWOFL"

        ''' <summary>Abschnitt für die Abrechnung</summary>
        Public Const csColTaxFSId As String = "TAXFSID"

        'Workflow
        ''' <summary>Steuerdokumente-Datum der Erledigung des Workflows direkter Gang zum Dokument - Kombibereiche (zu bearbeiten, zu erledigen)</summary>
        Public Const csColDoneDateWoFl As String = "DONEDATEWOFL"

        ''' <summary>Steuerdokumente-Anwender der Erledigung des Workflows direkter Gang zum Dokument - Kombibereiche (zu bearbeiten, zu erledigen)</summary>
        Public Const csColDoneUserWoFl As String = "DONEUSERWOFL"

        ''' <summary>Steuerdokumente-Datum der Abrechnung direkter Gang zum Dokument  - Kombibereiche (zu bearbeiten, erledigt, abgelehnt, Abrechnung)</summary>
        Public Const csColDoneDateTax As String = "DONEDATETAX"

        ''' <summary>Steuerdokumente-Anwender der Abrechnung direkter Gang zum Dokument  - Kombibereiche (zu bearbeiten, erledigt, abgelehnt, Abrechnung)</summary>
        Public Const csColDoneUserTax As String = "DONEUSERTAX"

        ''' <summary>Flag, der auf den Bearbeiten-Workeffort abhebt (kann durch Ändern des Dokumentes vom Mitarbeiter oder durch Senden-Kopieren im Wofl gesetzt sein)</summary>
        Public Const csColInArbHin As String = "INARBHIN"

        ''' <summary>Datum der Übertragung in die Anwendung (genutzt durch Doppelveranlagung Gewerbesteuer - Körperschaft- und Gewerbe- - im OAB beider Gebiete wird das Dokument eingeladen)</summary>
        Public Const csColDatumUebtra As String = "DATUMUEBTRA"

        ''' <summary>Anwender, der die Übertragung in die Anwendung vorgenommen hat</summary>
        Public Const csColUserUebtra As String = "USERUEBTRA"

        ''' <summary>Übergabe an Aktenzeichen.</summary>
        Public Const csColAmtAZId As String = "AMTAZID"

        'FI9
        ''' <summary>Aktenzeichen.</summary>
        Public Const csColAmtAZ As String = "AMTAZ"

        ''' <summary>Anzahl Textbausteine - Aufzählung (nicht genutzt, Nachbau D23)</summary>
        Public Const csColAnzTxtAufz As String = "ANZTXTAUFZ"

        ''' <summary>Anzahl Textbausteine - Seiten (wird gefüllt, aber nicht angezeigt).</summary>
        Public Const csColAnzTxtSeite As String = "ANZTXTSEITE"

        ''' <summary>Formbrücke - Systemparametrierung für Mailversand-Datenübergabe an BEA (als Ursprung) im Kontext OK (Formularnummer-Formularbrücke-Empfängeranwendung-Empfängeranwendung Unterpfad</summary>
        Public Const csColFormbr As String = "FORMBR"

        'Infobase
        ''' <summary>Ursprungs-ID des Quellontextobjektes (wenn der Vorgang im System selber angelegt wurde und somit bereits mit TELTERIA6 arbeitet und aller Felder gefüllt hat).</summary>
        Public Const csColUrspId As String = "URSPID"

        ''' <summary>Sprache des Sachbearbeiters zu dessen Zugriff noch KommBe(Konk) gehören kann (KommBe(Konk) wird ausschliesslich in R250 (letztes KommBe, wo Zugriff) gesetzt!</summary>
        Public Const csColSprSl As String = "SPRSL"

        'Volltext
        ''' <summary>Volltexttabelle -wird im DokReader und der Dokumentenerzeugung durch vom Dokumentenvorlagenmodul angesprochenes Code DSP aufgerufen zur Ausgabe von Verarbeitungshinweisen im Dokument. Diese werden im DSP-Code programmiert. Im Dokument stehen sie am Anfang unter einem Pararaphen Verarbeitungshinweise.</summary>
        Public Const csColWordInfo As String = "WORDINFO"

        'DLGINBOX
        ''' <summary>ProcessingCode:
        ''' <para>Drucken im OAB der EM Mindestvoraussetzungen fürs Weiterbearbeiten in der Anwendung erfüllt
        ''' <para>Wechsel OAB Abteilung in OAB des Sachbearbeiters mit KommBe
        ''' <para>Übergabe Belegfluss (nächste BEA) mit Zuweisung der Bearbeitung an Anwender</summary>
        Public Const csColProcCode As String = "PROCESSINGCODE"

        'Kommentare
        ''' <summary>Identifikatonsnummer bei zuweisbaren Kommentaren (ID)</summary>
        Public Const csColKOMMBER As String = "KOMMBER"

        ''' <summary>
        ''' BESCHRIDBER, VIELZWIDBER, BIBLIIDBER and BDMERKIDBER have no summary and end in IDBER,
        ''' unlike KOMMBER. Several values in TabDove repeat elsewhere: REINPKEY in TabK067, AMTAZ
        ''' and AMTAZID in TabP6FRST, SPRSL and STATUSUID in TabLKOS, and REDOKNAME in TabK564. A
        ''' Const is copied into each using assembly at build time, so renaming one of these columns
        ''' means changing every class that spells it and rebuilding its users. Values such as
        ''' TXTDATUMÄN and EDITDATÄN1 contain Ä, which file and database encoding must keep.
        ''' EDITDATÄNn pairs with EDITUSRÄNn by its number, and DONEDATEWOFL pairs with
        ''' DONEUSERWOFL, as DONEDATETAX pairs with DONEUSERTAX. WOFLABS and TAXFSID carry the same
        ''' summary text but are separate columns.
        ''' </summary>
        Public Const csColBESCHRIDBER As String = "BESCHRIDBER"
        Public Const csColVIELZWIDBER As String = "VIELZWIDBER"
        Public Const csColBIBLIIDBER As String = "BIBLIIDBER"


        Public Const csColBDMERKIDBER As String = "BDMERKIDBER"

        'P6 Aufgabe (SET_P_KOMMBE_T22)
        Public Const csColT22LNDBER As String = "T22LNDBER"

        'WordInfo
        ''' <summary>Anhang Maskenbezeichnung</summary>
        Public Const csColMaskBez As String = "MASKBEZ"

        ''' <summary>
        ''' Same value as TabK564.csColReDokName, so both classes must change together if the column
        ''' is renamed.
        ''' </summary>
        Public Const csColReDokName As String = "REDOKNAME"

        ''' <summary>
        ''' REDOKNAMEUZ is a separate column, and the UZ suffix does not make it an alias of
        ''' REDOKNAME.
        ''' </summary>
        Public Const csColReDokNameUZ As String = "REDOKNAMEUZ"

        ''' <summary>
        ''' TabDove.ST01 is its own class. TabWofl, TabHistory and TabLKOS each have an unrelated
        ''' ST01 of the same name, so qualify it by the outer class.
        ''' </summary>
        Public Class ST01
            ''' <summary>
            ''' IDX and ID are distinct columns, so do not swap one for the other.
            ''' </summary>
            Public Const csColIDx As String = "IDX"
            Public Const csColID As String = "ID"
            ''' <summary>
            ''' This VALUE is the same string as VALUE in TabWrapWofl.ST01 and TabSTAT.ST01, but in
            ''' a different table.
            ''' </summary>
            Public Const csColVALUE As String = "VALUE"
        End Class

        ''' <summary>
        ''' Comments holds table names, not column names: each nested class has only csTableName.
        ''' The classes are NotInheritable and hold nothing but that constant. KOMMBER is both
        ''' TabComment's table name and TabDove.csColKOMMBER's column value, so the same string
        ''' names a table or a column depending on where it is used.
        ''' </summary>
        Public NotInheritable Class Comments

            Public NotInheritable Class TabCommentIndex
                ''' <summary>
                ''' This is the only name in the group with a BV_ prefix. The others start with
                ''' KOMM.
                ''' </summary>
                Public Const csTableName = "BV_KOMMBER"
            End Class

            Public NotInheritable Class TabSender
                ''' <summary>
                ''' KOMMBEAVONBER and TabRecipient's KOMMBEAFUEBER differ by three letters, so pick
                ''' the class, not the look of the name.
                ''' </summary>
                Public Const csTableName = "KOMMBEAVONBER"
            End Class

            Public NotInheritable Class TabRecipient
                Public Const csTableName = "KOMMBEAFUEBER"
            End Class

            Public NotInheritable Class TabDueDate
                ''' <summary>
                ''' KOMMDATTERBER and TabFinishedOn's KOMMDATERLBER differ only in TER against ERL.
                ''' </summary>
                Public Const csTableName = "KOMMDATTERBER"
            End Class

            Public NotInheritable Class TabComment
                ''' <summary>
                ''' Same string as TabDove.csColKOMMBER, here used as a table name.
                ''' </summary>
                Public Const csTableName = "KOMMBER"
            End Class

            Public NotInheritable Class TabFinishedBy
                ''' <summary>
                ''' Who finished and when are held in separate tables, KOMMBEAERLBER and
                ''' KOMMDATERLBER.
                ''' </summary>
                Public Const csTableName = "KOMMBEAERLBER"
            End Class

            Public NotInheritable Class TabFinishedOn
                Public Const csTableName = "KOMMDATERLBER"
            End Class

        End Class

    End Class

End Namespace
