Imports ObroFen.Data


Namespace BaseTypes.P6.K010

    Partial Public Class K010View

#Region "Columns"

        ''' <summary>
        ''' Flattened columns for grid binding. Each wraps one source column of K010Table or
        ''' SPRSLK009Table and is named after its source table. No columns come from USERDATAENIDBER
        ''' or USERDATZUIDBER, so LastModifiedBy and Author are not part of this view.
        ''' </summary>
        Protected _K010_BESCHREIBUNGEL01Column As Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' BESCHREIBUNGEL02 to 05 follow the same pattern as 01. Each is one String column, created
        ''' and registered in CreateColumns in numeric order, and each has a read-only property of
        ''' the same name with a K010_ prefix.
        ''' </summary>
        Protected _K010_BESCHREIBUNGEL02Column As Generic.ModelColumn(Of String, String)
        Protected _K010_BESCHREIBUNGEL03Column As Generic.ModelColumn(Of String, String)
        Protected _K010_BESCHREIBUNGEL04Column As Generic.ModelColumn(Of String, String)
        Protected _K010_BESCHREIBUNGEL05Column As Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' K010_BEZEICHNUNG wraps the single BEZEICHNUNG column of K010. The numbered
        ''' RT_FIPASPRBEZEICHNUNG columns further down are separate source columns, each with its
        ''' own field.
        ''' </summary>
        Protected _K010_BEZEICHNUNGColumn As Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The four date fields are the only columns in the view typed ModelColumn(Of DateTime,
        ''' DateTime). Their type arguments match the DateTime properties DATUMÄN1 to DATUMÄN3 and
        ''' DATUMZU on K010Row, which read the same source columns with Get(Of DateTime).
        ''' </summary>
        Protected _K010_DATUMÄN1Column As Generic.ModelColumn(Of DateTime, DateTime)
        Protected _K010_DATUMÄN2Column As Generic.ModelColumn(Of DateTime, DateTime)
        Protected _K010_DATUMÄN3Column As Generic.ModelColumn(Of DateTime, DateTime)
        ''' <summary>
        ''' DATUMZU follows the three DATUMÄN fields here and in CreateColumns. K010Row places it
        ''' after the DATUMÄN/USERÄN pairs instead. The order in which fields are declared does not
        ''' change how they behave.
        ''' </summary>
        Protected _K010_DATUMZUColumn As Generic.ModelColumn(Of DateTime, DateTime)
        ''' <summary>
        ''' These fields are Nothing until CreateColumns assigns them, and the column properties
        ''' below return Nothing before that.
        ''' </summary>
        Protected _K010_PKEYColumn As Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The RT_FIPASPR fields come in four numbered pairs, an ID and a BEZEICHNUNG. Each field
        ''' wraps the K010 source column with the same name and the same number.
        ''' </summary>
        Protected _K010_RT_FIPASPRBEZEICHNUNG1Column As Generic.ModelColumn(Of String, String)
        Protected _K010_RT_FIPASPRBEZEICHNUNG2Column As Generic.ModelColumn(Of String, String)
        Protected _K010_RT_FIPASPRBEZEICHNUNG3Column As Generic.ModelColumn(Of String, String)
        Protected _K010_RT_FIPASPRBEZEICHNUNG4Column As Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The ID fields are declared after all four BEZEICHNUNG fields. This follows the
        ''' alphabetical order of the source names, not the ID-then-BEZEICHNUNG pairing used for the
        ''' properties of K010Row.
        ''' </summary>
        Protected _K010_RT_FIPASPRID1Column As Generic.ModelColumn(Of String, String)
        Protected _K010_RT_FIPASPRID2Column As Generic.ModelColumn(Of String, String)
        Protected _K010_RT_FIPASPRID3Column As Generic.ModelColumn(Of String, String)
        Protected _K010_RT_FIPASPRID4Column As Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' USERÄN1 to USERÄN3 and USERZU are columns of K010 itself, stored in the parent row.
        ''' K010Row.LastModifiedBy and Author work differently: they read VALUEDB of rows in child
        ''' tables.
        ''' </summary>
        Protected _K010_USERÄN1Column As Generic.ModelColumn(Of String, String)
        Protected _K010_USERÄN2Column As Generic.ModelColumn(Of String, String)
        Protected _K010_USERÄN3Column As Generic.ModelColumn(Of String, String)
        Protected _K010_USERZUColumn As Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' From SPRSLK009 only VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE are
        ''' flattened. Its PKEY, REFPKEY and IDX are not part of the view.
        ''' </summary>
        Protected _SPRSLK009_VALUEColumn As Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' VALUEDB is the column that K010Row.SPRSLK009 returns, while VALUE, declared just above,
        ''' is what SPRSLK009_DESC returns. Both are exposed here, so a grid bound to the view can
        ''' show the stored value and its text side by side.
        ''' </summary>
        Protected _SPRSLK009_VALUEDBColumn As Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE have no counterpart property on K010Row.
        ''' From a K010 row they are reached through SPRSLK009_Row or through these view columns.
        ''' </summary>
        Protected _SPRSLK009_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Protected _SPRSLK009_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Protected _SPRSLK009_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
