Imports System.ComponentModel
Imports PatConstants
Imports Data = ObroFen.Data
Imports Generic = ObroFen.Data.Generic
Imports Specialized = ObroFen.Data.Specialized
Imports Common = ObroFen.Common

Namespace BaseTypes.PW.AKTEFHG

    ''' <summary>
    ''' This view combines the extension table with its seven detail tables. For each detail it
    ''' exposes VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB as flat string columns.
    ''' </summary>
    Public Class BV_RT_TAXLITYPBERView
        Inherits Specialized.ModelView

#Region "Columns"

#Region "ColumnDefinitions"

        ''' <summary>
        ''' There are five column fields per detail table, in the same order as CreateColumns fills
        ''' them and as the properties return them.
        ''' </summary>
        Protected _RT_TAXLITYPBER_VALUEColumn As Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps the VALUEFIC column of the RT_TAXLITYPBER detail table. VALUE and VALUEDB get
        ''' renamed display names on the row view, but this column is shown under its own view
        ''' column name, RT_TAXLITYPBER_VALUEFIC.
        ''' </summary>
        Protected _RT_TAXLITYPBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' Holds the view column over RT_TAXLITYPBER's VALUEQMODE. The extension table's row
        ''' reaches only VALUE and VALUEDB of each detail row, so VALUEQMODE is read either through
        ''' this view column or directly on the detail row.
        ''' </summary>
        Protected _RT_TAXLITYPBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' VALUEINFOCONDPARAM is the fourth column CreateColumns adds for each detail. That makes
        ''' it the fourth column added overall for RT_TAXLITYPBER and the ninth for RT_TAXLISTABER.
        ''' </summary>
        Protected _RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps VALUEDB, the detail column that holds the code. It is the fifth and last column
        ''' added for each detail, so the VALUEDB columns are added 5th, 10th, 15th and so on up to
        ''' 35th.
        ''' </summary>
        Protected _RT_TAXLITYPBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' The second group is filled from the RT_TAXLISTABER table in CreateColumns. Its five
        ''' fields keep the VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB order of the
        ''' first group and are added 6th through 10th.
        ''' </summary>
        Protected _RT_TAXLISTABER_VALUEColumn As Generic.ModelColumn(Of String, String)
        Protected _RT_TAXLISTABER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Protected _RT_TAXLISTABER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
        Protected _RT_TAXLISTABER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Protected _RT_TAXLISTABER_VALUEDBColumn As Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' The third group is backed by RT_TAXLIANLBER, and CreateColumns adds its columns 11th
        ''' through 15th.
        ''' </summary>
        Protected _RT_TAXLIANLBER_VALUEColumn As Generic.ModelColumn(Of String, String)
        Protected _RT_TAXLIANLBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Protected _RT_TAXLIANLBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
        Protected _RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Protected _RT_TAXLIANLBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' The fourth group is backed by RT_TAXLIFÄLLBER. Ä is a legal letter in Visual Basic
        ''' identifiers, so the field names carry it just as the table name string does. These
        ''' columns are added 16th through 20th.
        ''' </summary>
        Protected _RT_TAXLIFÄLLBER_VALUEColumn As Generic.ModelColumn(Of String, String)
        Protected _RT_TAXLIFÄLLBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Protected _RT_TAXLIFÄLLBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
        Protected _RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Protected _RT_TAXLIFÄLLBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' The fifth group is backed by RT_TAXLISTUBER, and CreateColumns adds its columns 21st
        ''' through 25th.
        ''' </summary>
        Protected _RT_TAXLISTUBER_VALUEColumn As Generic.ModelColumn(Of String, String)
        Protected _RT_TAXLISTUBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Protected _RT_TAXLISTUBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
        Protected _RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Protected _RT_TAXLISTUBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' The sixth group is backed by RT_TAXLISUDBER, and CreateColumns adds its columns 26th
        ''' through 30th.
        ''' </summary>
        Protected _RT_TAXLISUDBER_VALUEColumn As Generic.ModelColumn(Of String, String)
        Protected _RT_TAXLISUDBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Protected _RT_TAXLISUDBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
        Protected _RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Protected _RT_TAXLISUDBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' The seventh and last group is backed by RT_TAXLIBEASTBER. Its VALUEDB field becomes the
        ''' 35th and final column CreateColumns adds.
        ''' </summary>
        Protected _RT_TAXLIBEASTBER_VALUEColumn As Generic.ModelColumn(Of String, String)
        Protected _RT_TAXLIBEASTBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Protected _RT_TAXLIBEASTBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
        Protected _RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Protected _RT_TAXLIBEASTBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
#End Region


        ''' <summary>
        ''' CreateColumns fetches the seven detail tables by name and casts each one to its concrete
        ''' type. A missing or renamed table fails here, before any column is built.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' The keys must equal the names given to the detail tables in their constructors,
            ' including the umlaut in RT_TAXLIFÄLLBER.
            Dim t1 As RT_TAXLITYPBERTable = DirectCast(_tables.Value("RT_TAXLITYPBER"), RT_TAXLITYPBERTable)
            ' The second lookup key is the name RT_TAXLISTABERTable passes to its base
            ' constructor. DirectCast performs no conversion, so an object of any other type
            ' throws InvalidCastException here instead of being converted.
            Dim t2 As RT_TAXLISTABERTable = DirectCast(_tables.Value("RT_TAXLISTABER"), RT_TAXLISTABERTable)
            ' The key for the third detail table must equal the string RT_TAXLIANLBERTable passes
            ' to MyBase.New.
            Dim t3 As RT_TAXLIANLBERTable = DirectCast(_tables.Value("RT_TAXLIANLBER"), RT_TAXLIANLBERTable)
            Dim t4 As RT_TAXLIFÄLLBERTable = DirectCast(_tables.Value("RT_TAXLIFÄLLBER"), RT_TAXLIFÄLLBERTable)
            ' The key for the fifth detail table must equal the string RT_TAXLISTUBERTable passes
            ' to MyBase.New.
            Dim t5 As RT_TAXLISTUBERTable = DirectCast(_tables.Value("RT_TAXLISTUBER"), RT_TAXLISTUBERTable)
            ' The key for the sixth detail table must equal the string RT_TAXLISUDBERTable passes
            ' to MyBase.New.
            Dim t6 As RT_TAXLISUDBERTable = DirectCast(_tables.Value("RT_TAXLISUDBER"), RT_TAXLISUDBERTable)
            ' t7 is the last lookup. All seven casts run before the first field is assigned, so if
            ' one of them throws, every column field of this view is still Nothing and every
            ' column property below returns Nothing.
            Dim t7 As RT_TAXLIBEASTBERTable = DirectCast(_tables.Value("RT_TAXLIBEASTBER"), RT_TAXLIBEASTBERTable)

            ' Each view column wraps one detail-table column and is named detail name, underscore,
            ' column name. For example, VALUEDB of RT_TAXLITYPBER becomes
            ' "RT_TAXLITYPBER_VALUEDB". The row view properties read through these fields, so
            ' every field must be assigned here.
            _RT_TAXLITYPBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLITYPBER_VALUE", t1.VALUEColumn, Nothing, Nothing)
            ' Columns are added five per detail in a fixed order, for 35 in all. Inserting or
            ' reordering entries changes the view's column positions.
            Columns.Add(_RT_TAXLITYPBER_VALUEColumn)
            ' The second argument is the public VALUEFICColumn field of t1. The detail row's
            ' VALUEFIC property reads and writes through that same column object.
            _RT_TAXLITYPBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLITYPBER_VALUEFIC", t1.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLITYPBER_VALUEFICColumn)
            ' VALUEQMODE is the third column added. The line reads t1.VALUEQMODEColumn by field
            ' name, so renaming that field in RT_TAXLITYPBERTable also means changing this line
            ' and the six matching lines below.
            _RT_TAXLITYPBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLITYPBER_VALUEQMODE", t1.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLITYPBER_VALUEQMODEColumn)
            ' The name string must agree with the field it fills and with the row view property of
            ' the same name. The compiler checks only the field names, so a mistyped string still
            ' builds but produces a column under a different name.
            _RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLITYPBER_VALUEINFOCONDPARAM", t1.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn)
            ' VALUEDB closes the group. The five view columns follow the detail table's AddColumns
            ' order, which adds VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB after
            ' PKEY, REFPKEY and IDX. Those three key columns get no view column.
            _RT_TAXLITYPBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLITYPBER_VALUEDB", t1.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLITYPBER_VALUEDBColumn)

            ' RT_TAXLISTABER starts here. With five columns per detail, its VALUE column is the
            ' sixth one added: 1 × 5 + 1 = 6.
            _RT_TAXLISTABER_VALUEColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLISTABER_VALUE", t2.VALUEColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLISTABER_VALUEColumn)
            ' This is the seventh column added: the VALUEFIC column of t2, named with the
            ' RT_TAXLISTABER prefix.
            _RT_TAXLISTABER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLISTABER_VALUEFIC", t2.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLISTABER_VALUEFICColumn)
            _RT_TAXLISTABER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLISTABER_VALUEQMODE", t2.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLISTABER_VALUEQMODEColumn)
            ' This is the ninth column added, the VALUEINFOCONDPARAM column of t2.
            _RT_TAXLISTABER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLISTABER_VALUEINFOCONDPARAM", t2.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLISTABER_VALUEINFOCONDPARAMColumn)
            ' This is the tenth column added. It is the RT_TAXLISTABER code column that the row
            ' view shows under the bare name RT_TAXLISTABER.
            _RT_TAXLISTABER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLISTABER_VALUEDB", t2.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLISTABER_VALUEDBColumn)

            ' The RT_TAXLIANLBER columns come next and are added 11th to 15th; VALUE is 2 × 5 + 1
            ' = 11.
            _RT_TAXLIANLBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLIANLBER_VALUE", t3.VALUEColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLIANLBER_VALUEColumn)
            _RT_TAXLIANLBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLIANLBER_VALUEFIC", t3.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLIANLBER_VALUEFICColumn)
            _RT_TAXLIANLBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLIANLBER_VALUEQMODE", t3.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLIANLBER_VALUEQMODEColumn)
            _RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLIANLBER_VALUEINFOCONDPARAM", t3.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn)
            ' This is the 15th column added: the code column of RT_TAXLIANLBER, read from
            ' t3.VALUEDBColumn.
            _RT_TAXLIANLBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLIANLBER_VALUEDB", t3.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLIANLBER_VALUEDBColumn)

            ' The RT_TAXLIFÄLLBER columns are added 16th to 20th. The column names carry the
            ' umlaut, so any caller that looks a column up by string must spell it the same way.
            _RT_TAXLIFÄLLBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLIFÄLLBER_VALUE", t4.VALUEColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLIFÄLLBER_VALUEColumn)
            _RT_TAXLIFÄLLBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLIFÄLLBER_VALUEFIC", t4.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLIFÄLLBER_VALUEFICColumn)
            _RT_TAXLIFÄLLBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLIFÄLLBER_VALUEQMODE", t4.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLIFÄLLBER_VALUEQMODEColumn)
            _RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLIFÄLLBER_VALUEINFOCONDPARAM", t4.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn)
            ' This is the 20th column added: the code column of RT_TAXLIFÄLLBER, read from t4.
            _RT_TAXLIFÄLLBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLIFÄLLBER_VALUEDB", t4.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLIFÄLLBER_VALUEDBColumn)

            ' The RT_TAXLISTUBER columns, built from t5, are added 21st to 25th.
            _RT_TAXLISTUBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLISTUBER_VALUE", t5.VALUEColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLISTUBER_VALUEColumn)
            _RT_TAXLISTUBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLISTUBER_VALUEFIC", t5.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLISTUBER_VALUEFICColumn)
            _RT_TAXLISTUBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLISTUBER_VALUEQMODE", t5.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLISTUBER_VALUEQMODEColumn)
            _RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLISTUBER_VALUEINFOCONDPARAM", t5.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn)
            ' This is the 25th column added: the code column of RT_TAXLISTUBER.
            _RT_TAXLISTUBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLISTUBER_VALUEDB", t5.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLISTUBER_VALUEDBColumn)

            ' The RT_TAXLISUDBER columns, built from t6, are added 26th to 30th.
            _RT_TAXLISUDBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLISUDBER_VALUE", t6.VALUEColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLISUDBER_VALUEColumn)
            _RT_TAXLISUDBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLISUDBER_VALUEFIC", t6.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLISUDBER_VALUEFICColumn)
            _RT_TAXLISUDBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLISUDBER_VALUEQMODE", t6.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLISUDBER_VALUEQMODEColumn)
            _RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLISUDBER_VALUEINFOCONDPARAM", t6.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn)
            ' This is the 30th column added: the code column of RT_TAXLISUDBER.
            _RT_TAXLISUDBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLISUDBER_VALUEDB", t6.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLISUDBER_VALUEDBColumn)

            ' RT_TAXLIBEASTBER fills the last block, added 31st to 35th. A new detail would need
            ' its five fields, five entries here, a lookup above and a matching region in the row
            ' view.
            _RT_TAXLIBEASTBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLIBEASTBER_VALUE", t7.VALUEColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLIBEASTBER_VALUEColumn)
            _RT_TAXLIBEASTBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLIBEASTBER_VALUEFIC", t7.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLIBEASTBER_VALUEFICColumn)
            _RT_TAXLIBEASTBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLIBEASTBER_VALUEQMODE", t7.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLIBEASTBER_VALUEQMODEColumn)
            _RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLIBEASTBER_VALUEINFOCONDPARAM", t7.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn)
            ' After this line the method has added 7 × 5 = 35 columns, and each of the 35 fields
            ' has been assigned.
            _RT_TAXLIBEASTBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("RT_TAXLIBEASTBER_VALUEDB", t7.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_RT_TAXLIBEASTBER_VALUEDBColumn)

        End Sub

