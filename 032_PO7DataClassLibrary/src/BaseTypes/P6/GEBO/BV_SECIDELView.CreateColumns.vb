' Builds the view's column list by wrapping columns of eleven source tables as named string
' columns. CreateColumns overrides the ModelView hook. It first fetches each table from the
' inherited Tables collection by its string key and casts it to its typed class. It then creates
' ModelColumn(Of String, String) instances over each table's VALUE, VALUEFIC, VALUEQMODE,
' VALUEINFOCONDPARAM and VALUEDB columns, plus VALUE1 for UIDBEABER. Each new column is stored in
' its field and appended to Columns, so both refer to one instance.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Generic.Types

Namespace BaseTypes.P6.GEBO

    Partial Public Class BV_SECIDELView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Takes no parameters and returns nothing; its only effect is filling the inherited
        ''' Columns collection and the view's column fields. The table lookups come first because
        ''' every column below wraps a column object exposed by one of those typed tables. Columns
        ''' are appended in eleven fixed groups, 56 entries in all: five per table and one extra for
        ''' UIDBEABER.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' Each lookup uses the table's exact string key, and CType converts the result to the
            ' typed table class. A table of another type raises InvalidCastException here. A
            ' lookup that yields Nothing passes the cast and fails only at the first member access
            ' below, such as tbale.VALUEColumn.
            Dim tbale = CType(Tables("SECIDEL"), SECIDELTable)
            Dim tbalem = CType(Tables("MANKENNZEL"), MANKENNZELTable)
            Dim tablef = CType(Tables("FAKTEL"), FAKTELTable)
            Dim tablei = CType(Tables("ICDEL"), ICDELTable)
            Dim tableb = CType(Tables("BETRCDEL"), BETRCDELTable)
            ' This key and the WÄHREL prefix of the column names below both contain the letter Ä,
            ' so any change to that spelling has to be repeated in all of them.
            Dim tablew = CType(Tables("WÄHREL"), WÄHRELTable)
            Dim tableu = CType(Tables("UIDBEABER"), UIDBEABERTable)
            Dim tableabr = CType(Tables("ABRCDEL"), ABRCDELTable)
            Dim tabletax = CType(Tables("TAXANLEL"), TAXANLELTable)
            Dim tablekndcodeber = CType(Tables("KNDCODEBER"), KNDCODEBERTable)
            ' These eleven locals live only for this call and are used solely as sources for the
            ' columns built below.
            Dim tablekndaktiv = CType(Tables("KNDAKTIVCDBER"), KNDAKTIVCDBERTable)

            'BV_SECIDEL
            _SECIDEL_VALUEColumn = New ModelColumn(Of String, String)("SECIDEL_VALUE", tbale.VALUEColumn, Nothing)
            ' Each column name joins the source table key, an underscore and the source column's
            ' suffix, so "SECIDEL" and VALUEColumn give "SECIDEL_VALUE". Both type arguments are
            ' String, and the third argument is Nothing for every column in this method. Each
            ' field is assigned before Columns.Add, so the field and the collection entry are the
            ' same object.
            Columns.Add(_SECIDEL_VALUEColumn)
            _SECIDEL_VALUEFICColumn = New ModelColumn(Of String, String)("SECIDEL_VALUEFIC", tbale.VALUEFICColumn, Nothing)
            Columns.Add(_SECIDEL_VALUEFICColumn)
            _SECIDEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("SECIDEL_VALUEQMODE", tbale.VALUEQMODEColumn, Nothing)
            Columns.Add(_SECIDEL_VALUEQMODEColumn)
            _SECIDEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SECIDEL_VALUEINFOCONDPARAM", tbale.VALUEINFOCONDPARAMColumn, Nothing)
            Columns.Add(_SECIDEL_VALUEINFOCONDPARAMColumn)
            _SECIDEL_VALUEDBColumn = New ModelColumn(Of String, String)("SECIDEL_VALUEDB", tbale.VALUEDBColumn, Nothing)
            Columns.Add(_SECIDEL_VALUEDBColumn)
            ' The MANKENNZEL group repeats the SECIDEL pattern over tbalem, using the same suffix
            ' order: VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB. Keeping that order
            ' in every group keeps positions in Columns predictable.
            _MANKENNZEL_VALUEColumn = New ModelColumn(Of String, String)("MANKENNZEL_VALUE", tbalem.VALUEColumn, Nothing)
            Columns.Add(_MANKENNZEL_VALUEColumn)
            _MANKENNZEL_VALUEFICColumn = New ModelColumn(Of String, String)("MANKENNZEL_VALUEFIC", tbalem.VALUEFICColumn, Nothing)
            Columns.Add(_MANKENNZEL_VALUEFICColumn)
            _MANKENNZEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("MANKENNZEL_VALUEQMODE", tbalem.VALUEQMODEColumn, Nothing)
            Columns.Add(_MANKENNZEL_VALUEQMODEColumn)
            _MANKENNZEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MANKENNZEL_VALUEINFOCONDPARAM", tbalem.VALUEINFOCONDPARAMColumn, Nothing)
            Columns.Add(_MANKENNZEL_VALUEINFOCONDPARAMColumn)
            _MANKENNZEL_VALUEDBColumn = New ModelColumn(Of String, String)("MANKENNZEL_VALUEDB", tbalem.VALUEDBColumn, Nothing)
            Columns.Add(_MANKENNZEL_VALUEDBColumn)
            ' If Columns is empty on entry, two groups of five come before this one, so
            ' FAKTEL_VALUE is the eleventh column added. Each later group starts five positions
            ' further on, except the group after UIDBEABER, which starts six further on.
            _FAKTEL_VALUEColumn = New ModelColumn(Of String, String)("FAKTEL_VALUE", tablef.VALUEColumn, Nothing)
            Columns.Add(_FAKTEL_VALUEColumn)
            _FAKTEL_VALUEFICColumn = New ModelColumn(Of String, String)("FAKTEL_VALUEFIC", tablef.VALUEFICColumn, Nothing)
            Columns.Add(_FAKTEL_VALUEFICColumn)
            _FAKTEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("FAKTEL_VALUEQMODE", tablef.VALUEQMODEColumn, Nothing)
            Columns.Add(_FAKTEL_VALUEQMODEColumn)
            _FAKTEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FAKTEL_VALUEINFOCONDPARAM", tablef.VALUEINFOCONDPARAMColumn, Nothing)
            Columns.Add(_FAKTEL_VALUEINFOCONDPARAMColumn)
            _FAKTEL_VALUEDBColumn = New ModelColumn(Of String, String)("FAKTEL_VALUEDB", tablef.VALUEDBColumn, Nothing)
            Columns.Add(_FAKTEL_VALUEDBColumn)
            ' ICDEL uses the same five suffixes over tablei. Only the name prefix and the table
            ' variable differ, and nothing here checks that they match, so both must be changed
            ' together.
            _ICDEL_VALUEColumn = New ModelColumn(Of String, String)("ICDEL_VALUE", tablei.VALUEColumn, Nothing)
            Columns.Add(_ICDEL_VALUEColumn)
            _ICDEL_VALUEFICColumn = New ModelColumn(Of String, String)("ICDEL_VALUEFIC", tablei.VALUEFICColumn, Nothing)
            Columns.Add(_ICDEL_VALUEFICColumn)
            _ICDEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("ICDEL_VALUEQMODE", tablei.VALUEQMODEColumn, Nothing)
            Columns.Add(_ICDEL_VALUEQMODEColumn)
            _ICDEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ICDEL_VALUEINFOCONDPARAM", tablei.VALUEINFOCONDPARAMColumn, Nothing)
            Columns.Add(_ICDEL_VALUEINFOCONDPARAMColumn)
            _ICDEL_VALUEDBColumn = New ModelColumn(Of String, String)("ICDEL_VALUEDB", tablei.VALUEDBColumn, Nothing)
            Columns.Add(_ICDEL_VALUEDBColumn)
            ' BETRCDEL occupies positions 21 to 25 when counted from an empty Columns, with all
            ' five columns taken from tableb.
            _BETRCDEL_VALUEColumn = New ModelColumn(Of String, String)("BETRCDEL_VALUE", tableb.VALUEColumn, Nothing)
            Columns.Add(_BETRCDEL_VALUEColumn)
            _BETRCDEL_VALUEFICColumn = New ModelColumn(Of String, String)("BETRCDEL_VALUEFIC", tableb.VALUEFICColumn, Nothing)
            Columns.Add(_BETRCDEL_VALUEFICColumn)
            _BETRCDEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("BETRCDEL_VALUEQMODE", tableb.VALUEQMODEColumn, Nothing)
            Columns.Add(_BETRCDEL_VALUEQMODEColumn)
            _BETRCDEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BETRCDEL_VALUEINFOCONDPARAM", tableb.VALUEINFOCONDPARAMColumn, Nothing)
            Columns.Add(_BETRCDEL_VALUEINFOCONDPARAMColumn)
            _BETRCDEL_VALUEDBColumn = New ModelColumn(Of String, String)("BETRCDEL_VALUEDB", tableb.VALUEDBColumn, Nothing)
            Columns.Add(_BETRCDEL_VALUEDBColumn)
            ' WÄHREL occupies positions 26 to 30. Its names keep the Ä from the table key, so
            ' lookups of these columns by name must use that spelling too.
            _WÄHREL_VALUEColumn = New ModelColumn(Of String, String)("WÄHREL_VALUE", tablew.VALUEColumn, Nothing)
            Columns.Add(_WÄHREL_VALUEColumn)
            _WÄHREL_VALUEFICColumn = New ModelColumn(Of String, String)("WÄHREL_VALUEFIC", tablew.VALUEFICColumn, Nothing)
            Columns.Add(_WÄHREL_VALUEFICColumn)
            _WÄHREL_VALUEQMODEColumn = New ModelColumn(Of String, String)("WÄHREL_VALUEQMODE", tablew.VALUEQMODEColumn, Nothing)
            Columns.Add(_WÄHREL_VALUEQMODEColumn)
            _WÄHREL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("WÄHREL_VALUEINFOCONDPARAM", tablew.VALUEINFOCONDPARAMColumn, Nothing)
            Columns.Add(_WÄHREL_VALUEINFOCONDPARAMColumn)
            _WÄHREL_VALUEDBColumn = New ModelColumn(Of String, String)("WÄHREL_VALUEDB", tablew.VALUEDBColumn, Nothing)
            Columns.Add(_WÄHREL_VALUEDBColumn)
            ' UIDBEABER is the only group with six columns. It starts at position 31 and, through
            ' VALUE1, ends at 36.
            _UIDBEABER_VALUEColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUE", tableu.VALUEColumn, Nothing)
            Columns.Add(_UIDBEABER_VALUEColumn)
            _UIDBEABER_VALUEFICColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEFIC", tableu.VALUEFICColumn, Nothing)
            Columns.Add(_UIDBEABER_VALUEFICColumn)
            _UIDBEABER_VALUEQMODEColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEQMODE", tableu.VALUEQMODEColumn, Nothing)
            Columns.Add(_UIDBEABER_VALUEQMODEColumn)
            _UIDBEABER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEINFOCONDPARAM", tableu.VALUEINFOCONDPARAMColumn, Nothing)
            Columns.Add(_UIDBEABER_VALUEINFOCONDPARAMColumn)
            _UIDBEABER_VALUEDBColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEDB", tableu.VALUEDBColumn, Nothing)
            Columns.Add(_UIDBEABER_VALUEDBColumn)
            ' VALUE1Column is read only from tableu; no other table here contributes a VALUE1
            ' column. Because of this extra entry, ABRCDEL_VALUE lands at position 37 rather than
            ' 36.
            _UIDBEABER_VALUE1Column = New ModelColumn(Of String, String)("UIDBEABER_VALUE1", tableu.VALUE1Column, Nothing)
            Columns.Add(_UIDBEABER_VALUE1Column)
            _ABRCDEL_VALUEColumn = New ModelColumn(Of String, String)("ABRCDEL_VALUE", tableabr.VALUEColumn, Nothing)
            Columns.Add(_ABRCDEL_VALUEColumn)
            _ABRCDEL_VALUEFICColumn = New ModelColumn(Of String, String)("ABRCDEL_VALUEFIC", tableabr.VALUEFICColumn, Nothing)
            Columns.Add(_ABRCDEL_VALUEFICColumn)
            _ABRCDEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("ABRCDEL_VALUEQMODE", tableabr.VALUEQMODEColumn, Nothing)
            Columns.Add(_ABRCDEL_VALUEQMODEColumn)
            _ABRCDEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ABRCDEL_VALUEINFOCONDPARAM", tableabr.VALUEINFOCONDPARAMColumn, Nothing)
            Columns.Add(_ABRCDEL_VALUEINFOCONDPARAMColumn)
            _ABRCDEL_VALUEDBColumn = New ModelColumn(Of String, String)("ABRCDEL_VALUEDB", tableabr.VALUEDBColumn, Nothing)
            Columns.Add(_ABRCDEL_VALUEDBColumn)
            ' TAXANLEL occupies positions 42 to 46 and takes all five suffixes from tabletax.
            _TAXANLEL_VALUEColumn = New ModelColumn(Of String, String)("TAXANLEL_VALUE", tabletax.VALUEColumn, Nothing)
            Columns.Add(_TAXANLEL_VALUEColumn)
            _TAXANLEL_VALUEFICColumn = New ModelColumn(Of String, String)("TAXANLEL_VALUEFIC", tabletax.VALUEFICColumn, Nothing)
            Columns.Add(_TAXANLEL_VALUEFICColumn)
            _TAXANLEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("TAXANLEL_VALUEQMODE", tabletax.VALUEQMODEColumn, Nothing)
            Columns.Add(_TAXANLEL_VALUEQMODEColumn)
            _TAXANLEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TAXANLEL_VALUEINFOCONDPARAM", tabletax.VALUEINFOCONDPARAMColumn, Nothing)
            Columns.Add(_TAXANLEL_VALUEINFOCONDPARAMColumn)
            _TAXANLEL_VALUEDBColumn = New ModelColumn(Of String, String)("TAXANLEL_VALUEDB", tabletax.VALUEDBColumn, Nothing)
            Columns.Add(_TAXANLEL_VALUEDBColumn)
            ' KNDCODEBER occupies positions 47 to 51 over tablekndcodeber.
            _KNDCODEBER_VALUEColumn = New ModelColumn(Of String, String)("KNDCODEBER_VALUE", tablekndcodeber.VALUEColumn, Nothing)
            Columns.Add(_KNDCODEBER_VALUEColumn)
            _KNDCODEBER_VALUEFICColumn = New ModelColumn(Of String, String)("KNDCODEBER_VALUEFIC", tablekndcodeber.VALUEFICColumn, Nothing)
            Columns.Add(_KNDCODEBER_VALUEFICColumn)
            _KNDCODEBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("KNDCODEBER_VALUEQMODE", tablekndcodeber.VALUEQMODEColumn, Nothing)
            Columns.Add(_KNDCODEBER_VALUEQMODEColumn)
            _KNDCODEBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KNDCODEBER_VALUEINFOCONDPARAM", tablekndcodeber.VALUEINFOCONDPARAMColumn, Nothing)
            Columns.Add(_KNDCODEBER_VALUEINFOCONDPARAMColumn)
            _KNDCODEBER_VALUEDBColumn = New ModelColumn(Of String, String)("KNDCODEBER_VALUEDB", tablekndcodeber.VALUEDBColumn, Nothing)
            Columns.Add(_KNDCODEBER_VALUEDBColumn)
            ' KNDAKTIVCDBER is the last group, positions 52 to 56 over tablekndaktiv. Any column
            ' added after it would take position 57 and leave all earlier positions unchanged.
            _KNDAKTIVCDBER_VALUEColumn = New ModelColumn(Of String, String)("KNDAKTIVCDBER_VALUE", tablekndaktiv.VALUEColumn, Nothing)
            Columns.Add(_KNDAKTIVCDBER_VALUEColumn)
            _KNDAKTIVCDBER_VALUEFICColumn = New ModelColumn(Of String, String)("KNDAKTIVCDBER_VALUEFIC", tablekndaktiv.VALUEFICColumn, Nothing)
            Columns.Add(_KNDAKTIVCDBER_VALUEFICColumn)
            _KNDAKTIVCDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("KNDAKTIVCDBER_VALUEQMODE", tablekndaktiv.VALUEQMODEColumn, Nothing)
            Columns.Add(_KNDAKTIVCDBER_VALUEQMODEColumn)
            _KNDAKTIVCDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KNDAKTIVCDBER_VALUEINFOCONDPARAM", tablekndaktiv.VALUEINFOCONDPARAMColumn, Nothing)
            Columns.Add(_KNDAKTIVCDBER_VALUEINFOCONDPARAMColumn)
            _KNDAKTIVCDBER_VALUEDBColumn = New ModelColumn(Of String, String)("KNDAKTIVCDBER_VALUEDB", tablekndaktiv.VALUEDBColumn, Nothing)
            ' After this final Add, Columns holds 56 more entries than on entry. Any new column
            ' needs both steps shown throughout: assigning its field, then appending it here.
            Columns.Add(_KNDAKTIVCDBER_VALUEDBColumn)

        End Sub

    End Class

End Namespace
