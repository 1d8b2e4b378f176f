' Declares typed access to three kinds of model data inside APDFView: string properties on
' LISTPKEYTable's row, a full QERYTable with its own row class, and a flat APDFRowView whose
' properties reach into columns held by the view. Each property finds its column through the owner
' held in _container and reads or writes through the generic [Get]/[Set] helpers of the base row,
' so no value is stored in a field here. QERYTable builds its column set in its constructors.
' NewRow pairs a QERYRow with InitRow, which fills the primary key from the row's identifier.
' Option Strict On makes every narrowing step explicit, hence the DirectCast calls.
Option Strict On
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.PS.APDF

    Partial Public Class APDFView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class LISTPKEYTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class LISTPKEYRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Each property of this row finds its column by casting _container to
                ''' LISTPKEYTable and passing that table's column field to the base [Get]/[Set], so
                ''' the row keeps no value of its own. A row whose _container is another table type
                ''' throws InvalidCastException on first access.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, LISTPKEYTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        ' The setter and getter use the same column field of the owning table, so
                        ' VALUE reads back what this setter stored.
                        [Set](Of String)(DirectCast(_container, LISTPKEYTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This follows the VALUE pattern, keyed on VALUEFICColumn. These five properties
                ''' share their names with VALUE* columns that QERYTable declares below, but they
                ''' resolve columns on LISTPKEYTable, so each reads the column object of its own
                ''' owning table.
                ''' </summary>
                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, LISTPKEYTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, LISTPKEYTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, LISTPKEYTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, LISTPKEYTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, LISTPKEYTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, LISTPKEYTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the last of the five accessors on this row; like the others it passes
                ''' Nothing or any string straight to [Set] without checking it.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, LISTPKEYTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, LISTPKEYTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' A model table named "QERY" that owns nine column definitions as public ReadOnly fields,
        ''' registers them in a fixed order, and creates QERYRow instances whose key is filled when
        ''' they are created. It always reports its kind as enumTableKind.Query.
        ''' </summary>
        Public Class QERYTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' In VB, instance field initializers run after the base constructor call returns and
            ''' before the rest of each constructor. That is why these nine columns already exist
            ''' when AddColumns adds them, while code running inside MyBase.New would still see them
            ''' as Nothing. PKEYColumn is the only column flagged IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only column here that is not a string. It is created with 0 as its second
            ''' argument, where the string columns pass Nothing, and QERYRow.IDX reads it as a plain
            ''' Integer.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' VALUE1 has no matching property among the LISTPKEYRow accessors above and is
            ''' registered last, after VALUEDB.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)

            ''' <summary>
            ''' This parameterless constructor builds a table with no parent. It is Protected, so
            ''' only this class and derived ones, such as Clone below, can create a detached QERY
            ''' table.
            ''' </summary>
            Protected Sub New()
                ' Only the name "QERY" is passed here, unlike the public constructor, which also
                ' hands the parent APDFTable to the base.
                MyBase.New("QERY")
                ' Columns are registered before InitClass runs, so whatever InitClass does already
                ' finds all nine columns in Columns. Swapping the two calls would run it against
                ' an incomplete column set.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' This public constructor builds a QERY table tied to a parent APDFTable. It repeats
            ''' the detached constructor's two steps in the same order, so both paths end with the
            ''' same nine columns in the same sequence.
            ''' </summary>
            Public Sub New(ByVal parentTable As APDFTable)
                MyBase.New("QERY", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone starts from a fresh detached QERYTable, built through the Protected
            ''' constructor with the same nine columns, and lets the base InitClone complete it. No
            ''' parent table is passed when the copy is created.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New QERYTable())
            End Function

            ''' <summary>
            ''' The columns are added in declaration order: PKEY, REFPKEY, IDX, the five VALUE*
            ''' columns, then VALUE1. A column declared above but not added here would still be
            ''' reachable as a field yet absent from Columns, so a new column needs both a field and
            ''' a line here.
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
                Columns.Add(VALUE1Column)
            End Sub

            ''' <summary>
            ''' NewRow calls this on every fresh QERYRow. It writes the row's RowIdentifier into the
            ''' column the base reports as PrimaryKeyColumn (PKEYColumn is the one flagged IsPKey),
            ''' so the row has a key before any caller sets PKEY. It returns the same row instance
            ''' it was given, not a new one.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' The row is created bound to this table, so its properties can cast _container back
            ''' to QERYTable, and InitRow runs on it before it is returned. Callers receive it typed
            ''' as ModelRowBase and must cast it to QERYRow to use the typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New QERYRow(Me))
            End Function

            ''' <summary>
            ''' RowType must name the same class that NewRow constructs. If one changed without the
            ''' other, code that relies on RowType would expect a type this table never produces.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(QERYRow)
                End Get
            End Property

            ''' <summary>
            ''' The result is fixed, so a table built with a parent and one built through Clone both
            ''' report Query.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Query
                End Get
            End Property

            ''' <summary>
            ''' This is the row type for QERYTable. Its only constructor takes a QERYTable, and each
            ''' property casts _container back to that type, so a QERYRow is usable only when it
            ''' belongs to a QERYTable.
            ''' </summary>
            Public Class QERYRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table is passed straight to the base constructor; NewRow supplies Me as this
                ''' argument.
                ''' </summary>
                Public Sub New(ByVal table As QERYTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY reads PKEYColumn, the column flagged IsPKey. On a row made by NewRow it
                ''' shows whatever InitRow put into the primary-key column until a new value is
                ''' assigned.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, QERYTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, QERYTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY is an ordinary string column with no key flag. Neither InitRow nor
                ''' NewRow fills it, so it keeps its initial state until it is set.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, QERYTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, QERYTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX goes through ModelColumn(Of Integer). Under Option Strict On, assigning a
                ''' Long or Double needs an explicit conversion, so a value above Integer.MaxValue
                ''' (2147483647) fails at that conversion, before this setter is reached.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, QERYTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(DirectCast(_container, QERYTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, QERYTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, QERYTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, QERYTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, QERYTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, QERYTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, QERYTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, QERYTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, QERYTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, QERYTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, QERYTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1 is the last QERYRow accessor. Like the other string properties, it stores
                ''' Nothing or an empty string exactly as given.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, QERYTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, QERYTable).VALUE1Column, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class APDFRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' APDFRowView shows one row of the view as flat typed properties. Each property casts
            ''' _container to APDFView, takes the named column field, and casts it to the
            ''' ModelColumn(Of T) that matches the property type. The inner DirectCast throws
            ''' InvalidCastException if the column's value type differs, for example reading
            ''' APDF_APDFTYP when the column was built as ModelColumn(Of String). DisplayName sets
            ''' the label that System.ComponentModel consumers, such as property grids, show.
            ''' </summary>
            <System.ComponentModel.DisplayName("APDFTYP")>
            Public Property APDF_APDFTYP As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(DirectCast(_container, APDFView).APDF_APDFTYPColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    ' The setter repeats both casts instead of sharing a helper with the getter,
                    ' so a column of the wrong type fails on write just as it does on read.
                    [Set](Of Integer)(DirectCast(DirectCast(_container, APDFView).APDF_APDFTYPColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BEZEICHNUNG")>
            Public Property APDF_BEZEICHNUNG As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).APDF_BEZEICHNUNGColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).APDF_BEZEICHNUNGColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CAPTION")>
            Public Property APDF_CAPTION As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).APDF_CAPTIONColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).APDF_CAPTIONColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' COPYMODE, DOMAINRESTRICTION and PRIO are raw Integers. No enum or range check is
            ''' applied here, so any Integer, including a negative one, is stored as given.
            ''' </summary>
            <System.ComponentModel.DisplayName("COPYMODE")>
            Public Property APDF_COPYMODE As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(DirectCast(_container, APDFView).APDF_COPYMODEColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(DirectCast(_container, APDFView).APDF_COPYMODEColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DOMAINRESTRICTION")>
            Public Property APDF_DOMAINRESTRICTION As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(DirectCast(_container, APDFView).APDF_DOMAINRESTRICTIONColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(DirectCast(_container, APDFView).APDF_DOMAINRESTRICTIONColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FUNCTIONNAME")>
            Public Property APDF_FUNCTIONNAME As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).APDF_FUNCTIONNAMEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).APDF_FUNCTIONNAMEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' ICONINDEX and ICONSOURCE are Double because their view columns are cast to
            ''' ModelColumn(Of Double). A caller that needs an integer index must convert explicitly
            ''' under Option Strict, and CInt uses banker's rounding, so CInt(2.5) gives 2 and
            ''' CInt(3.5) gives 4.
            ''' </summary>
            <System.ComponentModel.DisplayName("ICONINDEX")>
            Public Property APDF_ICONINDEX As Double
                Get
                    Return [Get](Of Double)(DirectCast(DirectCast(_container, APDFView).APDF_ICONINDEXColumn, ModelColumn(Of Double)))
                End Get
                Set(value As Double)
                    [Set](Of Double)(DirectCast(DirectCast(_container, APDFView).APDF_ICONINDEXColumn, ModelColumn(Of Double)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ICONSOURCE")>
            Public Property APDF_ICONSOURCE As Double
                Get
                    Return [Get](Of Double)(DirectCast(DirectCast(_container, APDFView).APDF_ICONSOURCEColumn, ModelColumn(Of Double)))
                End Get
                Set(value As Double)
                    [Set](Of Double)(DirectCast(DirectCast(_container, APDFView).APDF_ICONSOURCEColumn, ModelColumn(Of Double)), value)
                End Set
            End Property

            ''' <summary>
            ''' LARGEICON and LOADTYPE are Boolean columns. True or False goes straight to [Set]
            ''' with no translation into another stored form here.
            ''' </summary>
            <System.ComponentModel.DisplayName("LARGEICON")>
            Public Property APDF_LARGEICON As Boolean
                Get
                    Return [Get](Of Boolean)(DirectCast(DirectCast(_container, APDFView).APDF_LARGEICONColumn, ModelColumn(Of Boolean)))
                End Get
                Set(value As Boolean)
                    [Set](Of Boolean)(DirectCast(DirectCast(_container, APDFView).APDF_LARGEICONColumn, ModelColumn(Of Boolean)), value)
                End Set
            End Property

            ''' <summary>
            ''' LISTFILTER, like PRECONDITION and TARGETFILTER, is held as an uninterpreted string;
            ''' this accessor does no parsing or validation.
            ''' </summary>
            <System.ComponentModel.DisplayName("LISTFILTER")>
            Public Property APDF_LISTFILTER As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).APDF_LISTFILTERColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).APDF_LISTFILTERColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("LOADTYPE")>
            Public Property APDF_LOADTYPE As Boolean
                Get
                    Return [Get](Of Boolean)(DirectCast(DirectCast(_container, APDFView).APDF_LOADTYPEColumn, ModelColumn(Of Boolean)))
                End Get
                Set(value As Boolean)
                    [Set](Of Boolean)(DirectCast(DirectCast(_container, APDFView).APDF_LOADTYPEColumn, ModelColumn(Of Boolean)), value)
                End Set
            End Property

            ''' <summary>
            ''' APDF_PKEY is a plain read/write String on the view row. Unlike PKEY in QERYTable, no
            ''' code here generates or fills it.
            ''' </summary>
            <System.ComponentModel.DisplayName("PKEY")>
            Public Property APDF_PKEY As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).APDF_PKEYColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).APDF_PKEYColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("PRECONDITION")>
            Public Property APDF_PRECONDITION As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).APDF_PRECONDITIONColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).APDF_PRECONDITIONColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("PRIO")>
            Public Property APDF_PRIO As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(DirectCast(_container, APDFView).APDF_PRIOColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(DirectCast(_container, APDFView).APDF_PRIOColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            ''' <summary>
            ''' APDF_QMODE is held as a String, matching the VALUEQMODE columns, which are strings
            ''' too.
            ''' </summary>
            <System.ComponentModel.DisplayName("QMODE")>
            Public Property APDF_QMODE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).APDF_QMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).APDF_QMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("TARGETFILTER")>
            Public Property APDF_TARGETFILTER As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).APDF_TARGETFILTERColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).APDF_TARGETFILTERColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The APDFST01_ properties use display names that repeat the full property name. The
            ''' APDF_ group drops its prefix in DisplayName instead, so APDF_CAPTION is shown as
            ''' CAPTION.
            ''' </summary>
            <System.ComponentModel.DisplayName("APDFST01_IDX")>
            Public Property APDFST01_IDX As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(DirectCast(_container, APDFView).APDFST01_IDXColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(DirectCast(_container, APDFView).APDFST01_IDXColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("APDFST01_LFLDPARAMS")>
            Public Property APDFST01_LFLDPARAMS As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).APDFST01_LFLDPARAMSColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).APDFST01_LFLDPARAMSColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' In this group the display name and the property name differ: LFLDPKEY_VALUE is
            ''' labelled LFLDPKEY_DESC, and LFLDPKEY_VALUEDB is labelled plain LFLDPKEY. Any lookup
            ''' by display name must use those labels, not the property names.
            ''' </summary>
            <System.ComponentModel.DisplayName("LFLDPKEY_DESC")>
            Public Property LFLDPKEY_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).LFLDPKEY_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).LFLDPKEY_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' LFLDPKEY_VALUE1 through LFLDPKEY_VALUE7 are seven separate string columns of the
            ''' view, each with its own column field. The other LFLDPKEY_ suffixes (VALUEDB,
            ''' VALUEFIC, VALUEINFOCONDPARAM, VALUEQMODE) match the column names in QERYTable.
            ''' </summary>
            <System.ComponentModel.DisplayName("LFLDPKEY_VALUE1")>
            Public Property LFLDPKEY_VALUE1 As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).LFLDPKEY_VALUE1Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).LFLDPKEY_VALUE1Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("LFLDPKEY_VALUE2")>
            Public Property LFLDPKEY_VALUE2 As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).LFLDPKEY_VALUE2Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).LFLDPKEY_VALUE2Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("LFLDPKEY_VALUE3")>
            Public Property LFLDPKEY_VALUE3 As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).LFLDPKEY_VALUE3Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).LFLDPKEY_VALUE3Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("LFLDPKEY_VALUE4")>
            Public Property LFLDPKEY_VALUE4 As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).LFLDPKEY_VALUE4Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).LFLDPKEY_VALUE4Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("LFLDPKEY_VALUE5")>
            Public Property LFLDPKEY_VALUE5 As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).LFLDPKEY_VALUE5Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).LFLDPKEY_VALUE5Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("LFLDPKEY_VALUE6")>
            Public Property LFLDPKEY_VALUE6 As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).LFLDPKEY_VALUE6Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).LFLDPKEY_VALUE6Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("LFLDPKEY_VALUE7")>
            Public Property LFLDPKEY_VALUE7 As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).LFLDPKEY_VALUE7Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).LFLDPKEY_VALUE7Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The label LFLDPKEY goes on the VALUEDB column, not on LFLDPKEY_VALUE, so a display
            ''' bound by label shows this column under the bare group name.
            ''' </summary>
            <System.ComponentModel.DisplayName("LFLDPKEY")>
            Public Property LFLDPKEY_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).LFLDPKEY_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).LFLDPKEY_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("LFLDPKEY_VALUEFIC")>
            Public Property LFLDPKEY_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).LFLDPKEY_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).LFLDPKEY_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("LFLDPKEY_VALUEINFOCONDPARAM")>
            Public Property LFLDPKEY_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).LFLDPKEY_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).LFLDPKEY_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("LFLDPKEY_VALUEQMODE")>
            Public Property LFLDPKEY_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).LFLDPKEY_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).LFLDPKEY_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The APDXCONTEXT group uses the same labelling as LFLDPKEY: APDXCONTEXT_VALUE is
            ''' shown as APDXCONTEXT_DESC and APDXCONTEXT_VALUEDB as APDXCONTEXT. It declares only
            ''' VALUE1 and VALUE2 rather than seven numbered values.
            ''' </summary>
            <System.ComponentModel.DisplayName("APDXCONTEXT_DESC")>
            Public Property APDXCONTEXT_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).APDXCONTEXT_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).APDXCONTEXT_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("APDXCONTEXT_VALUE1")>
            Public Property APDXCONTEXT_VALUE1 As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).APDXCONTEXT_VALUE1Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).APDXCONTEXT_VALUE1Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("APDXCONTEXT_VALUE2")>
            Public Property APDXCONTEXT_VALUE2 As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).APDXCONTEXT_VALUE2Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).APDXCONTEXT_VALUE2Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Because this column carries the bare group label APDXCONTEXT, it is the one that
            ''' appears under the group's own name, even though it is the VALUEDB column.
            ''' </summary>
            <System.ComponentModel.DisplayName("APDXCONTEXT")>
            Public Property APDXCONTEXT_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).APDXCONTEXT_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).APDXCONTEXT_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("APDXCONTEXT_VALUEFIC")>
            Public Property APDXCONTEXT_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).APDXCONTEXT_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).APDXCONTEXT_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("APDXCONTEXT_VALUEINFOCONDPARAM")>
            Public Property APDXCONTEXT_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).APDXCONTEXT_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).APDXCONTEXT_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("APDXCONTEXT_VALUEQMODE")>
            Public Property APDXCONTEXT_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).APDXCONTEXT_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).APDXCONTEXT_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' For BASECONTEXT only three accessors are declared here: VALUE (labelled
            ''' BASECONTEXT_DESC), VALUE1 and VALUE2. There are no VALUEDB, VALUEFIC,
            ''' VALUEINFOCONDPARAM or VALUEQMODE accessors for this group.
            ''' </summary>
            <System.ComponentModel.DisplayName("BASECONTEXT_DESC")>
            Public Property BASECONTEXT_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).BASECONTEXT_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).BASECONTEXT_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BASECONTEXT_VALUE1")>
            Public Property BASECONTEXT_VALUE1 As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).BASECONTEXT_VALUE1Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).BASECONTEXT_VALUE1Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' BASECONTEXT_VALUE2 is the last accessor. As with every property in this class,
            ''' assigning Nothing passes Nothing to [Set] unchanged, because no setter here checks
            ''' or normalizes its value.
            ''' </summary>
            <System.ComponentModel.DisplayName("BASECONTEXT_VALUE2")>
            Public Property BASECONTEXT_VALUE2 As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, APDFView).BASECONTEXT_VALUE2Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, APDFView).BASECONTEXT_VALUE2Column, ModelColumn(Of String)), value)
                End Set
            End Property

        End Class

    End Class

End Namespace
