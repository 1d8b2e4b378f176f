' Gives each FRST row typed access to its child rows, which sit in separate child tables and point
' back to the parent by holding the parent's PKEY in their REFPKEY column. For the VARFLDIDBER
' table the row exposes all of its children, or just those with a given IDDB, plus accessors that
' reach one child's IDDB or VALUEDB by position or by id through VARFLDIDBER_Row. Every other
' child table is treated as holding one row per parent: its _Row getter finds that row through an
' index on REFPKEY and, when there is none, creates, links and adds one. Because of that, reading
' any plain property or its _DESC companion can add a row to a child table. Plain setters write
' VALUEDB and VALUE together only when the new text differs, and some of them also blank further
' VALUE columns, while _DESC reads VALUE back.
Imports ObroFen.Data
Imports ObroFen.Data.Collections

Namespace BaseTypes.P6.FRST

    Partial Public Class FRSTView

        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class FRSTTable

            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class FRSTRow

                Inherits ObroFen.Data.ModelRow

#Region "Rowcollections"

                ''' <summary>
                ''' Returns the Childrow "VARFLDIDBER_Rows" of table "VARFLDIDBER"
                ''' </summary>
                ''' <value>The Childrow</value>
                <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1811:AvoidUncalledPrivateCode")>
                Public ReadOnly Property VARFLDIDBER_Rows As IEnumerable(Of VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
                    Get
                        ' The child table is fetched by name and cast to its typed form; CType
                        ' throws an InvalidCastException if the object found under that name is
                        ' some other table type.
                        Dim tmpTable As VARFLDIDBERView.VARFLDIDBERTable = CType(MyBase.GetSafeChildTableProperties("VARFLDIDBER"), VARFLDIDBERView.VARFLDIDBERTable)
                        ' Asks for an index on the REFPKEY column alone and looks up the rows
                        ' whose REFPKEY equals this row's PKEY, so the result holds every
                        ' VARFLDIDBER child of this row, or nothing when it has none, then exposes
                        ' that collection as a sequence of typed VARFLDIDBER rows.
                        Return CType(tmpTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {tmpTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY}).AsEnumerable(Of VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Narrows the children to those whose IDDB equals id by using an index over two
                ''' columns instead of one.
                ''' </summary>
                <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1811:AvoidUncalledPrivateCode")>
                Public ReadOnly Property VARFLDIDBER_Rows(ByVal id As String) As IEnumerable(Of VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
                    Get
                        Dim tmpTable As VARFLDIDBERView.VARFLDIDBERTable = CType(MyBase.GetSafeChildTableProperties("VARFLDIDBER"), VARFLDIDBERView.VARFLDIDBERTable)
                        ' The key array must follow the column array's order, PKEY for REFPKEY
                        ' first and id for IDDB second; with PKEY "p1" and id "x", only rows with
                        ' REFPKEY "p1" and IDDB "x" come back, and no match yields an empty
                        ' sequence.
                        Return CType(tmpTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {tmpTable.REFPKEYColumn, tmpTable.IDDBColumn}).Rows(New Object() {Me.PKEY, id}).AsEnumerable(Of VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)()
                    End Get
                End Property


                ''' <summary>
                ''' Reads or writes the IDDB of a VARFLDIDBER child picked by position through
                ''' VARFLDIDBER_Row; the two accessors differ only in the Boolean passed on, False
                ''' when reading and True when writing.
                ''' </summary>
                <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
                Public Property VARFLDId(ByVal index As Integer) As String
                    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1024:UsePropertiesWhereAppropriate")>
                    Get
                        Dim Row = Me.VARFLDIDBER_Row(index, False)
                        ' An absent row reads as Nothing rather than raising, so a caller cannot
                        ' tell a missing child from one whose IDDB is Nothing.
                        If Row Is Nothing Then Return Nothing
                        Return Row.IDDB
                    End Get
                    Set(ByVal Value As String)
                        ' The returned row is written to without a Nothing check, so this setter
                        ' depends on VARFLDIDBER_Row handing back a row whenever it is called with
                        ' True.
                        Me.VARFLDIDBER_Row(index, True).IDDB = Value
                    End Set
                End Property

                ''' <summary>
                ''' Keyed counterpart that works on VALUEDB; skipRows defaults to 0 and is passed on
                ''' unchanged in both getter and setter, so reading and writing make the same lookup
                ''' apart from the True/False argument.
                ''' </summary>
                <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
                Public Property VARFLDEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                    Get
                        Dim Row = Me.VARFLDIDBER_Row(id, False, skipRows)
                        ' As in VARFLDId, a missing row gives Nothing instead of an exception.
                        If Row Is Nothing Then Return Nothing
                        Return Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        ' Goes through VARFLDIDBER_Row with True, so the assignment relies on that
                        ' call returning a row for this id and skipRows.
                        Me.VARFLDIDBER_Row(id, True, skipRows).VALUEDB = Value
                    End Set
                End Property

                ''' <summary>
                ''' Position-based VALUEDB accessor; it passes the index exactly as VARFLDId does,
                ''' so VARFLDId(i) and VARFLDEl(i) make the same VARFLDIDBER_Row call and differ
                ''' only in the column read or written.
                ''' </summary>
                <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
                Public Property VARFLDEl(ByVal index As Integer) As String
                    Get
                        Dim Row = Me.VARFLDIDBER_Row(index, False)
                        ' Nothing here also stands for an absent row at that index.
                        If Row Is Nothing Then Return Nothing
                        Return Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        ' Same write path as VARFLDId's setter, with VALUEDB as the target column.
                        Me.VARFLDIDBER_Row(index, True).VALUEDB = Value
                    End Set
                End Property

#End Region

#Region "AMTAZID"

                ''' <summary>
                ''' Returns the single AMTAZID child of this row, creating it when absent; reading
                ''' this property therefore has a side effect, adding a row to the AMTAZID table for
                ''' a parent that had none.
                ''' </summary>
                Public ReadOnly Property AMTAZID_Row() As FRSTView.AMTAZIDTable.AMTAZIDRow
                    Get
                        Dim tmpRow As FRSTView.AMTAZIDTable.AMTAZIDRow
                        ' The table is looked up under the fixed name "AMTAZID" and cast to the
                        ' typed table, which throws if another table type is registered under that
                        ' name.
                        Dim tmpTable As FRSTView.AMTAZIDTable = CType(MyBase.GetSafeChildTableProperties("AMTAZID"), FRSTView.AMTAZIDTable)
                        ' The index is keyed on REFPKEY alone, so it yields every AMTAZID row that
                        ' points at this parent's PKEY.
                        Dim tmpRowCol As ModelRowCollection = CType(tmpTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {tmpTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
                        ' Count is an Integer used as a condition, and VB treats any nonzero
                        ' number as True: with two matching rows the one at index 0 is used and
                        ' the other is ignored, and only a count of 0 leads to creation.
                        If tmpRowCol.Count Then 'vorhanden
                            tmpRow = tmpRowCol(0)
                        Else 'leider nicht, also neu anlegen
                            tmpRow = tmpTable.NewRow
                            ' The new child gets its own key; Guid.ToString("N") yields 32
                            ' hexadecimal digits with no hyphens or braces.
                            tmpRow.PKEY = System.Guid.NewGuid().ToString("N")
                            ' Setting REFPKEY to the parent's PKEY is what links the child to this
                            ' row, the same column the index lookup above matches on.
                            tmpRow.REFPKEY = Me.PKEY
                            ' AddRow runs after both keys are set, so the row enters the table
                            ' already linked to its parent.
                            CType(tmpTable, ObroFen.Data.ModelTable).AddRow(tmpRow)
                        End If
                        Return tmpRow
                    End Get
                End Property

                ''' <summary>
                ''' Raw value of the AMTAZID child, read from VALUEDB; since it goes through
                ''' AMTAZID_Row, a read on a parent without that child creates it first.
                ''' </summary>
                Public Property AMTAZID() As String
                    Get
                        Return Me.AMTAZID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim tmpRow = Me.AMTAZID_Row
                        ' Writes happen only when the comparison reports a difference, so
                        ' assigning the current value again makes no assignment to the row at all.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            ' VALUE receives the raw value as well, so AMTAZID_DESC returns
                            ' exactly what was just set until other code stores a different text
                            ' in VALUE.
                            tmpRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE rather than VALUEDB; it offers no setter here and, like the other
                ''' accessors, creates the child row if it is missing.
                ''' </summary>
                Public ReadOnly Property AMTAZID_DESC() As String
                    Get
                        Return Me.AMTAZID_Row.VALUE
                    End Get
                End Property
#End Region

#Region "ANLASS"

                ''' <summary>
                ''' Same find-or-create lookup as AMTAZID_Row, against the ANLASS child table; a new
                ''' row is made only when the REFPKEY index finds no ANLASS row for this parent.
                ''' </summary>
                Public ReadOnly Property ANLASS_Row() As FRSTView.ANLASSTable.ANLASSRow
                    Get
                        Dim tmpRow As FRSTView.ANLASSTable.ANLASSRow
                        Dim tmpTable As FRSTView.ANLASSTable = CType(MyBase.GetSafeChildTableProperties("ANLASS"), FRSTView.ANLASSTable)
                        Dim tmpRowCol As ModelRowCollection = CType(tmpTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {tmpTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
                        ' With one or more matches the first row is taken; zero matches fall
                        ' through to creation.
                        If tmpRowCol.Count Then 'vorhanden
                            tmpRow = tmpRowCol(0)
                        Else 'leider nicht, also neu anlegen
                            tmpRow = tmpTable.NewRow
                            tmpRow.PKEY = System.Guid.NewGuid().ToString("N")
                            tmpRow.REFPKEY = Me.PKEY
                            ' Added after PKEY and REFPKEY are filled, as in the other child
                            ' tables.
                            CType(tmpTable, ObroFen.Data.ModelTable).AddRow(tmpRow)
                        End If
                        Return tmpRow
                    End Get
                End Property

                ''' <summary>
                ''' Getter and setter both go through ANLASS_Row, so setting a value on a parent
                ''' that lacks the child first creates the row and then fills it.
                ''' </summary>
                Public Property ANLASS() As String
                    Get
                        Return Me.ANLASS_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim tmpRow = Me.ANLASS_Row
                        ' When the text differs only VALUEDB and VALUE change; this setter clears
                        ' no further columns.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, which equals the last value set through ANLASS unless something
                ''' else has replaced it.
                ''' </summary>
                Public ReadOnly Property ANLASS_DESC() As String
                    Get
                        Return Me.ANLASS_Row.VALUE
                    End Get
                End Property
#End Region

#Region "BEZPRSID"

                ''' <summary>
                ''' Find-or-create access to the BEZPRSID child, keyed on this row's PKEY through
                ''' the REFPKEY index.
                ''' </summary>
                Public ReadOnly Property BEZPRSID_Row() As FRSTView.BEZPRSIDTable.BEZPRSIDRow
                    Get
                        Dim tmpRow As FRSTView.BEZPRSIDTable.BEZPRSIDRow
                        Dim tmpTable As FRSTView.BEZPRSIDTable = CType(MyBase.GetSafeChildTableProperties("BEZPRSID"), FRSTView.BEZPRSIDTable)
                        Dim tmpRowCol As ModelRowCollection = CType(tmpTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {tmpTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
                        ' A nonzero count picks the first matching row; only an empty result
                        ' creates one.
                        If tmpRowCol.Count Then 'vorhanden
                            tmpRow = tmpRowCol(0)
                        Else 'leider nicht, also neu anlegen
                            tmpRow = tmpTable.NewRow
                            tmpRow.PKEY = System.Guid.NewGuid().ToString("N")
                            tmpRow.REFPKEY = Me.PKEY
                            ' The new row is linked and keyed before it is added to the BEZPRSID
                            ' table.
                            CType(tmpTable, ObroFen.Data.ModelTable).AddRow(tmpRow)
                        End If
                        Return tmpRow
                    End Get
                End Property

                ''' <summary>
                ''' Reading this property can add a BEZPRSID row, because the getter goes through
                ''' BEZPRSID_Row.
                ''' </summary>
                Public Property BEZPRSID() As String
                    Get
                        Return Me.BEZPRSID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim tmpRow = Me.BEZPRSID_Row
                        ' An unchanged value causes no writes; a changed one updates VALUEDB and
                        ' VALUE together and leaves other columns alone.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the same child row that BEZPRSID reads VALUEDB from.
                ''' </summary>
                Public ReadOnly Property BEZPRSID_DESC() As String
                    Get
                        Return Me.BEZPRSID_Row.VALUE
                    End Get
                End Property
#End Region

#Region "BEZPRSNR"

                ''' <summary>
                ''' Find-or-create access to the BEZPRSNR child, following the same steps as the
                ''' other single-row child tables.
                ''' </summary>
                Public ReadOnly Property BEZPRSNR_Row() As FRSTView.BEZPRSNRTable.BEZPRSNRRow
                    Get
                        Dim tmpRow As FRSTView.BEZPRSNRTable.BEZPRSNRRow
                        Dim tmpTable As FRSTView.BEZPRSNRTable = CType(MyBase.GetSafeChildTableProperties("BEZPRSNR"), FRSTView.BEZPRSNRTable)
                        Dim tmpRowCol As ModelRowCollection = CType(tmpTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {tmpTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
                        ' With several BEZPRSNR rows for this parent, only the one at position 0
                        ' is ever returned.
                        If tmpRowCol.Count Then 'vorhanden
                            tmpRow = tmpRowCol(0)
                        Else 'leider nicht, also neu anlegen
                            tmpRow = tmpTable.NewRow
                            tmpRow.PKEY = System.Guid.NewGuid().ToString("N")
                            tmpRow.REFPKEY = Me.PKEY
                            ' Both keys are set before AddRow, so the row is linked to this parent
                            ' as soon as it is in the table.
                            CType(tmpTable, ObroFen.Data.ModelTable).AddRow(tmpRow)
                        End If
                        Return tmpRow
                    End Get
                End Property

                ''' <summary>
                ''' Raw BEZPRSNR value from VALUEDB; like the others, a read may create the child
                ''' row.
                ''' </summary>
                Public Property BEZPRSNR() As String
                    Get
                        Return Me.BEZPRSNR_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim tmpRow = Me.BEZPRSNR_Row
                        ' The comparison gates every write below, including the clearing of
                        ' VALUE1.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                            ' VALUE1 is cleared whenever the raw value changes, so whatever it
                            ' held for the old number does not carry over; setting the same number
                            ' again keeps VALUE1 as it was.
                            tmpRow.VALUE1 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE, which the setter fills with the raw value and leaves for other code
                ''' to replace.
                ''' </summary>
                Public ReadOnly Property BEZPRSNR_DESC() As String
                    Get
                        Return Me.BEZPRSNR_Row.VALUE
                    End Get
                End Property
#End Region

#Region "C01FELD"

                ''' <summary>
                ''' Find-or-create access to the C01FELD child table, matched on REFPKEY against
                ''' this row's PKEY.
                ''' </summary>
                Public ReadOnly Property C01FELD_Row() As FRSTView.C01FELDTable.C01FELDRow
                    Get
                        Dim tmpRow As FRSTView.C01FELDTable.C01FELDRow
                        Dim tmpTable As FRSTView.C01FELDTable = CType(MyBase.GetSafeChildTableProperties("C01FELD"), FRSTView.C01FELDTable)
                        Dim tmpRowCol As ModelRowCollection = CType(tmpTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {tmpTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
                        ' Any nonzero count selects the first row; zero creates and adds one.
                        If tmpRowCol.Count Then 'vorhanden
                            tmpRow = tmpRowCol(0)
                        Else 'leider nicht, also neu anlegen
                            tmpRow = tmpTable.NewRow
                            tmpRow.PKEY = System.Guid.NewGuid().ToString("N")
                            tmpRow.REFPKEY = Me.PKEY
                            ' Added only after PKEY and REFPKEY are filled.
                            CType(tmpTable, ObroFen.Data.ModelTable).AddRow(tmpRow)
                        End If
                        Return tmpRow
                    End Get
                End Property

                ''' <summary>
                ''' Reads VALUEDB of the C01FELD child, creating that child first if the parent has
                ''' none.
                ''' </summary>
                Public Property C01FELD() As String
                    Get
                        Return Me.C01FELD_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim tmpRow = Me.C01FELD_Row
                        ' No column changes unless the comparison reports a different value.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                            ' A changed value resets two extra columns: VALUE1 and VALUE2 both
                            ' become Nothing, so neither keeps data tied to the previous value.
                            tmpRow.VALUE1 = Nothing
                            tmpRow.VALUE2 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, which the setter sets to the raw value.
                ''' </summary>
                Public ReadOnly Property C01FELD_DESC() As String
                    Get
                        Return Me.C01FELD_Row.VALUE
                    End Get
                End Property
#End Region

#Region "C01FELD2"

                ''' <summary>
                ''' Same find-or-create lookup for the C01FELD2 child table, which has its own rows
                ''' apart from C01FELD.
                ''' </summary>
                Public ReadOnly Property C01FELD2_Row() As FRSTView.C01FELD2Table.C01FELD2Row
                    Get
                        Dim tmpRow As FRSTView.C01FELD2Table.C01FELD2Row
                        Dim tmpTable As FRSTView.C01FELD2Table = CType(MyBase.GetSafeChildTableProperties("C01FELD2"), FRSTView.C01FELD2Table)
                        Dim tmpRowCol As ModelRowCollection = CType(tmpTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {tmpTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
                        ' First matching row wins; an empty result leads to creation.
                        If tmpRowCol.Count Then 'vorhanden
                            tmpRow = tmpRowCol(0)
                        Else 'leider nicht, also neu anlegen
                            tmpRow = tmpTable.NewRow
                            tmpRow.PKEY = System.Guid.NewGuid().ToString("N")
                            tmpRow.REFPKEY = Me.PKEY
                            ' The new row is keyed and linked before it is added.
                            CType(tmpTable, ObroFen.Data.ModelTable).AddRow(tmpRow)
                        End If
                        Return tmpRow
                    End Get
                End Property

                ''' <summary>
                ''' Raw value of C01FELD2; reading it may add a C01FELD2 row for this parent.
                ''' </summary>
                Public Property C01FELD2() As String
                    Get
                        Return Me.C01FELD2_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim tmpRow = Me.C01FELD2_Row
                        ' Unchanged input leaves all columns untouched.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                            ' Like C01FELD, a change clears both VALUE1 and VALUE2 after copying
                            ' the raw value into VALUEDB and VALUE.
                            tmpRow.VALUE1 = Nothing
                            tmpRow.VALUE2 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the C01FELD2 child.
                ''' </summary>
                Public ReadOnly Property C01FELD2_DESC() As String
                    Get
                        Return Me.C01FELD2_Row.VALUE
                    End Get
                End Property
#End Region

#Region "EMPFNAMEPOSTID"

                ''' <summary>
                ''' Find-or-create access to the EMPFNAMEPOSTID child via the REFPKEY index.
                ''' </summary>
                Public ReadOnly Property EMPFNAMEPOSTID_Row() As FRSTView.EMPFNAMEPOSTIDTable.EMPFNAMEPOSTIDRow
                    Get
                        Dim tmpRow As FRSTView.EMPFNAMEPOSTIDTable.EMPFNAMEPOSTIDRow
                        Dim tmpTable As FRSTView.EMPFNAMEPOSTIDTable = CType(MyBase.GetSafeChildTableProperties("EMPFNAMEPOSTID"), FRSTView.EMPFNAMEPOSTIDTable)
                        Dim tmpRowCol As ModelRowCollection = CType(tmpTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {tmpTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
                        ' Count as a condition: 0 creates, any other count returns the row at
                        ' index 0.
                        If tmpRowCol.Count Then 'vorhanden
                            tmpRow = tmpRowCol(0)
                        Else 'leider nicht, also neu anlegen
                            tmpRow = tmpTable.NewRow
                            tmpRow.PKEY = System.Guid.NewGuid().ToString("N")
                            tmpRow.REFPKEY = Me.PKEY
                            ' Added after the GUID key and the parent link are set.
                            CType(tmpTable, ObroFen.Data.ModelTable).AddRow(tmpRow)
                        End If
                        Return tmpRow
                    End Get
                End Property

                ''' <summary>
                ''' Raw EMPFNAMEPOSTID value from VALUEDB, with possible creation of the child row
                ''' on read.
                ''' </summary>
                Public Property EMPFNAMEPOSTID() As String
                    Get
                        Return Me.EMPFNAMEPOSTID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim tmpRow = Me.EMPFNAMEPOSTID_Row
                        ' Only a differing value is written, and then only to VALUEDB and VALUE.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the EMPFNAMEPOSTID child.
                ''' </summary>
                Public ReadOnly Property EMPFNAMEPOSTID_DESC() As String
                    Get
                        Return Me.EMPFNAMEPOSTID_Row.VALUE
                    End Get
                End Property
#End Region

#Region "EMPFNAMEPOSTNR"

                ''' <summary>
                ''' Find-or-create access to the EMPFNAMEPOSTNR child, kept separate from the
                ''' EMPFNAMEPOSTID child table.
                ''' </summary>
                Public ReadOnly Property EMPFNAMEPOSTNR_Row() As FRSTView.EMPFNAMEPOSTNRTable.EMPFNAMEPOSTNRRow
                    Get
                        Dim tmpRow As FRSTView.EMPFNAMEPOSTNRTable.EMPFNAMEPOSTNRRow
                        Dim tmpTable As FRSTView.EMPFNAMEPOSTNRTable = CType(MyBase.GetSafeChildTableProperties("EMPFNAMEPOSTNR"), FRSTView.EMPFNAMEPOSTNRTable)
                        Dim tmpRowCol As ModelRowCollection = CType(tmpTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {tmpTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
                        ' Nonzero count returns the first row; zero falls through to creating one.
                        If tmpRowCol.Count Then 'vorhanden
                            tmpRow = tmpRowCol(0)
                        Else 'leider nicht, also neu anlegen
                            tmpRow = tmpTable.NewRow
                            tmpRow.PKEY = System.Guid.NewGuid().ToString("N")
                            tmpRow.REFPKEY = Me.PKEY
                            ' Linked to this parent before it is added.
                            CType(tmpTable, ObroFen.Data.ModelTable).AddRow(tmpRow)
                        End If
                        Return tmpRow
                    End Get
                End Property

                ''' <summary>
                ''' Reading goes through EMPFNAMEPOSTNR_Row, so it can add a row.
                ''' </summary>
                Public Property EMPFNAMEPOSTNR() As String
                    Get
                        Return Me.EMPFNAMEPOSTNR_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim tmpRow = Me.EMPFNAMEPOSTNR_Row
                        ' All writes below depend on the comparison reporting a change.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                            ' A new value clears VALUE1, the same single extra column that
                            ' BEZPRSNR clears.
                            tmpRow.VALUE1 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, set equal to the raw value on each change.
                ''' </summary>
                Public ReadOnly Property EMPFNAMEPOSTNR_DESC() As String
                    Get
                        Return Me.EMPFNAMEPOSTNR_Row.VALUE
                    End Get
                End Property
#End Region

#Region "ETID"

                ''' <summary>
                ''' Find-or-create access to the ETID child table.
                ''' </summary>
                Public ReadOnly Property ETID_Row() As FRSTView.ETIDTable.ETIDRow
                    Get
                        Dim tmpRow As FRSTView.ETIDTable.ETIDRow
                        Dim tmpTable As FRSTView.ETIDTable = CType(MyBase.GetSafeChildTableProperties("ETID"), FRSTView.ETIDTable)
                        Dim tmpRowCol As ModelRowCollection = CType(tmpTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {tmpTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
                        ' First row on any match; a new row only when none is found.
                        If tmpRowCol.Count Then 'vorhanden
                            tmpRow = tmpRowCol(0)
                        Else 'leider nicht, also neu anlegen
                            tmpRow = tmpTable.NewRow
                            tmpRow.PKEY = System.Guid.NewGuid().ToString("N")
                            tmpRow.REFPKEY = Me.PKEY
                            ' The row is keyed and linked before AddRow.
                            CType(tmpTable, ObroFen.Data.ModelTable).AddRow(tmpRow)
                        End If
                        Return tmpRow
                    End Get
                End Property

                ''' <summary>
                ''' Raw ETID value; a read on a parent without the child creates it.
                ''' </summary>
                Public Property ETID() As String
                    Get
                        Return Me.ETID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim tmpRow = Me.ETID_Row
                        ' Writes only on a changed value.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                            ' Along with VALUEDB and VALUE, VALUE1 is reset to Nothing whenever
                            ' ETID changes.
                            tmpRow.VALUE1 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the ETID child.
                ''' </summary>
                Public ReadOnly Property ETID_DESC() As String
                    Get
                        Return Me.ETID_Row.VALUE
                    End Get
                End Property
#End Region

#Region "FRINST"

                ''' <summary>
                ''' Find-or-create access to the FRINST child table.
                ''' </summary>
                Public ReadOnly Property FRINST_Row() As FRSTView.FRINSTTable.FRINSTRow
                    Get
                        Dim tmpRow As FRSTView.FRINSTTable.FRINSTRow
                        Dim tmpTable As FRSTView.FRINSTTable = CType(MyBase.GetSafeChildTableProperties("FRINST"), FRSTView.FRINSTTable)
                        Dim tmpRowCol As ModelRowCollection = CType(tmpTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {tmpTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
                        ' As elsewhere, 0 leads to creation and any higher count picks the row at
                        ' index 0.
                        If tmpRowCol.Count Then 'vorhanden
                            tmpRow = tmpRowCol(0)
                        Else 'leider nicht, also neu anlegen
                            tmpRow = tmpTable.NewRow
                            tmpRow.PKEY = System.Guid.NewGuid().ToString("N")
                            tmpRow.REFPKEY = Me.PKEY
                            ' Added after PKEY and REFPKEY are filled.
                            CType(tmpTable, ObroFen.Data.ModelTable).AddRow(tmpRow)
                        End If
                        Return tmpRow
                    End Get
                End Property

                ''' <summary>
                ''' Raw FRINST value from VALUEDB; reading may add the child row.
                ''' </summary>
                Public Property FRINST() As String
                    Get
                        Return Me.FRINST_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim tmpRow = Me.FRINST_Row
                        ' The comparison guards the largest reset in this class; an equal value
                        ' skips all six column writes.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                            ' VALUE1, VALUE2, VALUE3 and VALUE5 become Nothing while VALUE4 is set
                            ' to 0, the only column in this class cleared to a number instead of
                            ' Nothing.
                            tmpRow.VALUE1 = Nothing
                            tmpRow.VALUE2 = Nothing
                            tmpRow.VALUE3 = Nothing
                            tmpRow.VALUE4 = 0
                            tmpRow.VALUE5 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the FRINST child.
                ''' </summary>
                Public ReadOnly Property FRINST_DESC() As String
                    Get
                        Return Me.FRINST_Row.VALUE
                    End Get
                End Property
#End Region

#Region "GEGID"

                ''' <summary>
                ''' Find-or-create access to the GEGID child table through the REFPKEY index.
                ''' </summary>
                Public ReadOnly Property GEGID_Row() As FRSTView.GEGIDTable.GEGIDRow
                    Get
                        Dim tmpRow As FRSTView.GEGIDTable.GEGIDRow
                        Dim tmpTable As FRSTView.GEGIDTable = CType(MyBase.GetSafeChildTableProperties("GEGID"), FRSTView.GEGIDTable)
                        Dim tmpRowCol As ModelRowCollection = CType(tmpTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {tmpTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
                        ' First matching row on a nonzero count; creation on zero.
                        If tmpRowCol.Count Then 'vorhanden
                            tmpRow = tmpRowCol(0)
                        Else 'leider nicht, also neu anlegen
                            tmpRow = tmpTable.NewRow
                            tmpRow.PKEY = System.Guid.NewGuid().ToString("N")
                            tmpRow.REFPKEY = Me.PKEY
                            ' Keyed and linked before being added.
                            CType(tmpTable, ObroFen.Data.ModelTable).AddRow(tmpRow)
                        End If
                        Return tmpRow
                    End Get
                End Property

                ''' <summary>
                ''' Raw GEGID value; a read may create the child row.
                ''' </summary>
                Public Property GEGID() As String
                    Get
                        Return Me.GEGID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim tmpRow = Me.GEGID_Row
                        ' A changed value updates only VALUEDB and VALUE.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the GEGID child.
                ''' </summary>
                Public ReadOnly Property GEGID_DESC() As String
                    Get
                        Return Me.GEGID_Row.VALUE
                    End Get
                End Property
#End Region

#Region "GEGNR"

                ''' <summary>
                ''' Find-or-create access to the GEGNR child, apart from the GEGID child table.
                ''' </summary>
                Public ReadOnly Property GEGNR_Row() As FRSTView.GEGNRTable.GEGNRRow
                    Get
                        Dim tmpRow As FRSTView.GEGNRTable.GEGNRRow
                        Dim tmpTable As FRSTView.GEGNRTable = CType(MyBase.GetSafeChildTableProperties("GEGNR"), FRSTView.GEGNRTable)
                        Dim tmpRowCol As ModelRowCollection = CType(tmpTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {tmpTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
                        ' The row at index 0 is used when any match exists.
                        If tmpRowCol.Count Then 'vorhanden
                            tmpRow = tmpRowCol(0)
                        Else 'leider nicht, also neu anlegen
                            tmpRow = tmpTable.NewRow
                            tmpRow.PKEY = System.Guid.NewGuid().ToString("N")
                            tmpRow.REFPKEY = Me.PKEY
                            ' Added only after both keys are set.
                            CType(tmpTable, ObroFen.Data.ModelTable).AddRow(tmpRow)
                        End If
                        Return tmpRow
                    End Get
                End Property

                ''' <summary>
                ''' Raw GEGNR value from VALUEDB, creating the child on read if needed.
                ''' </summary>
                Public Property GEGNR() As String
                    Get
                        Return Me.GEGNR_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim tmpRow = Me.GEGNR_Row
                        ' No writes when the comparison finds the values equal.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                            ' A change clears VALUE1 in addition to setting VALUEDB and VALUE.
                            tmpRow.VALUE1 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the GEGNR child.
                ''' </summary>
                Public ReadOnly Property GEGNR_DESC() As String
                    Get
                        Return Me.GEGNR_Row.VALUE
                    End Get
                End Property
#End Region

#Region "HINWEIS"

                ''' <summary>
                ''' Find-or-create access to the HINWEIS child table.
                ''' </summary>
                Public ReadOnly Property HINWEIS_Row() As FRSTView.HINWEISTable.HINWEISRow
                    Get
                        Dim tmpRow As FRSTView.HINWEISTable.HINWEISRow
                        Dim tmpTable As FRSTView.HINWEISTable = CType(MyBase.GetSafeChildTableProperties("HINWEIS"), FRSTView.HINWEISTable)
                        Dim tmpRowCol As ModelRowCollection = CType(tmpTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {tmpTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
                        ' Any nonzero count returns the first row; zero creates one.
                        If tmpRowCol.Count Then 'vorhanden
                            tmpRow = tmpRowCol(0)
                        Else 'leider nicht, also neu anlegen
                            tmpRow = tmpTable.NewRow
                            tmpRow.PKEY = System.Guid.NewGuid().ToString("N")
                            tmpRow.REFPKEY = Me.PKEY
                            ' The new row is linked to this parent before it enters the table.
                            CType(tmpTable, ObroFen.Data.ModelTable).AddRow(tmpRow)
                        End If
                        Return tmpRow
                    End Get
                End Property

                ''' <summary>
                ''' Raw HINWEIS value; reading may add a HINWEIS row.
                ''' </summary>
                Public Property HINWEIS() As String
                    Get
                        Return Me.HINWEIS_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim tmpRow = Me.HINWEIS_Row
                        ' A differing value is copied into VALUEDB and VALUE only; nothing else is
                        ' cleared.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the HINWEIS child.
                ''' </summary>
                Public ReadOnly Property HINWEIS_DESC() As String
                    Get
                        Return Me.HINWEIS_Row.VALUE
                    End Get
                End Property
#End Region

#Region "TERSTA"

                ''' <summary>
                ''' Find-or-create access to the TERSTA child table.
                ''' </summary>
                Public ReadOnly Property TERSTA_Row() As FRSTView.TERSTATable.TERSTARow
                    Get
                        Dim tmpRow As FRSTView.TERSTATable.TERSTARow
                        Dim tmpTable As FRSTView.TERSTATable = CType(MyBase.GetSafeChildTableProperties("TERSTA"), FRSTView.TERSTATable)
                        Dim tmpRowCol As ModelRowCollection = CType(tmpTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {tmpTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
                        ' First matching row is used; none found leads to creation.
                        If tmpRowCol.Count Then 'vorhanden
                            tmpRow = tmpRowCol(0)
                        Else 'leider nicht, also neu anlegen
                            tmpRow = tmpTable.NewRow
                            tmpRow.PKEY = System.Guid.NewGuid().ToString("N")
                            tmpRow.REFPKEY = Me.PKEY
                            ' Added after the key and the parent link are set.
                            CType(tmpTable, ObroFen.Data.ModelTable).AddRow(tmpRow)
                        End If
                        Return tmpRow
                    End Get
                End Property

                ''' <summary>
                ''' Raw TERSTA value; a read on a parent lacking the child creates it.
                ''' </summary>
                Public Property TERSTA() As String
                    Get
                        Return Me.TERSTA_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim tmpRow = Me.TERSTA_Row
                        ' Writes depend on the comparison reporting a change.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                            ' VALUE1 is reset to Nothing on every change of TERSTA.
                            tmpRow.VALUE1 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the TERSTA child.
                ''' </summary>
                Public ReadOnly Property TERSTA_DESC() As String
                    Get
                        Return Me.TERSTA_Row.VALUE
                    End Get
                End Property
#End Region

#Region "TERTYP"

                ''' <summary>
                ''' Find-or-create access to the TERTYP child table.
                ''' </summary>
                Public ReadOnly Property TERTYP_Row() As FRSTView.TERTYPTable.TERTYPRow
                    Get
                        Dim tmpRow As FRSTView.TERTYPTable.TERTYPRow
                        Dim tmpTable As FRSTView.TERTYPTable = CType(MyBase.GetSafeChildTableProperties("TERTYP"), FRSTView.TERTYPTable)
                        Dim tmpRowCol As ModelRowCollection = CType(tmpTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {tmpTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
                        ' Nonzero count picks the row at index 0; zero creates.
                        If tmpRowCol.Count Then 'vorhanden
                            tmpRow = tmpRowCol(0)
                        Else 'leider nicht, also neu anlegen
                            tmpRow = tmpTable.NewRow
                            tmpRow.PKEY = System.Guid.NewGuid().ToString("N")
                            tmpRow.REFPKEY = Me.PKEY
                            ' Keyed and linked before AddRow.
                            CType(tmpTable, ObroFen.Data.ModelTable).AddRow(tmpRow)
                        End If
                        Return tmpRow
                    End Get
                End Property

                ''' <summary>
                ''' Raw TERTYP value; reading may add the child row.
                ''' </summary>
                Public Property TERTYP() As String
                    Get
                        Return Me.TERTYP_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim tmpRow = Me.TERTYP_Row
                        ' Only VALUEDB and VALUE change, and only when the value differs.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the TERTYP child.
                ''' </summary>
                Public ReadOnly Property TERTYP_DESC() As String
                    Get
                        Return Me.TERTYP_Row.VALUE
                    End Get
                End Property
#End Region

#Region "USERDATAENIDBER"

                ''' <summary>
                ''' Find-or-create access to the USERDATAENIDBER child table, which backs
                ''' LastModifiedBy below rather than a property of its own name.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row() As FRSTView.USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim tmpRow As FRSTView.USERDATAENIDBERTable.USERDATAENIDBERRow
                        Dim tmpTable As FRSTView.USERDATAENIDBERTable = CType(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), FRSTView.USERDATAENIDBERTable)
                        Dim tmpRowCol As ModelRowCollection = CType(tmpTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {tmpTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
                        ' The first matching row is returned; with none, a row is created.
                        If tmpRowCol.Count Then 'vorhanden
                            tmpRow = tmpRowCol(0)
                        Else 'leider nicht, also neu anlegen
                            tmpRow = tmpTable.NewRow
                            tmpRow.PKEY = System.Guid.NewGuid().ToString("N")
                            tmpRow.REFPKEY = Me.PKEY
                            ' Added after PKEY and REFPKEY are set.
                            CType(tmpTable, ObroFen.Data.ModelTable).AddRow(tmpRow)
                        End If
                        Return tmpRow
                    End Get
                End Property

                ''' <summary>
                ''' Stored in the USERDATAENIDBER child's VALUEDB; reading it may create that child
                ''' row.
                ''' </summary>
                Public Property LastModifiedBy() As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim tmpRow = Me.USERDATAENIDBER_Row
                        ' Assigning the same text again makes no writes; a new text updates
                        ' VALUEDB and VALUE together.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the USERDATAENIDBER child, which matches LastModifiedBy after a
                ''' set until other code changes VALUE.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC() As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUE
                    End Get
                End Property
#End Region

            End Class

        End Class

    End Class

End Namespace
