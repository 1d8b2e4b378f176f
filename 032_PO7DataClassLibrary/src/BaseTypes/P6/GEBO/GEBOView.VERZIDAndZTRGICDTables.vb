' Defines the typed schema for two display-only child tables nested in GEBOView, plus the typed
' row view for GEBOView's own rows. Each table declares its columns as instance fields and
' registers them in a fixed order during construction, before InitClass runs. NewRow creates the
' matching typed row and passes it through InitRow, which copies the row's RowIdentifier into the
' primary key column. Every typed property, on both the table rows and GEBORowView, casts the
' row's _container to the concrete owning type and reads or writes through the generic Get and Set
' using that owner's column object. The two tables have identical column layouts and differ only
' in name and constructors.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Imports PatConstants

Namespace BaseTypes.P6.GEBO
    Partial Public Class GEBOView
        Inherits ObroFen.Data.Specialized.ModelView



        Partial Public Class VERZIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The column objects are per-instance ReadOnly fields, so each table instance,
            ''' including one made by Clone, owns its own set. A row reaches them only through its
            ''' owning table. Visual Basic runs these initializers right after the MyBase.New call,
            ''' so the objects exist by the time the constructor reaches AddColumns. PKEY is the
            ''' only column flagged IsPKey. Every column gets an empty ModelColumnFilter array.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' IDX is the only non-string column, and its declared default is 0 where each string
            ''' column declares Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' The table is registered with the base under the name "VERZID" together with its
            ''' GEBOTable parent. The columns are then added before InitClass is called, so
            ''' InitClass sees the complete column list.
            ''' </summary>
            Public Sub New(ByVal parentTable As GEBOTable)
                MyBase.New("VERZID", parentTable)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from a new VERZIDTable built through the parameterless New, which
            ''' gives it its own column objects. InitClone receives that instance, and Clone returns
            ''' InitClone's result.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New VERZIDTable)
            End Function

            ''' <summary>
            ''' Columns are added in the order they are declared, PKEY first and VALUEDB last.
            ''' Reordering these calls changes each column's position in Columns. Any new field must
            ''' also be added here, or the table will not hold it.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' The key stamp lets a row from NewRow start with a key without the caller supplying
            ''' one. PrimaryKeyColumn comes from the base, and PKEYColumn is the only column
            ''' declared here with IsPKey. The row passed in is the row returned, which lets NewRow
            ''' stay a one-liner.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' NewRow is the only path shown that applies InitRow. A VERZIDRow built directly with
            ''' New never has RowIdentifier copied into its key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VERZIDRow(Me))
            End Function

            ''' <summary>
            ''' RowType must name the same class that NewRow instantiates, so change the two
            ''' together.
            ''' </summary>
            Public Overloads Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(VERZIDRow)
                End Get
            End Property

            ''' <summary>
            ''' Both tables in this class report enumTableKind.DisplayOnly.
            ''' </summary>
            Public Overloads Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.DisplayOnly
                End Get
            End Property

            ''' <summary>
            ''' Every property here casts _container to VERZIDTable and passes the matching column
            ''' object to Get or Set, whose type argument equals the property type. If the row's
            ''' container is not a VERZIDTable, CType throws InvalidCastException on the first
            ''' property access.
            ''' </summary>
            Public Class VERZIDRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The constructor only hands the table to the base. It does not run InitRow, so
                ''' the key stays unset unless the row came from NewRow.
                ''' </summary>
                Public Sub New(ByVal table As VERZIDTable)
                    MyBase.New(table)
                End Sub


                ''' <summary>
                ''' Setting PKEY overwrites the RowIdentifier value that InitRow wrote when the row
                ''' came from NewRow.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, VERZIDTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, VERZIDTable).PKEYColumn, Value)
                    End Set
                End Property


                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, VERZIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, VERZIDTable).REFPKEYColumn, Value)
                    End Set
                End Property


                ''' <summary>
                ''' IDX is read and written as Integer, matching the Integer column and its declared
                ''' default of 0. The string properties below all use String.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, VERZIDTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        [Set](Of Integer)(CType(_container, VERZIDTable).IDXColumn, Value)
                    End Set
                End Property


                Public Property VALUE() As String
                    Get
                        Return [Get](Of String)(CType(_container, VERZIDTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, VERZIDTable).VALUEColumn, Value)
                    End Set
                End Property


                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(CType(_container, VERZIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, VERZIDTable).VALUEFICColumn, Value)
                    End Set
                End Property


                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(CType(_container, VERZIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, VERZIDTable).VALUEQMODEColumn, Value)
                    End Set
                End Property


                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(_container, VERZIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, VERZIDTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property


                ''' <summary>
                ''' VALUEDB is the last column registered, so it holds the final position in
                ''' Columns.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(CType(_container, VERZIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, VERZIDTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class

        End Class ' VERZIDTable

        ''' <summary>
        ''' ZTRGICDTable repeats VERZIDTable's columns, order, defaults, key stamping and
        ''' DisplayOnly kind under the table name "ZTRGICD". It adds a protected parameterless
        ''' constructor. Its column objects are separate instances, so a column from one table
        ''' cannot stand in for the same-named column of the other.
        ''' </summary>
        Public Class ZTRGICDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is again the only column flagged IsPKey. The field list and the AddColumns
            ''' calls must stay in step.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' This constructor passes only the name "ZTRGICD" to the base, with no parent table,
            ''' and Clone relies on it. It still runs AddColumns before InitClass, so a clone gets
            ''' the same eight columns.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ZTRGICD")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The table is registered as "ZTRGICD" under the given GEBOTable parent, and the
            ''' columns are added before InitClass runs.
            ''' </summary>
            Public Sub New(ByVal parentTable As GEBOTable)
                MyBase.New("ZTRGICD", parentTable)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone is built from a parentless ZTRGICDTable made by the protected constructor,
            ''' and InitClone's result is returned.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ZTRGICDTable)
            End Function

            ''' <summary>
            ''' Columns are registered from PKEY to VALUEDB, in the same positions as in
            ''' VERZIDTable.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' RowIdentifier is copied into PrimaryKeyColumn, so rows from NewRow carry a key from
            ''' the start, and the same row object is returned.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Only rows created here go through InitRow. Constructing a ZTRGICDRow directly skips
            ''' the key stamp.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ZTRGICDRow(Me))
            End Function

            ''' <summary>
            ''' RowType must name the same class that NewRow instantiates.
            ''' </summary>
            Public Overloads Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(ZTRGICDRow)
                End Get
            End Property

            Public Overloads Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.DisplayOnly
                End Get
            End Property

            ''' <summary>
            ''' The cast targets ZTRGICDTable, so a ZTRGICDRow cannot be read through a VERZIDTable
            ''' even though the column names match. Each table also supplies its own column
            ''' instances to Get and Set.
            ''' </summary>
            Public Class ZTRGICDRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table is passed to the base without going through InitRow.
                ''' </summary>
                Public Sub New(ByVal table As ZTRGICDTable)
                    MyBase.New(table)
                End Sub


                ''' <summary>
                ''' Setting PKEY replaces the RowIdentifier value stamped by InitRow.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, ZTRGICDTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, ZTRGICDTable).PKEYColumn, Value)
                    End Set
                End Property


                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, ZTRGICDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, ZTRGICDTable).REFPKEYColumn, Value)
                    End Set
                End Property


                ''' <summary>
                ''' IDX uses Integer for both Get and Set, matching its Integer column.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, ZTRGICDTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        [Set](Of Integer)(CType(_container, ZTRGICDTable).IDXColumn, Value)
                    End Set
                End Property


                Public Property VALUE() As String
                    Get
                        Return [Get](Of String)(CType(_container, ZTRGICDTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, ZTRGICDTable).VALUEColumn, Value)
                    End Set
                End Property


                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(CType(_container, ZTRGICDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, ZTRGICDTable).VALUEFICColumn, Value)
                    End Set
                End Property


                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(CType(_container, ZTRGICDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, ZTRGICDTable).VALUEQMODEColumn, Value)
                    End Set
                End Property


                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(_container, ZTRGICDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, ZTRGICDTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property


                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(CType(_container, ZTRGICDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(CType(_container, ZTRGICDTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class

        End Class ' ZTRGICDTable

        Partial Public Class GEBORowView
            Inherits ModelRowView

            ''' <summary>
            ''' Each property casts _container to GEBOView and routes through that view's column
            ''' object. DisplayName sets the label that System.ComponentModel-aware components show.
            ''' For the GEBO_ properties, the label is the property name without its GEBO_ prefix.
            ''' </summary>
            <System.ComponentModel.DisplayName("ABFR")>
            Public Property GEBO_ABFR() As String
                Get
                    Return [Get](Of String)(CType(_container, GEBOView).GEBO_ABFRColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, GEBOView).GEBO_ABFRColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' ANTEIL is a Double, and the type argument of Get and Set matches it, as with HGRUFAR
            ''' and VGRUFAR.
            ''' </summary>
            <System.ComponentModel.DisplayName("ANTEIL")>
            Public Property GEBO_ANTEIL() As Double
                Get
                    Return [Get](Of Double)(CType(_container, GEBOView).GEBO_ANTEILColumn)
                End Get
                Set(ByVal Value As Double)
                    [Set](Of Double)(CType(_container, GEBOView).GEBO_ANTEILColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("AUS")>
            Public Property GEBO_AUS() As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, GEBOView).GEBO_AUSColumn)
                End Get
                Set(ByVal Value As Integer)
                    [Set](Of Integer)(CType(_container, GEBOView).GEBO_AUSColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BEZEICHNUNG")>
            Public Property GEBO_BEZEICHNUNG() As String
                Get
                    Return [Get](Of String)(CType(_container, GEBOView).GEBO_BEZEICHNUNGColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, GEBOView).GEBO_BEZEICHNUNGColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' The umlaut is a legal Visual Basic identifier character, and the label spells the
            ''' name the same way. The Date type passes through Get and Set unchanged.
            ''' </summary>
            <System.ComponentModel.DisplayName("DATUMÄN1")>
            Public Property GEBO_DATUMÄN1() As Date
                Get
                    Return [Get](Of Date)(CType(_container, GEBOView).GEBO_DATUMÄN1Column)
                End Get
                Set(ByVal Value As Date)
                    [Set](Of Date)(CType(_container, GEBOView).GEBO_DATUMÄN1Column, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("DATUMÄN2")>
            Public Property GEBO_DATUMÄN2() As Date
                Get
                    Return [Get](Of Date)(CType(_container, GEBOView).GEBO_DATUMÄN2Column)
                End Get
                Set(ByVal Value As Date)
                    [Set](Of Date)(CType(_container, GEBOView).GEBO_DATUMÄN2Column, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("DATUMÄN3")>
            Public Property GEBO_DATUMÄN3() As Date
                Get
                    Return [Get](Of Date)(CType(_container, GEBOView).GEBO_DATUMÄN3Column)
                End Get
                Set(ByVal Value As Date)
                    [Set](Of Date)(CType(_container, GEBOView).GEBO_DATUMÄN3Column, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("DATUMZU")>
            Public Property GEBO_DATUMZU() As Date
                Get
                    Return [Get](Of Date)(CType(_container, GEBOView).GEBO_DATUMZUColumn)
                End Get
                Set(ByVal Value As Date)
                    [Set](Of Date)(CType(_container, GEBOView).GEBO_DATUMZUColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("EXTGEBNR")>
            Public Property GEBO_EXTGEBNR() As String
                Get
                    Return [Get](Of String)(CType(_container, GEBOView).GEBO_EXTGEBNRColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, GEBOView).GEBO_EXTGEBNRColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("HGRUFAR")>
            Public Property GEBO_HGRUFAR() As Double
                Get
                    Return [Get](Of Double)(CType(_container, GEBOView).GEBO_HGRUFARColumn)
                End Get
                Set(ByVal Value As Double)
                    [Set](Of Double)(CType(_container, GEBOView).GEBO_HGRUFARColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("HIN")>
            Public Property GEBO_HIN() As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, GEBOView).GEBO_HINColumn)
                End Get
                Set(ByVal Value As Integer)
                    [Set](Of Integer)(CType(_container, GEBOView).GEBO_HINColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("HINTXT")>
            Public Property GEBO_HINTXT() As String
                Get
                    Return [Get](Of String)(CType(_container, GEBOView).GEBO_HINTXTColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, GEBOView).GEBO_HINTXTColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' ISMUSTERMASKE is exposed as an Integer, not a Boolean, so callers see and assign
            ''' numeric values.
            ''' </summary>
            <System.ComponentModel.DisplayName("ISMUSTERMASKE")>
            Public Property GEBO_ISMUSTERMASKE() As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, GEBOView).GEBO_ISMUSTERMASKEColumn)
                End Get
                Set(ByVal Value As Integer)
                    [Set](Of Integer)(CType(_container, GEBOView).GEBO_ISMUSTERMASKEColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ISTTAX")>
            Public Property GEBO_ISTTAX() As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, GEBOView).GEBO_ISTTAXColumn)
                End Get
                Set(ByVal Value As Integer)
                    [Set](Of Integer)(CType(_container, GEBOView).GEBO_ISTTAXColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' LFDNR is kept as a String rather than a number, so its values are compared as text.
            ''' </summary>
            <System.ComponentModel.DisplayName("LFDNR")>
            Public Property GEBO_LFDNR() As String
                Get
                    Return [Get](Of String)(CType(_container, GEBOView).GEBO_LFDNRColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, GEBOView).GEBO_LFDNRColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("LSTKSTGR")>
            Public Property GEBO_LSTKSTGR() As String
                Get
                    Return [Get](Of String)(CType(_container, GEBOView).GEBO_LSTKSTGRColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, GEBOView).GEBO_LSTKSTGRColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' This GEBO_PKEY belongs to GEBOView's own row. The PKEY columns of the child tables
            ''' are separate column objects.
            ''' </summary>
            <System.ComponentModel.DisplayName("PKEY")>
            Public Property GEBO_PKEY() As String
                Get
                    Return [Get](Of String)(CType(_container, GEBOView).GEBO_PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, GEBOView).GEBO_PKEYColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("PREISDATUM")>
            Public Property GEBO_PREISDATUM() As Date
                Get
                    Return [Get](Of Date)(CType(_container, GEBOView).GEBO_PREISDATUMColumn)
                End Get
                Set(ByVal Value As Date)
                    [Set](Of Date)(CType(_container, GEBOView).GEBO_PREISDATUMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' TAX5JG is an Integer, like AUS, HIN, ISMUSTERMASKE, ISTTAX and ÜBERWEINZLPOS.
            ''' </summary>
            <System.ComponentModel.DisplayName("TAX5JG")>
            Public Property GEBO_TAX5JG() As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, GEBOView).GEBO_TAX5JGColumn)
                End Get
                Set(ByVal Value As Integer)
                    [Set](Of Integer)(CType(_container, GEBOView).GEBO_TAX5JGColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' The label keeps the umlaut exactly as in the property name.
            ''' </summary>
            <System.ComponentModel.DisplayName("ÜBERWEINZLPOS")>
            Public Property GEBO_ÜBERWEINZLPOS() As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, GEBOView).GEBO_ÜBERWEINZLPOSColumn)
                End Get
                Set(ByVal Value As Integer)
                    [Set](Of Integer)(CType(_container, GEBOView).GEBO_ÜBERWEINZLPOSColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' USERÄN1 to USERÄN3 are Strings, while DATUMÄN1 to DATUMÄN3 are Dates.
            ''' </summary>
            <System.ComponentModel.DisplayName("USERÄN1")>
            Public Property GEBO_USERÄN1() As String
                Get
                    Return [Get](Of String)(CType(_container, GEBOView).GEBO_USERÄN1Column)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, GEBOView).GEBO_USERÄN1Column, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("USERÄN2")>
            Public Property GEBO_USERÄN2() As String
                Get
                    Return [Get](Of String)(CType(_container, GEBOView).GEBO_USERÄN2Column)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, GEBOView).GEBO_USERÄN2Column, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("USERÄN3")>
            Public Property GEBO_USERÄN3() As String
                Get
                    Return [Get](Of String)(CType(_container, GEBOView).GEBO_USERÄN3Column)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, GEBOView).GEBO_USERÄN3Column, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("USERZU")>
            Public Property GEBO_USERZU() As String
                Get
                    Return [Get](Of String)(CType(_container, GEBOView).GEBO_USERZUColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, GEBOView).GEBO_USERZUColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VGRUFAR")>
            Public Property GEBO_VGRUFAR() As Double
                Get
                    Return [Get](Of Double)(CType(_container, GEBOView).GEBO_VGRUFARColumn)
                End Get
                Set(ByVal Value As Double)
                    [Set](Of Double)(CType(_container, GEBOView).GEBO_VGRUFARColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VTXTEL")>
            Public Property GEBO_VTXTEL() As String
                Get
                    Return [Get](Of String)(CType(_container, GEBOView).GEBO_VTXTELColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, GEBOView).GEBO_VTXTELColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Unlike the GEBO_ properties, this label does not match the property name:
            ''' BEARBEITER_VALUE is shown as "BEARBEITER_DESC". Search by both names when tracing
            ''' it. The BEARBEITER_ suffixes VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and
            ''' VALUEQMODE repeat the value column names of the two child tables.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEARBEITER_DESC")>
            Public Property BEARBEITER_VALUE() As String
                Get
                    Return [Get](Of String)(CType(_container, GEBOView).BEARBEITER_VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, GEBOView).BEARBEITER_VALUEColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 has no same-named column in VERZIDTable or ZTRGICDTable. Its label matches
            ''' its property name.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEARBEITER_VALUE1")>
            Public Property BEARBEITER_VALUE1() As String
                Get
                    Return [Get](Of String)(CType(_container, GEBOView).BEARBEITER_VALUE1Column)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, GEBOView).BEARBEITER_VALUE1Column, Value)
                End Set
            End Property

            ''' <summary>
            ''' BEARBEITER_VALUEDB is labelled plain "BEARBEITER", so the short label belongs to the
            ''' VALUEDB property, not to BEARBEITER_VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEARBEITER")>
            Public Property BEARBEITER_VALUEDB() As String
                Get
                    Return [Get](Of String)(CType(_container, GEBOView).BEARBEITER_VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, GEBOView).BEARBEITER_VALUEDBColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' This label repeats the property name, as does every BEARBEITER_ label after this
            ''' one.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEARBEITER_VALUEFIC")>
            Public Property BEARBEITER_VALUEFIC() As String
                Get
                    Return [Get](Of String)(CType(_container, GEBOView).BEARBEITER_VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, GEBOView).BEARBEITER_VALUEFICColumn, Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BEARBEITER_VALUEINFOCONDPARAM")>
            Public Property BEARBEITER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(CType(_container, GEBOView).BEARBEITER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, GEBOView).BEARBEITER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' This is the last BEARBEITER_ property. Like the others, it goes through the GEBOView
            ''' cast, so a row view held by any other container type throws on access.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEARBEITER_VALUEQMODE")>
            Public Property BEARBEITER_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(CType(_container, GEBOView).BEARBEITER_VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, GEBOView).BEARBEITER_VALUEQMODEColumn, Value)
                End Set
            End Property

        End Class ' GEBORowView

    End Class ' GEBOView
End Namespace
