' Defines the nested UZ table of the BUBE view and a strongly typed row view for BUBEView, both on
' top of the generic ObroFen.Data model classes. UZTable registers eight columns, with PKEY
' flagged as the primary key. It creates rows through NewRow, which wraps a fresh UZRow in InitRow
' so the key is filled from the row identifier before base initialisation runs. UZRow and
' BUBERowView hold no values of their own: each property casts the owning _container to its table
' or view type and passes the matching column object to the inherited Get/Set. The suffixes VALUE,
' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE recur in both UZTable's columns and
' BUBERowView's property groups.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.ViewSpec
Imports ObroFen.Data.Validation

Namespace BaseTypes.P6.BUBE
Partial Public Class BUBEView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Table/Row UZ"

    ''' <summary>
    ''' Table UZ
    ''' </summary>
    Partial Public Class UZTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ' ----- Column Definitions -----
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", 
                                                                     Nothing) With {
            .IsPKey = True
        }
        ''' <summary>
        ''' REFPKEY and every string column below are created with Nothing as their second argument.
        ''' Only PKEY, declared just above, sets IsPKey, so it is the single key-flagged column in
        ''' this table.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' IDX is the only non-string column and is created with 0 where the string columns pass
        ''' Nothing. Code that reads IDX therefore gets an Integer, never Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        ' ----- Glossar-Values -----
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        ''' <summary>
        ''' VALUE through VALUEDB repeat the suffix set that BUBERowView exposes per group further
        ''' down, such as ADRSNR_VALUE or BUTEXT_VALUEFIC. A change to this set should be mirrored
        ''' in both places to keep them parallel.
        ''' </summary>
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ''' <summary>
        ''' VALUEDB is the last column added in AddColumns, so it ends the column order of this
        ''' table.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Passes the table name "UZ" and the parent BUBETable to the base constructor. VB runs the
        ''' ReadOnly field initialisers right after MyBase.New, so every column field is already set
        ''' when AddColumns reads it. AddColumns then runs before InitClass, so the column
        ''' collection is complete by the time InitClass is called.
        ''' </summary>
        Public Sub New(ByVal parentTable As BUBETable)
            MyBase.New("UZ", parentTable)

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds an empty UZTable and hands it to the inherited InitClone, which produces the
        ''' result. The override is needed so the copy is a UZTable and keeps its typed column
        ''' fields and UZRow rows, not just a plain ModelTable.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New UZTable)
        End Function
        ''' <summary>
        ''' Registers the eight column fields in a fixed order: key, reference key, index, then the
        ''' five VALUE columns. A column declared above but not added here would still exist as a
        ''' field, but it would not be part of the table's Columns collection.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
        End Sub

        ' ----- Methods for generic amendment of Values -----
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Writes the row's RowIdentifier into the primary-key column before the base
            ' initialisation runs, so the base logic already sees a keyed row. PKEY is the column
            ' that carries IsPKey in this table. Each new row's key therefore equals its row
            ' identifier unless it is overwritten later.
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return MyBase.InitRow(result)
        End Function

        ''' <summary>
        ''' Creates a UZRow bound to this table and routes it through InitRow, so every row made
        ''' here gets its key assigned. The declared return type is ModelRowBase, so callers who
        ''' need the typed properties must cast to UZRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New UZRow(Me))
        End Function

        ''' <summary>
        ''' Reports UZRow as the row class. It has to name the same class that NewRow constructs, or
        ''' code that relies on RowType would disagree with the rows actually produced.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(UZRow)
            End Get
        End Property

        ''' <summary>
        ''' Always returns enumTableKind.FI for this table, independent of its contents or parent.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.FI
            End Get
        End Property

        ''' <summary>
        ''' Class defining Type-Safe Fields
        ''' </summary>
        Public Class UZRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Hands the owning table to the base row, and the typed properties below reach it
            ''' through the inherited _container. A row built with one table stays tied to that
            ''' table's column objects.
            ''' </summary>
            Public Sub New(ByVal table As UZTable)
                MyBase.new(table)
            End Sub

            ''' <summary>
            ''' Each property follows the same pattern: cast _container to UZTable, take the
            ''' matching column field and delegate to the inherited [Get]/[Set]. DirectCast throws
            ''' an InvalidCastException if the container is not a UZTable rather than returning
            ''' Nothing. Because the column object is passed, not a name string, renaming a column
            ''' only affects the string given in its declaration.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, UZTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, UZTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Reads and writes REFPKEY through the table's REFPKEYColumn; unlike PKEY, nothing in
            ''' this table assigns it automatically.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, UZTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, UZTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Uses the Integer-typed IDXColumn, so the value comes back as an Integer with no
            ''' string conversion in this accessor.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, UZTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, UZTable).IDXColumn, value)
                End Set
            End Property
            ' ----- Glossar-Values -----
            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, UZTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, UZTable).VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The VALUE* properties from here on map one-to-one onto the glossary columns declared
            ''' in the table. Each setter writes only its own column and leaves the other VALUE*
            ''' columns unchanged.
            ''' </summary>
            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, UZTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, UZTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, UZTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, UZTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, UZTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, UZTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB is the last accessor and matches the last column that AddColumns registers.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, UZTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, UZTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

