' Extends the BV_ADRSBERView model view with lookup-backed properties on its row type and with
' three child tables that share one layout. Each lookup has three parts. A *_Row getter finds or
' creates the single child row whose REFPKEY equals the parent's PKEY. A value property reads and
' writes that row's VALUEDB. A _DESC property reads its VALUE. ADRSANGBERTable, ADRSAPBERTable and
' ADRSBERTable each register the same eight columns, take a parent BV_ADRSBERTable in their public
' constructor, and seed the primary key of rows passed through InitRow with the row's
' RowIdentifier. Because the *_Row getters can add rows, reading a property can change a child
' table.
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.AKTEFHGIIS

    Partial Public Class BV_ADRSBERView
        Inherits ObroFen.Data.Specialized.ModelView
        Partial Public Class BV_ADRSBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Partial Public Class BV_ADRSBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Read-only: it returns the VALUE column, not VALUEDB, of the row that
                ''' ADRSAPBER_Row yields, so it shows the text form rather than the stored form.
                ''' </summary>
                Public ReadOnly Property ADRSAP_DESC As System.String
                    Get
                        Return Me.ADRSAPBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor: it never returns Nothing for a parent whose PKEY is
                ''' set. Any read of ADRSPOSTART or ADRSPOSTART_DESC goes through here, so even a
                ''' plain get can add an empty child row to the ADRSPOSTARTBER table.
                ''' </summary>
                Public ReadOnly Property ADRSPOSTARTBER_Row As ADRSPOSTARTBERTable.ADRSPOSTARTBERRow
                    Get
                        ' The child table is resolved by its name string and typed as
                        ' ADRSPOSTARTBERTable for the index and row access below.
                        Dim table As ADRSPOSTARTBERTable = GetSafeChildTableProperties("ADRSPOSTARTBER")
                        Dim result As ADRSPOSTARTBERTable.ADRSPOSTARTBERRow
                        ' Uses the index on REFPKEYColumn to fetch only the child rows linked to
                        ' this parent's PKEY, instead of scanning the whole child table.
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                        ' If several child rows carry the same REFPKEY, only the first one is used
                        ' by the getter and by the value and _DESC properties built on it. The
                        ' others are never read or written here.
                        If rows.Count <> 0 Then
                            result = rows(0)
                        Else
                            ' No linked row exists yet. A new one is built, keyed and linked
                            ' before AddRow, so the next read finds it through the same REFPKEY
                            ' index instead of creating a second row.
                            result = table.NewRow()
                            ' Guid format "N" is 32 lowercase hex digits with no hyphens or
                            ' braces, for example 3f2504e04f8911d39a0c0305e82c3301. This gives
                            ' each created child row a key that is unique across tables.
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            ' Linking to the parent happens before AddRow, so the row enters the
                            ' table already associated with this PKEY.
                            result.REFPKEY = Me.PKEY
                            table.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' The stored value is kept in the child row's VALUEDB. The getter goes through
                ''' ADRSPOSTARTBER_Row, so the first read for a parent creates its child row.
                ''' </summary>
                Public Property ADRSPOSTART As System.String
                    Get
                        Return Me.ADRSPOSTARTBER_Row.VALUEDB
                    End Get
                    Set(value As System.String)
                        With Me.ADRSPOSTARTBER_Row
                            ' Both columns are written only when Compare.String reports the old
                            ' and new values as different. On a match neither VALUEDB nor VALUE is
                            ' touched.
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                ' VALUE receives the same string as VALUEDB. Right after a set,
                                ' ADRSPOSTART and ADRSPOSTART_DESC therefore agree, until VALUE is
                                ' changed through some other route.
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE rather than VALUEDB. This differs from ADRSPOSTART only when VALUE
                ''' was written without going through the ADRSPOSTART setter.
                ''' </summary>
                Public ReadOnly Property ADRSPOSTART_DESC As System.String
                    Get
                        Return Me.ADRSPOSTARTBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create lookup as ADRSPOSTARTBER_Row, aimed at the ADRSIDPABER child
                ''' table. Reading it can add a new row with a fresh "N"-format Guid key and REFPKEY
                ''' set to this PKEY.
                ''' </summary>
                Public ReadOnly Property ADRSIDPABER_Row As ADRSIDPABERTable.ADRSIDPABERRow
                    Get
                        Dim table As ADRSIDPABERTable = GetSafeChildTableProperties("ADRSIDPABER")
                        Dim result As ADRSIDPABERTable.ADRSIDPABERRow
                        ' Match is on REFPKEY equal to this row's PKEY, through the child table's
                        ' REFPKEY index.
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count <> 0 Then
                            result = rows(0)
                        Else
                            result = table.NewRow()
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            ' The new row is added only after PKEY and REFPKEY are set, so a later
                            ' read finds it rather than creating another one.
                            table.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' The value lives in VALUEDB of the ADRSIDPABER child row and follows the same
                ''' rules as ADRSPOSTART.
                ''' </summary>
                Public Property ADRSIDPA As System.String
                    Get
                        Return Me.ADRSIDPABER_Row.VALUEDB
                    End Get
                    Set(value As System.String)
                        With Me.ADRSIDPABER_Row
                            ' Skips both writes when the old and new values compare equal;
                            ' otherwise VALUEDB and VALUE are set to the same string.
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads the VALUE column of the ADRSIDPABER child row, which the ADRSIDPA setter
                ''' keeps equal to VALUEDB.
                ''' </summary>
                Public ReadOnly Property ADRSIDPA_DESC As System.String
                    Get
                        Return Me.ADRSIDPABER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create pattern for the RT_ADRSKRZNAMEIDSBER child table; the first
                ''' read per parent inserts a linked row.
                ''' </summary>
                Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_Row As RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow
                    Get
                        Dim table As RT_ADRSKRZNAMEIDSBERTable = GetSafeChildTableProperties("RT_ADRSKRZNAMEIDSBER")
                        Dim result As RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow
                        ' Finds the existing link through the REFPKEY index using this parent's
                        ' PKEY.
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count <> 0 Then
                            result = rows(0)
                        Else
                            ' Creates the missing child row with a new "N"-format Guid as PKEY and
                            ' this parent's PKEY as REFPKEY.
                            result = table.NewRow()
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            table.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Backed by VALUEDB of the RT_ADRSKRZNAMEIDSBER child row. The getter creates that
                ''' row on first access if it is missing.
                ''' </summary>
                Public Property RT_ADRSKRZNAMEIDS As System.String
                    Get
                        Return Me.RT_ADRSKRZNAMEIDSBER_Row.VALUEDB
                    End Get
                    Set(value As System.String)
                        With Me.RT_ADRSKRZNAMEIDSBER_Row
                            ' An unchanged value leaves both columns untouched. A changed one is
                            ' copied into VALUEDB and VALUE together.
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child row's VALUE column rather than the VALUEDB stored by
                ''' RT_ADRSKRZNAMEIDS.
                ''' </summary>
                Public ReadOnly Property RT_ADRSKRZNAMEIDS_DESC As System.String
                    Get
                        Return Me.RT_ADRSKRZNAMEIDSBER_Row.VALUE
                    End Get
                End Property

            End Class
        End Class
    End Class

    Partial Public Class BV_ADRSBERView
        Inherits ObroFen.Data.Specialized.ModelView
        ''' <summary>
        ''' Child table registered under the name "ADRSANGBER". Its columns are the key PKEY, the
        ''' link REFPKEY, an Int32 IDX and five string columns: VALUE, VALUEFIC, VALUEQMODE,
        ''' VALUEINFOCONDPARAM and VALUEDB.
        ''' </summary>
        Public Class ADRSANGBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The only column marked IsPKey in this table. Like the other string columns it
            ''' defaults to Nothing and has an empty filter array.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}

            ''' <summary>
            ''' Holds the parent row's PKEY. The parent's *_Row getters look child rows up by this
            ''' column through the table's index container.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' IDX is the only non-string column here, and its default is 0 rather than Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of System.Int32)("IDX", 0, New ModelColumnFilter() {})

            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})

            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})

            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})

            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' VALUEDB is the column the parent's value properties read, while VALUE feeds their
            ''' _DESC counterparts.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Protected and parentless: it is called by Clone, which builds a copy without a
            ''' parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ADRSANGBER")
                ' AddColumns runs before InitClass, so every column field is already in Columns
                ' when InitClass is called.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor used when the table hangs under a BV_ADRSBERTable parent. It uses
            ''' the same name string and the same column setup as the parentless form.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_ADRSBERView.BV_ADRSBERTable)
                MyBase.New("ADRSANGBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a fresh parentless ADRSANGBERTable, whose columns come from its constructor.
            ''' It then copies this table's Expressions and ExtendedProperties into it; this method
            ''' copies no rows.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim result As ObroFen.Data.ModelTable = New BV_ADRSBERView.ADRSANGBERTable()
                Me.Expressions.CopyTo(result.Expressions)
                Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
                Return result
            End Function

            ''' <summary>
            ''' Registers the column fields in a fixed order: PKEY, REFPKEY, IDX, then the five
            ''' value columns. Columns added here are the same instances that the row properties
            ''' pass to Get and Set.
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

            ''' <summary>
            ''' Writes the row's RowIdentifier into the primary-key column, so a row from NewRow has
            ''' a key before any caller sets PKEY. Only PKEYColumn carries IsPKey in this table.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Each new row is bound to this table and then keyed by InitRow before it is returned;
            ''' it is not added to the table here.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New ADRSANGBERRow(Me))
            End Function

            ''' <summary>
            ''' Reports ADRSANGBERRow, the same type that NewRow builds.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(ADRSANGBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.fb1derivedtable
                End Get
            End Property

            ''' <summary>
            ''' Typed row for ADRSANGBERTable. Every property reads or writes one column through the
            ''' owning table's column field, so the row keeps no values of its own.
            ''' </summary>
            Public Class ADRSANGBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ADRSANGBERTable)
                    MyBase.New(table)
                End Sub

                Public Property [PKEY] As String
                    Get
                        ' The cast throws InvalidCastException if _container is not an
                        ' ADRSANGBERTable; the constructor accepts only that table type.
                        Return Me.Get(DirectCast(_container, ADRSANGBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSANGBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property [REFPKEY] As String
                    Get
                        Return Me.Get(DirectCast(_container, ADRSANGBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSANGBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property [IDX] As System.Int32
                    Get
                        ' Typed as Int32 to match IDXColumn, which is declared with a default of
                        ' 0.
                        Return Me.Get(DirectCast(_container, ADRSANGBERTable).IDXColumn)
                    End Get
                    Set(value As System.Int32)
                        Me.Set(DirectCast(_container, ADRSANGBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property [VALUE] As String
                    Get
                        Return Me.Get(DirectCast(_container, ADRSANGBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSANGBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property [VALUEFIC] As String
                    Get
                        Return Me.Get(DirectCast(_container, ADRSANGBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSANGBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property [VALUEQMODE] As String
                    Get
                        Return Me.Get(DirectCast(_container, ADRSANGBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSANGBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property [VALUEINFOCONDPARAM] As String
                    Get
                        Return Me.Get(DirectCast(_container, ADRSANGBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSANGBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property [VALUEDB] As String
                    Get
                        ' The parent's value property reads this column, and its setter writes it
                        ' together with VALUE.
                        Return Me.Get(DirectCast(_container, ADRSANGBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSANGBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
        End Class
    End Class

    Partial Public Class BV_ADRSBERView
        Inherits ObroFen.Data.Specialized.ModelView
        ''' <summary>
        ''' Child table registered under the name "ADRSAPBER". It has the same eight columns,
        ''' constructors, Clone, InitRow and row-creation logic as ADRSANGBERTable, and differs only
        ''' in its name and its row type.
        ''' </summary>
        Public Class ADRSAPBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Sole IsPKey column; InitRow fills it with the row's RowIdentifier.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}

            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})

            Public ReadOnly IDXColumn As New ModelColumn(Of System.Int32)("IDX", 0, New ModelColumnFilter() {})

            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})

            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})

            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})

            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})

            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Parentless constructor reached through Clone; it still adds the columns before
            ''' InitClass.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ADRSAPBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Parented constructor that attaches this table under a BV_ADRSBERTable.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_ADRSBERView.BV_ADRSBERTable)
                MyBase.New("ADRSAPBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy gets this table's Expressions and ExtendedProperties on top of the columns
            ''' from its own constructor. Rows are not carried over by this method.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim result As ObroFen.Data.ModelTable = New BV_ADRSBERView.ADRSAPBERTable()
                Me.Expressions.CopyTo(result.Expressions)
                Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
                Return result
            End Function

            ''' <summary>
            ''' Same column order as the other tables here, so positions in Columns line up across
            ''' all three.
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

            ''' <summary>
            ''' Seeds PKEY, the IsPKey column, from RowIdentifier so new rows are keyed immediately.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Builds an ADRSAPBERRow tied to this table and keys it through InitRow without
                ' adding it to Rows.
                Return Me.InitRow(New ADRSAPBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(ADRSAPBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.fb1derivedtable
                End Get
            End Property

            ''' <summary>
            ''' Typed row for ADRSAPBERTable, with one property per column. Each property forwards
            ''' to Get or Set with the matching column field.
            ''' </summary>
            Public Class ADRSAPBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ADRSAPBERTable)
                    MyBase.New(table)
                End Sub

                Public Property [PKEY] As String
                    Get
                        ' Throws InvalidCastException if _container is not an ADRSAPBERTable.
                        Return Me.Get(DirectCast(_container, ADRSAPBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSAPBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property [REFPKEY] As String
                    Get
                        Return Me.Get(DirectCast(_container, ADRSAPBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSAPBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property [IDX] As System.Int32
                    Get
                        Return Me.Get(DirectCast(_container, ADRSAPBERTable).IDXColumn)
                    End Get
                    Set(value As System.Int32)
                        Me.Set(DirectCast(_container, ADRSAPBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The ADRSAP_DESC property on the parent row reads this column.
                ''' </summary>
                Public Property [VALUE] As String
                    Get
                        Return Me.Get(DirectCast(_container, ADRSAPBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSAPBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property [VALUEFIC] As String
                    Get
                        Return Me.Get(DirectCast(_container, ADRSAPBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSAPBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property [VALUEQMODE] As String
                    Get
                        Return Me.Get(DirectCast(_container, ADRSAPBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSAPBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property [VALUEINFOCONDPARAM] As String
                    Get
                        Return Me.Get(DirectCast(_container, ADRSAPBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSAPBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property [VALUEDB] As String
                    Get
                        Return Me.Get(DirectCast(_container, ADRSAPBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSAPBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
        End Class
    End Class

    Partial Public Class BV_ADRSBERView
        Inherits ObroFen.Data.Specialized.ModelView
        Partial Public Class ADRSBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' ADRSBERTable, registered under the name "ADRSBER", declares the same eight columns
            ''' as the two tables above, with PKEY again the only IsPKey column.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}

            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})

            Public ReadOnly IDXColumn As New ModelColumn(Of System.Int32)("IDX", 0, New ModelColumnFilter() {})

            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})

            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})

            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})

            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})

            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Parentless constructor used by Clone; the columns are added before InitClass.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ADRSBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Parented constructor that attaches the table to a BV_ADRSBERTable with the name
            ''' "ADRSBER".
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_ADRSBERView.BV_ADRSBERTable)
                MyBase.New("ADRSBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Returns a new parentless ADRSBERTable carrying copies of this table's Expressions
            ''' and ExtendedProperties, without rows.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim result As ObroFen.Data.ModelTable = New BV_ADRSBERView.ADRSBERTable()
                Me.Expressions.CopyTo(result.Expressions)
                Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
                Return result
            End Function

            ''' <summary>
            ''' Adds the eight column fields in the shared order, starting with PKEY and REFPKEY.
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

            ''' <summary>
            ''' Keys any row passed in with its RowIdentifier through the primary-key column before
            ''' returning that same row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

        End Class
    End Class

End Namespace
