' Defines, inside SENDView, a nested index table named "VIA" with its typed row class, plus the
' typed accessors of SENDRowView. VIATable declares thirteen typed columns as read-only instance
' fields and registers them in a fixed order in AddColumns. It also tags four of them with a
' "ColFunction" extended property. New rows come from NewRow, which passes a fresh VIARow through
' InitRow so the primary key column is seeded before the caller sees the row. Both row classes
' store nothing themselves: each property casts `_container` to VIATable or SENDView, picks a
' column there and calls the base `[Get]`/`[Set]`, so a row must belong to a container of that
' exact type or the cast fails at access time.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.SEND

    Partial Public Class SENDView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "VIATable"

        ''' <summary>
        ''' Table registered under the name "VIA", reporting itself as an index table. Each instance
        ''' owns its own set of column objects, because the columns are instance fields rather than
        ''' shared ones. A clone therefore gets new column objects, not the originals.
        ''' </summary>
        Public Class VIATable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column created with `IsPKey = True`; every other column uses the
            ''' two-argument constructor with Nothing and no further settings. These field
            ''' initializers run after `MyBase.New` returns and before the constructor body
            ''' continues, so the fields are already non-Nothing when AddColumns adds them.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only Integer column; all twelve others are String.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)
            Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3", Nothing)
            Public ReadOnly VALUE4Column As New ModelColumn(Of String)("VALUE4", Nothing)
            Public ReadOnly VALUE5Column As New ModelColumn(Of String)("VALUE5", Nothing)

            ''' <summary>
            ''' Parentless constructor, kept Protected so outside code must supply a SENDTable;
            ''' Clone uses it. AddColumns runs before InitClass in both constructors, so InitClass
            ''' always runs with all thirteen columns already in `Columns`.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VIA")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor that binds the table to its SENDTable parent through the base
            ''' constructor, then performs the same column setup as the parentless one.
            ''' </summary>
            Public Sub New(ByVal parentTable As SENDTable)
                MyBase.New("VIA", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds an empty VIATable through the Protected constructor, which already holds its
            ''' own thirteen columns and tags, and hands it to the base InitClone. The clone has no
            ''' parent table unless InitClone assigns one.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New VIATable())
            End Function

            ''' <summary>
            ''' The order of the Add calls sets the relative column order: PKEY first, then REFPKEY
            ''' and IDX, with VALUE1 ninth and VALUE5 thirteenth among the columns added here.
            ''' Reordering these calls changes any position-based access to the columns.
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
                ' Each tag is written right after its column is added, under the literal key
                ' "ColFunction". VALUE1 is tagged GALBETO, VALUE2 QMODE, VALUE3 INFOCONDPARAM and
                ' VALUE5 TOOLTIP. VALUEQMODE and VALUEINFOCONDPARAM are separate columns and carry
                ' no tag.
                VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
                Columns.Add(VALUE3Column)
                VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
                ' VALUE4 is added without a "ColFunction" entry, so it is the only one of VALUE1
                ' to VALUE5 left untagged.
                Columns.Add(VALUE4Column)
                Columns.Add(VALUE5Column)
                VALUE5Column.ExtendedProperties("ColFunction") = "TOOLTIP"
            End Sub

            ''' <summary>
            ''' Writes the row's RowIdentifier into the table's PrimaryKeyColumn, so a new row
            ''' carries a key before any caller assigns PKEY. A later assignment to the key
            ''' overwrites this seeded value.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The declared return type is ModelRowBase, but the object is always a VIARow that has
            ''' already passed through InitRow. Callers cast it to VIARow to use the typed
            ''' properties.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VIARow(Me))
            End Function

            ''' <summary>
            ''' Reports VIARow, the same type NewRow builds, so code that creates or inspects rows
            ''' through RowType gets a type consistent with NewRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(VIARow)
                End Get
            End Property

            ''' <summary>
            ''' The only kind this table reports is IndexTable; it is not computed from the table's
            ''' contents.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.IndexTable
                End Get
            End Property

            ''' <summary>
            ''' Typed view over one VIA row. Each property reads `_container`, casts it to VIATable
            ''' and passes that table's column field to the base `[Get]`/`[Set]`. The row itself
            ''' holds no column references.
            ''' </summary>
            Public Class VIARow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As VIATable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reads and writes the column marked IsPKey, whose value InitRow seeds from
                ''' RowIdentifier when the row is created.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, VIATable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, VIATable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, VIATable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, VIATable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The value type here is Integer, so in VB assigning Nothing to this property
                ''' passes 0 to `[Set]`.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, VIATable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, VIATable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The setter parameter is named newValue rather than value, which has no effect on
                ''' behaviour: it is forwarded to `[Set]` the same way.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, VIATable).VALUEColumn)
                    End Get
                    Set(newValue As String)
                        [Set](Of String)(CType(_container, VIATable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, VIATable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, VIATable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, VIATable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, VIATable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, VIATable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, VIATable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, VIATable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, VIATable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Maps to the column tagged "GALBETO". The tag lives on the column object, so
                ''' writing values through this property never changes the tag.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](Of String)(CType(_container, VIATable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, VIATable).VALUE1Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Maps to the column tagged "QMODE". This is a different column from the one
                ''' behind VALUEQMODE, so writing one property leaves the other unchanged.
                ''' </summary>
                Public Property VALUE2 As String
                    Get
                        Return [Get](Of String)(CType(_container, VIATable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, VIATable).VALUE2Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Maps to the column tagged "INFOCONDPARAM", which is separate from the column
                ''' behind VALUEINFOCONDPARAM.
                ''' </summary>
                Public Property VALUE3 As String
                    Get
                        Return [Get](Of String)(CType(_container, VIATable).VALUE3Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, VIATable).VALUE3Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Maps to VALUE4Column, the one column in the VALUE1 to VALUE5 range that carries
                ''' no "ColFunction" tag.
                ''' </summary>
                Public Property VALUE4 As String
                    Get
                        Return [Get](Of String)(CType(_container, VIATable).VALUE4Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, VIATable).VALUE4Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Maps to the column tagged "TOOLTIP", the last column added to the table.
                ''' </summary>
                Public Property VALUE5 As String
                    Get
                        Return [Get](Of String)(CType(_container, VIATable).VALUE5Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, VIATable).VALUE5Column, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

#Region "custom row access"
        Partial Public Class SENDRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' SENDRowView accessors work through a double cast: `_container` to SENDView, then the
            ''' SENDView column field to `ModelColumn(Of T)` matching the property type. If a column
            ''' was created with a different value type, the second cast throws at access time.
            ''' DisplayName supplies the caption that System.ComponentModel-based binding shows for
            ''' the property.
            ''' </summary>
            <DisplayName("BEZEICHNUNG")>
            Public Property SEND_BEZEICHNUNG As String
                Get
                    ' The String cast here must match the actual type of `SEND_BEZEICHNUNGColumn`.
                    ' Changing either the column's type or this property's type requires changing
                    ' both together.
                    Return [Get](Of String)(CType(CType(_container, SENDView).SEND_BEZEICHNUNGColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).SEND_BEZEICHNUNGColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' DateTime is a value type, so in VB assigning Nothing to this property passes
            ''' DateTime.MinValue to `[Set]`, not a missing value.
            ''' </summary>
            <DisplayName("DATUMÄN1")>
            Public Property SEND_DATUMÄN1 As DateTime
                Get
                    Return [Get](Of DateTime)(CType(CType(_container, SENDView).SEND_DATUMÄN1Column, ModelColumn(Of DateTime)))
                End Get
                Set(value As DateTime)
                    [Set](Of DateTime)(CType(CType(_container, SENDView).SEND_DATUMÄN1Column, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            <DisplayName("DATUMÄN2")>
            Public Property SEND_DATUMÄN2 As DateTime
                Get
                    Return [Get](Of DateTime)(CType(CType(_container, SENDView).SEND_DATUMÄN2Column, ModelColumn(Of DateTime)))
                End Get
                Set(value As DateTime)
                    [Set](Of DateTime)(CType(CType(_container, SENDView).SEND_DATUMÄN2Column, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            <DisplayName("DATUMÄN3")>
            Public Property SEND_DATUMÄN3 As DateTime
                Get
                    Return [Get](Of DateTime)(CType(CType(_container, SENDView).SEND_DATUMÄN3Column, ModelColumn(Of DateTime)))
                End Get
                Set(value As DateTime)
                    [Set](Of DateTime)(CType(CType(_container, SENDView).SEND_DATUMÄN3Column, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            ''' <summary>
            ''' Same DateTime pattern as the DATUMÄN properties, with the caption equal to the name
            ''' without the `SEND_` prefix.
            ''' </summary>
            <DisplayName("DATUMSEND")>
            Public Property SEND_DATUMSEND As DateTime
                Get
                    Return [Get](Of DateTime)(CType(CType(_container, SENDView).SEND_DATUMSENDColumn, ModelColumn(Of DateTime)))
                End Get
                Set(value As DateTime)
                    [Set](Of DateTime)(CType(CType(_container, SENDView).SEND_DATUMSENDColumn, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            <DisplayName("DATUMZU")>
            Public Property SEND_DATUMZU As DateTime
                Get
                    Return [Get](Of DateTime)(CType(CType(_container, SENDView).SEND_DATUMZUColumn, ModelColumn(Of DateTime)))
                End Get
                Set(value As DateTime)
                    [Set](Of DateTime)(CType(CType(_container, SENDView).SEND_DATUMZUColumn, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            ''' <summary>
            ''' The caption "PKEY" drops the `SEND_` prefix, as every property in this first group
            ''' does. For example, SEND_SENDNR shows as "SENDNR".
            ''' </summary>
            <DisplayName("PKEY")>
            Public Property SEND_PKEY As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).SEND_PKEYColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).SEND_PKEYColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("SENDNR")>
            Public Property SEND_SENDNR As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).SEND_SENDNRColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).SEND_SENDNRColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The last DateTime accessor in the `SEND_` group; the remaining `SEND_` properties
            ''' are all String.
            ''' </summary>
            <DisplayName("STATUSDATUM")>
            Public Property SEND_STATUSDATUM As DateTime
                Get
                    Return [Get](Of DateTime)(CType(CType(_container, SENDView).SEND_STATUSDATUMColumn, ModelColumn(Of DateTime)))
                End Get
                Set(value As DateTime)
                    [Set](Of DateTime)(CType(CType(_container, SENDView).SEND_STATUSDATUMColumn, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            ''' <summary>
            ''' Identifiers and captions containing umlauts are legal VB names and are used
            ''' unchanged as both the property name and the DisplayName text.
            ''' </summary>
            <DisplayName("USERÄN1")>
            Public Property SEND_USERÄN1 As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).SEND_USERÄN1Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).SEND_USERÄN1Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("USERÄN2")>
            Public Property SEND_USERÄN2 As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).SEND_USERÄN2Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).SEND_USERÄN2Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("USERÄN3")>
            Public Property SEND_USERÄN3 As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).SEND_USERÄN3Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).SEND_USERÄN3Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("USERZU")>
            Public Property SEND_USERZU As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).SEND_USERZUColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).SEND_USERZUColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Captions in the ADRS, LEADINGDOC, PARENT and RICHTUNG groups do not follow the
            ''' property names for two members. The `_VALUE` property is shown as
            ''' `&lt;prefix&gt;_DESC`, and the `_VALUEDB` property is shown as the bare prefix. For
            ''' example, ADRS_VALUE shows as "ADRS_DESC" and ADRS_VALUEDB as "ADRS".
            ''' </summary>
            <DisplayName("ADRS_DESC")>
            Public Property ADRS_VALUE As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).ADRS_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).ADRS_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Captioned with the bare group name "ADRS", even though it reads the VALUEDB column
            ''' rather than the VALUE column.
            ''' </summary>
            <DisplayName("ADRS")>
            Public Property ADRS_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).ADRS_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).ADRS_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The remaining ADRS accessors keep captions identical to their property names, with
            ''' suffixes matching VIATable's VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE column
            ''' names.
            ''' </summary>
            <DisplayName("ADRS_VALUEFIC")>
            Public Property ADRS_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).ADRS_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).ADRS_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("ADRS_VALUEINFOCONDPARAM")>
            Public Property ADRS_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).ADRS_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).ADRS_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("ADRS_VALUEQMODE")>
            Public Property ADRS_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).ADRS_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).ADRS_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' LEADINGDOC repeats the ADRS set of five accessors, with the same caption rule: VALUE
            ''' shows as "LEADINGDOC_DESC" and VALUEDB as "LEADINGDOC".
            ''' </summary>
            <DisplayName("LEADINGDOC_DESC")>
            Public Property LEADINGDOC_VALUE As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).LEADINGDOC_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).LEADINGDOC_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("LEADINGDOC")>
            Public Property LEADINGDOC_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).LEADINGDOC_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).LEADINGDOC_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Caption equals the property name here and for the two LEADINGDOC properties that
            ''' follow.
            ''' </summary>
            <DisplayName("LEADINGDOC_VALUEFIC")>
            Public Property LEADINGDOC_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).LEADINGDOC_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).LEADINGDOC_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("LEADINGDOC_VALUEINFOCONDPARAM")>
            Public Property LEADINGDOC_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).LEADINGDOC_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).LEADINGDOC_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("LEADINGDOC_VALUEQMODE")>
            Public Property LEADINGDOC_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).LEADINGDOC_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).LEADINGDOC_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' PARENT repeats the same five-accessor pattern; PARENT_VALUE is captioned
            ''' "PARENT_DESC".
            ''' </summary>
            <DisplayName("PARENT_DESC")>
            Public Property PARENT_VALUE As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).PARENT_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).PARENT_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Captioned "PARENT", the bare prefix, while reading the PARENT_VALUEDB column.
            ''' </summary>
            <DisplayName("PARENT")>
            Public Property PARENT_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).PARENT_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).PARENT_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("PARENT_VALUEFIC")>
            Public Property PARENT_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).PARENT_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).PARENT_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("PARENT_VALUEINFOCONDPARAM")>
            Public Property PARENT_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).PARENT_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).PARENT_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("PARENT_VALUEQMODE")>
            Public Property PARENT_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).PARENT_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).PARENT_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' RICHTUNG has a different set from the other prefixed groups: VALUE, VALUE1 to
            ''' VALUE5, VALUEDB and VALUEFIC. It has no VALUEQMODE or VALUEINFOCONDPARAM accessor.
            ''' RICHTUNG_VALUE is captioned "RICHTUNG_DESC".
            ''' </summary>
            <DisplayName("RICHTUNG_DESC")>
            Public Property RICHTUNG_VALUE As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).RICHTUNG_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).RICHTUNG_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The numbered RICHTUNG properties keep captions equal to their names, unlike the
            ''' VALUE and VALUEDB pair. The suffixes match VIATable's VALUE1 to VALUE5 column names.
            ''' </summary>
            <DisplayName("RICHTUNG_VALUE1")>
            Public Property RICHTUNG_VALUE1 As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).RICHTUNG_VALUE1Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).RICHTUNG_VALUE1Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RICHTUNG_VALUE2")>
            Public Property RICHTUNG_VALUE2 As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).RICHTUNG_VALUE2Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).RICHTUNG_VALUE2Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RICHTUNG_VALUE3")>
            Public Property RICHTUNG_VALUE3 As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).RICHTUNG_VALUE3Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).RICHTUNG_VALUE3Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RICHTUNG_VALUE4")>
            Public Property RICHTUNG_VALUE4 As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).RICHTUNG_VALUE4Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).RICHTUNG_VALUE4Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RICHTUNG_VALUE5")>
            Public Property RICHTUNG_VALUE5 As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).RICHTUNG_VALUE5Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).RICHTUNG_VALUE5Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Captioned "RICHTUNG", following the same VALUEDB-to-bare-prefix rule as the other
            ''' three groups.
            ''' </summary>
            <DisplayName("RICHTUNG")>
            Public Property RICHTUNG_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).RICHTUNG_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).RICHTUNG_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Last accessor of the class. Like every property here, it only casts and forwards to
            ''' the base `[Get]`/`[Set]`, so any change tracking or validation happens there, not in
            ''' this file.
            ''' </summary>
            <DisplayName("RICHTUNG_VALUEFIC")>
            Public Property RICHTUNG_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(CType(_container, SENDView).RICHTUNG_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, SENDView).RICHTUNG_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

        End Class

#End Region

    End Class

End Namespace