#End Region

#Region "Constructors"
        ''' <summary>
        ''' Each call builds a new K010Table with its own children and relations, so two views made
        ''' from the same document through this constructor do not share a table.
        ''' </summary>
        Public Sub New(ByVal document As K010Document)

            ' Me.New has to be the first statement of a constructor, so the table is built inline
            ' as the argument. The document goes only to the K010Table constructor and reaches the
            ' view through that table.
            Me.New(New K010Table(document))

        End Sub

        ''' <summary>
        ''' Wraps an existing table. K010Table.CreateView uses this form.
        ''' </summary>
        Public Sub New(ByVal mt As K010Table)
            ' All four constructors pass the same "K010" name to the base class, so the name does
            ' not depend on which constructor built the view.
            MyBase.New("K010", mt)

        End Sub

        ''' <summary>
        ''' Two overloads, so the parent can be either a view row or a table row. Both pass the same
        ''' "K010" name.
        ''' </summary>
        Public Sub New(ByVal parentRow As K010RowView, ByVal relation As ModelRelation)
            ' Neither parentRow nor relation is checked here. Both go straight to the base
            ' constructor together with the name.
            MyBase.New("K010", parentRow, relation)

        End Sub

        ''' <summary>
        ''' The overload is chosen by the static type of the first argument. A literal Nothing fits
        ''' both K010RowView and K010Table.K010Row, so such a call is ambiguous unless the argument
        ''' has a declared type.
        ''' </summary>
        Public Sub New(ByVal parentRow As K010Table.K010Row, ByVal relation As ModelRelation)
            MyBase.New("K010", parentRow, relation)

        End Sub

#End Region

