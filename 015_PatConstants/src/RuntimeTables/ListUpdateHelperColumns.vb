Namespace RuntimeTables

    ''' <summary>Helper-Spalten, die in Listen des DataListCreator benötigt werden</summary>
    ''' <remarks> Wurde im Zuge der tool.sys.06\19756 hinzugefügt. Modul DataListCreatorRT,
    '''           Klasse Constants wurde deshalb in PatConstants verschoben, damit auch das
    '''           Modul OeDomain Zugriff hat.
    '''           20120716</remarks>
    Public Class ListUpdateHelperColumns

        ''' <summary>Spalte, die in FoxxListen benötigt wird, um auf die vorherigen Werte
        '''          des PrimaryKeys zugreifen zu können. Benötigt wird Der Wert aufgrund eines aktualisierbaren
        '''          PrimaryKeys. Nachdem ein Eintrag durch den Anwender überschrieben wurde (und ggfs. der
        '''          PrimaryKey geändert wurde), kann er nicht mehr referenziert werden. Deshalb wird für die
        '''          gesamte Session inattr(0) der alte PrimaryKeyWert abgelegt. Er kann nun als Whereklausel zur
        '''          Identifikation des zu ändernden DataRows verwendet werden</summary>
        ''' <remarks>Guid-Schlüssel, um Verwechslungen mit existierenden Spaltennamen zu vermeiden!</remarks>
        Public Const csOldPKeyColumnName As String = "CA7824F6D9D94D4EB762663957C2E1AF"

        ''' <summary>
        ''' Counterpart of csOldPKeyColumnName for the new key value. It is also a GUID-style name,
        ''' so it cannot match a real column of the list.
        ''' </summary>
        Public Const csNewPKeyColumnName As String = "A68A04C6E138414FBC289D4D4531F0D6"

        ''' <summary>Fügt eine Spalte ein, die das Mapping auf die Quelldatei (event. spez. Datei - bei Dove und
        ''' Kom.Bereiche) enthält</summary>
        ''' <remarks>Weitere Helper-Spalten werden weiter unten in der jeweiligen Tabelle eingefügt!</remarks>
        Public Const csRowStateColumnName As String = "CE8CB5B5CFCC4CC3A7B5A08C372B815A"

        ''' <summary>
        ''' Const values are copied into every assembly that uses them at build time. Changing one
        ''' of these helper names means rebuilding every using module, or the writer and the reader
        ''' work with different column names.
        ''' </summary>
        Public Const csModifiedColumnName As String = "DB1564EAD55742889F497D7987C25CE5"

    End Class

End Namespace