#Region "Properties"

        ''' <summary>
        ''' Returns the field without building anything. The field is Nothing until CreateColumns
        ''' has assigned it, so a read before then returns Nothing.
        ''' </summary>
        Public ReadOnly Property RT_TAXLITYPBER_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLITYPBER_VALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' The row view's RT_TAXLITYPBER_VALUEFIC property passes this column to the base [Get] and
        ''' [Set].
        ''' </summary>
        Public ReadOnly Property RT_TAXLITYPBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLITYPBER_VALUEFICColumn
            End Get
        End Property
        ''' <summary>
        ''' The row view's RT_TAXLITYPBER_VALUEQMODE property reads and writes through this column.
        ''' </summary>
        Public ReadOnly Property RT_TAXLITYPBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLITYPBER_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' The row view's RT_TAXLITYPBER_VALUEINFOCONDPARAM property reads and writes through this
        ''' column.
        ''' </summary>
        Public ReadOnly Property RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' The row view's RT_TAXLITYPBER_VALUEDB property, displayed as RT_TAXLITYPBER, reads the
        ''' code through this column.
        ''' </summary>
        Public ReadOnly Property RT_TAXLITYPBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLITYPBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The RT_TAXLISTABER accessors start here. Like all the others, they only return the
        ''' field; no property in this region builds or caches a column.
        ''' </summary>
        Public ReadOnly Property RT_TAXLISTABER_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLISTABER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property RT_TAXLISTABER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLISTABER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property RT_TAXLISTABER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLISTABER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property RT_TAXLISTABER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLISTABER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' The row view's RT_TAXLISTABER_VALUEDB property, displayed as RT_TAXLISTABER, reads
        ''' through this column.
        ''' </summary>
        Public ReadOnly Property RT_TAXLISTABER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLISTABER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The RT_TAXLIANLBER accessors start here. They return the fields CreateColumns built from
        ''' t3.
        ''' </summary>
        Public ReadOnly Property RT_TAXLIANLBER_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLIANLBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property RT_TAXLIANLBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLIANLBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property RT_TAXLIANLBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLIANLBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' The row view's RT_TAXLIANLBER_VALUEDB property, displayed as RT_TAXLIANLBER, reads the
        ''' code column through this accessor.
        ''' </summary>
        Public ReadOnly Property RT_TAXLIANLBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLIANLBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The RT_TAXLIFÄLLBER accessors start here. The property names keep the umlaut of their
        ''' fields.
        ''' </summary>
        Public ReadOnly Property RT_TAXLIFÄLLBER_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLIFÄLLBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property RT_TAXLIFÄLLBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLIFÄLLBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property RT_TAXLIFÄLLBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLIFÄLLBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property RT_TAXLIFÄLLBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLIFÄLLBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The RT_TAXLISTUBER accessors start here. They return the fields CreateColumns built from
        ''' t5.
        ''' </summary>
        Public ReadOnly Property RT_TAXLISTUBER_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLISTUBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property RT_TAXLISTUBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLISTUBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property RT_TAXLISTUBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLISTUBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property RT_TAXLISTUBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLISTUBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The RT_TAXLISUDBER accessors start here. They return the fields CreateColumns built from
        ''' t6.
        ''' </summary>
        Public ReadOnly Property RT_TAXLISUDBER_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLISUDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property RT_TAXLISUDBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLISUDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property RT_TAXLISUDBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLISUDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property RT_TAXLISUDBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLISUDBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The RT_TAXLIBEASTBER accessors start here. They return the fields CreateColumns built
        ''' from t7.
        ''' </summary>
        Public ReadOnly Property RT_TAXLIBEASTBER_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLIBEASTBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property RT_TAXLIBEASTBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLIBEASTBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property RT_TAXLIBEASTBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLIBEASTBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' This is the last accessor. The final property of the row view, RT_TAXLIBEASTBER_VALUEDB,
        ''' reads through it.
        ''' </summary>
        Public ReadOnly Property RT_TAXLIBEASTBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _RT_TAXLIBEASTBER_VALUEDBColumn
            End Get
        End Property
#End Region

#End Region

        ''' <summary>
        ''' Every constructor passes the same view name, "P5AKTE_BV_RT_TAXLITYPBER", whatever the
        ''' parent. Only the source of rows differs.
        ''' </summary>
        Public Sub New(ByVal mt As BV_RT_TAXLITYPBERTable)
            ' CreateView in BV_RT_TAXLITYPBERTable calls this overload with Me, so mt is the very
            ' table CreateView was called on.
            MyBase.New("P5AKTE_BV_RT_TAXLITYPBER", mt)
        End Sub

        ''' <summary>
        ''' This builds the view for the rows related to one P5AKTE row view through the given
        ''' relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As Data.ModelRelation)
            ' CreateView reaches this overload when the parent is a P5AKTE row view. parentRow and
            ' relation are passed to the base unchanged.
            MyBase.New("P5AKTE_BV_RT_TAXLITYPBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As Data.ModelRelation)
            ' This is the counterpart of the previous overload for a P5AKTE table row rather than
            ' its row view. With both overloads, CreateView can pass either kind after its TypeOf
            ' test without converting it.
            MyBase.New("P5AKTE_BV_RT_TAXLITYPBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' A parent of this view's own row type is accepted as well, matching the dispatch in
        ''' BV_RT_TAXLITYPBERTable.CreateView.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_RT_TAXLITYPBERRowView, ByVal relation As Data.ModelRelation)
            ' CreateView reaches this overload from its third type branch.
            MyBase.New("P5AKTE_BV_RT_TAXLITYPBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow, ByVal relation As Data.ModelRelation)
            ' This overload accepts a row of the extension table itself, the fourth type
            ' CreateView tests for.
            MyBase.New("P5AKTE_BV_RT_TAXLITYPBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Each inner row must be a BV_RT_TAXLITYPBERRow. Any other row type makes the cast throw.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
            ' The row view is given Me as its container. Its properties cast that container to
            ' BV_RT_TAXLITYPBERView to reach the column fields, so each row view must belong to a
            ' view of this type.
            Return New BV_RT_TAXLITYPBERRowView(Me, DirectCast(innerRow, BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                ' This returns the row view type, while the table's RowType further down returns
                ' BV_RT_TAXLITYPBERRow. The view and the table each report the row class they
                ' create.
                Return GetType(BV_RT_TAXLITYPBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' This is the extension table keyed by PKEY, with REFPKEY carrying the reference to its
        ''' parent. It owns the seven detail tables and the relations to them.
        ''' </summary>
        Public Class BV_RT_TAXLITYPBERTable
            Inherits Specialized.ModelTable

#Region "Columns"
            ''' <summary>
            ''' IDX is the only Integer column of this table, and AddColumns adds it first, ahead of
            ''' the key.
            ''' </summary>
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            ''' <summary>
            ''' PKEY is the only column of this table flagged IsPKey. It is also the source column
            ''' of all seven relations created in the full constructor.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY here points outward from this table. No relation created in this class joins
            ''' on it, and none of the detail accessors read it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
#End Region

            ''' <summary>
            ''' This constructor builds no child tables and no relations. It serves Clone, so a
            ''' clone has only the three own columns.
            ''' </summary>
            Protected Sub New()
                ' The name matches the one the full constructor passes, so a clone reports the
                ' same table name as the table it came from.
                MyBase.New("BV_RT_TAXLITYPBER")

                ' Each constructor creates its own column objects, so a clone shares no column
                ' instances with its source table.
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")

                ' AddColumns must come after the three assignments above. Before them the fields
                ' are Nothing, and AddColumns would add Nothing.
                AddColumns()
                ' InitClass runs after the columns are in place, as it does in the full
                ' constructor.
                InitClass()
            End Sub

            ''' <summary>
            ''' This constructor builds the full structure: its own columns first, then the child
            ''' tables, then the relations, and InitClass last.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                ' P5AKTETable is the parent. This is the only constructor that creates child
                ' tables, so only a table built through it can answer the detail row accessors and
                ' CreateColumns.
                MyBase.New("BV_RT_TAXLITYPBER", parentTable)

                ' These three columns mirror the parameterless constructor, so a full table and
                ' its clone have the same own columns.
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")

                ' The columns are added before CreateChildTables and the relations, so PKEY
                ' already exists when Columns.Column("PKEY") looks it up below.
                AddColumns()
                ' The child tables must exist before the relations below are created, because
                ' CreateRelation locates each child's REFPKEY column only by table name through
                ' MyBase.Column.
                CreateChildTables()
                ' Each relation joins this table's PKEY to a child's REFPKEY. The find-or-create
                ' properties on BV_RT_TAXLITYPBERRow rely on the same pairing when they fill in
                ' REFPKEY.
                CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLITYPBER", Columns.Column("PKEY"), MyBase.Column("RT_TAXLITYPBER", "REFPKEY"), True)
                ' Relation names follow the pattern BV_RT_TAXLITYPBER_ plus the detail name. Each
                ' call pairs the same PKEY column with a different child's REFPKEY.
                CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLISTABER", Columns.Column("PKEY"), MyBase.Column("RT_TAXLISTABER", "REFPKEY"), True)
                CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLIANLBER", Columns.Column("PKEY"), MyBase.Column("RT_TAXLIANLBER", "REFPKEY"), True)
                ' The umlaut appears both in the relation name and in the child table name passed
                ' to MyBase.Column.
                CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLIFÄLLBER", Columns.Column("PKEY"), MyBase.Column("RT_TAXLIFÄLLBER", "REFPKEY"), True)
                CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLISTUBER", Columns.Column("PKEY"), MyBase.Column("RT_TAXLISTUBER", "REFPKEY"), True)
                CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLISUDBER", Columns.Column("PKEY"), MyBase.Column("RT_TAXLISUDBER", "REFPKEY"), True)
                ' This is the seventh relation, so there is one relation for each child created in
                ' CreateChildTables.
                CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLIBEASTBER", Columns.Column("PKEY"), MyBase.Column("RT_TAXLIBEASTBER", "REFPKEY"), True)

                ' Here InitClass runs after all seven relations exist. The parameterless
                ' constructor calls it when there are no relations at all.
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone comes from the parameterless constructor. It therefore has no child
            ''' tables, no relations and no rows; only expressions and extended properties are
            ''' carried over.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                ' Clone goes through the Protected constructor, which only this class and classes
                ' derived from it can call.
                Dim t As Data.ModelTable = New BV_RT_TAXLITYPBERTable()
                ' The expressions are copied into the clone's own collection, which the
                ' parameterless constructor set up.
                Expressions.CopyTo(t.Expressions)
                ExtendedProperties.CopyTo(t.ExtendedProperties)
                ' The clone is returned as the base ModelTable type, so a caller that needs the
                ' typed column fields must cast it back.
                Return t
            End Function

            Protected Sub AddColumns()
                ' The order is IDX, then PKEY, then REFPKEY. The detail tables add PKEY and
                ' REFPKEY before IDX, so column positions differ between this table and its
                ' children.
                Columns.Add(IDXColumn)
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
            End Sub

            ''' <summary>
            ''' Each child is constructed with Me as its parent table. The locals are not read
            ''' again, so the constructor call alone is what makes the table reachable by name from
            ''' this one. The seven names used here must match the names used in CreateColumns, in
            ''' the relations, and in the row properties.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' The tables are built in the same order as t1 to t7 in CreateColumns and as the
                ' seven CreateRelation calls.
                Dim t1 As New RT_TAXLITYPBERTable(Me)
                Dim t2 As New RT_TAXLISTABERTable(Me)
                Dim t3 As New RT_TAXLIANLBERTable(Me)
                Dim t4 As New RT_TAXLIFÄLLBERTable(Me)
                Dim t5 As New RT_TAXLISTUBERTable(Me)
                Dim t6 As New RT_TAXLISUDBERTable(Me)
                ' The last child built is RT_TAXLIBEASTBER. The table constructor then creates the
                ' seventh relation against it.
                Dim t7 As New RT_TAXLIBEASTBERTable(Me)
            End Sub

            ''' <summary>
            ''' The checks run in a fixed order. A null parent gives a view over the whole table,
            ''' the four known row types get a view scoped by parentRelation, and any other row type
            ''' falls through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
                ' Nothing is tested first. TypeOf on Nothing is False for every type, so without
                ' this branch a Nothing parent would fall through to the base call.
                If parentRow Is Nothing Then
                    Return New BV_RT_TAXLITYPBERView(Me)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    ' P5AKTE row views are tested before P5AKTE table rows. Each DirectCast
                    ' follows a matching TypeOf test, so the cast target is already known to fit.
                    Return New BV_RT_TAXLITYPBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    ' A plain P5AKTE table row, rather than its row view, reaches the matching
                    ' constructor overload here.
                    Return New BV_RT_TAXLITYPBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is BV_RT_TAXLITYPBERRowView Then
                    ' A row view of this same view can also be the parent. parentRelation decides
                    ' which rows the new view holds.
                    Return New BV_RT_TAXLITYPBERView(DirectCast(parentRow, BV_RT_TAXLITYPBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow Then
                    ' A row of this extension table is the last type tested before the fallback.
                    Return New BV_RT_TAXLITYPBERView(DirectCast(parentRow, BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow), parentRelation)
                End If
                ' This runs only when parentRow is not Nothing and matches none of the four types
                ' above.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' The primary key column starts out as the row identifier, so a fresh row has a key
            ''' before any caller sets one.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                ' The same row instance comes back, so NewRow can return InitRow's result
                ' directly.
                Return result
            End Function

            Public Overrides Function NewRow() As Data.ModelRowBase
                ' NewRow only creates and initialises the row. Adding it to the table is a
                ' separate AddRow call, as the detail accessors below show.
                Return InitRow(New BV_RT_TAXLITYPBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Names the typed row class that NewRow creates.
                    Return GetType(BV_RT_TAXLITYPBERRow)
                End Get
            End Property

            ''' <summary>
            ''' This table reports itself as an extension table, while the seven tables it owns
            ''' report DetailTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ExtensionTable
                End Get
            End Property

#Region "RowClass"
            ''' <summary>
            ''' This is a row of the extension table. Besides its own three columns, it offers for
            ''' each detail a row accessor, a code property backed by VALUEDB, and a _DESC property
            ''' backed by VALUE.
            ''' </summary>
            Public Class BV_RT_TAXLITYPBERRow
                Inherits Data.ModelRow

                ''' <summary>
                ''' The table passed here becomes _container. Every property below casts _container
                ''' to BV_RT_TAXLITYPBERTable, so the row must belong to a table of that type.
                ''' </summary>
                Public Sub New(ByVal table As BV_RT_TAXLITYPBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' IDX, PKEY and REFPKEY map one-to-one to this row's own columns. PKEY is also the
                ''' value every detail row's REFPKEY must hold.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        ' Reads through the table's IDXColumn field, the column AddColumns adds
                        ' first.
                        Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        ' Writes the same IDXColumn that the getter reads.
                        [Set](DirectCast(_container, BV_RT_TAXLITYPBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property PKEY() As String
                    Get
                        ' Each detail accessor below reads this property, both as the index key
                        ' for its lookup and as the REFPKEY of any detail row it creates.
                        Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' The accessors always look detail rows up by the current PKEY. For
                        ' example, if PKEY changes from "K1" to "K2", a later read of
                        ' RT_TAXLITYPBER_Row searches for REFPKEY "K2".
                        [Set](DirectCast(_container, BV_RT_TAXLITYPBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        ' None of the detail accessors or code properties in this class read
                        ' REFPKEY on the extension row.
                        Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BV_RT_TAXLITYPBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Reading this property is not side-effect free. When no detail row refers to this
                ''' extension row, one is created and added to the RT_TAXLITYPBER table, so merely
                ''' displaying a value can add rows that will later be persisted with the rest of
                ''' the table.
                ''' </summary>
                Public ReadOnly Property RT_TAXLITYPBER_Row As RT_TAXLITYPBERTable.RT_TAXLITYPBERRow
                    Get
                        ' The child table is found by name. The name must match the one passed to
                        ' the RT_TAXLITYPBERTable constructor, or the cast fails.
                        Dim t As RT_TAXLITYPBERTable = DirectCast(GetSafeChildTableProperties("RT_TAXLITYPBER"), RT_TAXLITYPBERTable)
                        ' This is a lookup through the index on REFPKEY, keyed by this row's PKEY.
                        ' The index is consulted again on every access and nothing is cached on
                        ' the row, so each read of RT_TAXLITYP or RT_TAXLITYP_DESC repeats it.
                        Dim rows As Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(New Data.ModelColumn() {t.REFPKEYColumn}).Rows(PKEY)
                        ' r is assigned on both branches below before the Return.
                        Dim r As RT_TAXLITYPBERTable.RT_TAXLITYPBERRow
                        ' If several detail rows carry the same REFPKEY, only the first one the
                        ' index returns is used. The others are neither read nor removed.
                        If rows.Count <> 0 Then
                            ' rows(0) is cast to the concrete detail row type. That type is the
                            ' one the detail table's NewRow creates.
                            r = DirectCast(rows(0), RT_TAXLITYPBERTable.RT_TAXLITYPBERRow)
                        Else
                            ' NewRow runs InitRow, which fills the key column from the row
                            ' identifier. The GUID assigned next is set afterwards, so it is the
                            ' key the row is added with.
                            r = DirectCast(t.NewRow(), RT_TAXLITYPBERTable.RT_TAXLITYPBERRow)
                            ' The "N" format gives 32 hex digits with no hyphens or braces. Each
                            ' lazily created detail row gets a fresh key, independent of the
                            ' parent's PKEY.
                            r.PKEY = System.Guid.NewGuid.ToString("N")
                            ' REFPKEY must equal this row's PKEY. That is what lets the index
                            ' lookup above find the row on the next access, and what the
                            ' PKEY-to-REFPKEY relation in the table constructor joins on.
                            r.REFPKEY = PKEY
                            ' The row is added before it is returned. A caller that then sets
                            ' VALUEDB is therefore writing to a row already in the table.
                            t.AddRow(r)
                        End If
                        ' Both branches end here with a row whose REFPKEY equals this row's PKEY
                        ' at the time of the call: either the index matched on it, or it was just
                        ' copied in.
                        Return r
                    End Get
                End Property

                ''' <summary>
                ''' The code lives in VALUEDB, while VALUE holds what RT_TAXLITYP_DESC reports. The
                ''' getter goes through RT_TAXLITYPBER_Row, so even reading this property creates
                ''' the detail row when it is missing.
                ''' </summary>
                Public Property RT_TAXLITYP() As String
                    Get
                        ' Example: if the detail row holds VALUEDB "A", this returns "A". If no
                        ' detail row exists yet, one is created and the getter returns whatever
                        ' [Get] yields for its VALUEDB, which nothing in this class has set.
                        Return RT_TAXLITYPBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The With block evaluates RT_TAXLITYPBER_Row once. The comparison and
                        ' both assignments therefore act on the same detail row, and at most one
                        ' row is created per set.
                        With RT_TAXLITYPBER_Row
                            ' An unchanged value leaves both columns untouched. VALUE then keeps
                            ' whatever description was stored there, rather than being reset to
                            ' the code.
                            If Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                                ' VALUEDB is written first and VALUE second. After a real change
                                ' the description equals the code until something else overwrites
                                ' VALUE. For example, setting "X" on a row holding code "A" with a
                                ' description leaves both columns as "X".
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' This returns the VALUE column, which the setter above overwrites with the raw
                ''' code on every change. Reading it can also create the detail row.
                ''' </summary>
                Public ReadOnly Property RT_TAXLITYP_DESC() As String
                    Get
                        Return RT_TAXLITYPBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' This has the same find-or-create rule as RT_TAXLITYPBER_Row. Reading adds a
                ''' RT_TAXLISTABER row with a new GUID key and REFPKEY equal to this row's PKEY when
                ''' none exists, and only the first match is used.
                ''' </summary>
                Public ReadOnly Property RT_TAXLISTABER_Row As RT_TAXLISTABERTable.RT_TAXLISTABERRow
                    Get
                        ' Looks up the child table by the name RT_TAXLISTABER, the same string
                        ' RT_TAXLISTABERTable registers and CreateColumns uses.
                        Dim t As RT_TAXLISTABERTable = DirectCast(GetSafeChildTableProperties("RT_TAXLISTABER"), RT_TAXLISTABERTable)
                        ' Example: with PKEY "K1" and one RT_TAXLISTABER row whose REFPKEY is
                        ' "K1", the collection holds that row and the If branch returns it.
                        Dim rows As Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(New Data.ModelColumn() {t.REFPKEYColumn}).Rows(PKEY)
                        Dim r As RT_TAXLISTABERTable.RT_TAXLISTABERRow
                        If rows.Count <> 0 Then
                            ' The first match from the index is cast to the typed detail row.
                            r = DirectCast(rows(0), RT_TAXLISTABERTable.RT_TAXLISTABERRow)
                        Else
                            ' This branch runs when no RT_TAXLISTABER row refers to this PKEY.
                            ' InitRow gives the new row a key first, and the next line overwrites
                            ' it.
                            r = DirectCast(t.NewRow(), RT_TAXLISTABERTable.RT_TAXLISTABERRow)
                            r.PKEY = System.Guid.NewGuid.ToString("N")
                            ' Copying PKEY into REFPKEY is what makes the next call with the same
                            ' PKEY take the If branch instead of creating a second row.
                            r.REFPKEY = PKEY
                            ' AddRow runs before the Return, so the row is in the RT_TAXLISTABER
                            ' table even when the caller only reads from it.
                            t.AddRow(r)
                        End If
                        Return r
                    End Get
                End Property

                ''' <summary>
                ''' VALUEDB holds the code. A change is written to both VALUEDB and VALUE; an equal
                ''' value writes nothing.
                ''' </summary>
                Public Property RT_TAXLISTA() As String
                    Get
                        ' Returns VALUEDB of the found or newly created RT_TAXLISTABER row.
                        Return RT_TAXLISTABER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With RT_TAXLISTABER_Row
                            ' Example: the row holds VALUEDB "A" and VALUE "Alpha". Setting "A"
                            ' writes nothing when Compare.String reports a match, so "Alpha"
                            ' stays. Setting "B" writes "B" to both columns.
                            If Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' This returns VALUE from the RT_TAXLISTABER detail row, creating that row if it
                ''' is missing.
                ''' </summary>
                Public ReadOnly Property RT_TAXLISTA_DESC() As String
                    Get
                        ' Goes through RT_TAXLISTABER_Row, so reading this description can still
                        ' add a detail row.
                        Return RT_TAXLISTABER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' This has the same find-or-create rule as RT_TAXLITYPBER_Row, applied to
                ''' RT_TAXLIANLBER. Reads can add a row, and duplicates beyond the first are
                ''' ignored.
                ''' </summary>
                Public ReadOnly Property RT_TAXLIANLBER_Row As RT_TAXLIANLBERTable.RT_TAXLIANLBERRow
                    Get
                        ' Looks up the child table by the name RT_TAXLIANLBER, the name
                        ' RT_TAXLIANLBERTable passes to its base constructor.
                        Dim t As RT_TAXLIANLBERTable = DirectCast(GetSafeChildTableProperties("RT_TAXLIANLBER"), RT_TAXLIANLBERTable)
                        ' Example with two matches: if rows P1 and P2 both carry REFPKEY "K1",
                        ' this accessor returns whichever the index lists first. The setter below
                        ' then writes only to that row.
                        Dim rows As Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(New Data.ModelColumn() {t.REFPKEYColumn}).Rows(PKEY)
                        Dim r As RT_TAXLIANLBERTable.RT_TAXLIANLBERRow
                        If rows.Count <> 0 Then
                            r = DirectCast(rows(0), RT_TAXLIANLBERTable.RT_TAXLIANLBERRow)
                        Else
                            ' A new RT_TAXLIANLBER row is created only when the index returned
                            ' zero rows for this PKEY.
                            r = DirectCast(t.NewRow(), RT_TAXLIANLBERTable.RT_TAXLIANLBERRow)
                            r.PKEY = System.Guid.NewGuid.ToString("N")
                            ' REFPKEY is set before AddRow, so the row enters the table already
                            ' carrying the value the REFPKEY index is searched by.
                            r.REFPKEY = PKEY
                            ' After this call the row belongs to the RT_TAXLIANLBER table. Nothing
                            ' in this accessor removes it again.
                            t.AddRow(r)
                        End If
                        Return r
                    End Get
                End Property

                ''' <summary>
                ''' A differing value overwrites both VALUEDB and VALUE on the RT_TAXLIANLBER row.
                ''' An equal value leaves them as they are.
                ''' </summary>
                Public Property RT_TAXLIANL() As String
                    Get
                        ' The getter returns VALUEDB, the code. RT_TAXLIANL_DESC returns VALUE
                        ' from the same row.
                        Return RT_TAXLIANLBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With RT_TAXLIANLBER_Row
                            ' Example: setting "X" and then "Y" writes "X" to both columns, then
                            ' "Y" to both. A third call with "Y" writes nothing when
                            ' Compare.String reports a match.
                            If Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' This returns VALUE from the RT_TAXLIANLBER detail row, creating that row if it
                ''' is missing.
                ''' </summary>
                Public ReadOnly Property RT_TAXLIANL_DESC() As String
                    Get
                        ' Reads VALUE through the same find-or-create accessor as the code
                        ' property.
                        Return RT_TAXLIANLBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' This has the same find-or-create rule as RT_TAXLITYPBER_Row, applied to
                ''' RT_TAXLIFÄLLBER. The table name with its umlaut must match the child table's
                ''' constructor exactly.
                ''' </summary>
                Public ReadOnly Property RT_TAXLIFÄLLBER_Row As RT_TAXLIFÄLLBERTable.RT_TAXLIFÄLLBERRow
                    Get
                        ' The lookup string must carry the Ä exactly as RT_TAXLIFÄLLBERTable
                        ' registers it.
                        Dim t As RT_TAXLIFÄLLBERTable = DirectCast(GetSafeChildTableProperties("RT_TAXLIFÄLLBER"), RT_TAXLIFÄLLBERTable)
                        ' The index is requested over the single column t.REFPKEYColumn. The other
                        ' six accessors do the same on their own tables.
                        Dim rows As Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(New Data.ModelColumn() {t.REFPKEYColumn}).Rows(PKEY)
                        Dim r As RT_TAXLIFÄLLBERTable.RT_TAXLIFÄLLBERRow
                        If rows.Count <> 0 Then
                            r = DirectCast(rows(0), RT_TAXLIFÄLLBERTable.RT_TAXLIFÄLLBERRow)
                        Else
                            ' This branch runs when no RT_TAXLIFÄLLBER row refers to this PKEY, so
                            ' a detail row is created on demand.
                            r = DirectCast(t.NewRow(), RT_TAXLIFÄLLBERTable.RT_TAXLIFÄLLBERRow)
                            r.PKEY = System.Guid.NewGuid.ToString("N")
                            ' This line links the new row to this extension row. Without it the
                            ' next lookup by PKEY would find nothing and create yet another row.
                            r.REFPKEY = PKEY
                            ' The row is added before anything is written to VALUEDB or VALUE, so
                            ' a setter that follows updates a row already in the table.
                            t.AddRow(r)
                        End If
                        Return r
                    End Get
                End Property

                ''' <summary>
                ''' A differing value overwrites both VALUEDB and VALUE on the RT_TAXLIFÄLLBER row.
                ''' An equal value leaves them as they are.
                ''' </summary>
                Public Property RT_TAXLIFÄLL() As String
                    Get
                        ' Returns the RT_TAXLIFÄLLBER code held in VALUEDB.
                        Return RT_TAXLIFÄLLBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With RT_TAXLIFÄLLBER_Row
                            ' Example: with VALUEDB "A", setting "C" writes "C" to VALUEDB and
                            ' then to VALUE, so RT_TAXLIFÄLL_DESC also returns "C".
                            If Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' This returns VALUE from the RT_TAXLIFÄLLBER detail row, creating that row if it
                ''' is missing.
                ''' </summary>
                Public ReadOnly Property RT_TAXLIFÄLL_DESC() As String
                    Get
                        ' Reads VALUE through RT_TAXLIFÄLLBER_Row, so this read can add a detail
                        ' row.
                        Return RT_TAXLIFÄLLBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' This has the same find-or-create rule as RT_TAXLITYPBER_Row, applied to
                ''' RT_TAXLISTUBER. Reads can add a row, and only the first match by REFPKEY is
                ''' used.
                ''' </summary>
                Public ReadOnly Property RT_TAXLISTUBER_Row As RT_TAXLISTUBERTable.RT_TAXLISTUBERRow
                    Get
                        ' Looks up the child table by the name RT_TAXLISTUBER, the name
                        ' RT_TAXLISTUBERTable registers.
                        Dim t As RT_TAXLISTUBERTable = DirectCast(GetSafeChildTableProperties("RT_TAXLISTUBER"), RT_TAXLISTUBERTable)
                        ' The lookup key is this row's PKEY. Rows of RT_TAXLISTUBER whose REFPKEY
                        ' holds any other value are not returned.
                        Dim rows As Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(New Data.ModelColumn() {t.REFPKEYColumn}).Rows(PKEY)
                        Dim r As RT_TAXLISTUBERTable.RT_TAXLISTUBERRow
                        If rows.Count <> 0 Then
                            r = DirectCast(rows(0), RT_TAXLISTUBERTable.RT_TAXLISTUBERRow)
                        Else
                            ' This branch runs when the index holds no RT_TAXLISTUBER row for this
                            ' PKEY.
                            r = DirectCast(t.NewRow(), RT_TAXLISTUBERTable.RT_TAXLISTUBERRow)
                            r.PKEY = System.Guid.NewGuid.ToString("N")
                            ' The new row's REFPKEY is the extension row's PKEY, the pairing that
                            ' the RT_TAXLISTUBER relation joins on.
                            r.REFPKEY = PKEY
                            ' The row is added to RT_TAXLISTUBER before it is returned.
                            t.AddRow(r)
                        End If
                        Return r
                    End Get
                End Property

                ''' <summary>
                ''' A differing value overwrites both VALUEDB and VALUE on the RT_TAXLISTUBER row.
                ''' An equal value leaves them as they are.
                ''' </summary>
                Public Property RT_TAXLISTU() As String
                    Get
                        ' Returns the RT_TAXLISTUBER code from VALUEDB.
                        Return RT_TAXLISTUBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With RT_TAXLISTUBER_Row
                            ' VALUEDB is written before VALUE, so after a change both columns hold
                            ' the new code, for example "B" and "B".
                            If Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' This returns VALUE from the RT_TAXLISTUBER detail row, creating that row if it
                ''' is missing.
                ''' </summary>
                Public ReadOnly Property RT_TAXLISTU_DESC() As String
                    Get
                        ' Reads VALUE through RT_TAXLISTUBER_Row, which may add a row.
                        Return RT_TAXLISTUBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' This has the same find-or-create rule as RT_TAXLITYPBER_Row, applied to
                ''' RT_TAXLISUDBER. Reads can add a row, and only the first match by REFPKEY is
                ''' used.
                ''' </summary>
                Public ReadOnly Property RT_TAXLISUDBER_Row As RT_TAXLISUDBERTable.RT_TAXLISUDBERRow
                    Get
                        ' Looks up the child table by the name RT_TAXLISUDBER, the name
                        ' RT_TAXLISUDBERTable registers.
                        Dim t As RT_TAXLISUDBERTable = DirectCast(GetSafeChildTableProperties("RT_TAXLISUDBER"), RT_TAXLISUDBERTable)
                        ' Example: with PKEY "K2" and no RT_TAXLISUDBER row carrying REFPKEY "K2",
                        ' the collection is empty and the Else branch runs.
                        Dim rows As Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(New Data.ModelColumn() {t.REFPKEYColumn}).Rows(PKEY)
                        Dim r As RT_TAXLISUDBERTable.RT_TAXLISUDBERRow
                        If rows.Count <> 0 Then
                            r = DirectCast(rows(0), RT_TAXLISUDBERTable.RT_TAXLISUDBERRow)
                        Else
                            ' InitRow runs inside NewRow and gives the row a key from
                            ' RowIdentifier, which the GUID on the next line replaces.
                            r = DirectCast(t.NewRow(), RT_TAXLISUDBERTable.RT_TAXLISUDBERRow)
                            r.PKEY = System.Guid.NewGuid.ToString("N")
                            ' REFPKEY takes this row's PKEY, for example "K2", so the next read
                            ' finds the row through the index.
                            r.REFPKEY = PKEY
                            ' AddRow comes last, so the row enters RT_TAXLISUDBER with PKEY and
                            ' REFPKEY already set.
                            t.AddRow(r)
                        End If
                        Return r
                    End Get
                End Property

                ''' <summary>
                ''' A differing value overwrites both VALUEDB and VALUE on the RT_TAXLISUDBER row.
                ''' An equal value leaves them as they are.
                ''' </summary>
                Public Property RT_TAXLISUD() As String
                    Get
                        ' Returns the RT_TAXLISUDBER code held in VALUEDB.
                        Return RT_TAXLISUDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With RT_TAXLISUDBER_Row
                            ' An equal value leaves the detail row untouched. A differing one
                            ' overwrites VALUEDB and then VALUE.
                            If Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' This returns VALUE from the RT_TAXLISUDBER detail row, creating that row if it
                ''' is missing.
                ''' </summary>
                Public ReadOnly Property RT_TAXLISUD_DESC() As String
                    Get
                        ' Reads VALUE through RT_TAXLISUDBER_Row, which may add a row.
                        Return RT_TAXLISUDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' This has the same find-or-create rule as RT_TAXLITYPBER_Row, applied to
                ''' RT_TAXLIBEASTBER. Reads can add a row, and only the first match by REFPKEY is
                ''' used.
                ''' </summary>
                Public ReadOnly Property RT_TAXLIBEASTBER_Row As RT_TAXLIBEASTBERTable.RT_TAXLIBEASTBERRow
                    Get
                        ' Looks up the child table by the name RT_TAXLIBEASTBER, the name
                        ' RT_TAXLIBEASTBERTable registers.
                        Dim t As RT_TAXLIBEASTBERTable = DirectCast(GetSafeChildTableProperties("RT_TAXLIBEASTBER"), RT_TAXLIBEASTBERTable)
                        ' The index over REFPKEY is asked for the rows keyed by this row's PKEY,
                        ' the last of the seven such lookups in this class.
                        Dim rows As Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(New Data.ModelColumn() {t.REFPKEYColumn}).Rows(PKEY)
                        Dim r As RT_TAXLIBEASTBERTable.RT_TAXLIBEASTBERRow
                        If rows.Count <> 0 Then
                            r = DirectCast(rows(0), RT_TAXLIBEASTBERTable.RT_TAXLIBEASTBERRow)
                        Else
                            ' This branch runs when no RT_TAXLIBEASTBER row refers to this PKEY.
                            r = DirectCast(t.NewRow(), RT_TAXLIBEASTBERTable.RT_TAXLIBEASTBERRow)
                            r.PKEY = System.Guid.NewGuid.ToString("N")
                            ' The new row is linked to this extension row through REFPKEY, as in
                            ' the six other accessors.
                            r.REFPKEY = PKEY
                            ' The row is added before the Return, so it is in the RT_TAXLIBEASTBER
                            ' table whether or not the caller then writes to it.
                            t.AddRow(r)
                        End If
                        Return r
                    End Get
                End Property

                ''' <summary>
                ''' A differing value overwrites both VALUEDB and VALUE on the RT_TAXLIBEASTBER row.
                ''' An equal value leaves them as they are.
                ''' </summary>
                Public Property RT_TAXLIBEAST() As String
                    Get
                        ' Returns the RT_TAXLIBEASTBER code held in VALUEDB.
                        Return RT_TAXLIBEASTBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With RT_TAXLIBEASTBER_Row
                            ' Example: with VALUEDB "A" and VALUE "Alpha", setting "D" leaves "D"
                            ' in both columns, and RT_TAXLIBEAST_DESC then returns "D".
                            If Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' This returns VALUE from the RT_TAXLIBEASTBER detail row, creating that row if it
                ''' is missing.
                ''' </summary>
                Public ReadOnly Property RT_TAXLIBEAST_DESC() As String
                    Get
                        ' Reads VALUE through RT_TAXLIBEASTBER_Row, which may add a row.
                        Return RT_TAXLIBEASTBER_Row.VALUE
                    End Get
                End Property

            End Class
#End Region

        End Class

        ''' <summary>
        ''' This is a detail table owned by BV_RT_TAXLITYPBERTable. Each row refers to its extension
        ''' row through REFPKEY and holds one value in VALUEDB, with VALUE used as its description.
        ''' The other six detail tables below repeat this layout under their own names.
        ''' </summary>
        Public Class RT_TAXLITYPBERTable
            Inherits Specialized.ModelTable

#Region "Columns"
            ''' <summary>
            ''' PKEY is declared first and is the only column flagged IsPKey in both constructors.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY holds the PKEY of the owning extension row. The extension row accessor
            ''' searches an index over this column, and the relation built in
            ''' BV_RT_TAXLITYPBERTable's constructor joins on it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' No code in this class sets IDX on a detail row. The on-demand accessors fill only
            ''' PKEY, REFPKEY, VALUEDB and VALUE.
            ''' </summary>
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            ''' <summary>
            ''' VALUE is the description column. RT_TAXLITYP_DESC reads it, and RT_TAXLITYP's setter
            ''' copies a changed code into it.
            ''' </summary>
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are reached only through the detail row
            ''' and the view columns, because the extension row has no properties for them.
            ''' </summary>
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' VALUEDB holds the code that the extension row's RT_TAXLITYP returns.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
#End Region


            ''' <summary>
            ''' This constructor is used only by Clone. It sets up no parent table.
            ''' </summary>
            Protected Sub New()
                ' Only the name is passed to the base, with no parent table. CreateChildTables
                ' never uses this constructor.
                MyBase.New("RT_TAXLITYPBER")

                ' Both constructors build the same eight columns in the same order, so a clone's
                ' columns line up with the original's by name and position.
                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
                ' AddColumns is called only after all eight fields are assigned. Called earlier,
                ' it would add Nothing entries.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The name "RT_TAXLITYPBER" given here is the key under which CreateColumns and the
            ''' row accessor look this table up.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_RT_TAXLITYPBERTable)
                MyBase.New("RT_TAXLITYPBER", parentTable)

                ' Column objects are created per instance. Each detail table therefore owns its
                ' own columns, even though all seven use the same column names.
                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                ' As in the Protected constructor, InitClass runs last, after the columns are
                ' added.
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone has the columns but no parent and no rows. Only expressions and extended
            ''' properties are copied.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Dim t As Data.ModelTable = New RT_TAXLITYPBERTable()
                Expressions.CopyTo(t.Expressions)
                ExtendedProperties.CopyTo(t.ExtendedProperties)
                ' The clone is returned as the base ModelTable type. A caller that needs the typed
                ' column fields must cast it to RT_TAXLITYPBERTable.
                Return t
            End Function

            ''' <summary>
            ''' The order of columns added here sets the column positions. PKEY, REFPKEY and IDX
            ''' come first, then the value columns.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                ' VALUEDB is the eighth column added here. Its view column is the fifth of its
                ' group, because the view leaves out PKEY, REFPKEY and IDX.
                Columns.Add(VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' The key starts as the row identifier. The extension row's accessor replaces it with
            ''' a GUID when it creates the row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                ' A row created through NewRow by other code keeps this identifier as its key
                ' unless that code sets PKEY itself.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As Data.ModelRowBase
                ' NewRow passes Me, so the row's _container is this table, which every property of
                ' RT_TAXLITYPBERRow casts back to RT_TAXLITYPBERTable.
                Return InitRow(New RT_TAXLITYPBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' This names the typed row that NewRow returns and that RT_TAXLITYPBER_Row
                    ' casts rows(0) to.
                    Return GetType(RT_TAXLITYPBERRow)
                End Get
            End Property

            ''' <summary>
            ''' This reports DetailTable, unlike the ExtensionTable kind of the owning
            ''' BV_RT_TAXLITYPBERTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.DetailTable
                End Get
            End Property

#Region "RowClass"
            ''' <summary>
            ''' Every property here reads or writes exactly one column of this table. VALUE and
            ''' VALUEDB are the two that the extension row's properties touch.
            ''' </summary>
            Public Class RT_TAXLITYPBERRow
                Inherits Data.ModelRow

                ''' <summary>
                ''' The row is bound to its table here. In this class, only NewRow creates rows of
                ''' this type.
                ''' </summary>
                Public Sub New(ByVal table As RT_TAXLITYPBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        ' InitRow first sets PKEY from RowIdentifier. RT_TAXLITYPBER_Row replaces
                        ' it with a new GUID when it creates the row.
                        Return [Get](DirectCast(_container, RT_TAXLITYPBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Writing PKEY changes only this detail row's own key. Lookups from the
                        ' extension row go through REFPKEY, not PKEY.
                        [Set](DirectCast(_container, RT_TAXLITYPBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        ' The extension row accessor writes its own PKEY here, for example "K1",
                        ' and later finds the row by that value.
                        Return [Get](DirectCast(_container, RT_TAXLITYPBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Changing REFPKEY moves the row out of the index bucket of its former
                        ' extension row, so that row's accessor no longer finds it.
                        [Set](DirectCast(_container, RT_TAXLITYPBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        ' IDX is never written by the extension row's properties.
                        Return [Get](DirectCast(_container, RT_TAXLITYPBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, RT_TAXLITYPBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        ' RT_TAXLITYP_DESC reads VALUE, and RT_TAXLITYP's setter writes it right
                        ' after VALUEDB.
                        Return [Get](DirectCast(_container, RT_TAXLITYPBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Writing VALUE alone leaves VALUEDB as it was, so the description and the
                        ' code can differ afterwards.
                        [Set](DirectCast(_container, RT_TAXLITYPBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        ' VALUEFIC is read and written only here or through the view column
                        ' RT_TAXLITYPBER_VALUEFIC.
                        Return [Get](DirectCast(_container, RT_TAXLITYPBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLITYPBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        ' VALUEQMODE is read and written only here or through the view column
                        ' RT_TAXLITYPBER_VALUEQMODE.
                        Return [Get](DirectCast(_container, RT_TAXLITYPBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLITYPBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        ' VALUEINFOCONDPARAM is read and written only here or through the view
                        ' column of the same name.
                        Return [Get](DirectCast(_container, RT_TAXLITYPBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLITYPBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        ' VALUEDB is what RT_TAXLITYP returns and what its setter compares against
                        ' with Compare.String.
                        Return [Get](DirectCast(_container, RT_TAXLITYPBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Writing VALUEDB here bypasses RT_TAXLITYP's setter, so VALUE is not
                        ' updated along with it.
                        [Set](DirectCast(_container, RT_TAXLITYPBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
#End Region

        End Class

        ''' <summary>
        ''' This detail table has the same layout and rules as RT_TAXLITYPBERTable, registered under
        ''' the name "RT_TAXLISTABER".
        ''' </summary>
        Public Class RT_TAXLISTABERTable
            Inherits Specialized.ModelTable

#Region "Columns"
            ''' <summary>
            ''' The table has the same eight columns as RT_TAXLITYPBERTable, declared in the same
            ''' order.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
#End Region


            ''' <summary>
            ''' Only Clone below uses this constructor. It passes the name RT_TAXLISTABER but no
            ''' parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RT_TAXLISTABER")

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The name passed here must match the one used in CreateColumns and in the
            ''' RT_TAXLISTABER_Row accessor.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_RT_TAXLITYPBERTable)
                MyBase.New("RT_TAXLISTABER", parentTable)

                ' These columns are new objects, separate from those of RT_TAXLITYPBERTable
                ' despite their equal names.
                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
                ' AddColumns runs after the eight assignments, as in every detail table here.
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As Data.ModelTable
                ' Clone follows the RT_TAXLITYPBERTable pattern: a new instance through the
                ' Protected constructor, then expressions and extended properties copied across.
                Dim t As Data.ModelTable = New RT_TAXLISTABERTable()
                Expressions.CopyTo(t.Expressions)
                ExtendedProperties.CopyTo(t.ExtendedProperties)
                Return t
            End Function

            Protected Sub AddColumns()
                ' PKEY, REFPKEY and IDX come first, so VALUEDB is again the eighth column.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)

            End Sub

            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                ' The key starts as RowIdentifier. RT_TAXLISTABER_Row replaces it with a GUID
                ' before it adds the row.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As Data.ModelRowBase
                ' Creates an RT_TAXLISTABERRow bound to this table, the type that
                ' RT_TAXLISTABER_Row casts the result to.
                Return InitRow(New RT_TAXLISTABERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' This names the row type NewRow creates.
                    Return GetType(RT_TAXLISTABERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Reports DetailTable, like its six sibling tables.
                    Return enumTableKind.DetailTable
                End Get
            End Property

#Region "RowClass"
            ''' <summary>
            ''' The row class for RT_TAXLISTABER. Each property casts _container to
            ''' RT_TAXLISTABERTable and reads or writes exactly one column.
            ''' </summary>
            Public Class RT_TAXLISTABERRow
                Inherits Data.ModelRow

                Public Sub New(ByVal table As RT_TAXLISTABERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        ' RT_TAXLISTABER_Row sets PKEY to a new GUID when it creates the row.
                        Return [Get](DirectCast(_container, RT_TAXLISTABERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLISTABERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        ' REFPKEY holds the extension row's PKEY, the value RT_TAXLISTABER_Row
                        ' searches the index for.
                        Return [Get](DirectCast(_container, RT_TAXLISTABERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLISTABERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, RT_TAXLISTABERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, RT_TAXLISTABERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        ' RT_TAXLISTA_DESC returns VALUE, and RT_TAXLISTA's setter overwrites it
                        ' on a change.
                        Return [Get](DirectCast(_container, RT_TAXLISTABERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLISTABERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, RT_TAXLISTABERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLISTABERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, RT_TAXLISTABERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLISTABERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, RT_TAXLISTABERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLISTABERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        ' RT_TAXLISTA returns VALUEDB, and its setter compares against it.
                        Return [Get](DirectCast(_container, RT_TAXLISTABERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        ' A write here leaves VALUE unchanged, unlike a write through RT_TAXLISTA.
                        [Set](DirectCast(_container, RT_TAXLISTABERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
#End Region

        End Class

        ''' <summary>
        ''' This detail table has the same layout and rules as RT_TAXLITYPBERTable, registered under
        ''' the name "RT_TAXLIANLBER".
        ''' </summary>
        Public Class RT_TAXLIANLBERTable
            Inherits Specialized.ModelTable

#Region "Columns"
            ''' <summary>
            ''' The table has the same eight columns as the other detail tables, in the same order.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
#End Region


            ''' <summary>
            ''' Only Clone uses this constructor. It passes the name RT_TAXLIANLBER without a
            ''' parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RT_TAXLIANLBER")

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As BV_RT_TAXLITYPBERTable)
                ' This name is the one RT_TAXLIANLBER_Row, CreateColumns and the RT_TAXLIANLBER
                ' relation all use.
                MyBase.New("RT_TAXLIANLBER", parentTable)

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
                ' AddColumns runs after all eight columns exist.
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As Data.ModelTable
                ' Clone builds a new RT_TAXLIANLBERTable through the Protected constructor and
                ' copies only expressions and extended properties.
                Dim t As Data.ModelTable = New RT_TAXLIANLBERTable()
                Expressions.CopyTo(t.Expressions)
                ExtendedProperties.CopyTo(t.ExtendedProperties)
                Return t
            End Function

            Protected Sub AddColumns()
                ' The add order fixes the column positions: PKEY first, VALUEDB eighth.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)

            End Sub

            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                ' The key starts as RowIdentifier, and RT_TAXLIANLBER_Row overwrites it with a
                ' GUID.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As Data.ModelRowBase
                ' The row gets this table as its container, which every property of
                ' RT_TAXLIANLBERRow casts back.
                Return InitRow(New RT_TAXLIANLBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(RT_TAXLIANLBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Reports DetailTable, unlike the owning extension table.
                    Return enumTableKind.DetailTable
                End Get
            End Property

#Region "RowClass"
            ''' <summary>
            ''' The row class for RT_TAXLIANLBER. Each property maps to exactly one column of that
            ''' table.
            ''' </summary>
            Public Class RT_TAXLIANLBERRow
                Inherits Data.ModelRow

                Public Sub New(ByVal table As RT_TAXLIANLBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        ' RT_TAXLIANLBER_Row sets PKEY from a new GUID.
                        Return [Get](DirectCast(_container, RT_TAXLIANLBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLIANLBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        ' REFPKEY holds the PKEY of the extension row that RT_TAXLIANLBER_Row was
                        ' called on.
                        Return [Get](DirectCast(_container, RT_TAXLIANLBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLIANLBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, RT_TAXLIANLBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, RT_TAXLIANLBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        ' RT_TAXLIANL_DESC returns VALUE.
                        Return [Get](DirectCast(_container, RT_TAXLIANLBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLIANLBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, RT_TAXLIANLBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLIANLBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, RT_TAXLIANLBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLIANLBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, RT_TAXLIANLBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLIANLBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        ' RT_TAXLIANL returns VALUEDB.
                        Return [Get](DirectCast(_container, RT_TAXLIANLBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLIANLBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
#End Region

        End Class

        ''' <summary>
        ''' This detail table has the same layout and rules as RT_TAXLITYPBERTable, registered under
        ''' "RT_TAXLIFÄLLBER". Every lookup must spell the name with the umlaut.
        ''' </summary>
        Public Class RT_TAXLIFÄLLBERTable
            Inherits Specialized.ModelTable

#Region "Columns"
            ''' <summary>
            ''' The table has the same eight columns as the other detail tables.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
#End Region


            Protected Sub New()
                ' The table name carries the umlaut and must match the key used in CreateColumns
                ' and in RT_TAXLIFÄLLBER_Row.
                MyBase.New("RT_TAXLIFÄLLBER")

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As BV_RT_TAXLITYPBERTable)
                ' Creating this table with the extension table as parent is what lets
                ' MyBase.Column("RT_TAXLIFÄLLBER", "REFPKEY") in the extension constructor find
                ' it.
                MyBase.New("RT_TAXLIFÄLLBER", parentTable)

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As Data.ModelTable
                ' The clone is a new RT_TAXLIFÄLLBERTable from the Protected constructor, with
                ' expressions and extended properties copied across.
                Dim t As Data.ModelTable = New RT_TAXLIFÄLLBERTable()
                Expressions.CopyTo(t.Expressions)
                ExtendedProperties.CopyTo(t.ExtendedProperties)
                Return t
            End Function

            Protected Sub AddColumns()
                ' The column order is the same as in every detail table, with VALUEDB eighth.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)

            End Sub

            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                ' The key starts as RowIdentifier until RT_TAXLIFÄLLBER_Row assigns a GUID.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As Data.ModelRowBase
                ' Creates the typed row that RT_TAXLIFÄLLBER_Row casts the result to.
                Return InitRow(New RT_TAXLIFÄLLBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(RT_TAXLIFÄLLBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.DetailTable
                End Get
            End Property

#Region "RowClass"
            ''' <summary>
            ''' The row class for RT_TAXLIFÄLLBER. The umlaut is part of the type name.
            ''' </summary>
            Public Class RT_TAXLIFÄLLBERRow
                Inherits Data.ModelRow

                Public Sub New(ByVal table As RT_TAXLIFÄLLBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        ' RT_TAXLIFÄLLBER_Row fills PKEY with a new GUID.
                        Return [Get](DirectCast(_container, RT_TAXLIFÄLLBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLIFÄLLBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        ' REFPKEY holds the extension row's PKEY and is the key of the index
                        ' lookup.
                        Return [Get](DirectCast(_container, RT_TAXLIFÄLLBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLIFÄLLBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, RT_TAXLIFÄLLBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, RT_TAXLIFÄLLBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        ' RT_TAXLIFÄLL_DESC returns VALUE.
                        Return [Get](DirectCast(_container, RT_TAXLIFÄLLBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLIFÄLLBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, RT_TAXLIFÄLLBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLIFÄLLBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, RT_TAXLIFÄLLBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLIFÄLLBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, RT_TAXLIFÄLLBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLIFÄLLBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        ' RT_TAXLIFÄLL returns VALUEDB.
                        Return [Get](DirectCast(_container, RT_TAXLIFÄLLBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLIFÄLLBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
#End Region

        End Class

        ''' <summary>
        ''' This detail table has the same layout and rules as RT_TAXLITYPBERTable, registered under
        ''' the name "RT_TAXLISTUBER".
        ''' </summary>
        Public Class RT_TAXLISTUBERTable
            Inherits Specialized.ModelTable

#Region "Columns"
            ''' <summary>
            ''' The table has the same eight columns as the other detail tables.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
#End Region


            Protected Sub New()
                ' Only Clone uses this constructor. It passes the name RT_TAXLISTUBER without a
                ' parent.
                MyBase.New("RT_TAXLISTUBER")

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As BV_RT_TAXLITYPBERTable)
                ' This name is the key that CreateColumns and RT_TAXLISTUBER_Row look the table up
                ' by.
                MyBase.New("RT_TAXLISTUBER", parentTable)

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As Data.ModelTable
                ' Clone returns a fresh RT_TAXLISTUBERTable with the columns but no rows, then
                ' copies expressions and extended properties.
                Dim t As Data.ModelTable = New RT_TAXLISTUBERTable()
                Expressions.CopyTo(t.Expressions)
                ExtendedProperties.CopyTo(t.ExtendedProperties)
                Return t
            End Function

            Protected Sub AddColumns()
                ' The same order as the other detail tables, so VALUEDB is again the eighth
                ' column.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)

            End Sub

            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                ' The key starts as RowIdentifier, and RT_TAXLISTUBER_Row replaces it with a GUID.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As Data.ModelRowBase
                ' Creates the typed row bound to this table.
                Return InitRow(New RT_TAXLISTUBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(RT_TAXLISTUBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.DetailTable
                End Get
            End Property

#Region "RowClass"
            ''' <summary>
            ''' The row class for RT_TAXLISTUBER. Each property reads or writes one column.
            ''' </summary>
            Public Class RT_TAXLISTUBERRow
                Inherits Data.ModelRow

                Public Sub New(ByVal table As RT_TAXLISTUBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        ' RT_TAXLISTUBER_Row sets PKEY from a new GUID.
                        Return [Get](DirectCast(_container, RT_TAXLISTUBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLISTUBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        ' REFPKEY holds the extension row's PKEY.
                        Return [Get](DirectCast(_container, RT_TAXLISTUBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLISTUBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, RT_TAXLISTUBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, RT_TAXLISTUBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        ' RT_TAXLISTU_DESC returns VALUE.
                        Return [Get](DirectCast(_container, RT_TAXLISTUBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLISTUBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, RT_TAXLISTUBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLISTUBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, RT_TAXLISTUBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLISTUBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, RT_TAXLISTUBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLISTUBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        ' RT_TAXLISTU returns VALUEDB.
                        Return [Get](DirectCast(_container, RT_TAXLISTUBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLISTUBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
#End Region

        End Class

        ''' <summary>
        ''' This detail table has the same layout and rules as RT_TAXLITYPBERTable, registered under
        ''' the name "RT_TAXLISUDBER".
        ''' </summary>
        Public Class RT_TAXLISUDBERTable
            Inherits Specialized.ModelTable

#Region "Columns"
            ''' <summary>
            ''' The table has the same eight columns as the other detail tables.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
#End Region


            Protected Sub New()
                ' Only Clone uses this constructor. It passes the name RT_TAXLISUDBER without a
                ' parent.
                MyBase.New("RT_TAXLISUDBER")

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As BV_RT_TAXLITYPBERTable)
                ' This name is the key that CreateColumns and RT_TAXLISUDBER_Row look the table up
                ' by.
                MyBase.New("RT_TAXLISUDBER", parentTable)

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As Data.ModelTable
                ' Clone builds a new RT_TAXLISUDBERTable through the Protected constructor and
                ' copies only expressions and extended properties.
                Dim t As Data.ModelTable = New RT_TAXLISUDBERTable()
                Expressions.CopyTo(t.Expressions)
                ExtendedProperties.CopyTo(t.ExtendedProperties)
                Return t
            End Function

            Protected Sub AddColumns()
                ' The same order as the other detail tables, with VALUEDB eighth.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)

            End Sub

            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                ' The key starts as RowIdentifier, and RT_TAXLISUDBER_Row replaces it with a GUID.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As Data.ModelRowBase
                ' Creates the typed row bound to this table.
                Return InitRow(New RT_TAXLISUDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(RT_TAXLISUDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.DetailTable
                End Get
            End Property

#Region "RowClass"
            ''' <summary>
            ''' The row class for RT_TAXLISUDBER. Each property reads or writes one column.
            ''' </summary>
            Public Class RT_TAXLISUDBERRow
                Inherits Data.ModelRow

                Public Sub New(ByVal table As RT_TAXLISUDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        ' RT_TAXLISUDBER_Row sets PKEY from a new GUID.
                        Return [Get](DirectCast(_container, RT_TAXLISUDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLISUDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        ' REFPKEY holds the extension row's PKEY.
                        Return [Get](DirectCast(_container, RT_TAXLISUDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLISUDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, RT_TAXLISUDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, RT_TAXLISUDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        ' RT_TAXLISUD_DESC returns VALUE.
                        Return [Get](DirectCast(_container, RT_TAXLISUDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLISUDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, RT_TAXLISUDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLISUDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, RT_TAXLISUDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLISUDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, RT_TAXLISUDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLISUDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        ' RT_TAXLISUD returns VALUEDB.
                        Return [Get](DirectCast(_container, RT_TAXLISUDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLISUDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
#End Region

        End Class

        ''' <summary>
        ''' This detail table has the same layout and rules as RT_TAXLITYPBERTable, registered under
        ''' the name "RT_TAXLIBEASTBER".
        ''' </summary>
        Public Class RT_TAXLIBEASTBERTable
            Inherits Specialized.ModelTable

#Region "Columns"
            ''' <summary>
            ''' The table has the same eight columns as the other detail tables.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
#End Region


            Protected Sub New()
                ' Only Clone uses this constructor. It passes the name RT_TAXLIBEASTBER without a
                ' parent.
                MyBase.New("RT_TAXLIBEASTBER")

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As BV_RT_TAXLITYPBERTable)
                ' This name is the key that CreateColumns and RT_TAXLIBEASTBER_Row look the table
                ' up by.
                MyBase.New("RT_TAXLIBEASTBER", parentTable)

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As Data.ModelTable
                ' Clone returns a fresh RT_TAXLIBEASTBERTable, then copies expressions and
                ' extended properties.
                Dim t As Data.ModelTable = New RT_TAXLIBEASTBERTable()
                Expressions.CopyTo(t.Expressions)
                ExtendedProperties.CopyTo(t.ExtendedProperties)
                Return t
            End Function

            Protected Sub AddColumns()
                ' The same order as the other detail tables, with VALUEDB eighth.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)

            End Sub

            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                ' The key starts as RowIdentifier, and RT_TAXLIBEASTBER_Row replaces it with a
                ' GUID.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As Data.ModelRowBase
                ' Creates the typed row bound to this table.
                Return InitRow(New RT_TAXLIBEASTBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(RT_TAXLIBEASTBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.DetailTable
                End Get
            End Property

#Region "RowClass"
            ''' <summary>
            ''' The row class for RT_TAXLIBEASTBER. Each property reads or writes one column.
            ''' </summary>
            Public Class RT_TAXLIBEASTBERRow
                Inherits Data.ModelRow

                Public Sub New(ByVal table As RT_TAXLIBEASTBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        ' RT_TAXLIBEASTBER_Row sets PKEY from a new GUID.
                        Return [Get](DirectCast(_container, RT_TAXLIBEASTBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLIBEASTBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        ' REFPKEY holds the extension row's PKEY.
                        Return [Get](DirectCast(_container, RT_TAXLIBEASTBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLIBEASTBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, RT_TAXLIBEASTBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, RT_TAXLIBEASTBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        ' RT_TAXLIBEAST_DESC returns VALUE.
                        Return [Get](DirectCast(_container, RT_TAXLIBEASTBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLIBEASTBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, RT_TAXLIBEASTBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLIBEASTBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, RT_TAXLIBEASTBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLIBEASTBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, RT_TAXLIBEASTBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLIBEASTBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        ' RT_TAXLIBEAST returns VALUEDB.
                        Return [Get](DirectCast(_container, RT_TAXLIBEASTBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, RT_TAXLIBEASTBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
#End Region

        End Class


        Partial Public Class BV_RT_TAXLITYPBERRowView
            Inherits Data.ModelRowView

#Region "RT_TAXLITYPBER"

            ''' <summary>
            ''' The VALUE column is shown under the _DESC name, matching the _DESC properties on the
            ''' table row, which also read VALUE.
            ''' </summary>
            <DisplayName("RT_TAXLITYPBER_DESC")>
            Public Property RT_TAXLITYPBER_VALUE As String
                Get
                    ' Reads through the first column CreateColumns adds, which wraps
                    ' RT_TAXLITYPBERTable's VALUEColumn. The property name keeps _VALUE while the
                    ' display name says _DESC.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Writing through the view sets VALUE alone. It does not go through the table
                    ' row's setter, which writes VALUEDB and VALUE together.
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DisplayNameAttribute from System.ComponentModel supplies the name that components
            ''' honouring it show. For VALUEFIC it equals the property name.
            ''' </summary>
            <DisplayName("RT_TAXLITYPBER_VALUEFIC")>
            Public Property RT_TAXLITYPBER_VALUEFIC As String
                Get
                    ' Reads the second column CreateColumns adds.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes VALUEFIC through the view column. No other property of this row view
                    ' touches it.
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEQMODE keeps its own name for display, unlike VALUE and VALUEDB.
            ''' </summary>
            <DisplayName("RT_TAXLITYPBER_VALUEQMODE")>
            Public Property RT_TAXLITYPBER_VALUEQMODE As String
                Get
                    ' Reads the third column CreateColumns adds.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEINFOCONDPARAM also keeps its own name for display.
            ''' </summary>
            <DisplayName("RT_TAXLITYPBER_VALUEINFOCONDPARAM")>
            Public Property RT_TAXLITYPBER_VALUEINFOCONDPARAM As String
                Get
                    ' Reads the fourth column CreateColumns adds.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The VALUEDB column is shown under the bare detail name, since it carries the code
            ''' that the table row's code property returns.
            ''' </summary>
            <DisplayName("RT_TAXLITYPBER")>
            Public Property RT_TAXLITYPBER_VALUEDB As String
                Get
                    ' Reads the fifth column CreateColumns adds, the one wrapping RT_TAXLITYPBER's
                    ' VALUEDB. That is the column the table row's RT_TAXLITYP reads on the detail
                    ' row.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Writing VALUEDB through the view leaves VALUE unchanged. The table row's
                    ' setter, by contrast, copies a changed code into VALUE as well.
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEDBColumn, value)
                End Set
            End Property
#End Region

#Region "RT_TAXLISTABER"

            ''' <summary>
            ''' As with RT_TAXLITYPBER, VALUE is displayed as the description and VALUEDB, below,
            ''' under the bare detail name.
            ''' </summary>
            <DisplayName("RT_TAXLISTABER_DESC")>
            Public Property RT_TAXLISTABER_VALUE As String
                Get
                    ' Reads the sixth column CreateColumns adds, the first of the RT_TAXLISTABER
                    ' block.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Sets VALUE only, like the matching setter in the RT_TAXLITYPBER region.
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("RT_TAXLISTABER_VALUEFIC")>
            Public Property RT_TAXLISTABER_VALUEFIC As String
                Get
                    ' Reads the seventh column CreateColumns adds.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("RT_TAXLISTABER_VALUEQMODE")>
            Public Property RT_TAXLISTABER_VALUEQMODE As String
                Get
                    ' Reads the eighth column CreateColumns adds.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("RT_TAXLISTABER_VALUEINFOCONDPARAM")>
            Public Property RT_TAXLISTABER_VALUEINFOCONDPARAM As String
                Get
                    ' Reads the ninth column CreateColumns adds.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is shown under the bare name RT_TAXLISTABER. It is the tenth column
            ''' CreateColumns adds.
            ''' </summary>
            <DisplayName("RT_TAXLISTABER")>
            Public Property RT_TAXLISTABER_VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes only the code column of RT_TAXLISTABER, as the VALUEDB setter in the
                    ' first region does.
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEDBColumn, value)
                End Set
            End Property
#End Region

#Region "RT_TAXLIANLBER"

            ''' <summary>
            ''' As with RT_TAXLITYPBER, VALUE is displayed as the description and VALUEDB, below,
            ''' under the bare detail name.
            ''' </summary>
            <DisplayName("RT_TAXLIANLBER_DESC")>
            Public Property RT_TAXLIANLBER_VALUE As String
                Get
                    ' Reads the 11th column CreateColumns adds, the first of the RT_TAXLIANLBER
                    ' block.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Sets VALUE only.
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("RT_TAXLIANLBER_VALUEFIC")>
            Public Property RT_TAXLIANLBER_VALUEFIC As String
                Get
                    ' Reads the 12th column CreateColumns adds.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("RT_TAXLIANLBER_VALUEQMODE")>
            Public Property RT_TAXLIANLBER_VALUEQMODE As String
                Get
                    ' Reads the 13th column CreateColumns adds.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("RT_TAXLIANLBER_VALUEINFOCONDPARAM")>
            Public Property RT_TAXLIANLBER_VALUEINFOCONDPARAM As String
                Get
                    ' Reads the 14th column CreateColumns adds.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is shown under the bare name RT_TAXLIANLBER. It is the 15th column added.
            ''' </summary>
            <DisplayName("RT_TAXLIANLBER")>
            Public Property RT_TAXLIANLBER_VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes only the code column of RT_TAXLIANLBER.
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEDBColumn, value)
                End Set
            End Property
#End Region

#Region "RT_TAXLIFÄLLBER"

            ''' <summary>
            ''' As with RT_TAXLITYPBER, VALUE is displayed as the description and VALUEDB, below,
            ''' under the bare detail name.
            ''' </summary>
            <DisplayName("RT_TAXLIFÄLLBER_DESC")>
            Public Property RT_TAXLIFÄLLBER_VALUE As String
                Get
                    ' Reads the 16th column CreateColumns adds, the first of the RT_TAXLIFÄLLBER
                    ' block.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Sets VALUE only.
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The display name carries the umlaut, like the view column name it mirrors.
            ''' </summary>
            <DisplayName("RT_TAXLIFÄLLBER_VALUEFIC")>
            Public Property RT_TAXLIFÄLLBER_VALUEFIC As String
                Get
                    ' Reads the 17th column CreateColumns adds.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("RT_TAXLIFÄLLBER_VALUEQMODE")>
            Public Property RT_TAXLIFÄLLBER_VALUEQMODE As String
                Get
                    ' Reads the 18th column CreateColumns adds.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("RT_TAXLIFÄLLBER_VALUEINFOCONDPARAM")>
            Public Property RT_TAXLIFÄLLBER_VALUEINFOCONDPARAM As String
                Get
                    ' Reads the 19th column CreateColumns adds.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is shown under the bare name RT_TAXLIFÄLLBER. It is the 20th column added.
            ''' </summary>
            <DisplayName("RT_TAXLIFÄLLBER")>
            Public Property RT_TAXLIFÄLLBER_VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes only the code column of RT_TAXLIFÄLLBER.
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEDBColumn, value)
                End Set
            End Property
#End Region

#Region "RT_TAXLISTUBER"

            ''' <summary>
            ''' As with RT_TAXLITYPBER, VALUE is displayed as the description and VALUEDB, below,
            ''' under the bare detail name.
            ''' </summary>
            <DisplayName("RT_TAXLISTUBER_DESC")>
            Public Property RT_TAXLISTUBER_VALUE As String
                Get
                    ' Reads the 21st column CreateColumns adds, the first of the RT_TAXLISTUBER
                    ' block.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Sets VALUE only.
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("RT_TAXLISTUBER_VALUEFIC")>
            Public Property RT_TAXLISTUBER_VALUEFIC As String
                Get
                    ' Reads the 22nd column CreateColumns adds.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("RT_TAXLISTUBER_VALUEQMODE")>
            Public Property RT_TAXLISTUBER_VALUEQMODE As String
                Get
                    ' Reads the 23rd column CreateColumns adds.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("RT_TAXLISTUBER_VALUEINFOCONDPARAM")>
            Public Property RT_TAXLISTUBER_VALUEINFOCONDPARAM As String
                Get
                    ' Reads the 24th column CreateColumns adds.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is shown under the bare name RT_TAXLISTUBER. It is the 25th column added.
            ''' </summary>
            <DisplayName("RT_TAXLISTUBER")>
            Public Property RT_TAXLISTUBER_VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes only the code column of RT_TAXLISTUBER.
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEDBColumn, value)
                End Set
            End Property
#End Region

#Region "RT_TAXLISUDBER"

            ''' <summary>
            ''' As with RT_TAXLITYPBER, VALUE is displayed as the description and VALUEDB, below,
            ''' under the bare detail name.
            ''' </summary>
            <DisplayName("RT_TAXLISUDBER_DESC")>
            Public Property RT_TAXLISUDBER_VALUE As String
                Get
                    ' Reads the 26th column CreateColumns adds, the first of the RT_TAXLISUDBER
                    ' block.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Sets VALUE only.
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("RT_TAXLISUDBER_VALUEFIC")>
            Public Property RT_TAXLISUDBER_VALUEFIC As String
                Get
                    ' Reads the 27th column CreateColumns adds.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("RT_TAXLISUDBER_VALUEQMODE")>
            Public Property RT_TAXLISUDBER_VALUEQMODE As String
                Get
                    ' Reads the 28th column CreateColumns adds.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("RT_TAXLISUDBER_VALUEINFOCONDPARAM")>
            Public Property RT_TAXLISUDBER_VALUEINFOCONDPARAM As String
                Get
                    ' Reads the 29th column CreateColumns adds.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is shown under the bare name RT_TAXLISUDBER. It is the 30th column added.
            ''' </summary>
            <DisplayName("RT_TAXLISUDBER")>
            Public Property RT_TAXLISUDBER_VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes only the code column of RT_TAXLISUDBER.
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEDBColumn, value)
                End Set
            End Property
#End Region

#Region "RT_TAXLIBEASTBER"

            ''' <summary>
            ''' As with RT_TAXLITYPBER, VALUE is displayed as the description and VALUEDB, below,
            ''' under the bare detail name.
            ''' </summary>
            <DisplayName("RT_TAXLIBEASTBER_DESC")>
            Public Property RT_TAXLIBEASTBER_VALUE As String
                Get
                    ' Reads the 31st column CreateColumns adds, the first of the RT_TAXLIBEASTBER
                    ' block.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Sets VALUE only.
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("RT_TAXLIBEASTBER_VALUEFIC")>
            Public Property RT_TAXLIBEASTBER_VALUEFIC As String
                Get
                    ' Reads the 32nd column CreateColumns adds.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("RT_TAXLIBEASTBER_VALUEQMODE")>
            Public Property RT_TAXLIBEASTBER_VALUEQMODE As String
                Get
                    ' Reads the 33rd column CreateColumns adds.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("RT_TAXLIBEASTBER_VALUEINFOCONDPARAM")>
            Public Property RT_TAXLIBEASTBER_VALUEINFOCONDPARAM As String
                Get
                    ' Reads the 34th column CreateColumns adds.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is shown under the bare name RT_TAXLIBEASTBER. It is the 35th and last
            ''' column added.
            ''' </summary>
            <DisplayName("RT_TAXLIBEASTBER")>
            Public Property RT_TAXLIBEASTBER_VALUEDB As String
                Get
                    ' Reads the final view column, the last of the 35 fields that CreateColumns
                    ' assigns.
                    Return [Get](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes only the code column of RT_TAXLIBEASTBER. VALUE on that detail keeps
                    ' its previous content.
                    [Set](DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEDBColumn, value)
                End Set
            End Property
#End Region

        End Class


    End Class

End Namespace