#Region "Init Column"

        ''' <summary>
        ''' Both lookups use the table names fixed in the table constructors. The CType calls
        ''' require the entries under "K010" and "SPRSLK009" to be a K010Table and a SPRSLK009Table.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' kp_K010 supplies the source column of every K010_ field built below. _tables
            ' therefore has to hold the K010 table before this method runs.
            Dim kp_K010 As K010Table = CType(_tables.Value("K010"), K010Table)
            ' Only the column objects of the SPRSLK009 table are read. No rows of it are created
            ' or looked up in this method.
            Dim kp_SPRSLK009 As SPRSLK009Table = CType(_tables.Value("SPRSLK009"), SPRSLK009Table)

            ' A view column is named with the source table, an underscore and the source column
            ' name, for example "K010_BESCHREIBUNGEL01". K010RowView reaches it through the typed
            ' property, not by this name.
            _K010_BESCHREIBUNGEL01Column = New Generic.ModelColumn(Of String, String) _
               ("K010_BESCHREIBUNGEL01", kp_K010.BESCHREIBUNGEL01Column, Nothing, Nothing)
            ' Each column takes two steps: the assignment to its field and the Add to Columns. A
            ' new column also needs a property in the Columns Property region; without it the
            ' typed access and the Columns collection will not match.
            Columns.Add(_K010_BESCHREIBUNGEL01Column)

            ' K010 columns are added in the alphabetical order of their source names. That order
            ' is BESCHREIBUNGEL01 to 05, BEZEICHNUNG, the DATUM columns, PKEY, the RT_FIPASPR
            ' columns and the USER columns, followed by the five SPRSLK009 columns.
            _K010_BESCHREIBUNGEL02Column = New Generic.ModelColumn(Of String, String) _
               ("K010_BESCHREIBUNGEL02", kp_K010.BESCHREIBUNGEL02Column, Nothing, Nothing)
            Columns.Add(_K010_BESCHREIBUNGEL02Column)

            _K010_BESCHREIBUNGEL03Column = New Generic.ModelColumn(Of String, String) _
               ("K010_BESCHREIBUNGEL03", kp_K010.BESCHREIBUNGEL03Column, Nothing, Nothing)
            Columns.Add(_K010_BESCHREIBUNGEL03Column)

            _K010_BESCHREIBUNGEL04Column = New Generic.ModelColumn(Of String, String) _
               ("K010_BESCHREIBUNGEL04", kp_K010.BESCHREIBUNGEL04Column, Nothing, Nothing)
            Columns.Add(_K010_BESCHREIBUNGEL04Column)

            _K010_BESCHREIBUNGEL05Column = New Generic.ModelColumn(Of String, String) _
               ("K010_BESCHREIBUNGEL05", kp_K010.BESCHREIBUNGEL05Column, Nothing, Nothing)
            Columns.Add(_K010_BESCHREIBUNGEL05Column)

            ' Every one of the twenty-eight columns built in this method passes Nothing as its
            ' third constructor argument.
            _K010_BEZEICHNUNGColumn = New Generic.ModelColumn(Of String, String) _
               ("K010_BEZEICHNUNG", kp_K010.BEZEICHNUNGColumn, Nothing, Nothing)
            Columns.Add(_K010_BEZEICHNUNGColumn)

            ' The date columns pass DateTime.MinValue as the last argument, the value K010Table
            ' declares for them. The string columns pass Nothing there.
            _K010_DATUMÄN1Column = New Generic.ModelColumn(Of DateTime, DateTime) _
               ("K010_DATUMÄN1", kp_K010.DATUMÄN1Column, Nothing, DateTime.MinValue)
            Columns.Add(_K010_DATUMÄN1Column)

            _K010_DATUMÄN2Column = New Generic.ModelColumn(Of DateTime, DateTime) _
               ("K010_DATUMÄN2", kp_K010.DATUMÄN2Column, Nothing, DateTime.MinValue)
            Columns.Add(_K010_DATUMÄN2Column)

            _K010_DATUMÄN3Column = New Generic.ModelColumn(Of DateTime, DateTime) _
               ("K010_DATUMÄN3", kp_K010.DATUMÄN3Column, Nothing, DateTime.MinValue)
            Columns.Add(_K010_DATUMÄN3Column)

            _K010_DATUMZUColumn = New Generic.ModelColumn(Of DateTime, DateTime) _
               ("K010_DATUMZU", kp_K010.DATUMZUColumn, Nothing, DateTime.MinValue)
            ' DATUMZU is the last DateTime column. Every column created after it is a String
            ' column.
            Columns.Add(_K010_DATUMZUColumn)

            _K010_PKEYColumn = New Generic.ModelColumn(Of String, String) _
               ("K010_PKEY", kp_K010.PKEYColumn, Nothing, Nothing)
            ' K010_PKEY is the one key column the view exposes. It holds the value that the child
            ' rows of K010Row carry in REFPKEY.
            Columns.Add(_K010_PKEYColumn)

            _K010_RT_FIPASPRBEZEICHNUNG1Column = New Generic.ModelColumn(Of String, String) _
               ("K010_RT_FIPASPRBEZEICHNUNG1", kp_K010.RT_FIPASPRBEZEICHNUNG1Column, Nothing, Nothing)
            ' In these eight RT_FIPASPR calls, the numbered suffix of the view column name and
            ' that of the source column agree.
            Columns.Add(_K010_RT_FIPASPRBEZEICHNUNG1Column)

            _K010_RT_FIPASPRBEZEICHNUNG2Column = New Generic.ModelColumn(Of String, String) _
               ("K010_RT_FIPASPRBEZEICHNUNG2", kp_K010.RT_FIPASPRBEZEICHNUNG2Column, Nothing, Nothing)
            Columns.Add(_K010_RT_FIPASPRBEZEICHNUNG2Column)

            _K010_RT_FIPASPRBEZEICHNUNG3Column = New Generic.ModelColumn(Of String, String) _
               ("K010_RT_FIPASPRBEZEICHNUNG3", kp_K010.RT_FIPASPRBEZEICHNUNG3Column, Nothing, Nothing)
            Columns.Add(_K010_RT_FIPASPRBEZEICHNUNG3Column)

            _K010_RT_FIPASPRBEZEICHNUNG4Column = New Generic.ModelColumn(Of String, String) _
               ("K010_RT_FIPASPRBEZEICHNUNG4", kp_K010.RT_FIPASPRBEZEICHNUNG4Column, Nothing, Nothing)
            Columns.Add(_K010_RT_FIPASPRBEZEICHNUNG4Column)

            _K010_RT_FIPASPRID1Column = New Generic.ModelColumn(Of String, String) _
               ("K010_RT_FIPASPRID1", kp_K010.RT_FIPASPRID1Column, Nothing, Nothing)
            Columns.Add(_K010_RT_FIPASPRID1Column)

            _K010_RT_FIPASPRID2Column = New Generic.ModelColumn(Of String, String) _
               ("K010_RT_FIPASPRID2", kp_K010.RT_FIPASPRID2Column, Nothing, Nothing)
            Columns.Add(_K010_RT_FIPASPRID2Column)

            _K010_RT_FIPASPRID3Column = New Generic.ModelColumn(Of String, String) _
               ("K010_RT_FIPASPRID3", kp_K010.RT_FIPASPRID3Column, Nothing, Nothing)
            Columns.Add(_K010_RT_FIPASPRID3Column)

            _K010_RT_FIPASPRID4Column = New Generic.ModelColumn(Of String, String) _
               ("K010_RT_FIPASPRID4", kp_K010.RT_FIPASPRID4Column, Nothing, Nothing)
            Columns.Add(_K010_RT_FIPASPRID4Column)

            _K010_USERÄN1Column = New Generic.ModelColumn(Of String, String) _
               ("K010_USERÄN1", kp_K010.USERÄN1Column, Nothing, Nothing)
            Columns.Add(_K010_USERÄN1Column)

            _K010_USERÄN2Column = New Generic.ModelColumn(Of String, String) _
               ("K010_USERÄN2", kp_K010.USERÄN2Column, Nothing, Nothing)
            Columns.Add(_K010_USERÄN2Column)

            _K010_USERÄN3Column = New Generic.ModelColumn(Of String, String) _
               ("K010_USERÄN3", kp_K010.USERÄN3Column, Nothing, Nothing)
            Columns.Add(_K010_USERÄN3Column)

            _K010_USERZUColumn = New Generic.ModelColumn(Of String, String) _
               ("K010_USERZU", kp_K010.USERZUColumn, Nothing, Nothing)
            ' USERZU is the last K010 column added. The remaining five come from kp_SPRSLK009.
            Columns.Add(_K010_USERZUColumn)

            ' VALUE becomes SPRSLK009_VALUE, which K010RowView displays as "SPRSLK009_DESC".
            ' VALUEDB becomes SPRSLK009_VALUEDB, displayed as "SPRSLK009", matching the K010Row
            ' property names.
            _SPRSLK009_VALUEColumn = New Generic.ModelColumn(Of String, String) _
               ("SPRSLK009_VALUE", kp_SPRSLK009.VALUEColumn, Nothing, Nothing)
            Columns.Add(_SPRSLK009_VALUEColumn)

            _SPRSLK009_VALUEDBColumn = New Generic.ModelColumn(Of String, String) _
               ("SPRSLK009_VALUEDB", kp_SPRSLK009.VALUEDBColumn, Nothing, Nothing)
            ' SPRSLK009_VALUEDB wraps the child column that the SPRSLK009 setter of K010Row
            ' compares against and writes first.
            Columns.Add(_SPRSLK009_VALUEDBColumn)

            _SPRSLK009_VALUEFICColumn = New Generic.ModelColumn(Of String, String) _
               ("SPRSLK009_VALUEFIC", kp_SPRSLK009.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_SPRSLK009_VALUEFICColumn)

            _SPRSLK009_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String) _
               ("SPRSLK009_VALUEINFOCONDPARAM", kp_SPRSLK009.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_SPRSLK009_VALUEINFOCONDPARAMColumn)

            _SPRSLK009_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String) _
               ("SPRSLK009_VALUEQMODE", kp_SPRSLK009.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_SPRSLK009_VALUEQMODEColumn)

        End Sub

#End Region

#Region "Functions"

        ''' <summary>
        ''' innerRow has to be a K010Row. The CType throws InvalidCastException for any other row
        ''' type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' A new K010RowView is built on every call and nothing is cached here. Two calls for
            ' the same inner row therefore return two distinct wrapper objects over that row, each
            ' with this view passed as its owner.
            Return New K010View.K010RowView(Me, CType(innerRow, K010Table.K010Row))
        End Function

