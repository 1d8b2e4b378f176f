' Compiled only when versionPKAND is defined, this code gives a view row typed string properties
' whose values live in child rows, and defines the column layout of one child table. Each ..._Row
' accessor searches its named child table through the REFPKEY index for rows whose REFPKEY equals
' this row's PKEY. If none is found, it creates one and adds it, so even reading a value property
' can add a row. Each value property reads VALUEDB and, on a change, writes the same text to both
' VALUEDB and VALUE, while the matching _DESC property reads VALUE. RT_FABASMANBERTable registers
' eight columns, seeds each new row's primary key from its row identifier, and reports itself as a
' view table.
#If versionPKAND Then
Imports PatConstants
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data.Collections

Namespace BaseTypes.P6.AKTE
Partial Public Class BV_RT_FABASMANBERView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class BV_RT_FABASMANBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class BV_RT_FABASMANBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The value is not held in a column of this row but in the row returned by
            ''' RT_FABASMANBER_Row, so reads and writes go to that child row.
            ''' </summary>
            Public Property RT_FABASMAN() As String
                Get
                    ' The getter returns VALUEDB while RT_FABASMAN_DESC returns VALUE, so the two
                    ' can report different text whenever VALUE is changed on its own.
                    Return Me.RT_FABASMANBER_Row.VALUEDB
                End Get
                Set
                    ' With evaluates RT_FABASMANBER_Row once, so the comparison and both
                    ' assignments act on the same child row instance.
                    With Me.RT_FABASMANBER_Row
                        ' Nothing is written unless Compare.String reports a difference. For
                        ' example, setting "A" when VALUEDB already holds "A" leaves the row
                        ' untouched, even if VALUE holds other text at that moment.
                        If Not Compare.String(.VALUEDB, Value) Then
                            .VALUEDB = Value
                            ' VALUE receives the same raw text as VALUEDB, so right after a change
                            ' RT_FABASMAN_DESC returns exactly what was assigned.
                            .VALUE = Value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' This property is read-only, so VALUE only changes through the setter above or by
            ''' writing the child row directly.
            ''' </summary>
            Public ReadOnly Property RT_FABASMAN_DESC As String
                Get
                    Return Me.RT_FABASMANBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Returns the one child row in the table named "RT_FABASSTGBER" that belongs to this
            ''' row, creating it on first access; RT_FABASSTG and RT_FABASSTG_DESC both depend on
            ''' it.
            ''' </summary>
            Public ReadOnly Property RT_FABASSTGBER_Row() As BV_RT_FABASMANBERView.RT_FABASSTGBERTable.RT_FABASSTGBERRow
                Get
                    ' The child table is found by its string name and returned as the typed table,
                    ' so the literal here has to name the same table that the row type refers to.
                    Dim Table As BV_RT_FABASMANBERView.RT_FABASSTGBERTable = Me.GetSafeChildTableProperties(Of BV_RT_FABASMANBERView.RT_FABASSTGBERTable)("RT_FABASSTGBER")
                    Dim CRow As BV_RT_FABASMANBERView.RT_FABASSTGBERTable.RT_FABASSTGBERRow

                    ' The index on REFPKEYColumn is asked for the rows keyed by this row's PKEY,
                    ' so the result holds exactly the child rows that point back to this row.
                    Dim Rows As ModelRowCollection = Table.IndexContainer.GetIndex(Table.REFPKEYColumn).Rows(PKEY)
                    ' A non-empty result means the child already exists; if several rows carry the
                    ' same REFPKEY, only the first is ever returned.
                    If Not Rows.Count = 0 Then
                        CRow = Rows(0)
                    Else
                        ' With no match, a new typed row is created for the child table; it is not
                        ' yet part of the table at this point.
                        CRow = Table.NewRow()
                        ' The key becomes a new GUID in "N" format: 32 lowercase hex digits with
                        ' no hyphens, so each created child gets its own key.
                        CRow.PKEY = Guid.NewGuid().ToString("N")
                        ' REFPKEY is the value the index lookup above matches on, so it must equal
                        ' this row's PKEY for later reads to find this row instead of creating
                        ' another.
                        CRow.REFPKEY = Me.PKEY
                        ' Only after AddRow is the child part of the table, which is why merely
                        ' reading RT_FABASSTG can leave a new row behind.
                        Table.AddRow(CRow)
                    End If

                    ' Either branch yields a row, so callers never receive Nothing from this
                    ' accessor.
                    Return CRow
                End Get
            End Property

            ''' <summary>
            ''' Follows the same pattern as RT_FABASMAN over RT_FABASSTGBER_Row. A get followed by a
            ''' set calls the accessor twice, and each call does its own index lookup.
            ''' </summary>
            Public Property RT_FABASSTG() As String
                Get
                    Return Me.RT_FABASSTGBER_Row.VALUEDB
                End Get
                Set
                    With Me.RT_FABASSTGBER_Row
                        ' An unchanged assignment is skipped, so VALUE keeps whatever it held.
                        If Not Compare.String(.VALUEDB, Value) Then
                            .VALUEDB = Value
                            .VALUE = Value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' This property reads the VALUE column of the same child row the value property
            ''' writes.
            ''' </summary>
            Public ReadOnly Property RT_FABASSTG_DESC As String
                Get
                    Return Me.RT_FABASSTGBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' This is the same get-or-create accessor, for the child table named "RT_FABASDATBER".
            ''' </summary>
            Public ReadOnly Property RT_FABASDATBER_Row() As BV_RT_FABASMANBERView.RT_FABASDATBERTable.RT_FABASDATBERRow
                Get
                    Dim Table As BV_RT_FABASMANBERView.RT_FABASDATBERTable = Me.GetSafeChildTableProperties(Of BV_RT_FABASMANBERView.RT_FABASDATBERTable)("RT_FABASDATBER")
                    Dim CRow As BV_RT_FABASMANBERView.RT_FABASDATBERTable.RT_FABASDATBERRow

                    ' PKEY here is this parent row's key; child rows whose REFPKEY belongs to
                    ' other parents are not returned.
                    Dim Rows As ModelRowCollection = Table.IndexContainer.GetIndex(Table.REFPKEYColumn).Rows(PKEY)
                    If Not Rows.Count = 0 Then
                        CRow = Rows(0)
                    Else
                        CRow = Table.NewRow()
                        ' Two parents without a child each get their own row, with different GUID
                        ' keys and their own REFPKEY.
                        CRow.PKEY = Guid.NewGuid().ToString("N")
                        CRow.REFPKEY = Me.PKEY
                        Table.AddRow(CRow)
                    End If

                    Return CRow
                End Get
            End Property

            ''' <summary>
            ''' Reading this property can create the RT_FABASDATBER child row through the accessor
            ''' before VALUEDB is returned.
            ''' </summary>
            Public Property RT_FABASDAT() As String
                Get
                    Return Me.RT_FABASDATBER_Row.VALUEDB
                End Get
                Set
                    With Me.RT_FABASDATBER_Row
                        ' VALUEDB is compared, not VALUE, so a differing VALUE alone does not
                        ' cause a write.
                        If Not Compare.String(.VALUEDB, Value) Then
                            .VALUEDB = Value
                            .VALUE = Value
                        End If
                    End With
                End Set
            End Property
            Public ReadOnly Property RT_FABASDAT_DESC As String
                Get
                    Return Me.RT_FABASDATBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' This is the same get-or-create accessor, for the child table named "RT_LZBASMANBER".
            ''' </summary>
            Public ReadOnly Property RT_LZBASMANBER_Row() As BV_RT_FABASMANBERView.RT_LZBASMANBERTable.RT_LZBASMANBERRow
                Get
                    Dim Table As BV_RT_FABASMANBERView.RT_LZBASMANBERTable = Me.GetSafeChildTableProperties(Of BV_RT_FABASMANBERView.RT_LZBASMANBERTable)("RT_LZBASMANBER")
                    Dim CRow As BV_RT_FABASMANBERView.RT_LZBASMANBERTable.RT_LZBASMANBERRow

                    Dim Rows As ModelRowCollection = Table.IndexContainer.GetIndex(Table.REFPKEYColumn).Rows(PKEY)
                    ' If a match exists, it is reused as is, and no key or reference is changed.
                    If Not Rows.Count = 0 Then
                        CRow = Rows(0)
                    Else
                        CRow = Table.NewRow()
                        CRow.PKEY = Guid.NewGuid().ToString("N")
                        CRow.REFPKEY = Me.PKEY
                        Table.AddRow(CRow)
                    End If

                    Return CRow
                End Get
            End Property

            ''' <summary>
            ''' The value is stored in the RT_LZBASMANBER child row; VALUEDB is what the getter
            ''' reports.
            ''' </summary>
            Public Property RT_LZBASMAN() As String
                Get
                    Return Me.RT_LZBASMANBER_Row.VALUEDB
                End Get
                Set
                    With Me.RT_LZBASMANBER_Row
                        If Not Compare.String(.VALUEDB, Value) Then
                            .VALUEDB = Value
                            .VALUE = Value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' This returns VALUE, which equals RT_LZBASMAN after any effective assignment.
            ''' </summary>
            Public ReadOnly Property RT_LZBASMAN_DESC As String
                Get
                    Return Me.RT_LZBASMANBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' This is the same get-or-create accessor, for the child table named "RT_LZBASSTGBER".
            ''' </summary>
            Public ReadOnly Property RT_LZBASSTGBER_Row() As BV_RT_FABASMANBERView.RT_LZBASSTGBERTable.RT_LZBASSTGBERRow
                Get
                    Dim Table As BV_RT_FABASMANBERView.RT_LZBASSTGBERTable = Me.GetSafeChildTableProperties(Of BV_RT_FABASMANBERView.RT_LZBASSTGBERTable)("RT_LZBASSTGBER")
                    Dim CRow As BV_RT_FABASMANBERView.RT_LZBASSTGBERTable.RT_LZBASSTGBERRow

                    Dim Rows As ModelRowCollection = Table.IndexContainer.GetIndex(Table.REFPKEYColumn).Rows(PKEY)
                    If Not Rows.Count = 0 Then
                        CRow = Rows(0)
                    Else
                        CRow = Table.NewRow()
                        ' A fresh GUID key is written over the key that NewRow set.
                        CRow.PKEY = Guid.NewGuid().ToString("N")
                        CRow.REFPKEY = Me.PKEY
                        Table.AddRow(CRow)
                    End If

                    Return CRow
                End Get
            End Property

            ''' <summary>
            ''' This property keeps VALUEDB and VALUE of the RT_LZBASSTGBER child row equal on each
            ''' effective change.
            ''' </summary>
            Public Property RT_LZBASSTG() As String
                Get
                    Return Me.RT_LZBASSTGBER_Row.VALUEDB
                End Get
                Set
                    With Me.RT_LZBASSTGBER_Row
                        If Not Compare.String(.VALUEDB, Value) Then
                            .VALUEDB = Value
                            .VALUE = Value
                        End If
                    End With
                End Set
            End Property
            Public ReadOnly Property RT_LZBASSTG_DESC As String
                Get
                    Return Me.RT_LZBASSTGBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' This is the same get-or-create accessor, for the child table named "RT_LZBASDATBER".
            ''' </summary>
            Public ReadOnly Property RT_LZBASDATBER_Row() As BV_RT_FABASMANBERView.RT_LZBASDATBERTable.RT_LZBASDATBERRow
                Get
                    Dim Table As BV_RT_FABASMANBERView.RT_LZBASDATBERTable = Me.GetSafeChildTableProperties(Of BV_RT_FABASMANBERView.RT_LZBASDATBERTable)("RT_LZBASDATBER")
                    Dim CRow As BV_RT_FABASMANBERView.RT_LZBASDATBERTable.RT_LZBASDATBERRow

                    Dim Rows As ModelRowCollection = Table.IndexContainer.GetIndex(Table.REFPKEYColumn).Rows(PKEY)
                    If Not Rows.Count = 0 Then
                        CRow = Rows(0)
                    Else
                        CRow = Table.NewRow()
                        CRow.PKEY = Guid.NewGuid().ToString("N")
                        CRow.REFPKEY = Me.PKEY
                        Table.AddRow(CRow)
                    End If

                    Return CRow
                End Get
            End Property

            ''' <summary>
            ''' This property stores its text in the RT_LZBASDATBER child row.
            ''' </summary>
            Public Property RT_LZBASDAT() As String
                Get
                    Return Me.RT_LZBASDATBER_Row.VALUEDB
                End Get
                Set
                    With Me.RT_LZBASDATBER_Row
                        If Not Compare.String(.VALUEDB, Value) Then
                            .VALUEDB = Value
                            .VALUE = Value
                        End If
                    End With
                End Set
            End Property
            Public ReadOnly Property RT_LZBASDAT_DESC As String
                Get
                    Return Me.RT_LZBASDATBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' This is the same get-or-create accessor, for the child table named "RT_LZENDMANBER".
            ''' </summary>
            Public ReadOnly Property RT_LZENDMANBER_Row() As BV_RT_FABASMANBERView.RT_LZENDMANBERTable.RT_LZENDMANBERRow
                Get
                    Dim Table As BV_RT_FABASMANBERView.RT_LZENDMANBERTable = Me.GetSafeChildTableProperties(Of BV_RT_FABASMANBERView.RT_LZENDMANBERTable)("RT_LZENDMANBER")
                    Dim CRow As BV_RT_FABASMANBERView.RT_LZENDMANBERTable.RT_LZENDMANBERRow

                    Dim Rows As ModelRowCollection = Table.IndexContainer.GetIndex(Table.REFPKEYColumn).Rows(PKEY)
                    If Not Rows.Count = 0 Then
                        CRow = Rows(0)
                    Else
                        CRow = Table.NewRow()
                        CRow.PKEY = Guid.NewGuid().ToString("N")
                        CRow.REFPKEY = Me.PKEY
                        Table.AddRow(CRow)
                    End If

                    Return CRow
                End Get
            End Property

            ''' <summary>
            ''' The RT_LZENDMANBER child row carries this value in VALUEDB and VALUE.
            ''' </summary>
            Public Property RT_LZENDMAN() As String
                Get
                    Return Me.RT_LZENDMANBER_Row.VALUEDB
                End Get
                Set
                    With Me.RT_LZENDMANBER_Row
                        If Not Compare.String(.VALUEDB, Value) Then
                            .VALUEDB = Value
                            .VALUE = Value
                        End If
                    End With
                End Set
            End Property
            Public ReadOnly Property RT_LZENDMAN_DESC As String
                Get
                    Return Me.RT_LZENDMANBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' This is the same get-or-create accessor, for the child table named "RT_LZZTDIFBER".
            ''' </summary>
            Public ReadOnly Property RT_LZZTDIFBER_Row() As BV_RT_FABASMANBERView.RT_LZZTDIFBERTable.RT_LZZTDIFBERRow
                Get
                    Dim Table As BV_RT_FABASMANBERView.RT_LZZTDIFBERTable = Me.GetSafeChildTableProperties(Of BV_RT_FABASMANBERView.RT_LZZTDIFBERTable)("RT_LZZTDIFBER")
                    Dim CRow As BV_RT_FABASMANBERView.RT_LZZTDIFBERTable.RT_LZZTDIFBERRow

                    Dim Rows As ModelRowCollection = Table.IndexContainer.GetIndex(Table.REFPKEYColumn).Rows(PKEY)
                    If Not Rows.Count = 0 Then
                        CRow = Rows(0)
                    Else
                        CRow = Table.NewRow()
                        CRow.PKEY = Guid.NewGuid().ToString("N")
                        CRow.REFPKEY = Me.PKEY
                        Table.AddRow(CRow)
                    End If

                    Return CRow
                End Get
            End Property

            ''' <summary>
            ''' Values are kept as text in the child row's VALUEDB; no conversion happens here.
            ''' </summary>
            Public Property RT_LZZTDIF() As String
                Get
                    Return Me.RT_LZZTDIFBER_Row.VALUEDB
                End Get
                Set
                    With Me.RT_LZZTDIFBER_Row
                        If Not Compare.String(.VALUEDB, Value) Then
                            .VALUEDB = Value
                            .VALUE = Value
                        End If
                    End With
                End Set
            End Property
            Public ReadOnly Property RT_LZZTDIF_DESC As String
                Get
                    Return Me.RT_LZZTDIFBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' This is the same get-or-create accessor, for the child table named "RT_LZZTEINBER".
            ''' </summary>
            Public ReadOnly Property RT_LZZTEINBER_Row() As BV_RT_FABASMANBERView.RT_LZZTEINBERTable.RT_LZZTEINBERRow
                Get
                    Dim Table As BV_RT_FABASMANBERView.RT_LZZTEINBERTable = Me.GetSafeChildTableProperties(Of BV_RT_FABASMANBERView.RT_LZZTEINBERTable)("RT_LZZTEINBER")
                    Dim CRow As BV_RT_FABASMANBERView.RT_LZZTEINBERTable.RT_LZZTEINBERRow

                    Dim Rows As ModelRowCollection = Table.IndexContainer.GetIndex(Table.REFPKEYColumn).Rows(PKEY)
                    If Not Rows.Count = 0 Then
                        CRow = Rows(0)
                    Else
                        CRow = Table.NewRow()
                        CRow.PKEY = Guid.NewGuid().ToString("N")
                        CRow.REFPKEY = Me.PKEY
                        Table.AddRow(CRow)
                    End If

                    Return CRow
                End Get
            End Property

            ''' <summary>
            ''' The RT_LZZTEINBER child row holds this value.
            ''' </summary>
            Public Property RT_LZZTEIN() As String
                Get
                    Return Me.RT_LZZTEINBER_Row.VALUEDB
                End Get
                Set
                    With Me.RT_LZZTEINBER_Row
                        If Not Compare.String(.VALUEDB, Value) Then
                            .VALUEDB = Value
                            .VALUE = Value
                        End If
                    End With
                End Set
            End Property
            Public ReadOnly Property RT_LZZTEIN_DESC As String
                Get
                    Return Me.RT_LZZTEINBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' This is the same get-or-create accessor, for the child table named "RT_LZENDEBER".
            ''' </summary>
            Public ReadOnly Property RT_LZENDEBER_Row() As BV_RT_FABASMANBERView.RT_LZENDEBERTable.RT_LZENDEBERRow
                Get
                    Dim Table As BV_RT_FABASMANBERView.RT_LZENDEBERTable = Me.GetSafeChildTableProperties(Of BV_RT_FABASMANBERView.RT_LZENDEBERTable)("RT_LZENDEBER")
                    Dim CRow As BV_RT_FABASMANBERView.RT_LZENDEBERTable.RT_LZENDEBERRow

                    Dim Rows As ModelRowCollection = Table.IndexContainer.GetIndex(Table.REFPKEYColumn).Rows(PKEY)
                    If Not Rows.Count = 0 Then
                        CRow = Rows(0)
                    Else
                        CRow = Table.NewRow()
                        CRow.PKEY = Guid.NewGuid().ToString("N")
                        CRow.REFPKEY = Me.PKEY
                        Table.AddRow(CRow)
                    End If

                    Return CRow
                End Get
            End Property

            ''' <summary>
            ''' The value is read from and written to the RT_LZENDEBER child row.
            ''' </summary>
            Public Property RT_LZENDE() As String
                Get
                    Return Me.RT_LZENDEBER_Row.VALUEDB
                End Get
                Set
                    With Me.RT_LZENDEBER_Row
                        If Not Compare.String(.VALUEDB, Value) Then
                            .VALUEDB = Value
                            .VALUE = Value
                        End If
                    End With
                End Set
            End Property
            Public ReadOnly Property RT_LZENDE_DESC As String
                Get
                    Return Me.RT_LZENDEBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' This is the same get-or-create accessor, for the child table named "RT_ZHLUEBERBER".
            ''' </summary>
            Public ReadOnly Property RT_ZHLUEBERBER_Row() As BV_RT_FABASMANBERView.RT_ZHLUEBERBERTable.RT_ZHLUEBERBERRow
                Get
                    Dim Table As BV_RT_FABASMANBERView.RT_ZHLUEBERBERTable = Me.GetSafeChildTableProperties(Of BV_RT_FABASMANBERView.RT_ZHLUEBERBERTable)("RT_ZHLUEBERBER")
                    Dim CRow As BV_RT_FABASMANBERView.RT_ZHLUEBERBERTable.RT_ZHLUEBERBERRow

                    Dim Rows As ModelRowCollection = Table.IndexContainer.GetIndex(Table.REFPKEYColumn).Rows(PKEY)
                    If Not Rows.Count = 0 Then
                        CRow = Rows(0)
                    Else
                        CRow = Table.NewRow()
                        CRow.PKEY = Guid.NewGuid().ToString("N")
                        CRow.REFPKEY = Me.PKEY
                        Table.AddRow(CRow)
                    End If

                    Return CRow
                End Get
            End Property

            ''' <summary>
            ''' The RT_ZHLUEBERBER child row carries this value.
            ''' </summary>
            Public Property RT_ZHLUEBER() As String
                Get
                    Return Me.RT_ZHLUEBERBER_Row.VALUEDB
                End Get
                Set
                    With Me.RT_ZHLUEBERBER_Row
                        If Not Compare.String(.VALUEDB, Value) Then
                            .VALUEDB = Value
                            .VALUE = Value
                        End If
                    End With
                End Set
            End Property
            Public ReadOnly Property RT_ZHLUEBER_DESC As String
                Get
                    Return Me.RT_ZHLUEBERBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' This is the same get-or-create accessor, for the child table named
            ''' "RT_ZHLUEBERIDBER".
            ''' </summary>
            Public ReadOnly Property RT_ZHLUEBERIDBER_Row() As BV_RT_FABASMANBERView.RT_ZHLUEBERIDBERTable.RT_ZHLUEBERIDBERRow
                Get
                    Dim Table As BV_RT_FABASMANBERView.RT_ZHLUEBERIDBERTable = Me.GetSafeChildTableProperties(Of BV_RT_FABASMANBERView.RT_ZHLUEBERIDBERTable)("RT_ZHLUEBERIDBER")
                    Dim CRow As BV_RT_FABASMANBERView.RT_ZHLUEBERIDBERTable.RT_ZHLUEBERIDBERRow

                    Dim Rows As ModelRowCollection = Table.IndexContainer.GetIndex(Table.REFPKEYColumn).Rows(PKEY)
                    If Not Rows.Count = 0 Then
                        CRow = Rows(0)
                    Else
                        CRow = Table.NewRow()
                        CRow.PKEY = Guid.NewGuid().ToString("N")
                        CRow.REFPKEY = Me.PKEY
                        Table.AddRow(CRow)
                    End If

                    Return CRow
                End Get
            End Property

            ''' <summary>
            ''' Unlike its siblings, this property keeps the BER suffix in its name, and so does its
            ''' _DESC partner; both use the RT_ZHLUEBERIDBER child row.
            ''' </summary>
            Public Property RT_ZHLUEBERIDBER() As String
                Get
                    Return Me.RT_ZHLUEBERIDBER_Row.VALUEDB
                End Get
                Set
                    With Me.RT_ZHLUEBERIDBER_Row
                        If Not Compare.String(.VALUEDB, Value) Then
                            .VALUEDB = Value
                            .VALUE = Value
                        End If
                    End With
                End Set
            End Property
            Public ReadOnly Property RT_ZHLUEBERIDBER_DESC As String
                Get
                    Return Me.RT_ZHLUEBERIDBER_Row.VALUE
                End Get
            End Property
        End Class
    End Class

    Partial Public Class RT_FABASMANBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Only this column is flagged IsPKey; the accessors assign the key of a new row through
        ''' PKEY.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of [String])("PKEY", Nothing) With 
 { 
 .IsPKey = True 
 }

        ''' <summary>
        ''' REFPKEY holds the PKEY of the owning row and is the column on which child rows are
        ''' found.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of [String])("REFPKEY", Nothing)

        ''' <summary>
        ''' IDX is the only column that is not a string.
        ''' </summary>
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of [Int32])("IDX", Nothing)

        ''' <summary>
        ''' VALUE is the column the _DESC properties read; the value setters write it together with
        ''' VALUEDB.
        ''' </summary>
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUE", Nothing)

        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEFIC", Nothing)

        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEQMODE", Nothing)

        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing)

        ''' <summary>
        ''' VALUEDB is the column the value properties read and the one their setters compare
        ''' against.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of [String])("VALUEDB", Nothing)


        ''' <summary>
        ''' This parameterless constructor names the table without a parent; Clone relies on it to
        ''' build the copy.
        ''' </summary>
        Protected Sub New()
            MyBase.New("RT_FABASMANBER")
            ' Columns are added before InitClass runs, so they already exist when it is called.
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' This constructor ties the table to its parent by passing the parent up as the base
        ''' ModelTable type.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable)
            MyBase.New("RT_FABASMANBER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' InitClone receives a new empty instance that already has its eight columns, so the copy
        ''' keeps the same layout.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New BV_RT_FABASMANBERView.RT_FABASMANBERTable)
        End Function

        ''' <summary>
        ''' The columns are registered in declaration order, PKEY first and VALUEDB eighth. The
        ''' ReadOnly fields are the same objects the row properties pass to Get and Set.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(Me.PKEYColumn)
            Columns.Add(Me.REFPKEYColumn)
            Columns.Add(Me.IDXColumn)
            Columns.Add(Me.VALUEColumn)
            Columns.Add(Me.VALUEFICColumn)
            Columns.Add(Me.VALUEQMODEColumn)
            Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Columns.Add(Me.VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' The primary key column is seeded with the row's RowIdentifier, so a new row has a key
        ''' before any caller assigns one.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' NewRow builds a typed row bound to this table and runs InitRow, but does not call
        ''' AddRow; callers must add the row themselves.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BV_RT_FABASMANBERView.RT_FABASMANBERTable.RT_FABASMANBERRow(Me))
        End Function

        ''' <summary>
        ''' RowType names the same class that NewRow instantiates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_RT_FABASMANBERView.RT_FABASMANBERTable.RT_FABASMANBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                ' The table always reports itself as VIEWTABLE, whatever its parent.
                Return enumTableKind.VIEWTABLE
            End Get
        End Property
        Partial Public Class RT_FABASMANBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The row keeps its table as its container, and the properties below reach the column
            ''' objects through that container.
            ''' </summary>
            Public Sub New(ByVal table As BV_RT_FABASMANBERView.RT_FABASMANBERTable)
                MyBase.New(table)
            End Sub


            ''' <summary>
            ''' Each property casts _container to this table type with DirectCast, so a row held by
            ''' any other table type throws instead of reading.
            ''' </summary>
            Public Property PKEY As [String]
                Get
                    Return Me.[Get](Of [String])(DirectCast(Me._container, BV_RT_FABASMANBERView.RT_FABASMANBERTable).PKEYColumn)
                End Get

                Set
                    Me.[Set](Of [String])(DirectCast(Me._container, BV_RT_FABASMANBERView.RT_FABASMANBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As [String]
                Get
                    Return Me.[Get](Of [String])(DirectCast(Me._container, BV_RT_FABASMANBERView.RT_FABASMANBERTable).REFPKEYColumn)
                End Get

                Set
                    Me.[Set](Of [String])(DirectCast(Me._container, BV_RT_FABASMANBERView.RT_FABASMANBERTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' IDX is read and written as Int32 through the typed Get and Set.
            ''' </summary>
            Public Property IDX As [Int32]
                Get
                    Return Me.[Get](Of [Int32])(DirectCast(Me._container, BV_RT_FABASMANBERView.RT_FABASMANBERTable).IDXColumn)
                End Get

                Set
                    Me.[Set](Of [Int32])(DirectCast(Me._container, BV_RT_FABASMANBERView.RT_FABASMANBERTable).IDXColumn, value)
                End Set
            End Property
        End Class

    End Class


End Class
End Namespace
#End If