#End Region

#Region "BUBERowView"

    ''' <summary>
    ''' Class defining Type-Safe Fields
    ''' </summary>
    Partial Public Class BUBERowView
        Inherits ModelRowView

        ''' <summary>
        ''' The BUBERowView properties cast _container to BUBEView, not to a table, and use column
        ''' fields declared on that view. The DisplayName attribute from System.ComponentModel sets
        ''' the name that property descriptors report, for example to grids and data binding. It
        ''' drops the BUBE_ prefix, so BUBE_BEZPKEY is listed as "BEZPKEY".
        ''' </summary>
        <DisplayName("BEZPKEY")>
        Public Property [BUBE_BEZPKEY] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_BEZPKEYColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BUBE_BEZPKEYColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Date-typed columns such as BLGDATUM return a Date value through the typed column, so
        ''' callers receive a Date rather than a string.
        ''' </summary>
        <DisplayName("BLGDATUM")>
        Public Property [BUBE_BLGDATUM] As Date
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_BLGDATUMColumn)
            End Get
            Set(value As Date)
                [Set](DirectCast(_container, BUBEView).BUBE_BLGDATUMColumn, value)
            End Set
        End Property
        <DisplayName("BLGNR")>
        Public Property [BUBE_BLGNR] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_BLGNRColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BUBE_BLGNRColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' BRUTTOAUFT is exposed as Integer, the same type used further down for DATEVUEBERGABEFLG,
        ''' STORNIERT, STORNO and VERBUCHT.
        ''' </summary>
        <DisplayName("BRUTTOAUFT")>
        Public Property [BUBE_BRUTTOAUFT] As Integer
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_BRUTTOAUFTColumn)
            End Get
            Set(value As Integer)
                [Set](DirectCast(_container, BUBEView).BUBE_BRUTTOAUFTColumn, value)
            End Set
        End Property
        <DisplayName("BUNR")>
        Public Property [BUBE_BUNR] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_BUNRColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BUBE_BUNRColumn, value)
            End Set
        End Property
        <DisplayName("BUPER")>
        Public Property [BUBE_BUPER] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_BUPERColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BUBE_BUPERColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The three DATEVUEBERGABE properties differ in type: the DATUM one is Date, the FLG one
        ''' is Integer and the UID one is String. Each setter must receive the matching type.
        ''' </summary>
        <DisplayName("DATEVUEBERGABEDATUM")>
        Public Property [BUBE_DATEVUEBERGABEDATUM] As Date
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_DATEVUEBERGABEDATUMColumn)
            End Get
            Set(value As Date)
                [Set](DirectCast(_container, BUBEView).BUBE_DATEVUEBERGABEDATUMColumn, value)
            End Set
        End Property
        <DisplayName("DATEVUEBERGABEFLG")>
        Public Property [BUBE_DATEVUEBERGABEFLG] As Integer
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_DATEVUEBERGABEFLGColumn)
            End Get
            Set(value As Integer)
                [Set](DirectCast(_container, BUBEView).BUBE_DATEVUEBERGABEFLGColumn, value)
            End Set
        End Property
        <DisplayName("DATEVUEBERGABEUID")>
        Public Property [BUBE_DATEVUEBERGABEUID] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_DATEVUEBERGABEUIDColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BUBE_DATEVUEBERGABEUIDColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' DATUMÄN1 to DATUMÄN3 and, further down, USERÄN1 to USERÄN3 keep the umlaut both in the
        ''' bracketed property name and in DisplayName. Code that looks these up by string must use
        ''' the same characters.
        ''' </summary>
        <DisplayName("DATUMÄN1")>
        Public Property [BUBE_DATUMÄN1] As Date
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_DATUMÄN1Column)
            End Get
            Set(value As Date)
                [Set](DirectCast(_container, BUBEView).BUBE_DATUMÄN1Column, value)
            End Set
        End Property
        <DisplayName("DATUMÄN2")>
        Public Property [BUBE_DATUMÄN2] As Date
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_DATUMÄN2Column)
            End Get
            Set(value As Date)
                [Set](DirectCast(_container, BUBEView).BUBE_DATUMÄN2Column, value)
            End Set
        End Property
        <DisplayName("DATUMÄN3")>
        Public Property [BUBE_DATUMÄN3] As Date
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_DATUMÄN3Column)
            End Get
            Set(value As Date)
                [Set](DirectCast(_container, BUBEView).BUBE_DATUMÄN3Column, value)
            End Set
        End Property
        <DisplayName("DATUMZU")>
        Public Property [BUBE_DATUMZU] As Date
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_DATUMZUColumn)
            End Get
            Set(value As Date)
                [Set](DirectCast(_container, BUBEView).BUBE_DATUMZUColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' GESBUBRUTTO and MERKSUMME are Decimal, so amounts keep their decimal digits without
        ''' floating-point rounding.
        ''' </summary>
        <DisplayName("GESBUBRUTTO")>
        Public Property [BUBE_GESBUBRUTTO] As Decimal
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_GESBUBRUTTOColumn)
            End Get
            Set(value As Decimal)
                [Set](DirectCast(_container, BUBEView).BUBE_GESBUBRUTTOColumn, value)
            End Set
        End Property
        <DisplayName("JOURNALSEITE")>
        Public Property [BUBE_JOURNALSEITE] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_JOURNALSEITEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BUBE_JOURNALSEITEColumn, value)
            End Set
        End Property
        <DisplayName("MERKSUMME")>
        Public Property [BUBE_MERKSUMME] As Decimal
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_MERKSUMMEColumn)
            End Get
            Set(value As Decimal)
                [Set](DirectCast(_container, BUBEView).BUBE_MERKSUMMEColumn, value)
            End Set
        End Property
        <DisplayName("OPBUKY")>
        Public Property [BUBE_OPBUKY] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_OPBUKYColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BUBE_OPBUKYColumn, value)
            End Set
        End Property
        <DisplayName("OPDIFKY")>
        Public Property [BUBE_OPDIFKY] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_OPDIFKYColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BUBE_OPDIFKYColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' BUBE_PKEY is a view property backed by BUBE_PKEYColumn. Nothing in this class assigns it
        ''' automatically, unlike UZTable's key, which InitRow fills from the row identifier.
        ''' </summary>
        <DisplayName("PKEY")>
        Public Property [BUBE_PKEY] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_PKEYColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BUBE_PKEYColumn, value)
            End Set
        End Property
        <DisplayName("STANDORT")>
        Public Property [BUBE_STANDORT] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_STANDORTColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BUBE_STANDORTColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' STORNIERT and STORNO are separate Integer columns. Setting one does not change the
        ''' other, since each setter writes only its own column.
        ''' </summary>
        <DisplayName("STORNIERT")>
        Public Property [BUBE_STORNIERT] As Integer
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_STORNIERTColumn)
            End Get
            Set(value As Integer)
                [Set](DirectCast(_container, BUBEView).BUBE_STORNIERTColumn, value)
            End Set
        End Property
        <DisplayName("STORNO")>
        Public Property [BUBE_STORNO] As Integer
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_STORNOColumn)
            End Get
            Set(value As Integer)
                [Set](DirectCast(_container, BUBEView).BUBE_STORNOColumn, value)
            End Set
        End Property
        <DisplayName("USERÄN1")>
        Public Property [BUBE_USERÄN1] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_USERÄN1Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BUBE_USERÄN1Column, value)
            End Set
        End Property
        <DisplayName("USERÄN2")>
        Public Property [BUBE_USERÄN2] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_USERÄN2Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BUBE_USERÄN2Column, value)
            End Set
        End Property
        <DisplayName("USERÄN3")>
        Public Property [BUBE_USERÄN3] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_USERÄN3Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BUBE_USERÄN3Column, value)
            End Set
        End Property
        <DisplayName("USERZU")>
        Public Property [BUBE_USERZU] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_USERZUColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BUBE_USERZUColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' VERBUCHT is an Integer column like STORNO, read and written through its own BUBEView
        ''' column field.
        ''' </summary>
        <DisplayName("VERBUCHT")>
        Public Property [BUBE_VERBUCHT] As Integer
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_VERBUCHTColumn)
            End Get
            Set(value As Integer)
                [Set](DirectCast(_container, BUBEView).BUBE_VERBUCHTColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' WÄHRSL is the last BUBE_ property. The properties that follow are grouped by prefix and
        ''' use the VALUE* suffixes.
        ''' </summary>
        <DisplayName("WÄHRSL")>
        Public Property [BUBE_WÄHRSL] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BUBE_WÄHRSLColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BUBE_WÄHRSLColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Within each prefix group, DisplayName does not follow the property name for two members.
        ''' The _VALUE property is shown as "&lt;prefix&gt;_DESC" and the _VALUEDB property as the
        ''' bare prefix, so ADRSNR_VALUE appears as "ADRSNR_DESC" and ADRSNR_VALUEDB as "ADRSNR".
        ''' </summary>
        <DisplayName("ADRSNR_DESC")>
        Public Property [ADRSNR_VALUE] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).ADRSNR_VALUEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).ADRSNR_VALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' ADRSNR_VALUEDB carries the bare display name "ADRSNR", which no BUBE_ property in this
        ''' class uses.
        ''' </summary>
        <DisplayName("ADRSNR")>
        Public Property [ADRSNR_VALUEDB] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).ADRSNR_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).ADRSNR_VALUEDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The FIC, INFOCONDPARAM and QMODE members of each group keep their property name as
        ''' DisplayName, such as "ADRSNR_VALUEFIC".
        ''' </summary>
        <DisplayName("ADRSNR_VALUEFIC")>
        Public Property [ADRSNR_VALUEFIC] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).ADRSNR_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).ADRSNR_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("ADRSNR_VALUEINFOCONDPARAM")>
        Public Property [ADRSNR_VALUEINFOCONDPARAM] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).ADRSNR_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).ADRSNR_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("ADRSNR_VALUEQMODE")>
        Public Property [ADRSNR_VALUEQMODE] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).ADRSNR_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).ADRSNR_VALUEQMODEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The BEZDATSEG group follows the same DisplayName rule, with BEZDATSEG_VALUE shown as
        ''' "BEZDATSEG_DESC". It also has numbered siblings VALUE1 to VALUE5.
        ''' </summary>
        <DisplayName("BEZDATSEG_DESC")>
        Public Property [BEZDATSEG_VALUE] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BEZDATSEG_VALUEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BEZDATSEG_VALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' BEZDATSEG_VALUE1 to BEZDATSEG_VALUE5 are separate string columns on the view. Their
        ''' display names equal their property names, and no other group in this class has numbered
        ''' values.
        ''' </summary>
        <DisplayName("BEZDATSEG_VALUE1")>
        Public Property [BEZDATSEG_VALUE1] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BEZDATSEG_VALUE1Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BEZDATSEG_VALUE1Column, value)
            End Set
        End Property
        <DisplayName("BEZDATSEG_VALUE2")>
        Public Property [BEZDATSEG_VALUE2] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BEZDATSEG_VALUE2Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BEZDATSEG_VALUE2Column, value)
            End Set
        End Property
        <DisplayName("BEZDATSEG_VALUE3")>
        Public Property [BEZDATSEG_VALUE3] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BEZDATSEG_VALUE3Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BEZDATSEG_VALUE3Column, value)
            End Set
        End Property
        <DisplayName("BEZDATSEG_VALUE4")>
        Public Property [BEZDATSEG_VALUE4] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BEZDATSEG_VALUE4Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BEZDATSEG_VALUE4Column, value)
            End Set
        End Property
        <DisplayName("BEZDATSEG_VALUE5")>
        Public Property [BEZDATSEG_VALUE5] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BEZDATSEG_VALUE5Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BEZDATSEG_VALUE5Column, value)
            End Set
        End Property
        ''' <summary>
        ''' BEZDATSEG_VALUEDB is shown as the bare "BEZDATSEG", matching ADRSNR_VALUEDB's display as
        ''' "ADRSNR".
        ''' </summary>
        <DisplayName("BEZDATSEG")>
        Public Property [BEZDATSEG_VALUEDB] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BEZDATSEG_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BEZDATSEG_VALUEDBColumn, value)
            End Set
        End Property
        <DisplayName("BEZDATSEG_VALUEFIC")>
        Public Property [BEZDATSEG_VALUEFIC] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BEZDATSEG_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BEZDATSEG_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("BEZDATSEG_VALUEINFOCONDPARAM")>
        Public Property [BEZDATSEG_VALUEINFOCONDPARAM] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BEZDATSEG_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BEZDATSEG_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("BEZDATSEG_VALUEQMODE")>
        Public Property [BEZDATSEG_VALUEQMODE] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BEZDATSEG_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BEZDATSEG_VALUEQMODEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The BUTEXT group has the same five members as ADRSNR: VALUE shown as "BUTEXT_DESC",
        ''' VALUEDB shown as "BUTEXT", and FIC, INFOCONDPARAM and QMODE under their own names.
        ''' </summary>
        <DisplayName("BUTEXT_DESC")>
        Public Property [BUTEXT_VALUE] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BUTEXT_VALUEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BUTEXT_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("BUTEXT")>
        Public Property [BUTEXT_VALUEDB] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BUTEXT_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BUTEXT_VALUEDBColumn, value)
            End Set
        End Property
        <DisplayName("BUTEXT_VALUEFIC")>
        Public Property [BUTEXT_VALUEFIC] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BUTEXT_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BUTEXT_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("BUTEXT_VALUEINFOCONDPARAM")>
        Public Property [BUTEXT_VALUEINFOCONDPARAM] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BUTEXT_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BUTEXT_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("BUTEXT_VALUEQMODE")>
        Public Property [BUTEXT_VALUEQMODE] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BUTEXT_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BUTEXT_VALUEQMODEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The BUTYP group declares only VALUE and VALUEDB, with no FIC, INFOCONDPARAM or QMODE
        ''' properties. BUTYP_VALUE is shown as "BUTYP_DESC".
        ''' </summary>
        <DisplayName("BUTYP_DESC")>
        Public Property [BUTYP_VALUE] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BUTYP_VALUEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BUTYP_VALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' BUTYP_VALUEDB is shown as "BUTYP" and is the last property of BUBERowView. Like the
        ''' others, it reads and writes through the BUBEView column field of the same name.
        ''' </summary>
        <DisplayName("BUTYP")>
        Public Property [BUTYP_VALUEDB] As String
            Get
                Return [Get](DirectCast(_container, BUBEView).BUTYP_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, BUBEView).BUTYP_VALUEDBColumn, value)
            End Set
        End Property

    End Class

#End Region

End Class
End Namespace