#End Region

#Region "Properties"

        ''' <summary>
        ''' This has to match the type NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Only the type object is returned and no row is created, so this can be read
                ' before the view holds any rows.
                Return GetType(K010RowView)
            End Get
        End Property

#End Region

#Region "Columns Property"

        ''' <summary>
        ''' K010RowView reaches these properties through CType(_container, K010View), so renaming
        ''' one also means changing the matching K010RowView property.
        ''' </summary>
        Public ReadOnly Property K010_BESCHREIBUNGEL01Column() As Generic.ModelColumn(Of String, String) 'BESCHREIBUNGEL01
            Get
                ' Each getter is a plain field read with no creation on demand. The trailing
                ' comment names the K010 source column.
                Return _K010_BESCHREIBUNGEL01Column
            End Get
        End Property
        Public ReadOnly Property K010_BESCHREIBUNGEL02Column() As Generic.ModelColumn(Of String, String) 'BESCHREIBUNGEL02
            Get
                Return _K010_BESCHREIBUNGEL02Column
            End Get
        End Property
        Public ReadOnly Property K010_BESCHREIBUNGEL03Column() As Generic.ModelColumn(Of String, String) 'BESCHREIBUNGEL03
            Get
                Return _K010_BESCHREIBUNGEL03Column
            End Get
        End Property
        Public ReadOnly Property K010_BESCHREIBUNGEL04Column() As Generic.ModelColumn(Of String, String) 'BESCHREIBUNGEL04
            Get
                Return _K010_BESCHREIBUNGEL04Column
            End Get
        End Property
        Public ReadOnly Property K010_BESCHREIBUNGEL05Column() As Generic.ModelColumn(Of String, String) 'BESCHREIBUNGEL05
            Get
                Return _K010_BESCHREIBUNGEL05Column
            End Get
        End Property
        Public ReadOnly Property K010_BEZEICHNUNGColumn() As Generic.ModelColumn(Of String, String) 'BEZEICHNUNG
            Get
                Return _K010_BEZEICHNUNGColumn
            End Get
        End Property
        ''' <summary>
        ''' These date properties return ModelColumn(Of DateTime, DateTime). Code that handles the
        ''' view's columns generically must therefore expect both String and DateTime value types.
        ''' </summary>
        Public ReadOnly Property K010_DATUMÄN1Column() As Generic.ModelColumn(Of DateTime, DateTime) 'DATUMÄN1
            Get
                Return _K010_DATUMÄN1Column
            End Get
        End Property
        Public ReadOnly Property K010_DATUMÄN2Column() As Generic.ModelColumn(Of DateTime, DateTime) 'DATUMÄN2
            Get
                Return _K010_DATUMÄN2Column
            End Get
        End Property
        Public ReadOnly Property K010_DATUMÄN3Column() As Generic.ModelColumn(Of DateTime, DateTime) 'DATUMÄN3
            Get
                Return _K010_DATUMÄN3Column
            End Get
        End Property
        Public ReadOnly Property K010_DATUMZUColumn() As Generic.ModelColumn(Of DateTime, DateTime) 'DATUMZU
            Get
                Return _K010_DATUMZUColumn
            End Get
        End Property
        ''' <summary>
        ''' This returns the view column over K010's PKEY, whose values match REFPKEY in the child
        ''' tables that K010Row reads.
        ''' </summary>
        Public ReadOnly Property K010_PKEYColumn() As Generic.ModelColumn(Of String, String) 'PKEY
            Get
                Return _K010_PKEYColumn
            End Get
        End Property
        Public ReadOnly Property K010_RT_FIPASPRBEZEICHNUNG1Column() As Generic.ModelColumn(Of String, String) 'RT_FIPASPRBEZEICHNUNG1
            Get
                Return _K010_RT_FIPASPRBEZEICHNUNG1Column
            End Get
        End Property
        Public ReadOnly Property K010_RT_FIPASPRBEZEICHNUNG2Column() As Generic.ModelColumn(Of String, String) 'RT_FIPASPRBEZEICHNUNG2
            Get
                Return _K010_RT_FIPASPRBEZEICHNUNG2Column
            End Get
        End Property
        Public ReadOnly Property K010_RT_FIPASPRBEZEICHNUNG3Column() As Generic.ModelColumn(Of String, String) 'RT_FIPASPRBEZEICHNUNG3
            Get
                Return _K010_RT_FIPASPRBEZEICHNUNG3Column
            End Get
        End Property
        Public ReadOnly Property K010_RT_FIPASPRBEZEICHNUNG4Column() As Generic.ModelColumn(Of String, String) 'RT_FIPASPRBEZEICHNUNG4
            Get
                Return _K010_RT_FIPASPRBEZEICHNUNG4Column
            End Get
        End Property
        Public ReadOnly Property K010_RT_FIPASPRID1Column() As Generic.ModelColumn(Of String, String) 'RT_FIPASPRID1
            Get
                Return _K010_RT_FIPASPRID1Column
            End Get
        End Property
        Public ReadOnly Property K010_RT_FIPASPRID2Column() As Generic.ModelColumn(Of String, String) 'RT_FIPASPRID2
            Get
                Return _K010_RT_FIPASPRID2Column
            End Get
        End Property
        Public ReadOnly Property K010_RT_FIPASPRID3Column() As Generic.ModelColumn(Of String, String) 'RT_FIPASPRID3
            Get
                Return _K010_RT_FIPASPRID3Column
            End Get
        End Property
        Public ReadOnly Property K010_RT_FIPASPRID4Column() As Generic.ModelColumn(Of String, String) 'RT_FIPASPRID4
            Get
                Return _K010_RT_FIPASPRID4Column
            End Get
        End Property
        Public ReadOnly Property K010_USERÄN1Column() As Generic.ModelColumn(Of String, String) 'USERÄN1
            Get
                Return _K010_USERÄN1Column
            End Get
        End Property
        Public ReadOnly Property K010_USERÄN2Column() As Generic.ModelColumn(Of String, String) 'USERÄN2
            Get
                Return _K010_USERÄN2Column
            End Get
        End Property
        Public ReadOnly Property K010_USERÄN3Column() As Generic.ModelColumn(Of String, String) 'USERÄN3
            Get
                Return _K010_USERÄN3Column
            End Get
        End Property
        Public ReadOnly Property K010_USERZUColumn() As Generic.ModelColumn(Of String, String) 'USERZU
            Get
                Return _K010_USERZUColumn
            End Get
        End Property
        ''' <summary>
        ''' The SPRSLK009 properties have no trailing source-name comment. The part after the
        ''' SPRSLK009_ prefix is the name of the child column.
        ''' </summary>
        Public ReadOnly Property SPRSLK009_VALUEColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return _SPRSLK009_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property SPRSLK009_VALUEDBColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return _SPRSLK009_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property SPRSLK009_VALUEFICColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return _SPRSLK009_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property SPRSLK009_VALUEINFOCONDPARAMColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return _SPRSLK009_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' This is the last of the twenty-eight column properties. Like the others, it returns the
        ''' field that CreateColumns set.
        ''' </summary>
        Public ReadOnly Property SPRSLK009_VALUEQMODEColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return _SPRSLK009_VALUEQMODEColumn
            End Get
        End Property

#End Region

    End Class
End Namespace
