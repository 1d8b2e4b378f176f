' Gives each SENDRow a set of lookup properties, each backed by one row in a named child table
' that points back to the SEND row through REFPKEY equal to its PKEY. A _Row getter finds that
' child row through the child table's REFPKEY index and, when none is found, creates, keys and
' adds one, so even reading a value can add a row. The plain string property reads the child's
' VALUEDB and on a changed write sets both VALUEDB and VALUE, while the _DESC property reads VALUE
' back. ADRSTable and LEADINGDOCTable define eight-column child tables whose nested row classes
' expose typed accessors for those columns.
Imports ObroFen
Imports PatConstants

Namespace BaseTypes.P6.SEND

    Partial Public Class SENDView
        Inherits Data.Specialized.ModelView

        Partial Public Class SENDTable
            Inherits Data.Specialized.ModelTable

            Partial Public Class SENDRow
                Inherits Data.ModelRow

                ''' <summary>
                ''' Returns the LEADINGDOC child row of this SEND row, creating it on first access;
                ''' LEADINGDOC and LEADINGDOC_DESC both go through here, so every call repeats the
                ''' index lookup.
                ''' </summary>
                Public ReadOnly Property LEADINGDOC_Row As LEADINGDOCTable.LEADINGDOCRow
                    Get
                        ' Fetches the child table registered under the text LEADINGDOC; the cast
                        ' fails if the table found under that name is not a LEADINGDOCTable.
                        Dim tbl = CType(GetSafeChildTableProperties("LEADINGDOC"), LEADINGDOCTable)
                        ' Asks the index built on REFPKEY for all child rows whose REFPKEY equals
                        ' this row's PKEY; the result can hold zero, one or several rows.
                        Dim itm = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                        ' Count is an Integer used as a condition, so any nonzero count counts as
                        ' True; with two matching rows, for example, Count is 2 and only item 0 is
                        ' returned while the second is ignored.
                        If itm.Count Then Return CType(itm.Item(0), LEADINGDOCTable.LEADINGDOCRow)
                        ' No child row matched: NewRow builds the row through the table's InitRow,
                        ' and the cast matches the row type LEADINGDOCTable.NewRow creates.
                        Dim newRow = CType(tbl.NewRow, LEADINGDOCTable.LEADINGDOCRow)
                        ' The "N" format writes the new GUID as 32 hexadecimal digits with no
                        ' hyphens or braces, giving the child a key of its own.
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        ' Links the child to this SEND row; this is the value the REFPKEY lookup
                        ' above matches on, so a later access can find this row instead of making
                        ' another.
                        newRow.REFPKEY = PKEY
                        ' The row must be added to the table, otherwise the lookup above could not
                        ' find it and a fresh row would be built on every access.
                        tbl.AddRow(newRow)
                        Return newRow
                    End Get
                End Property
                ''' <summary>
                ''' The getter reads VALUEDB of the LEADINGDOC child, and reading it on a SEND row
                ''' without such a child creates one as a side effect.
                ''' </summary>
                Public Property LEADINGDOC As String
                    Get
                        Return LEADINGDOC_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With LEADINGDOC_Row
                            ' The With block evaluates LEADINGDOC_Row once, so both assignments
                            ' land on the same child row; when the comparison reports no
                            ' difference from the stored VALUEDB, nothing is written.
                            If Not Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE receives the same text as VALUEDB, so LEADINGDOC_DESC
                                ' returns the written value until something else writes VALUE.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE of the child row, which the setter above keeps equal to VALUEDB; the
                ''' two differ only where VALUE is written elsewhere.
                ''' </summary>
                Public ReadOnly Property LEADINGDOC_DESC As String
                    Get
                        Return LEADINGDOC_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create steps as LEADINGDOC_Row, against the PARENT child table; a
                ''' PARENT row is added on first access even if only PARENT_DESC is read.
                ''' </summary>
                Public ReadOnly Property PARENT_Row As PARENTTable.PARENTRow
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("PARENT"), PARENTTable)
                        Dim itm = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                        If itm.Count Then Return CType(itm.Item(0), PARENTTable.PARENTRow)
                        Dim newRow = CType(tbl.NewRow, PARENTTable.PARENTRow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = PKEY
                        tbl.AddRow(newRow)
                        Return newRow
                    End Get
                End Property
                ''' <summary>
                ''' Backed by VALUEDB of the PARENT child, with VALUE set to the same text on a
                ''' changed write, exactly as LEADINGDOC does.
                ''' </summary>
                Public Property PARENT As String
                    Get
                        Return PARENT_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With PARENT_Row
                            If Not Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                Public ReadOnly Property PARENT_DESC As String
                    Get
                        Return PARENT_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create for the RICHTUNG child, keyed on this row's PKEY; unlike
                ''' LEADINGDOC and PARENT, its setter below also clears five more columns.
                ''' </summary>
                Public ReadOnly Property RICHTUNG_Row As RICHTUNGTable.RICHTUNGRow
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("RICHTUNG"), RICHTUNGTable)
                        Dim itm = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                        If itm.Count Then Return CType(itm.Item(0), RICHTUNGTable.RICHTUNGRow)
                        Dim newRow = CType(tbl.NewRow, RICHTUNGTable.RICHTUNGRow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = PKEY
                        tbl.AddRow(newRow)
                        Return newRow
                    End Get
                End Property
                Public Property RICHTUNG As String
                    Get
                        Return RICHTUNG_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With RICHTUNG_Row
                            ' Only a value the comparison treats as different rewrites VALUEDB,
                            ' VALUE and the five extra columns; setting the same value again
                            ' leaves VALUE1 to VALUE5 as they were.
                            If Not Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                ' VALUE1 through VALUE5 are reset to Nothing on every change, so
                                ' nothing stored in them for the previous value stays next to the
                                ' new one.
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                                .VALUE3 = Nothing
                                .VALUE4 = Nothing
                                .VALUE5 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the RICHTUNG child, which equals the last text written through
                ''' RICHTUNG unless VALUE is changed elsewhere.
                ''' </summary>
                Public ReadOnly Property RICHTUNG_DESC As String
                    Get
                        Return RICHTUNG_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create for the STATUS child, following the same lookup, key and link
                ''' steps as the other _Row getters.
                ''' </summary>
                Public ReadOnly Property STATUS_Row As STATUSTable.STATUSRow
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("STATUS"), STATUSTable)
                        Dim itm = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                        If itm.Count Then Return CType(itm.Item(0), STATUSTable.STATUSRow)
                        Dim newRow = CType(tbl.NewRow, STATUSTable.STATUSRow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = PKEY
                        tbl.AddRow(newRow)
                        Return newRow
                    End Get
                End Property
                Public Property STATUS As String
                    Get
                        Return STATUS_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With STATUS_Row
                            ' Same change check as RICHTUNG: writing an unchanged value keeps
                            ' VALUE1 to VALUE5, while a different value clears all five.
                            If Not Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                                .VALUE3 = Nothing
                                .VALUE4 = Nothing
                                .VALUE5 = Nothing
                            End If
                        End With
                    End Set
                End Property
                Public ReadOnly Property STATUS_DESC As String
                    Get
                        Return STATUS_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create for the USERDATAENIDBER child table, which backs the
                ''' LastModifiedBy property rather than a property of the same name.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        Dim itm = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                        If itm.Count Then Return CType(itm.Item(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Dim newRow = CType(tbl.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = PKEY
                        tbl.AddRow(newRow)
                        Return newRow
                    End Get
                End Property
                ''' <summary>
                ''' Stores its text in VALUEDB of the USERDATAENIDBER child and, on change, in
                ''' VALUE; no further columns are cleared.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With USERDATAENIDBER_Row
                            If Not Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE of the USERDATAENIDBER child, the description paired with
                ''' LastModifiedBy.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create for the USERDATZUIDBER child table, which backs the Author
                ''' property.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim itm = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                        If itm.Count Then Return CType(itm.Item(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Dim newRow = CType(tbl.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = PKEY
                        tbl.AddRow(newRow)
                        Return newRow
                    End Get
                End Property
                ''' <summary>
                ''' Author keeps its text in VALUEDB of the USERDATZUIDBER child; as with every
                ''' value property here, even a read adds a child row if none exists yet.
                ''' </summary>
                Public Property Author As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With USERDATZUIDBER_Row
                            If Not Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create for the VIA child table.
                ''' </summary>
                Public ReadOnly Property VIA_Row As VIATable.VIARow
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("VIA"), VIATable)
                        Dim itm = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                        If itm.Count Then Return CType(itm.Item(0), VIATable.VIARow)
                        Dim newRow = CType(tbl.NewRow, VIATable.VIARow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = PKEY
                        tbl.AddRow(newRow)
                        Return newRow
                    End Get
                End Property
                Public Property VIA As String
                    Get
                        Return VIA_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With VIA_Row
                            ' Like RICHTUNG and STATUS, a changed VIA value also resets VALUE1 to
                            ' VALUE5; these three are the only setters in SENDRow that do so.
                            If Not Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                                .VALUE3 = Nothing
                                .VALUE4 = Nothing
                                .VALUE5 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE of the VIA child, equal to the last VIA written through the setter.
                ''' </summary>
                Public ReadOnly Property VIA_DESC As String
                    Get
                        Return VIA_Row.VALUE
                    End Get
                End Property


            End Class

        End Class

        ''' <summary>
        ''' Child table named ADRS that can be attached to a SENDTable; it holds eight columns and
        ''' produces ADRSRow rows.
        ''' </summary>
        Public Class ADRSTable
            Inherits Data.Specialized.ModelTable


            ''' <summary>
            ''' The column objects are instance fields of the table; AddColumns registers each in
            ''' Columns, and the row accessors reach them through the row's table.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the PKEY of the owning row, which is how child rows of this kind link to their
            ''' parent.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only Integer column; all others hold strings.
            ''' </summary>
            Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
            Public ReadOnly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Parameterless constructor that Clone uses to build an empty table of the same type,
            ''' without a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ADRS")
                ' Visual Basic runs field initializers right after MyBase.New, so the column
                ' fields already exist when AddColumns registers them, and InitClass runs only
                ' after all eight are in Columns.
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Constructor for a table owned by a SENDTable; it performs the same column setup as
            ''' the parameterless one.
            ''' </summary>
            Public Sub New(ByVal parentTable As SENDTable)
                MyBase.New("ADRS", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' InitClone receives a newly constructed ADRSTable, so the clone has its own column
            ''' instances instead of this table's.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New ADRSTable)
            End Function

            ''' <summary>
            ''' Registers the eight columns in a fixed order; LEADINGDOCTable registers the same
            ''' names in the same order.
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

            Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
                ' Before base initialization, the row's primary key cell is seeded with its
                ' RowIdentifier, so a new row carries a key from the moment it is built.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return MyBase.InitRow(result)
            End Function

            Public Overrides Function NewRow() As Data.ModelRowBase
                ' Every new row passes through InitRow above, which is where its key is seeded.
                Return InitRow(New ADRSRow(Me))
            End Function

            ''' <summary>
            ''' Reports the row class this table produces, the same type NewRow builds.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ADRSRow)
                End Get
            End Property
            ''' <summary>
            ''' Both tables in this file report the same table kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.GeneralAdminDataColumnsOnlyTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row for ADRSTable; each property reads or writes one column through the
            ''' generic Get and Set helpers.
            ''' </summary>
            Public Class ADRSRow
                Inherits Data.ModelRow

                Public Sub New(ByVal table As ADRSTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' _container is cast to ADRSTable to reach its column field; the cast
                        ' fails if the row belongs to a table of another type.
                        Return [Get](Of String)(CType(_container, ADRSTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, ADRSTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, ADRSTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, ADRSTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        ' IDX uses the Integer forms of Get and Set, matching the column's type.
                        Return [Get](Of Integer)(CType(_container, ADRSTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(CType(_container, ADRSTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, ADRSTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, ADRSTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, ADRSTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, ADRSTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, ADRSTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, ADRSTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, ADRSTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, ADRSTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, ADRSTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, ADRSTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

        End Class

        ''' <summary>
        ''' Child table that SENDRow.LEADINGDOC_Row reads and fills; its columns match ADRSTable one
        ''' for one, and it differs only in the table name and the row type it creates.
        ''' </summary>
        Public Class LEADINGDOCTable
            Inherits Data.Specialized.ModelTable


            ''' <summary>
            ''' LEADINGDOC_Row sets PKEY of each LEADINGDOC row it creates to a new GUID string.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY carries the owning SEND row's PKEY and is the column whose index
            ''' LEADINGDOC_Row searches.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
            Public ReadOnly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Used by Clone; passes the name LEADINGDOC without a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("LEADINGDOC")
                AddColumns()
                InitClass()
            End Sub
            Public Sub New(ByVal parentTable As SENDTable)
                ' This name is the same text LEADINGDOC_Row passes to GetSafeChildTableProperties.
                MyBase.New("LEADINGDOC", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As Data.ModelTable
                ' Builds the clone from the protected parameterless constructor, so the copy
                ' begins with its own freshly added columns.
                Return InitClone(New LEADINGDOCTable)
            End Function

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

            Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
                ' Seeds the primary key cell with the RowIdentifier before base initialization;
                ' LEADINGDOC_Row then assigns PKEY a GUID string once NewRow has returned.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return MyBase.InitRow(result)
            End Function

            Public Overrides Function NewRow() As Data.ModelRowBase
                ' The row returned here is what LEADINGDOC_Row casts to LEADINGDOCRow, so that
                ' cast matches.
                Return InitRow(New LEADINGDOCRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(LEADINGDOCRow)
                End Get
            End Property
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.GeneralAdminDataColumnsOnlyTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row that LEADINGDOC_Row returns; SENDRow reads and writes its VALUEDB and
            ''' VALUE.
            ''' </summary>
            Public Class LEADINGDOCRow
                Inherits Data.ModelRow

                Public Sub New(ByVal table As LEADINGDOCTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' Each accessor casts _container to LEADINGDOCTable to reach the matching
                        ' column field.
                        Return [Get](Of String)(CType(_container, LEADINGDOCTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, LEADINGDOCTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        ' LEADINGDOC_Row sets this to the PKEY of the SEND row the child belongs
                        ' to.
                        Return [Get](Of String)(CType(_container, LEADINGDOCTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, LEADINGDOCTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, LEADINGDOCTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(CType(_container, LEADINGDOCTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        ' VALUE is written together with VALUEDB by the LEADINGDOC setter and is
                        ' what LEADINGDOC_DESC returns.
                        Return [Get](Of String)(CType(_container, LEADINGDOCTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, LEADINGDOCTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, LEADINGDOCTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, LEADINGDOCTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, LEADINGDOCTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, LEADINGDOCTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, LEADINGDOCTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, LEADINGDOCTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        ' VALUEDB is what SENDRow.LEADINGDOC returns and what its setter compares
                        ' against before writing.
                        Return [Get](Of String)(CType(_container, LEADINGDOCTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, LEADINGDOCTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

        End Class

        Partial Public Class PARENTTable
            Inherits Data.Specialized.ModelTable


        End Class

    End Class

End Namespace
