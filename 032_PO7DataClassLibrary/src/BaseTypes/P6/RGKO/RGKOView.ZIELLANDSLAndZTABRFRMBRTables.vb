' Adds typed child tables to the RGKOView model view, and typed accessors to its row view. Each
' child table creates its ModelColumn fields in a constructor, registers them in Columns through
' AddColumns, and then calls InitClass. NewRow builds the nested row class and passes it through
' InitRow, which seeds the primary key with the row's identifier. Row properties cast _container
' back to the owning table or view and hand the matching column field to the base [Get] and [Set].
' A table's column fields are therefore shared by that table and by every row it creates, so
' renaming or retyping a column means changing both the field and the row property that reads it.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.RGKO
    Partial Public Class RGKOView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Child Tables"

        Partial Public Class VORAUSZHLMWSTSLTable
            Inherits ObroFen.Data.Specialized.ModelTable
#Region "Inner Class"

            Partial Public Class VORAUSZHLMWSTSLRow
                Inherits ObroFen.Data.ModelRow

                Public Property VALUEDB As String
                    Get
                        ' DirectCast throws InvalidCastException if _container is not a
                        ' VORAUSZHLMWSTSLTable, so this row must belong to that table type.
                        Return [Get](DirectCast(_container, VORAUSZHLMWSTSLTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, VORAUSZHLMWSTSLTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1 is a Double on this row, while ZIELLANDSLRow exposes a String VALUE1, so
                ''' the same property name carries a different type across child tables.
                ''' </summary>
                Public Property VALUE1 As Double
                    Get
                        Return [Get](DirectCast(_container, VORAUSZHLMWSTSLTable).VALUE1Column)
                    End Get
                    Set(value As Double)
                        [Set](DirectCast(_container, VORAUSZHLMWSTSLTable).VALUE1Column, value)
                    End Set
                End Property
            End Class
#End Region

        End Class

        ''' <summary>
        ''' A child table of RGKOTable with ten columns: a string key, a reference key, an integer
        ''' IDX and seven string VALUE columns, two of which carry a ColFunction entry.
        ''' </summary>
        Public Class ZIELLANDSLTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' All column fields are ReadOnly, so only a constructor can assign them. Rows never
            ''' keep their own copy and always look the column up through their container.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' IDX is the only non-string column in this table; it is created with a default of 0.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ModelColumn(Of String)
            Public ReadOnly VALUE2Column As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless and protected, so Clone can build a blank table without a parent
            ''' RGKOTable. Its column setup must match the public constructor, or a clone would have
            ''' a different schema from its source.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ZIELLANDSL")
                ' IsPKey marks PKEY as the key column. Its Nothing default is overwritten for each
                ' new row by InitRow.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                ' IDX defaults to 0, while every string column defaults to Nothing.
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
                ' AddColumns passes each field to Columns.Add, so it must run after every field is
                ' assigned; called earlier, it would register Nothing. InitClass runs only once
                ' all columns are in Columns.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Attaches the table to a parent RGKOTable. The column setup repeats the protected
            ''' constructor step for step, because ReadOnly fields cannot be assigned from an
            ''' ordinary helper method.
            ''' </summary>
            Public Sub New(parentTable As RGKOTable)
                MyBase.New("ZIELLANDSL", parentTable)
                ' Column names passed here are the string keys of the columns. They are repeated
                ' in the protected constructor, and both copies must stay identical.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
                ' Same order as the protected constructor: fields first, then registration, then
                ' InitClass.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates a blank table with the protected constructor and returns the result of
            ''' InitClone on it. The clone has no parent passed to its constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ZIELLANDSLTable)
            End Function

            ''' <summary>
            ''' Overloads hides a base AddColumns of the same signature and leaves other overloads
            ''' visible. The order of the Add calls fixes the column order in Columns: PKEY,
            ''' REFPKEY, IDX, then the VALUE columns.
            ''' </summary>
            Protected Overloads Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
                Columns.Add(VALUE1Column)
                ' Only VALUE1 and VALUE2 get a "ColFunction" entry in ExtendedProperties. The
                ' value is a plain string stored on the column object, so any reader must use that
                ' exact key.
                VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
                Columns.Add(VALUE2Column)
                ' The entry is set on the same object the VALUE2Column field holds, so it is
                ' visible through both the field and Columns.
                VALUE2Column.ExtendedProperties("ColFunction") = "BULAANZ"
            End Sub

            ''' <summary>
            ''' Writes the row's RowIdentifier into the table's PrimaryKeyColumn and returns the
            ''' same row instance. Example: if RowIdentifier yields X for a fresh row, NewRow hands
            ''' back that row with X in its key column instead of Nothing.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds the table-specific row bound to this table and seeds its key through InitRow.
            ''' A row created with New ZIELLANDSLRow directly skips that seeding.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ZIELLANDSLRow(Me))
            End Function

            ''' <summary>
            ''' Reports the nested row class as this table's row type; it must name the same class
            ''' that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ZIELLANDSLRow)
                End Get
            End Property

            ''' <summary>
            ''' Both child tables in this file report enumTableKind.Data6.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Data6
                End Get
            End Property

#Region "Inner Class"

            ''' <summary>
            ''' Typed row for ZIELLANDSLTable. Each property maps one column field of the owning
            ''' table to a .NET type.
            ''' </summary>
            Public Class ZIELLANDSLRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The properties below cast _container to ZIELLANDSLTable, so a row built here
                ''' only works inside that table type.
                ''' </summary>
                Public Sub New(table As ZIELLANDSLTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' DirectCast performs no conversion and throws InvalidCastException if
                        ' _container is another table type.
                        Return [Get](DirectCast(_container, ZIELLANDSLTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        ' Setting PKEY replaces the value InitRow seeded from RowIdentifier.
                        [Set](DirectCast(_container, ZIELLANDSLTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, ZIELLANDSLTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZIELLANDSLTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer-typed, to match IDXColumn, which is a ModelColumn(Of Integer) with
                ''' default 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, ZIELLANDSLTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, ZIELLANDSLTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, ZIELLANDSLTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZIELLANDSLTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, ZIELLANDSLTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZIELLANDSLTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, ZIELLANDSLTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZIELLANDSLTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, ZIELLANDSLTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZIELLANDSLTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, ZIELLANDSLTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZIELLANDSLTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' String here, unlike VORAUSZHLMWSTSLRow.VALUE1, which is a Double.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](DirectCast(_container, ZIELLANDSLTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZIELLANDSLTable).VALUE1Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Reads the last column registered by AddColumns, which also carries the "BULAANZ"
                ''' ColFunction entry.
                ''' </summary>
                Public Property VALUE2 As String
                    Get
                        Return [Get](DirectCast(_container, ZIELLANDSLTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZIELLANDSLTable).VALUE2Column, value)
                    End Set
                End Property
            End Class
#End Region

        End Class

        ''' <summary>
        ''' Same layout as ZIELLANDSLTable without VALUE1 and VALUE2, and with no ExtendedProperties
        ''' set, so it has eight columns.
        ''' </summary>
        Public Class ZTABRFRMBRTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' ReadOnly column fields shared with every ZTABRFRMBRRow, which reads them through its
            ''' container.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Protected, for Clone only. It must build the same eight columns as the public
            ''' constructor, or a cloned table would differ in schema.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ZTABRFRMBR")
                ' PKEY is again the only column flagged IsPKey; InitRow later fills it per row.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' Fields must be assigned before AddColumns registers them, and InitClass comes
                ' last.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Used with a parent RGKOTable. The column setup is duplicated here because the
            ''' ReadOnly fields may only be assigned in a constructor.
            ''' </summary>
            Public Sub New(parentTable As RGKOTable)
                MyBase.New("ZTABRFRMBR", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' Same ordering rule as the protected constructor.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' A blank instance from the protected constructor, filled by InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ZTABRFRMBRTable)
            End Function

            ''' <summary>
            ''' Registers the eight columns in a fixed order. A column left out here would still
            ''' exist as a field, but it would not be in Columns.
            ''' </summary>
            Protected Overloads Sub AddColumns()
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
            ''' Seeds the table's PrimaryKeyColumn with RowIdentifier, so each row from NewRow
            ''' starts with its own key value.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The only path shown that both creates a ZTABRFRMBRRow and seeds its key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ZTABRFRMBRRow(Me))
            End Function

            ''' <summary>
            ''' Must name the class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ZTABRFRMBRRow)
                End Get
            End Property

            ''' <summary>
            ''' Same table kind as ZIELLANDSLTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Data6
                End Get
            End Property

#Region "Inner Class"

            ''' <summary>
            ''' Typed row for ZTABRFRMBRTable. Its properties cast _container to that table and pass
            ''' the matching column field to [Get] or [Set].
            ''' </summary>
            Public Class ZTABRFRMBRRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The row must belong to a ZTABRFRMBRTable, or every property access below throws
                ''' InvalidCastException.
                ''' </summary>
                Public Sub New(table As ZTABRFRMBRTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' Reading PKEY right after NewRow returns the RowIdentifier seeded by
                        ' InitRow.
                        Return [Get](DirectCast(_container, ZTABRFRMBRTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZTABRFRMBRTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, ZTABRFRMBRTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZTABRFRMBRTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer, matching the ModelColumn(Of Integer) IDX column; an unset IDX reads as
                ''' that column's default of 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, ZTABRFRMBRTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, ZTABRFRMBRTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, ZTABRFRMBRTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZTABRFRMBRTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, ZTABRFRMBRTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZTABRFRMBRTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, ZTABRFRMBRTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZTABRFRMBRTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, ZTABRFRMBRTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZTABRFRMBRTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Last column of this table; there is no VALUE1 or VALUE2 accessor here because
                ''' the table has no such columns.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, ZTABRFRMBRTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ZTABRFRMBRTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
#End Region

        End Class

#End Region

#Region "RowView"

        Partial Public Class RGKORowView
            Inherits ModelRowView

            ''' <summary>
            ''' RGKORowView properties read columns held by RGKOView. DisplayName supplies the
            ''' column name without the RGKO_ prefix to components that use System.ComponentModel
            ''' metadata, such as property grids and data binding.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("ADRSSZ")>
            Public Property RGKO_ADRSSZ As String
                Get
                    ' The first DirectCast recovers the RGKOView from _container. The second
                    ' narrows its column field to ModelColumn(Of String). Either throws
                    ' InvalidCastException if the real type differs, for example a column created
                    ' with another type parameter.
                    Return [Get](DirectCast(DirectCast(_container, RGKOView).RGKO_ADRSSZColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, RGKOView).RGKO_ADRSSZColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Decimal, so the column must be a ModelColumn(Of Decimal); casting it to Double or
            ''' Integer would throw.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("ANTEIL")>
            Public Property RGKO_ANTEIL As Decimal
                Get
                    Return [Get](DirectCast(DirectCast(_container, RGKOView).RGKO_ANTEILColumn, ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    [Set](DirectCast(DirectCast(_container, RGKOView).RGKO_ANTEILColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("BEZDATSEG")>
            Public Property RGKO_BEZDATSEG As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, RGKOView).RGKO_BEZDATSEGColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, RGKOView).RGKO_BEZDATSEGColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' DateTime-typed, so the view's column must be a ModelColumn(Of DateTime).
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("BUPER")>
            Public Property RGKO_BUPER As DateTime
                Get
                    Return [Get](DirectCast(DirectCast(_container, RGKOView).RGKO_BUPERColumn, ModelColumn(Of DateTime)))
                End Get
                Set(value As DateTime)
                    [Set](DirectCast(DirectCast(_container, RGKOView).RGKO_BUPERColumn, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            ''' <summary>
            ''' DisplayName and property name keep the Ä character, so code that looks the property
            ''' up by name must match it exactly.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("DATUMÄN1")>
            Public Property RGKO_DATUMÄN1 As DateTime
                Get
                    Return [Get](DirectCast(DirectCast(_container, RGKOView).RGKO_DATUMÄN1Column, ModelColumn(Of DateTime)))
                End Get
                Set(value As DateTime)
                    [Set](DirectCast(DirectCast(_container, RGKOView).RGKO_DATUMÄN1Column, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("DATUMÄN2")>
            Public Property RGKO_DATUMÄN2 As DateTime
                Get
                    Return [Get](DirectCast(DirectCast(_container, RGKOView).RGKO_DATUMÄN2Column, ModelColumn(Of DateTime)))
                End Get
                Set(value As DateTime)
                    [Set](DirectCast(DirectCast(_container, RGKOView).RGKO_DATUMÄN2Column, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("DATUMÄN3")>
            Public Property RGKO_DATUMÄN3 As DateTime
                Get
                    Return [Get](DirectCast(DirectCast(_container, RGKOView).RGKO_DATUMÄN3Column, ModelColumn(Of DateTime)))
                End Get
                Set(value As DateTime)
                    [Set](DirectCast(DirectCast(_container, RGKOView).RGKO_DATUMÄN3Column, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("DATUMZU")>
            Public Property RGKO_DATUMZU As DateTime
                Get
                    Return [Get](DirectCast(DirectCast(_container, RGKOView).RGKO_DATUMZUColumn, ModelColumn(Of DateTime)))
                End Get
                Set(value As DateTime)
                    [Set](DirectCast(DirectCast(_container, RGKOView).RGKO_DATUMZUColumn, ModelColumn(Of DateTime)), value)
                End Set
            End Property

            ''' <summary>
            ''' Decimal, like RGKO_ANTEIL; the four EXTRG properties that follow use Double instead.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("EXTRGBETRAG")>
            Public Property RGKO_EXTRGBETRAG As Decimal
                Get
                    Return [Get](DirectCast(DirectCast(_container, RGKOView).RGKO_EXTRGBETRAGColumn, ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    [Set](DirectCast(DirectCast(_container, RGKOView).RGKO_EXTRGBETRAGColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            ''' <summary>
            ''' Double-typed; the view's column must be ModelColumn(Of Double) for the cast to
            ''' succeed.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("EXTRGFAKTNACHEURO")>
            Public Property RGKO_EXTRGFAKTNACHEURO As Double
                Get
                    Return [Get](DirectCast(DirectCast(_container, RGKOView).RGKO_EXTRGFAKTNACHEUROColumn, ModelColumn(Of Double)))
                End Get
                Set(value As Double)
                    [Set](DirectCast(DirectCast(_container, RGKOView).RGKO_EXTRGFAKTNACHEUROColumn, ModelColumn(Of Double)), value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("EXTRGFAKTVONEURO")>
            Public Property RGKO_EXTRGFAKTVONEURO As Double
                Get
                    Return [Get](DirectCast(DirectCast(_container, RGKOView).RGKO_EXTRGFAKTVONEUROColumn, ModelColumn(Of Double)))
                End Get
                Set(value As Double)
                    [Set](DirectCast(DirectCast(_container, RGKOView).RGKO_EXTRGFAKTVONEUROColumn, ModelColumn(Of Double)), value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("EXTRGKURSNACHEURO")>
            Public Property RGKO_EXTRGKURSNACHEURO As Double
                Get
                    Return [Get](DirectCast(DirectCast(_container, RGKOView).RGKO_EXTRGKURSNACHEUROColumn, ModelColumn(Of Double)))
                End Get
                Set(value As Double)
                    [Set](DirectCast(DirectCast(_container, RGKOView).RGKO_EXTRGKURSNACHEUROColumn, ModelColumn(Of Double)), value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("EXTRGKURSVONEURO")>
            Public Property RGKO_EXTRGKURSVONEURO As Double
                Get
                    Return [Get](DirectCast(DirectCast(_container, RGKOView).RGKO_EXTRGKURSVONEUROColumn, ModelColumn(Of Double)))
                End Get
                Set(value As Double)
                    [Set](DirectCast(DirectCast(_container, RGKOView).RGKO_EXTRGKURSVONEUROColumn, ModelColumn(Of Double)), value)
                End Set
            End Property

            ''' <summary>
            ''' String column; the setter passes value straight to the base [Set] with no checks.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("EXTRGWÄHRSL")>
            Public Property RGKO_EXTRGWÄHRSL As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, RGKOView).RGKO_EXTRGWÄHRSLColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, RGKOView).RGKO_EXTRGWÄHRSLColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("FAKTNR")>
            Public Property RGKO_FAKTNR As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, RGKOView).RGKO_FAKTNRColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, RGKOView).RGKO_FAKTNRColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Integer-typed, like the three ISTxxx properties below; the view's column must be a
            ''' ModelColumn(Of Integer).
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("GUTGESCHRIEBEN")>
            Public Property RGKO_GUTGESCHRIEBEN As Integer
                Get
                    Return [Get](DirectCast(DirectCast(_container, RGKOView).RGKO_GUTGESCHRIEBENColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    [Set](DirectCast(DirectCast(_container, RGKOView).RGKO_GUTGESCHRIEBENColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("ISTKNDCDRG")>
            Public Property RGKO_ISTKNDCDRG As Integer
                Get
                    Return [Get](DirectCast(DirectCast(_container, RGKOView).RGKO_ISTKNDCDRGColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    [Set](DirectCast(DirectCast(_container, RGKOView).RGKO_ISTKNDCDRGColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("ISTTAX")>
            Public Property RGKO_ISTTAX As Integer
                Get
                    Return [Get](DirectCast(DirectCast(_container, RGKOView).RGKO_ISTTAXColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    [Set](DirectCast(DirectCast(_container, RGKOView).RGKO_ISTTAXColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            ''' <summary>
            ''' Last accessor of the row view in this file; it follows the same double-cast pattern
            ''' as the others.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("ISTUEBW")>
            Public Property RGKO_ISTUEBW As Integer
                Get
                    Return [Get](DirectCast(DirectCast(_container, RGKOView).RGKO_ISTUEBWColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    [Set](DirectCast(DirectCast(_container, RGKOView).RGKO_ISTUEBWColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

        End Class

#End Region

    End Class

End Namespace
