' Builds the column set of a view that spans thirteen tables. CreateColumns, an override of
' ModelView, first fetches each table from the inherited _tables lookup by its string key and
' casts it to its typed table class. It then wraps five columns of each table in a ModelColumn(Of
' String, String), stores each wrapper in its own field and appends it to the inherited Columns
' collection. The BV_RT_FABASMANBER table supplies its five ID columns and each of the twelve RT_
' tables supplies its five VALUE columns, so one call adds 65 columns. All thirteen lookups run
' before any column is built, so every key must already be present in _tables when this method
' runs.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.AKTE
#Region "View"

Partial Public Class BV_RT_FABASMANBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Runs as one straight pass with no branches or loops. Nothing here clears Columns or checks
    ''' for an entry that is already there, so what a second call does depends on how Columns.Add
    ''' treats a repeated column.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' CType on an object of the wrong class throws InvalidCastException. A Nothing value casts
        ' to Nothing without error and only fails later, with a NullReferenceException, at the
        ' first column property read from that variable. Each key string must match the key used
        ' when the table was put into _tables.
        Dim bvFabasmanberTable As BV_RT_FABASMANBERTable = CType(_tables.Value("BV_RT_FABASMANBER"), BV_RT_FABASMANBERTable)
        ' The twelve RT_ lookups follow the same pattern. Each local feeds exactly one block of
        ' five columns below, and the blocks use the locals in the same order they are declared
        ' here.
        Dim fabasmanberTable As RT_FABASMANBERTable = CType(_tables.Value("RT_FABASMANBER"), RT_FABASMANBERTable)
        Dim fabasstgberTable As RT_FABASSTGBERTable = CType(_tables.Value("RT_FABASSTGBER"), RT_FABASSTGBERTable)
        Dim fabasdatberTable As RT_FABASDATBERTable = CType(_tables.Value("RT_FABASDATBER"), RT_FABASDATBERTable)
        Dim lzbasmanberTable As RT_LZBASMANBERTable = CType(_tables.Value("RT_LZBASMANBER"), RT_LZBASMANBERTable)
        Dim lzbasstgberTable As RT_LZBASSTGBERTable = CType(_tables.Value("RT_LZBASSTGBER"), RT_LZBASSTGBERTable)
        Dim lzbasdatberTable As RT_LZBASDATBERTable = CType(_tables.Value("RT_LZBASDATBER"), RT_LZBASDATBERTable)
        Dim lzendmanberTable As RT_LZENDMANBERTable = CType(_tables.Value("RT_LZENDMANBER"), RT_LZENDMANBERTable)
        Dim lzztdifberTable As RT_LZZTDIFBERTable = CType(_tables.Value("RT_LZZTDIFBER"), RT_LZZTDIFBERTable)
        Dim lzzteinberTable As RT_LZZTEINBERTable = CType(_tables.Value("RT_LZZTEINBER"), RT_LZZTEINBERTable)
        Dim lzendeberTable As RT_LZENDEBERTable = CType(_tables.Value("RT_LZENDEBER"), RT_LZENDEBERTable)
        Dim zhlueberberTable As RT_ZHLUEBERBERTable = CType(_tables.Value("RT_ZHLUEBERBER"), RT_ZHLUEBERBERTable)
        ' Last lookup. After this point no table is read through _tables again, only through these
        ' typed locals.
        Dim zhlueberidberTable As RT_ZHLUEBERIDBERTable = CType(_tables.Value("RT_ZHLUEBERIDBER"), RT_ZHLUEBERIDBERTable)

        ' Each view column name joins the table key and the source property name, without its
        ' Column suffix, using an underscore. For example, key BV_RT_FABASMANBER and property
        ' IDColumn give "BV_RT_FABASMANBER_ID".
        _BV_RT_FABASMANBER_IDColumn = New Generic.ModelColumn(Of String, String)("BV_RT_FABASMANBER_ID", bvFabasmanberTable.IDColumn)
        ' The field is assigned before Add, so the field and the Columns entry refer to the same
        ' ModelColumn object. Code that reads either one sees the same column.
        Columns.Add(_BV_RT_FABASMANBER_IDColumn)
        ' The other four columns of the BV table also use the ID prefix. This table contributes
        ' IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB, whereas the RT_ tables below contribute VALUE
        ' columns.
        _BV_RT_FABASMANBER_IDFICColumn = New Generic.ModelColumn(Of String, String)("BV_RT_FABASMANBER_IDFIC", bvFabasmanberTable.IDFICColumn)
        Columns.Add(_BV_RT_FABASMANBER_IDFICColumn)
        _BV_RT_FABASMANBER_IDQMODEColumn = New Generic.ModelColumn(Of String, String)("BV_RT_FABASMANBER_IDQMODE", bvFabasmanberTable.IDQMODEColumn)
        Columns.Add(_BV_RT_FABASMANBER_IDQMODEColumn)
        _BV_RT_FABASMANBER_IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("BV_RT_FABASMANBER_IDINFOCONDPARAM", bvFabasmanberTable.IDINFOCONDPARAMColumn)
        Columns.Add(_BV_RT_FABASMANBER_IDINFOCONDPARAMColumn)
        ' Closes the BV block, which contributes the first five columns added by this call.
        _BV_RT_FABASMANBER_IDDBColumn = New Generic.ModelColumn(Of String, String)("BV_RT_FABASMANBER_IDDB", bvFabasmanberTable.IDDBColumn)
        Columns.Add(_BV_RT_FABASMANBER_IDDBColumn)

        ' From here on, each RT_ table contributes VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM
        ' and VALUEDB. All twelve tables expose the same property names, so only the key prefix
        ' keeps the view names apart. For example, VALUEFICColumn from RT_FABASMANBER becomes
        ' "RT_FABASMANBER_VALUEFIC", and the same property from RT_FABASSTGBER becomes
        ' "RT_FABASSTGBER_VALUEFIC".
        _RT_FABASMANBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("RT_FABASMANBER_VALUE", fabasmanberTable.VALUEColumn)
        Columns.Add(_RT_FABASMANBER_VALUEColumn)
        _RT_FABASMANBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("RT_FABASMANBER_VALUEFIC", fabasmanberTable.VALUEFICColumn)
        Columns.Add(_RT_FABASMANBER_VALUEFICColumn)
        _RT_FABASMANBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("RT_FABASMANBER_VALUEQMODE", fabasmanberTable.VALUEQMODEColumn)
        Columns.Add(_RT_FABASMANBER_VALUEQMODEColumn)
        _RT_FABASMANBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("RT_FABASMANBER_VALUEINFOCONDPARAM", fabasmanberTable.VALUEINFOCONDPARAMColumn)
        Columns.Add(_RT_FABASMANBER_VALUEINFOCONDPARAMColumn)
        ' Ends the first RT_ block. This call has now added ten columns: five from the BV table
        ' and five from RT_FABASMANBER.
        _RT_FABASMANBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("RT_FABASMANBER_VALUEDB", fabasmanberTable.VALUEDBColumn)
        Columns.Add(_RT_FABASMANBER_VALUEDBColumn)

        ' Second RT_ block, the 11th to 15th columns added. Each line writes out the name literal,
        ' the target field and the table variable separately. Moving or renaming a block therefore
        ' means changing all three by hand, or a field ends up holding a column named for another
        ' table.
        _RT_FABASSTGBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("RT_FABASSTGBER_VALUE", fabasstgberTable.VALUEColumn)
        Columns.Add(_RT_FABASSTGBER_VALUEColumn)
        _RT_FABASSTGBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("RT_FABASSTGBER_VALUEFIC", fabasstgberTable.VALUEFICColumn)
        Columns.Add(_RT_FABASSTGBER_VALUEFICColumn)
        _RT_FABASSTGBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("RT_FABASSTGBER_VALUEQMODE", fabasstgberTable.VALUEQMODEColumn)
        Columns.Add(_RT_FABASSTGBER_VALUEQMODEColumn)
        _RT_FABASSTGBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("RT_FABASSTGBER_VALUEINFOCONDPARAM", fabasstgberTable.VALUEINFOCONDPARAMColumn)
        Columns.Add(_RT_FABASSTGBER_VALUEINFOCONDPARAMColumn)
        _RT_FABASSTGBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("RT_FABASSTGBER_VALUEDB", fabasstgberTable.VALUEDBColumn)
        Columns.Add(_RT_FABASSTGBER_VALUEDBColumn)

        ' Third RT_ block, the 16th to 20th columns added, read from the table fetched under the
        ' key RT_FABASDATBER.
        _RT_FABASDATBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("RT_FABASDATBER_VALUE", fabasdatberTable.VALUEColumn)
        Columns.Add(_RT_FABASDATBER_VALUEColumn)
        _RT_FABASDATBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("RT_FABASDATBER_VALUEFIC", fabasdatberTable.VALUEFICColumn)
        Columns.Add(_RT_FABASDATBER_VALUEFICColumn)
        _RT_FABASDATBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("RT_FABASDATBER_VALUEQMODE", fabasdatberTable.VALUEQMODEColumn)
        Columns.Add(_RT_FABASDATBER_VALUEQMODEColumn)
        _RT_FABASDATBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("RT_FABASDATBER_VALUEINFOCONDPARAM", fabasdatberTable.VALUEINFOCONDPARAMColumn)
        Columns.Add(_RT_FABASDATBER_VALUEINFOCONDPARAMColumn)
        _RT_FABASDATBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("RT_FABASDATBER_VALUEDB", fabasdatberTable.VALUEDBColumn)
        Columns.Add(_RT_FABASDATBER_VALUEDBColumn)

        ' The blocks now move to the RT_LZ tables. The 21st to 25th columns added come from
        ' RT_LZBASMANBER.
        _RT_LZBASMANBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("RT_LZBASMANBER_VALUE", lzbasmanberTable.VALUEColumn)
        Columns.Add(_RT_LZBASMANBER_VALUEColumn)
        _RT_LZBASMANBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("RT_LZBASMANBER_VALUEFIC", lzbasmanberTable.VALUEFICColumn)
        Columns.Add(_RT_LZBASMANBER_VALUEFICColumn)
        _RT_LZBASMANBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("RT_LZBASMANBER_VALUEQMODE", lzbasmanberTable.VALUEQMODEColumn)
        Columns.Add(_RT_LZBASMANBER_VALUEQMODEColumn)
        _RT_LZBASMANBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("RT_LZBASMANBER_VALUEINFOCONDPARAM", lzbasmanberTable.VALUEINFOCONDPARAMColumn)
        Columns.Add(_RT_LZBASMANBER_VALUEINFOCONDPARAMColumn)
        _RT_LZBASMANBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("RT_LZBASMANBER_VALUEDB", lzbasmanberTable.VALUEDBColumn)
        Columns.Add(_RT_LZBASMANBER_VALUEDBColumn)

        ' The 26th to 30th columns added, from RT_LZBASSTGBER. They use the same five property
        ' names as every other RT_ block.
        _RT_LZBASSTGBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("RT_LZBASSTGBER_VALUE", lzbasstgberTable.VALUEColumn)
        Columns.Add(_RT_LZBASSTGBER_VALUEColumn)
        _RT_LZBASSTGBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("RT_LZBASSTGBER_VALUEFIC", lzbasstgberTable.VALUEFICColumn)
        Columns.Add(_RT_LZBASSTGBER_VALUEFICColumn)
        _RT_LZBASSTGBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("RT_LZBASSTGBER_VALUEQMODE", lzbasstgberTable.VALUEQMODEColumn)
        Columns.Add(_RT_LZBASSTGBER_VALUEQMODEColumn)
        _RT_LZBASSTGBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("RT_LZBASSTGBER_VALUEINFOCONDPARAM", lzbasstgberTable.VALUEINFOCONDPARAMColumn)
        Columns.Add(_RT_LZBASSTGBER_VALUEINFOCONDPARAMColumn)
        _RT_LZBASSTGBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("RT_LZBASSTGBER_VALUEDB", lzbasstgberTable.VALUEDBColumn)
        Columns.Add(_RT_LZBASSTGBER_VALUEDBColumn)

        ' The 31st to 35th columns added, from RT_LZBASDATBER.
        _RT_LZBASDATBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("RT_LZBASDATBER_VALUE", lzbasdatberTable.VALUEColumn)
        Columns.Add(_RT_LZBASDATBER_VALUEColumn)
        _RT_LZBASDATBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("RT_LZBASDATBER_VALUEFIC", lzbasdatberTable.VALUEFICColumn)
        Columns.Add(_RT_LZBASDATBER_VALUEFICColumn)
        _RT_LZBASDATBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("RT_LZBASDATBER_VALUEQMODE", lzbasdatberTable.VALUEQMODEColumn)
        Columns.Add(_RT_LZBASDATBER_VALUEQMODEColumn)
        _RT_LZBASDATBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("RT_LZBASDATBER_VALUEINFOCONDPARAM", lzbasdatberTable.VALUEINFOCONDPARAMColumn)
        Columns.Add(_RT_LZBASDATBER_VALUEINFOCONDPARAMColumn)
        _RT_LZBASDATBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("RT_LZBASDATBER_VALUEDB", lzbasdatberTable.VALUEDBColumn)
        Columns.Add(_RT_LZBASDATBER_VALUEDBColumn)

        ' The 36th to 40th columns added, from RT_LZENDMANBER.
        _RT_LZENDMANBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("RT_LZENDMANBER_VALUE", lzendmanberTable.VALUEColumn)
        Columns.Add(_RT_LZENDMANBER_VALUEColumn)
        _RT_LZENDMANBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("RT_LZENDMANBER_VALUEFIC", lzendmanberTable.VALUEFICColumn)
        Columns.Add(_RT_LZENDMANBER_VALUEFICColumn)
        _RT_LZENDMANBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("RT_LZENDMANBER_VALUEQMODE", lzendmanberTable.VALUEQMODEColumn)
        Columns.Add(_RT_LZENDMANBER_VALUEQMODEColumn)
        _RT_LZENDMANBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("RT_LZENDMANBER_VALUEINFOCONDPARAM", lzendmanberTable.VALUEINFOCONDPARAMColumn)
        Columns.Add(_RT_LZENDMANBER_VALUEINFOCONDPARAMColumn)
        _RT_LZENDMANBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("RT_LZENDMANBER_VALUEDB", lzendmanberTable.VALUEDBColumn)
        Columns.Add(_RT_LZENDMANBER_VALUEDBColumn)

        ' The 41st to 45th columns added, from RT_LZZTDIFBER.
        _RT_LZZTDIFBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("RT_LZZTDIFBER_VALUE", lzztdifberTable.VALUEColumn)
        Columns.Add(_RT_LZZTDIFBER_VALUEColumn)
        _RT_LZZTDIFBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("RT_LZZTDIFBER_VALUEFIC", lzztdifberTable.VALUEFICColumn)
        Columns.Add(_RT_LZZTDIFBER_VALUEFICColumn)
        _RT_LZZTDIFBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("RT_LZZTDIFBER_VALUEQMODE", lzztdifberTable.VALUEQMODEColumn)
        Columns.Add(_RT_LZZTDIFBER_VALUEQMODEColumn)
        _RT_LZZTDIFBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("RT_LZZTDIFBER_VALUEINFOCONDPARAM", lzztdifberTable.VALUEINFOCONDPARAMColumn)
        Columns.Add(_RT_LZZTDIFBER_VALUEINFOCONDPARAMColumn)
        _RT_LZZTDIFBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("RT_LZZTDIFBER_VALUEDB", lzztdifberTable.VALUEDBColumn)
        Columns.Add(_RT_LZZTDIFBER_VALUEDBColumn)

        ' The 46th to 50th columns added, from RT_LZZTEINBER. The key and the local differ from
        ' the block above only in the letters after LZZT, so each pairing here must be checked
        ' against the lookup list.
        _RT_LZZTEINBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("RT_LZZTEINBER_VALUE", lzzteinberTable.VALUEColumn)
        Columns.Add(_RT_LZZTEINBER_VALUEColumn)
        _RT_LZZTEINBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("RT_LZZTEINBER_VALUEFIC", lzzteinberTable.VALUEFICColumn)
        Columns.Add(_RT_LZZTEINBER_VALUEFICColumn)
        _RT_LZZTEINBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("RT_LZZTEINBER_VALUEQMODE", lzzteinberTable.VALUEQMODEColumn)
        Columns.Add(_RT_LZZTEINBER_VALUEQMODEColumn)
        _RT_LZZTEINBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("RT_LZZTEINBER_VALUEINFOCONDPARAM", lzzteinberTable.VALUEINFOCONDPARAMColumn)
        Columns.Add(_RT_LZZTEINBER_VALUEINFOCONDPARAMColumn)
        _RT_LZZTEINBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("RT_LZZTEINBER_VALUEDB", lzzteinberTable.VALUEDBColumn)
        Columns.Add(_RT_LZZTEINBER_VALUEDBColumn)

        ' The 51st to 55th columns added, from RT_LZENDEBER. This key is close to RT_LZENDMANBER
        ' used earlier, yet it reads a separate local and table.
        _RT_LZENDEBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("RT_LZENDEBER_VALUE", lzendeberTable.VALUEColumn)
        Columns.Add(_RT_LZENDEBER_VALUEColumn)
        _RT_LZENDEBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("RT_LZENDEBER_VALUEFIC", lzendeberTable.VALUEFICColumn)
        Columns.Add(_RT_LZENDEBER_VALUEFICColumn)
        _RT_LZENDEBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("RT_LZENDEBER_VALUEQMODE", lzendeberTable.VALUEQMODEColumn)
        Columns.Add(_RT_LZENDEBER_VALUEQMODEColumn)
        _RT_LZENDEBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("RT_LZENDEBER_VALUEINFOCONDPARAM", lzendeberTable.VALUEINFOCONDPARAMColumn)
        Columns.Add(_RT_LZENDEBER_VALUEINFOCONDPARAMColumn)
        _RT_LZENDEBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("RT_LZENDEBER_VALUEDB", lzendeberTable.VALUEDBColumn)
        Columns.Add(_RT_LZENDEBER_VALUEDBColumn)

        ' The 56th to 60th columns added, from RT_ZHLUEBERBER.
        _RT_ZHLUEBERBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("RT_ZHLUEBERBER_VALUE", zhlueberberTable.VALUEColumn)
        Columns.Add(_RT_ZHLUEBERBER_VALUEColumn)
        _RT_ZHLUEBERBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("RT_ZHLUEBERBER_VALUEFIC", zhlueberberTable.VALUEFICColumn)
        Columns.Add(_RT_ZHLUEBERBER_VALUEFICColumn)
        _RT_ZHLUEBERBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("RT_ZHLUEBERBER_VALUEQMODE", zhlueberberTable.VALUEQMODEColumn)
        Columns.Add(_RT_ZHLUEBERBER_VALUEQMODEColumn)
        _RT_ZHLUEBERBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("RT_ZHLUEBERBER_VALUEINFOCONDPARAM", zhlueberberTable.VALUEINFOCONDPARAMColumn)
        Columns.Add(_RT_ZHLUEBERBER_VALUEINFOCONDPARAMColumn)
        _RT_ZHLUEBERBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("RT_ZHLUEBERBER_VALUEDB", zhlueberberTable.VALUEDBColumn)
        Columns.Add(_RT_ZHLUEBERBER_VALUEDBColumn)

        ' Last block, the 61st to 65th columns added, from RT_ZHLUEBERIDBER. Its names start with
        ' the same letters as the block above, so the literal, field and local on each line must
        ' all carry the ID part.
        _RT_ZHLUEBERIDBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("RT_ZHLUEBERIDBER_VALUE", zhlueberidberTable.VALUEColumn)
        Columns.Add(_RT_ZHLUEBERIDBER_VALUEColumn)
        _RT_ZHLUEBERIDBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("RT_ZHLUEBERIDBER_VALUEFIC", zhlueberidberTable.VALUEFICColumn)
        Columns.Add(_RT_ZHLUEBERIDBER_VALUEFICColumn)
        _RT_ZHLUEBERIDBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("RT_ZHLUEBERIDBER_VALUEQMODE", zhlueberidberTable.VALUEQMODEColumn)
        Columns.Add(_RT_ZHLUEBERIDBER_VALUEQMODEColumn)
        _RT_ZHLUEBERIDBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("RT_ZHLUEBERIDBER_VALUEINFOCONDPARAM", zhlueberidberTable.VALUEINFOCONDPARAMColumn)
        Columns.Add(_RT_ZHLUEBERIDBER_VALUEINFOCONDPARAMColumn)
        _RT_ZHLUEBERIDBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("RT_ZHLUEBERIDBER_VALUEDB", zhlueberidberTable.VALUEDBColumn)
        ' Final Add. This call has now appended 65 columns (13 tables times 5 columns) in the
        ' order the lines are written.
        Columns.Add(_RT_ZHLUEBERIDBER_VALUEDBColumn)
    End Sub

End Class

#End Region

End Namespace
