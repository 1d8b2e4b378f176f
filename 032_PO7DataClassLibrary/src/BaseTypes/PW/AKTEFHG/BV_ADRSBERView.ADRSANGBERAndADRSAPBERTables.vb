' Gives each BV_ADRSBER row accessors that reach one child row in each of several value tables,
' and defines the typed tables ADRSANGBER, ADRSAPBER and ADRSBER with the same eight-column
' layout. Each *_Row accessor looks up the child whose REFPKEY equals the parent's PKEY through
' the child table's REFPKEY index. When no child exists, it creates one and adds it, so even
' reading a value can add a row. The plain string properties read VALUEDB, the *_DESC properties
' read VALUE, and the setters write both only when the value changes. Each table class creates its
' column objects, registers them in a fixed order and then calls InitClass, and its InitRow seeds
' a row's primary key from the row identifier.
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports PO7DataClassLibrary.BaseTypes.PW.AKTEFHG

Namespace BaseTypes.PW.AKTEFHG
    Partial Public Class BV_ADRSBERView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class BV_ADRSBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class BV_ADRSBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Returns the VALUE text of the row that ADRSAPBER_Row yields, which is the
                ''' display counterpart of the VALUEDB code, with no caching of its own.
                ''' </summary>
                Public ReadOnly Property ADRSAP_DESC As String
                    Get
                        Return ADRSAPBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Gets or creates the single ADRSPOSTARTBER child of this row. It reads the child
                ''' table's REFPKEY index for this row's PKEY and returns the first match. When
                ''' there is no match, it builds, keys and adds a new child row, so the getter can
                ''' change the child table.
                ''' </summary>
                Public ReadOnly Property ADRSPOSTARTBER_Row As ADRSPOSTARTBERTable.ADRSPOSTARTBERRow
                    Get
                        ' The child table is found by its name string and cast. If the table
                        ' registered under that name is not an ADRSPOSTARTBERTable, DirectCast
                        ' throws InvalidCastException.
                        Dim container As ADRSPOSTARTBERTable = DirectCast(Me.GetSafeChildTableProperties("ADRSPOSTARTBER"), ADRSPOSTARTBERTable)

                        ' The index on REFPKEY returns every child row pointing at this parent
                        ' without a scan of the whole table. Rows(Me.PKEY) is the set of
                        ' candidates, and it may be empty.
                        Dim selection As ModelRowCollection = container.IndexContainer.GetIndex(container.REFPKEYColumn).Rows(Me.PKEY)

                        Dim returnValue As ADRSPOSTARTBERTable.ADRSPOSTARTBERRow

                        ' Only the first match is used. If two child rows both carry this parent's
                        ' PKEY, the second is never read or written through these properties.
                        If selection.Count <> 0 Then
                            returnValue = DirectCast(selection(0), ADRSPOSTARTBERTable.ADRSPOSTARTBERRow)
                        Else
                            ' This is the create path. A parent that has no child row gets one
                            ' here, including when the caller only reads ADRSPOSTART or
                            ' ADRSPOSTART_DESC.
                            returnValue = DirectCast(container.NewRow(), ADRSPOSTARTBERTable.ADRSPOSTARTBERRow)
                            ' The "N" format gives 32 hex digits without hyphens. It replaces any
                            ' key that NewRow already placed in PKEY.
                            returnValue.PKEY = Guid.NewGuid.ToString("N")
                            ' The link back to the parent must equal Me.PKEY, because the index
                            ' lookup above matches on exactly this value.
                            returnValue.REFPKEY = Me.PKEY
                            ' The row is added only after PKEY and REFPKEY are set, so it enters
                            ' the table already carrying both keys.
                            container.AddRow(returnValue)
                        End If

                        Return returnValue
                    End Get
                End Property

                ''' <summary>
                ''' Stored code of the ADRSPOSTARTBER child. Each Get or Set goes through
                ''' ADRSPOSTARTBER_Row, so the index lookup runs again every time.
                ''' </summary>
                Public Property ADRSPOSTART As String
                    Get
                        ' Returns VALUEDB, not VALUE. On a child the accessor has just created,
                        ' this is whatever NewRow left in that column.
                        Return ADRSPOSTARTBER_Row.VALUEDB
                    End Get

                    Set(ByVal value As String)
                        ' With evaluates ADRSPOSTARTBER_Row once. The comparison and both writes
                        ' therefore hit the same row, and at most one child is created during the
                        ' set.
                        With ADRSPOSTARTBER_Row
                            ' Writes happen only when Compare.String reports the strings as
                            ' different. For example, if VALUEDB is "A", setting "A" leaves the
                            ' row untouched, while setting "B" changes both columns.
                            If ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                ' VALUE is overwritten with the raw value, so ADRSPOSTART_DESC
                                ' returns the same string as ADRSPOSTART until VALUE is written
                                ' elsewhere.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Display text of the same child row. Reading it may also create that row.
                ''' </summary>
                Public ReadOnly Property ADRSPOSTART_DESC As String
                    Get
                        Return ADRSPOSTARTBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same get-or-create lookup as ADRSPOSTARTBER_Row, but against the table
                ''' registered as "ADRSIDPABER". The first child whose REFPKEY equals this PKEY
                ''' wins.
                ''' </summary>
                Public ReadOnly Property ADRSIDPABER_Row As ADRSIDPABERTable.ADRSIDPABERRow
                    Get
                        ' The cast fails if the table found under "ADRSIDPABER" has another type.
                        Dim container As ADRSIDPABERTable = DirectCast(Me.GetSafeChildTableProperties("ADRSIDPABER"), ADRSIDPABERTable)

                        Dim selection As ModelRowCollection = container.IndexContainer.GetIndex(container.REFPKEYColumn).Rows(Me.PKEY)

                        Dim returnValue As ADRSIDPABERTable.ADRSIDPABERRow

                        ' With an empty selection, a new child is keyed, linked to this parent and
                        ' added before it is returned.
                        If selection.Count <> 0 Then
                            returnValue = DirectCast(selection(0), ADRSIDPABERTable.ADRSIDPABERRow)
                        Else
                            returnValue = DirectCast(container.NewRow(), ADRSIDPABERTable.ADRSIDPABERRow)
                            ' A fresh GUID in "N" form becomes the child's key, replacing the one
                            ' set by NewRow.
                            returnValue.PKEY = Guid.NewGuid.ToString("N")
                            returnValue.REFPKEY = Me.PKEY
                            container.AddRow(returnValue)
                        End If

                        Return returnValue
                    End Get
                End Property

                ''' <summary>
                ''' Reads and writes VALUEDB of the ADRSIDPABER child. The setter keeps VALUE equal
                ''' to the written value.
                ''' </summary>
                Public Property ADRSIDPA As String
                    Get
                        Return ADRSIDPABER_Row.VALUEDB
                    End Get

                    Set(ByVal value As String)
                        With ADRSIDPABER_Row
                            ' An equal value leaves both columns alone. A different one overwrites
                            ' VALUEDB and VALUE together.
                            If ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the ADRSIDPABER child, and may create that child on first
                ''' access.
                ''' </summary>
                Public ReadOnly Property ADRSIDPA_DESC As String
                    Get
                        Return ADRSIDPABER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Get-or-create lookup for the child in the table named "RT_ADRSKRZNAMEIDSBER",
                ''' matched on REFPKEY = this PKEY. The first match is returned, and a new row is
                ''' added when none exists.
                ''' </summary>
                Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_Row As RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow
                    Get
                        Dim container As RT_ADRSKRZNAMEIDSBERTable = DirectCast(Me.GetSafeChildTableProperties("RT_ADRSKRZNAMEIDSBER"), RT_ADRSKRZNAMEIDSBERTable)

                        Dim selection As ModelRowCollection = container.IndexContainer.GetIndex(container.REFPKEYColumn).Rows(Me.PKEY)

                        Dim returnValue As RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow

                        ' More than one match still yields only selection(0).
                        If selection.Count <> 0 Then
                            returnValue = DirectCast(selection(0), RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow)
                        Else
                            returnValue = DirectCast(container.NewRow(), RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow)
                            ' The new child gets a GUID key without hyphens and is linked to this
                            ' parent before it is added.
                            returnValue.PKEY = Guid.NewGuid.ToString("N")
                            returnValue.REFPKEY = Me.PKEY
                            container.AddRow(returnValue)
                        End If

                        Return returnValue
                    End Get
                End Property

                ''' <summary>
                ''' Code stored in VALUEDB of the RT_ADRSKRZNAMEIDSBER child. Writing a changed
                ''' value also copies it into VALUE.
                ''' </summary>
                Public Property RT_ADRSKRZNAMEIDS As String
                    Get
                        Return RT_ADRSKRZNAMEIDSBER_Row.VALUEDB
                    End Get

                    Set(ByVal value As String)
                        With RT_ADRSKRZNAMEIDSBER_Row
                            ' Equality as judged by Compare.String suppresses both writes.
                            If ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Display text from VALUE of the same child. Like the other accessors, it can add
                ''' the child row.
                ''' </summary>
                Public ReadOnly Property RT_ADRSKRZNAMEIDS_DESC As String
                    Get
                        Return RT_ADRSKRZNAMEIDSBER_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Typed table "ADRSANGBER" whose rows carry a key, a parent reference, an index and
        ''' several value columns. Its rows are created through NewRow so that each row gets its key
        ''' from InitRow.
        ''' </summary>
        Public Class ADRSANGBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Column objects are assigned only in the constructors, and the row properties read
            ''' and write through them.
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
            ''' The parentless constructor, which Clone uses. It builds the same columns as the
            ''' parent constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ADRSANGBER")
                ' PKEY is the only column marked as primary key, and InitRow fills it through
                ' PrimaryKeyColumn.
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                ' The column fields must be set before AddColumns, which adds these field values.
                ' InitClass runs last, after all eight columns are registered.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Attaches the table to a BV_ADRSBERTable parent and otherwise builds the same schema
            ''' as the parentless constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_ADRSBERTable)
                MyBase.New("ADRSANGBER", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Builds the copy with the parentless constructor, then copies Expressions and
            ''' ExtendedProperties into it. Nothing else of this table is copied here.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim result As ObroFen.Data.ModelTable = New ADRSANGBERTable()
                Me.Expressions.CopyTo(result.Expressions)
                Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
                Return result
            End Function

            ''' <summary>
            ''' Registers the columns in this fixed order: PKEY, REFPKEY, IDX, VALUE, VALUEFIC,
            ''' VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB.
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
            ''' Writes the row's RowIdentifier into the primary-key column, so every row produced by
            ''' NewRow starts with a key.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a row bound to this table and passes it through InitRow before returning it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New ADRSANGBERRow(Me))
            End Function

            ''' <summary>
            ''' Reports ADRSANGBERRow as the class of the rows this table holds.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ADRSANGBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as a content table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.contentTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row of ADRSANGBERTable. Each property casts _container to ADRSANGBERTable and
            ''' reads or writes through that table's column object.
            ''' </summary>
            Public Class ADRSANGBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ADRSANGBERTable)
                    ' The table passed in becomes the container that every property casts.
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' DirectCast throws InvalidCastException if the row's container is not an
                        ' ADRSANGBERTable.
                        Return Me.Get(DirectCast(Me._container, ADRSANGBERTable).PKEYColumn)
                    End Get

                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, ADRSANGBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        ' Holds the PKEY of the owning parent row, and lookups by REFPKEY match
                        ' against this value.
                        Return Me.Get(DirectCast(Me._container, ADRSANGBERTable).REFPKEYColumn)
                    End Get

                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, ADRSANGBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only Integer column, read and written through IDXColumn.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(DirectCast(Me._container, ADRSANGBERTable).IDXColumn)
                    End Get

                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(Me._container, ADRSANGBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        ' VALUE is the text that the *_DESC accessors return for this kind of row.
                        Return Me.Get(DirectCast(Me._container, ADRSANGBERTable).VALUEColumn)
                    End Get

                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, ADRSANGBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(DirectCast(Me._container, ADRSANGBERTable).VALUEFICColumn)
                    End Get

                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, ADRSANGBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(DirectCast(Me._container, ADRSANGBERTable).VALUEQMODEColumn)
                    End Get

                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, ADRSANGBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(Me._container, ADRSANGBERTable).VALUEINFOCONDPARAMColumn)
                    End Get

                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, ADRSANGBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        ' VALUEDB is the stored code that the plain string accessors return.
                        Return Me.Get(DirectCast(Me._container, ADRSANGBERTable).VALUEDBColumn)
                    End Get

                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, ADRSANGBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Typed table "ADRSAPBER" with the same eight columns and the same row setup as
        ''' ADRSANGBERTable.
        ''' </summary>
        Public Class ADRSAPBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Parentless constructor used by Clone. The columns are assigned before AddColumns and
            ''' InitClass run.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ADRSAPBER")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                ' AddColumns needs all eight fields already set. InitClass follows once they are
                ' registered.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Binds the table to a BV_ADRSBERTable parent and builds the same schema.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_ADRSBERTable)
                MyBase.New("ADRSAPBER", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' The copy gets this table's Expressions and ExtendedProperties through the parentless
            ''' constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim result As ObroFen.Data.ModelTable = New ADRSAPBERTable()
                Me.Expressions.CopyTo(result.Expressions)
                Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
                Return result
            End Function

            ''' <summary>
            ''' Column order: PKEY, REFPKEY, IDX, VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM,
            ''' VALUEDB.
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
            ''' Seeds the primary-key column from RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Rows made here are ADRSAPBERRow instances that have already gone through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New ADRSAPBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ADRSAPBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Classified as a content table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.contentTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row of ADRSAPBERTable. Its accessors cast _container to ADRSAPBERTable, so the
            ''' row must belong to that table type.
            ''' </summary>
            Public Class ADRSAPBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ADRSAPBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(DirectCast(Me._container, ADRSAPBERTable).PKEYColumn)
                    End Get

                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, ADRSAPBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        ' The parent link that index lookups by REFPKEY use.
                        Return Me.Get(DirectCast(Me._container, ADRSAPBERTable).REFPKEYColumn)
                    End Get

                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, ADRSAPBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(DirectCast(Me._container, ADRSAPBERTable).IDXColumn)
                    End Get

                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(Me._container, ADRSAPBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(DirectCast(Me._container, ADRSAPBERTable).VALUEColumn)
                    End Get

                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, ADRSAPBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(DirectCast(Me._container, ADRSAPBERTable).VALUEFICColumn)
                    End Get

                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, ADRSAPBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(DirectCast(Me._container, ADRSAPBERTable).VALUEQMODEColumn)
                    End Get

                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, ADRSAPBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(Me._container, ADRSAPBERTable).VALUEINFOCONDPARAMColumn)
                    End Get

                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, ADRSAPBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        ' The stored code, as opposed to the VALUE display text.
                        Return Me.Get(DirectCast(Me._container, ADRSAPBERTable).VALUEDBColumn)
                    End Get

                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, ADRSAPBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class ADRSBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Same eight column objects as the other tables, set only in the constructors of
            ''' ADRSBERTable.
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
            ''' Parentless constructor used by Clone, with the same column setup sequence.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ADRSBER")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                ' The fields are registered first and InitClass runs last.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Parent-bound constructor for use under a BV_ADRSBERTable.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_ADRSBERTable)
                MyBase.New("ADRSBER", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' The copy is created without a parent and receives only Expressions and
            ''' ExtendedProperties here.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim result As ObroFen.Data.ModelTable = New ADRSBERTable()
                Me.Expressions.CopyTo(result.Expressions)
                Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
                Return result
            End Function

            ''' <summary>
            ''' Registers the eight columns in the same order as the other two tables.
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
            ''' Puts the row's RowIdentifier into the primary-key column when a row is initialised.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
        End Class

    End Class
End Namespace
