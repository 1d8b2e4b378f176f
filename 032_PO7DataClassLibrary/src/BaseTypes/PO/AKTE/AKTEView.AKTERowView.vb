' Gives typed, named access to data held by the ObroFen model classes, in two parts. The first
' part is a nested join table, _PAIN_LINEFEEDTable, with its row class. The table registers its
' eight columns. NewRow builds each row and hands it to InitRow, which writes the row's identifier
' into the primary key column. The table also reports its row type and its JoinTable kind. The
' second part is AKTERowView, a row of AKTEView whose properties cover the AKTE columns and four
' ERFVIELZW*HEAD column groups. Neither row class stores values itself: every property looks up a
' column object on the owning container through _container and delegates to the base Get or Set.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.AKTE


Partial Public Class AKTEView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Table PAIN_LINEFEED - inheriting from ModelTable : _PAIN_LINEFEEDTable"

    Partial Public Class _PAIN_LINEFEEDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Builds an empty instance of this same table class and passes it to the base InitClone,
        ''' whose result is returned as the clone. Because the instance is created here, the clone
        ''' stays a _PAIN_LINEFEEDTable, so NewRow, RowType and TableKind on the clone answer as
        ''' they do on the original. A subclass of this table would need its own Clone override,
        ''' because this one always creates a _PAIN_LINEFEEDTable.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New _PAIN_LINEFEEDTable)
        End Function

        ''' <summary>
        ''' Registers the eight column objects in a fixed order. If Columns starts empty and appends
        ''' in call order, PKEY sits at position 0, REFPKEY at 1, IDX at 2, VALUE at 3, VALUEFIC at
        ''' 4, VALUEQMODE at 5, VALUEINFOCONDPARAM at 6 and VALUEDB at 7. The row accessors reach
        ''' columns through these same column properties, not by position, so reordering only
        ''' affects code that walks Columns by index. Adding a column needs both an Add here and an
        ''' accessor in _PAIN_LINEFEEDRow.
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
        ''' Writes the new row's RowIdentifier into the table's primary key column and returns the
        ''' same row object, so each row that NewRow hands out already carries a key. If a caller
        ''' later writes a different value into that column, the key and RowIdentifier no longer
        ''' match; nothing here keeps them in step.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Constructs the typed row bound to this table and runs it through InitRow before
        ''' returning, so the key is set before any caller sees the row. The declared return type is
        ''' the base ModelRowBase, so callers must cast the result to _PAIN_LINEFEEDRow to reach
        ''' PKEY, IDX and the other typed properties.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New _PAIN_LINEFEEDRow(Me))
        End Function

        ''' <summary>
        ''' Kept in step with NewRow: both name _PAIN_LINEFEEDRow. Changing one without the other
        ''' would make the table report a row type it does not actually produce.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(_PAIN_LINEFEEDRow)
            End Get
        End Property

        ''' <summary>
        ''' Classifies this table as a join table; the answer is fixed and does not depend on which
        ''' rows the table holds.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.JoinTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row of _PAIN_LINEFEEDTable that holds no values itself. Each property casts the
        ''' inherited _container back to _PAIN_LINEFEEDTable, takes the matching column object and
        ''' calls the base Get(Of T) or Set(Of T). The constructor takes only a _PAIN_LINEFEEDTable
        ''' and passes it on to the base. If _container held any other type, every accessor would
        ''' throw InvalidCastException.
        ''' </summary>
        Public Class _PAIN_LINEFEEDRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Calling this constructor directly, instead of going through the table's NewRow,
            ''' skips InitRow and so leaves the primary key column unstamped.
            ''' </summary>
            Public Sub New(table As _PAIN_LINEFEEDTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' The whole AKTE_PKEY of a complete parameterset.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, _PAIN_LINEFEEDTable).PKEYColumn)
                End Get
                Set(value As String)
                    ' Writes go straight to the base Set with no checks in this class, so Nothing
                    ' and empty strings pass through unchanged.
                    Me.Set(Of String)(CType(_container, _PAIN_LINEFEEDTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The REFPKEY of a set entry refers to an item in DEFINITION.PKEY.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, _PAIN_LINEFEEDTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, _PAIN_LINEFEEDTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Index within a parameter set.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    ' IDX is the only non-string column of this row. The Of Integer arguments in
                    ' the getter and setter must match the column's data, so changing the column's
                    ' type means changing both.
                    Return Me.Get(Of Integer)(CType(_container, _PAIN_LINEFEEDTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, _PAIN_LINEFEEDTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Value if VALUE-TYPE = PARAM
            ''' </summary>
            Public Property VALUE As String
                Get
                    ' VALUE, VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM sit in the same row as
                    ' VALUEDB. None of these accessors looks at a VALUE-TYPE, so any of them can
                    ' be read or written in any row, whichever kind of value the entry holds.
                    Return Me.Get(Of String)(CType(_container, _PAIN_LINEFEEDTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, _PAIN_LINEFEEDTable).VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Flag if VALUE-TYPE = PARAM
            ''' </summary>
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, _PAIN_LINEFEEDTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, _PAIN_LINEFEEDTable).VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' QMODE if VALUE-TYPE = PARAM
            ''' </summary>
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, _PAIN_LINEFEEDTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, _PAIN_LINEFEEDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Param and value of COND_INFO.
            ''' </summary>
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, _PAIN_LINEFEEDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, _PAIN_LINEFEEDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Value if VALUE-TYPE = DB
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    ' The suffixes of these columns (VALUE, VALUEFIC, VALUEQMODE,
                    ' VALUEINFOCONDPARAM and VALUEDB) recur in the ERFVIELZW*HEAD property names
                    ' of AKTERowView below.
                    Return Me.Get(Of String)(CType(_container, _PAIN_LINEFEEDTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, _PAIN_LINEFEEDTable).VALUEDBColumn, value)
                End Set
            End Property


        End Class

    End Class

#End Region

#Region "Row AKTEROW : inherits from ModelRowView"
    ''' <summary>
    ''' Represents a Row of the ModelView <c>AKTE</c><br/>
    ''' It captures Data of the following Tables:<br/>
    ''' <list type="bullet">
    ''' <item><c>AKTE</c></item>
    ''' <item><c>ERFVIELZW1HEAD</c></item>
    ''' <item><c>ERFVIELZW2HEAD</c></item>
    ''' <item><c>ERFVIELZW3HEAD</c></item>
    ''' <item><c>ERFVIELZW4HEAD</c></item>
    ''' </list>
    ''' </summary>
    Partial Public Class AKTERowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' Every property of this row view follows one pattern: cast _container to AKTEView, take
        ''' the view's column for this field, cast that column to ModelColumn(Of T) for the
        ''' property's type, and call the base Get or Set. The second cast selects the typed
        ''' overload; if the view's column is not a ModelColumn of exactly that T, the accessor
        ''' throws InvalidCastException. DisplayName sets the label that System.ComponentModel-based
        ''' binding and property grids show, and that label can differ from the property name.
        ''' </summary>
        <DisplayName("ANZAHLPRIO")>
        Public Property AKTE_ANZAHLPRIO As Integer
            Get
                ' Returns whatever the typed base Get yields; the setter passes the value on
                ' unchanged, with no range check in this class.
                Return Me.Get(CType(CType(_container, AKTEView).AKTE_ANZAHLPRIOColumn, ModelColumn(Of Integer)))
            End Get
            Set(value As Integer)
                Me.Set(CType(CType(_container, AKTEView).AKTE_ANZAHLPRIOColumn, ModelColumn(Of Integer)), value)
            End Set
        End Property

        <DisplayName("ANZAHLSENIO")>
        Public Property AKTE_ANZAHLSENIO As Integer
            Get
                Return Me.Get(CType(CType(_container, AKTEView).AKTE_ANZAHLSENIOColumn, ModelColumn(Of Integer)))
            End Get
            Set(value As Integer)
                Me.Set(CType(CType(_container, AKTEView).AKTE_ANZAHLSENIOColumn, ModelColumn(Of Integer)), value)
            End Set
        End Property

        <DisplayName("BEZEICHNUNG")>
        Public Property AKTE_BEZEICHNUNG As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).AKTE_BEZEICHNUNGColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).AKTE_BEZEICHNUNGColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Date columns like this one are read through ModelColumn(Of Date). The property type is
        ''' the non-nullable Date, so the property cannot carry an absent value itself; what the
        ''' base Get returns for an empty column decides what callers see.
        ''' </summary>
        <DisplayName("LAGORTDAT")>
        Public Property AKTE_LAGORTDAT As Date
            Get
                Return Me.Get(CType(CType(_container, AKTEView).AKTE_LAGORTDATColumn, ModelColumn(Of Date)))
            End Get
            Set(value As Date)
                Me.Set(CType(CType(_container, AKTEView).AKTE_LAGORTDATColumn, ModelColumn(Of Date)), value)
            End Set
        End Property

        <DisplayName("LEITKLASSE")>
        Public Property AKTE_LEITKLASSE As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).AKTE_LEITKLASSEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).AKTE_LEITKLASSEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("NAMEAGAN")>
        Public Property AKTE_NAMEAGAN As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).AKTE_NAMEAGANColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).AKTE_NAMEAGANColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' NAMEAGAN and NAMEAGANMANUELL are separate columns. Each accessor writes only its own
        ''' column, so setting the name does not change this flag and setting the flag does not
        ''' change the name.
        ''' </summary>
        <DisplayName("NAMEAGANMANUELL")>
        Public Property AKTE_NAMEAGANMANUELL As Boolean
            Get
                Return Me.Get(CType(CType(_container, AKTEView).AKTE_NAMEAGANMANUELLColumn, ModelColumn(Of Boolean)))
            End Get
            Set(value As Boolean)
                Me.Set(CType(CType(_container, AKTEView).AKTE_NAMEAGANMANUELLColumn, ModelColumn(Of Boolean)), value)
            End Set
        End Property

        <DisplayName("ORDERDATE")>
        Public Property AKTE_ORDERDATE As Date
            Get
                Return Me.Get(CType(CType(_container, AKTEView).AKTE_ORDERDATEColumn, ModelColumn(Of Date)))
            End Get
            Set(value As Date)
                Me.Set(CType(CType(_container, AKTEView).AKTE_ORDERDATEColumn, ModelColumn(Of Date)), value)
            End Set
        End Property

        <DisplayName("OTHERSIGN")>
        Public Property AKTE_OTHERSIGN As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).AKTE_OTHERSIGNColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).AKTE_OTHERSIGNColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' PATTERN is the only Short column in the view. The casts use ModelColumn(Of Short), so a
        ''' cast to ModelColumn(Of Integer) here would fail at run time even for values that fit.
        ''' </summary>
        <DisplayName("PATTERN")>
        Public Property AKTE_PATTERN As Short
            Get
                Return Me.Get(CType(CType(_container, AKTEView).AKTE_PATTERNColumn, ModelColumn(Of Short)))
            End Get
            Set(value As Short)
                Me.Set(CType(CType(_container, AKTEView).AKTE_PATTERNColumn, ModelColumn(Of Short)), value)
            End Set
        End Property

        ''' <summary>
        ''' The AKTE key is a plain string column. Nothing in this class fills it, unlike
        ''' _PAIN_LINEFEEDTable, whose InitRow stamps the primary key of each new row.
        ''' </summary>
        <DisplayName("PKEY")>
        Public Property AKTE_PKEY As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).AKTE_PKEYColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).AKTE_PKEYColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' PRIOMANUELL and SENIOMANUELL go with ANZAHLPRIO and ANZAHLSENIO by name, but the
        ''' accessors keep them independent: writing a count does not touch its flag, and writing a
        ''' flag does not touch its count.
        ''' </summary>
        <DisplayName("PRIOMANUELL")>
        Public Property AKTE_PRIOMANUELL As Boolean
            Get
                Return Me.Get(CType(CType(_container, AKTEView).AKTE_PRIOMANUELLColumn, ModelColumn(Of Boolean)))
            End Get
            Set(value As Boolean)
                Me.Set(CType(CType(_container, AKTEView).AKTE_PRIOMANUELLColumn, ModelColumn(Of Boolean)), value)
            End Set
        End Property

        <DisplayName("SENIOMANUELL")>
        Public Property AKTE_SENIOMANUELL As Boolean
            Get
                Return Me.Get(CType(CType(_container, AKTEView).AKTE_SENIOMANUELLColumn, ModelColumn(Of Boolean)))
            End Get
            Set(value As Boolean)
                Me.Set(CType(CType(_container, AKTEView).AKTE_SENIOMANUELLColumn, ModelColumn(Of Boolean)), value)
            End Set
        End Property

        <DisplayName("STANDORTDAT")>
        Public Property AKTE_STANDORTDAT As Date
            Get
                Return Me.Get(CType(CType(_container, AKTEView).AKTE_STANDORTDATColumn, ModelColumn(Of Date)))
            End Get
            Set(value As Date)
                Me.Set(CType(CType(_container, AKTEView).AKTE_STANDORTDATColumn, ModelColumn(Of Date)), value)
            End Set
        End Property

        <DisplayName("STATUSAKTDAT")>
        Public Property AKTE_STATUSAKTDAT As Date
            Get
                Return Me.Get(CType(CType(_container, AKTEView).AKTE_STATUSAKTDATColumn, ModelColumn(Of Date)))
            End Get
            Set(value As Date)
                Me.Set(CType(CType(_container, AKTEView).AKTE_STATUSAKTDATColumn, ModelColumn(Of Date)), value)
            End Set
        End Property

        <DisplayName("STATUSSACHDAT")>
        Public Property AKTE_STATUSSACHDAT As Date
            Get
                Return Me.Get(CType(CType(_container, AKTEView).AKTE_STATUSSACHDATColumn, ModelColumn(Of Date)))
            End Get
            Set(value As Date)
                Me.Set(CType(CType(_container, AKTEView).AKTE_STATUSSACHDATColumn, ModelColumn(Of Date)), value)
            End Set
        End Property

        <DisplayName("STATUSTXDAT")>
        Public Property AKTE_STATUSTXDAT As Date
            Get
                Return Me.Get(CType(CType(_container, AKTEView).AKTE_STATUSTXDATColumn, ModelColumn(Of Date)))
            End Get
            Set(value As Date)
                Me.Set(CType(CType(_container, AKTEView).AKTE_STATUSTXDATColumn, ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' STATUSTXINFO is a String while STATUSTXDAT above is a Date. They are separate columns,
        ''' and these accessors do not keep them in step.
        ''' </summary>
        <DisplayName("STATUSTXINFO")>
        Public Property AKTE_STATUSTXINFO As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).AKTE_STATUSTXINFOColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).AKTE_STATUSTXINFOColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Typed as a full Date, so the setter must be given a Date value rather than a number.
        ''' </summary>
        <DisplayName("VERNICHTJAHR")>
        Public Property AKTE_VERNICHTJAHR As Date
            Get
                Return Me.Get(CType(CType(_container, AKTEView).AKTE_VERNICHTJAHRColumn, ModelColumn(Of Date)))
            End Get
            Set(value As Date)
                Me.Set(CType(CType(_container, AKTEView).AKTE_VERNICHTJAHRColumn, ModelColumn(Of Date)), value)
            End Set
        End Property

        ''' <summary>
        ''' Each ERFVIELZWnHEAD group, for n from 1 to 4, maps to view columns named with that
        ''' prefix. Here the property name ends in _VALUE while its DisplayName ends in _DESC.
        ''' Anything that finds columns by display label therefore sees ERFVIELZW1HEAD_DESC, while
        ''' anything that binds by property name must use ERFVIELZW1HEAD_VALUE.
        ''' </summary>
        <DisplayName("ERFVIELZW1HEAD_DESC")>
        Public Property ERFVIELZW1HEAD_VALUE As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW1HEAD_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW1HEAD_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' VALUE1, VALUE2 and VALUE3 are three separate string columns; each property reads and
        ''' writes only its own column.
        ''' </summary>
        <DisplayName("ERFVIELZW1HEAD_VALUE1")>
        Public Property ERFVIELZW1HEAD_VALUE1 As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW1HEAD_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW1HEAD_VALUE1Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ERFVIELZW1HEAD_VALUE2")>
        Public Property ERFVIELZW1HEAD_VALUE2 As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW1HEAD_VALUE2Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW1HEAD_VALUE2Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ERFVIELZW1HEAD_VALUE3")>
        Public Property ERFVIELZW1HEAD_VALUE3 As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW1HEAD_VALUE3Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW1HEAD_VALUE3Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The VALUEDB property carries the bare group name as its DisplayName. A labelled grid
        ''' therefore shows ERFVIELZW1HEAD over this column, not over the _DESC one.
        ''' </summary>
        <DisplayName("ERFVIELZW1HEAD")>
        Public Property ERFVIELZW1HEAD_VALUEDB As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW1HEAD_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW1HEAD_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE complete group 1. The same eight properties,
        ''' in the same order and with the same DisplayName pattern, repeat for ERFVIELZW2HEAD and
        ''' ERFVIELZW3HEAD.
        ''' </summary>
        <DisplayName("ERFVIELZW1HEAD_VALUEFIC")>
        Public Property ERFVIELZW1HEAD_VALUEFIC As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW1HEAD_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW1HEAD_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ERFVIELZW1HEAD_VALUEINFOCONDPARAM")>
        Public Property ERFVIELZW1HEAD_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW1HEAD_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW1HEAD_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ERFVIELZW1HEAD_VALUEQMODE")>
        Public Property ERFVIELZW1HEAD_VALUEQMODE As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW1HEAD_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW1HEAD_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Group 2 begins. Its casts name the ERFVIELZW2HEAD columns, so when a group is copied the
        ''' prefix must be changed in both the Get and the Set line, or the setter would write into
        ''' another group's column while the getter reads this one.
        ''' </summary>
        <DisplayName("ERFVIELZW2HEAD_DESC")>
        Public Property ERFVIELZW2HEAD_VALUE As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW2HEAD_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW2HEAD_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ERFVIELZW2HEAD_VALUE1")>
        Public Property ERFVIELZW2HEAD_VALUE1 As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW2HEAD_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW2HEAD_VALUE1Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ERFVIELZW2HEAD_VALUE2")>
        Public Property ERFVIELZW2HEAD_VALUE2 As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW2HEAD_VALUE2Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW2HEAD_VALUE2Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ERFVIELZW2HEAD_VALUE3")>
        Public Property ERFVIELZW2HEAD_VALUE3 As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW2HEAD_VALUE3Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW2HEAD_VALUE3Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Same naming as group 1: the DisplayName ERFVIELZW2HEAD belongs to VALUEDB, and
        ''' ERFVIELZW2HEAD_DESC belongs to the VALUE property.
        ''' </summary>
        <DisplayName("ERFVIELZW2HEAD")>
        Public Property ERFVIELZW2HEAD_VALUEDB As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW2HEAD_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW2HEAD_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ERFVIELZW2HEAD_VALUEFIC")>
        Public Property ERFVIELZW2HEAD_VALUEFIC As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW2HEAD_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW2HEAD_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ERFVIELZW2HEAD_VALUEINFOCONDPARAM")>
        Public Property ERFVIELZW2HEAD_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW2HEAD_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW2HEAD_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ERFVIELZW2HEAD_VALUEQMODE")>
        Public Property ERFVIELZW2HEAD_VALUEQMODE As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW2HEAD_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW2HEAD_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Group 3 repeats the group 1 layout with the ERFVIELZW3HEAD prefix in every column
        ''' reference and DisplayName.
        ''' </summary>
        <DisplayName("ERFVIELZW3HEAD_DESC")>
        Public Property ERFVIELZW3HEAD_VALUE As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW3HEAD_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW3HEAD_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ERFVIELZW3HEAD_VALUE1")>
        Public Property ERFVIELZW3HEAD_VALUE1 As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW3HEAD_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW3HEAD_VALUE1Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ERFVIELZW3HEAD_VALUE2")>
        Public Property ERFVIELZW3HEAD_VALUE2 As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW3HEAD_VALUE2Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW3HEAD_VALUE2Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ERFVIELZW3HEAD_VALUE3")>
        Public Property ERFVIELZW3HEAD_VALUE3 As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW3HEAD_VALUE3Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW3HEAD_VALUE3Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' As in the other groups, the bare name ERFVIELZW3HEAD labels VALUEDB, not the _DESC
        ''' property.
        ''' </summary>
        <DisplayName("ERFVIELZW3HEAD")>
        Public Property ERFVIELZW3HEAD_VALUEDB As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW3HEAD_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW3HEAD_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ERFVIELZW3HEAD_VALUEFIC")>
        Public Property ERFVIELZW3HEAD_VALUEFIC As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW3HEAD_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW3HEAD_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ERFVIELZW3HEAD_VALUEINFOCONDPARAM")>
        Public Property ERFVIELZW3HEAD_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW3HEAD_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW3HEAD_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ERFVIELZW3HEAD_VALUEQMODE")>
        Public Property ERFVIELZW3HEAD_VALUEQMODE As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW3HEAD_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW3HEAD_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Group 4 begins. For this group the class exposes five properties (VALUE, VALUE1 to
        ''' VALUE3 and VALUEDB) rather than the eight of groups 1 to 3.
        ''' </summary>
        <DisplayName("ERFVIELZW4HEAD_DESC")>
        Public Property ERFVIELZW4HEAD_VALUE As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW4HEAD_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW4HEAD_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ERFVIELZW4HEAD_VALUE1")>
        Public Property ERFVIELZW4HEAD_VALUE1 As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW4HEAD_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW4HEAD_VALUE1Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ERFVIELZW4HEAD_VALUE2")>
        Public Property ERFVIELZW4HEAD_VALUE2 As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW4HEAD_VALUE2Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW4HEAD_VALUE2Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ERFVIELZW4HEAD_VALUE3")>
        Public Property ERFVIELZW4HEAD_VALUE3 As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW4HEAD_VALUE3Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW4HEAD_VALUE3Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Last property of the class. As in the other groups, the DisplayName is the bare group
        ''' name ERFVIELZW4HEAD, and the value goes through ModelColumn(Of String).
        ''' </summary>
        <DisplayName("ERFVIELZW4HEAD")>
        Public Property ERFVIELZW4HEAD_VALUEDB As String
            Get
                Return Me.Get(CType(CType(_container, AKTEView).ERFVIELZW4HEAD_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, AKTEView).ERFVIELZW4HEAD_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

    End Class


#End Region

End Class


End Namespace
