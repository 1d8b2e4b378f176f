Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections

Namespace BaseTypes.P6.K010

    Partial Public Class K010View

        Inherits Specialized.ModelView

#Region "Table definitions"

        Partial Public Class K010Table

#Region "Rows"

            ''' <summary>
            ''' Typed row over K010Table. Each property reads the column field of the owning table,
            ''' so _container has to be a K010Table or the CType throws InvalidCastException.
            ''' </summary>
            Public Class K010Row

                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The parameter is typed K010Table, so rows built through this constructor can
                ''' only be handed a K010Table. That is the type every property below casts
                ''' _container to.
                ''' </summary>
                Public Sub New(ByVal table As K010Table)
                    MyBase.New(table)
                End Sub

#Region "Columns"

                ''' <summary>
                ''' PKEY is the lookup value of all three nested accessors. Children are found by
                ''' REFPKEY = current PKEY, so after PKEY changes, an access that finds no child
                ''' under the new value creates a fresh, empty one.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        ' Every property casts _container again on each access. Nothing in the row
                        ' caches the table or its columns.
                        Return [Get](Of String)(CType(_container, K010Table).PKEYColumn)
                    End Get
                    Set(ByVal newValue As String)
                        ' The setter writes only this column. REFPKEY of the existing SPRSLK009,
                        ' USERDATAENIDBER and USERDATZUIDBER children keeps the old value, so
                        ' those children stay linked to the old key and are no longer found from
                        ' this row.
                        [Set](Of String)(CType(_container, K010Table).PKEYColumn, newValue)
                    End Set
                End Property

                ''' <summary>
                ''' DATUMÄN1 to 3 pair with USERÄN1 to 3, and DATUMZU pairs with USERZU. Each is a
                ''' separate column, and no setter here writes its partner.
                ''' </summary>
                Public Property DATUMÄN1() As DateTime
                    Get
                        ' DateTime is a structure, so this property cannot return Nothing.
                        Return [Get](Of DateTime)(CType(_container, K010Table).DATUMÄN1Column)
                    End Get
                    Set(ByVal newValue As DateTime)
                        ' In VB a Nothing passed for a DateTime becomes its default value,
                        ' DateTime.MinValue, so setting Nothing here stores MinValue.
                        [Set](Of DateTime)(CType(_container, K010Table).DATUMÄN1Column, newValue)
                    End Set
                End Property

                ''' <summary>
                ''' USERÄN1 is a String column of K010 itself. It is separate from LastModifiedBy,
                ''' which is read from the USERDATAENIDBER child, and nothing in K010Row copies one
                ''' into the other.
                ''' </summary>
                Public Property USERÄN1() As String
                    Get
                        Return [Get](Of String)(CType(_container, K010Table).USERÄN1Column)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, K010Table).USERÄN1Column, newValue)
                    End Set
                End Property

                Public Property DATUMÄN2() As DateTime
                    Get
                        Return [Get](Of DateTime)(CType(_container, K010Table).DATUMÄN2Column)
                    End Get
                    Set(ByVal newValue As DateTime)
                        [Set](Of DateTime)(CType(_container, K010Table).DATUMÄN2Column, newValue)
                    End Set
                End Property

                Public Property USERÄN2() As String
                    Get
                        Return [Get](Of String)(CType(_container, K010Table).USERÄN2Column)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, K010Table).USERÄN2Column, newValue)
                    End Set
                End Property

                Public Property DATUMÄN3() As DateTime
                    Get
                        Return [Get](Of DateTime)(CType(_container, K010Table).DATUMÄN3Column)
                    End Get
                    Set(ByVal newValue As DateTime)
                        [Set](Of DateTime)(CType(_container, K010Table).DATUMÄN3Column, newValue)
                    End Set
                End Property

                Public Property USERÄN3() As String
                    Get
                        Return [Get](Of String)(CType(_container, K010Table).USERÄN3Column)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, K010Table).USERÄN3Column, newValue)
                    End Set
                End Property

                ''' <summary>
                ''' DATUMZU is handled the same way as the DATUMÄN properties: a DateTime read and
                ''' written directly on the K010 row.
                ''' </summary>
                Public Property DATUMZU() As DateTime
                    Get
                        Return [Get](Of DateTime)(CType(_container, K010Table).DATUMZUColumn)
                    End Get
                    Set(ByVal newValue As DateTime)
                        [Set](Of DateTime)(CType(_container, K010Table).DATUMZUColumn, newValue)
                    End Set
                End Property

                ''' <summary>
                ''' USERZU is a K010 column and is unrelated to Author, which is read from the
                ''' USERDATZUIDBER child.
                ''' </summary>
                Public Property USERZU() As String
                    Get
                        Return [Get](Of String)(CType(_container, K010Table).USERZUColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, K010Table).USERZUColumn, newValue)
                    End Set
                End Property

                ''' <summary>
                ''' BEZEICHNUNG is one text column of the parent row. The numbered
                ''' RT_FIPASPRBEZEICHNUNG properties below are separate columns and are not derived
                ''' from it.
                ''' </summary>
                Public Property BEZEICHNUNG() As String
                    Get
                        Return [Get](Of String)(CType(_container, K010Table).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, K010Table).BEZEICHNUNGColumn, newValue)
                    End Set
                End Property

                ''' <summary>
                ''' BESCHREIBUNGEL01 to 05 are five independent String columns. Setting one leaves
                ''' the other four unchanged.
                ''' </summary>
                Public Property BESCHREIBUNGEL01() As String
                    Get
                        Return [Get](Of String)(CType(_container, K010Table).BESCHREIBUNGEL01Column)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, K010Table).BESCHREIBUNGEL01Column, newValue)
                    End Set
                End Property

                Public Property BESCHREIBUNGEL02() As String
                    Get
                        Return [Get](Of String)(CType(_container, K010Table).BESCHREIBUNGEL02Column)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, K010Table).BESCHREIBUNGEL02Column, newValue)
                    End Set
                End Property

                Public Property BESCHREIBUNGEL03() As String
                    Get
                        Return [Get](Of String)(CType(_container, K010Table).BESCHREIBUNGEL03Column)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, K010Table).BESCHREIBUNGEL03Column, newValue)
                    End Set
                End Property

                Public Property BESCHREIBUNGEL04() As String
                    Get
                        Return [Get](Of String)(CType(_container, K010Table).BESCHREIBUNGEL04Column)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, K010Table).BESCHREIBUNGEL04Column, newValue)
                    End Set
                End Property

                Public Property BESCHREIBUNGEL05() As String
                    Get
                        Return [Get](Of String)(CType(_container, K010Table).BESCHREIBUNGEL05Column)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, K010Table).BESCHREIBUNGEL05Column, newValue)
                    End Set
                End Property

                ''' <summary>
                ''' RT_FIPASPRID and RT_FIPASPRBEZEICHNUNG come in pairs numbered 1 to 4. Setting an
                ''' ID does not update the BEZEICHNUNG of the same number, and setting a BEZEICHNUNG
                ''' does not update the ID.
                ''' </summary>
                Public Property RT_FIPASPRID1() As String
                    Get
                        Return [Get](Of String)(CType(_container, K010Table).RT_FIPASPRID1Column)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, K010Table).RT_FIPASPRID1Column, newValue)
                    End Set
                End Property

                Public Property RT_FIPASPRBEZEICHNUNG1() As String
                    Get
                        Return [Get](Of String)(CType(_container, K010Table).RT_FIPASPRBEZEICHNUNG1Column)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, K010Table).RT_FIPASPRBEZEICHNUNG1Column, newValue)
                    End Set
                End Property

                Public Property RT_FIPASPRID2() As String
                    Get
                        Return [Get](Of String)(CType(_container, K010Table).RT_FIPASPRID2Column)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, K010Table).RT_FIPASPRID2Column, newValue)
                    End Set
                End Property

                Public Property RT_FIPASPRBEZEICHNUNG2() As String
                    Get
                        Return [Get](Of String)(CType(_container, K010Table).RT_FIPASPRBEZEICHNUNG2Column)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, K010Table).RT_FIPASPRBEZEICHNUNG2Column, newValue)
                    End Set
                End Property

                Public Property RT_FIPASPRID3() As String
                    Get
                        Return [Get](Of String)(CType(_container, K010Table).RT_FIPASPRID3Column)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, K010Table).RT_FIPASPRID3Column, newValue)
                    End Set
                End Property

                Public Property RT_FIPASPRBEZEICHNUNG3() As String
                    Get
                        Return [Get](Of String)(CType(_container, K010Table).RT_FIPASPRBEZEICHNUNG3Column)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, K010Table).RT_FIPASPRBEZEICHNUNG3Column, newValue)
                    End Set
                End Property

                ''' <summary>
                ''' Pair 4 is the last one; this row has no fifth RT_FIPASPR pair.
                ''' </summary>
                Public Property RT_FIPASPRID4() As String
                    Get
                        Return [Get](Of String)(CType(_container, K010Table).RT_FIPASPRID4Column)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, K010Table).RT_FIPASPRID4Column, newValue)
                    End Set
                End Property

                Public Property RT_FIPASPRBEZEICHNUNG4() As String
                    Get
                        Return [Get](Of String)(CType(_container, K010Table).RT_FIPASPRBEZEICHNUNG4Column)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, K010Table).RT_FIPASPRBEZEICHNUNG4Column, newValue)
                    End Set
                End Property

#End Region

#Region "Nested Tables"

                ''' <summary>
                ''' Get-or-create accessor, and reading it has a side effect. When no SPRSLK009 row
                ''' has REFPKEY equal to this row's PKEY, one is created and added to the child
                ''' table. SPRSLK009, SPRSLK009_DESC and the setter all go through here, so just
                ''' showing those values can add child rows.
                ''' </summary>
                Public ReadOnly Property SPRSLK009_Row() As SPRSLK009Table.SPRSLK009Row
                    Get
                        ' The CType requires the table registered under "SPRSLK009" to be a
                        ' SPRSLK009Table.
                        Dim childTable As SPRSLK009Table = CType(Me.GetSafeChildTableProperties("SPRSLK009"), SPRSLK009Table)

                        ' The index is keyed on REFPKEY alone, so Rows(PKEY) returns every child
                        ' row of this parent. When more than one matches, only the first is used
                        ' and the others are left as they are.
                        Dim rows As ModelRowCollection = _
                          childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(PKEY)

                        ' result is assigned on both branches below before the single Return.
                        Dim result As SPRSLK009Table.SPRSLK009Row

                        ' Count is an Integer and VB converts it to Boolean here, so any non-zero
                        ' count takes the first branch and zero creates a row.
                        If rows.Count Then
                            ' The CType requires the rows held in the SPRSLK009 child table to be
                            ' SPRSLK009Row instances.
                            result = CType(rows(0), SPRSLK009Table.SPRSLK009Row)
                        Else
                            ' The new row is filled in this local before AddRow, so it already
                            ' carries PKEY and REFPKEY when it enters the child table.
                            result = CType(childTable.NewRow, SPRSLK009Table.SPRSLK009Row)
                            ' The "N" format gives 32 lower-case hexadecimal digits with no
                            ' hyphens or braces. It replaces the RowIdentifier key that InitRow
                            ' set.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' REFPKEY has to equal this row's PKEY, since that is what the index
                            ' lookup above matches on. A row added with any other value would not
                            ' be found, and the next read would create another one.
                            result.REFPKEY = PKEY
                            ' Only PKEY and REFPKEY are written before AddRow. VALUE, VALUEDB, IDX
                            ' and the other columns keep whatever NewRow gave them, and SPRSLK009
                            ' and SPRSLK009_DESC return those values for a fresh child.
                            childTable.AddRow(result)
                        End If

                        ' The result is not cached on this row, so every read of this property
                        ' runs the index lookup again.
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' SPRSLK009 exposes VALUEDB and SPRSLK009_DESC exposes VALUE. The setter stores
                ''' the same string in both, so right after a set they agree.
                ''' </summary>
                Public Property SPRSLK009() As String
                    Get
                        ' Each read runs a fresh SPRSLK009_Row lookup. Reading SPRSLK009 and then
                        ' SPRSLK009_DESC therefore performs two lookups.
                        Return SPRSLK009_Row.VALUEDB
                    End Get
                    Set(ByVal newValue As String)
                        ' The row is fetched once into a local, so the comparison and both writes
                        ' act on the same row. The fetch comes before the comparison, so even
                        ' setting an unchanged value creates the child row when none exists.
                        Dim row As K010View.SPRSLK009Table.SPRSLK009Row = SPRSLK009_Row
                        ' The writes happen only when Compare.String reports a difference.
                        ' Assigning the current VALUEDB again leaves VALUE as it is, even if VALUE
                        ' differs from VALUEDB.
                        If Not CommonFunctions.Compare.String(row.VALUEDB, newValue) Then
                            ' Example: VALUEDB is "A" and VALUE is "Text A". Setting "B", when
                            ' Compare.String reports "A" and "B" as different, writes "B" to both
                            ' columns, so SPRSLK009_DESC then returns "B" and "Text A" is gone.
                            row.VALUEDB = newValue
                            ' VALUE receives the raw newValue, not a looked-up text. A separate
                            ' text for VALUE has to be written through SPRSLK009_Row.VALUE after
                            ' this setter.
                            row.VALUE = newValue
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Read-only here. VALUE changes through the SPRSLK009 setter or by writing
                ''' SPRSLK009_Row.VALUE directly.
                ''' </summary>
                Public ReadOnly Property SPRSLK009_DESC As String
                    Get
                        Return SPRSLK009_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same get-or-create behaviour as SPRSLK009_Row, for the USERDATAENIDBER child:
                ''' reading it adds a child row when none matches this PKEY.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        ' The CType requires the table registered under "USERDATAENIDBER" to be
                        ' this view's USERDATAENIDBERTable.
                        Dim childTable As USERDATAENIDBERTable = CType(Me.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)

                        ' The lookup is the same as in SPRSLK009_Row: an index on REFPKEY alone,
                        ' searched with this row's PKEY. When several rows match, only rows(0) is
                        ' used.
                        Dim rows As ModelRowCollection = _
                          childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(PKEY)

                        Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow

                        ' As in SPRSLK009_Row, the Integer Count is converted to Boolean, so a
                        ' count of zero is the only case that creates a row.
                        If rows.Count Then
                            result = CType(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            ' A created child gets its own GUID key in "N" form. The
                            ' USERDATAENIDBER and SPRSLK009 children of one K010 row therefore
                            ' have unrelated PKEYs and share only their REFPKEY value.
                            result = CType(childTable.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            ' As with SPRSLK009, only the two keys are set before AddRow. ID,
                            ' VALUE and VALUEDB of the new row are left as NewRow made them.
                            childTable.AddRow(result)
                        End If

                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' LastModifiedBy is stored in VALUEDB of the USERDATAENIDBER child and copied into
                ''' VALUE when it changes. The child's ID columns are not touched.
                ''' </summary>
                Public Property LastModifiedBy() As String
                    Get
                        ' LastModifiedBy returns VALUEDB of the child, not the USERÄN columns of
                        ' K010.
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal newValue As String)
                        ' The child row is fetched before the comparison. Setting LastModifiedBy
                        ' can therefore add a USERDATAENIDBER row even when the value does not
                        ' change.
                        Dim row As K010View.USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER_Row
                        ' Example: VALUEDB is "u1" and the caller sets "u2". If Compare.String
                        ' reports them as different, VALUEDB and VALUE both become "u2". Setting
                        ' "u2" again afterwards writes nothing.
                        If Not CommonFunctions.Compare.String(row.VALUEDB, newValue) Then
                            row.VALUEDB = newValue
                            row.VALUE = newValue
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Reading this also creates the USERDATAENIDBER child row when none exists.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        ' This reads the same child row as LastModifiedBy. Right after a set
                        ' through LastModifiedBy, both return the same string.
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same get-or-create behaviour, for the USERDATZUIDBER child that holds Author.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        ' The CType requires the table registered under "USERDATZUIDBER" to be
                        ' this view's USERDATZUIDBERTable.
                        Dim childTable As USERDATZUIDBERTable = CType(Me.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)

                        ' This is the same lookup as USERDATAENIDBER_Row, but against the
                        ' USERDATZUIDBER table. The two child tables are searched independently,
                        ' so one K010 row can have a child in one table and none in the other.
                        Dim rows As ModelRowCollection = _
                          childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(PKEY)

                        Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow

                        If rows.Count Then
                            result = CType(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            result = CType(childTable.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            ' Creating this child does not create a USERDATAENIDBER or SPRSLK009
                            ' child. Each _Row property adds rows only to its own table.
                            childTable.AddRow(result)
                        End If

                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Author is stored in VALUEDB of the USERDATZUIDBER child. Its setter follows the
                ''' same compare-then-write-both rule as SPRSLK009.
                ''' </summary>
                Public Property Author() As String
                    Get
                        ' Author reads VALUEDB of the USERDATZUIDBER child and is unrelated to the
                        ' USERZU column of K010.
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal newValue As String)
                        Dim row As K010View.USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER_Row
                        ' Setting Author to its current VALUEDB writes nothing, so a VALUE that
                        ' differs from VALUEDB stays different and Author_DESC keeps returning it.
                        If Not CommonFunctions.Compare.String(row.VALUEDB, newValue) Then
                            row.VALUEDB = newValue
                            row.VALUE = newValue
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Reading this also creates the USERDATZUIDBER child row when none exists.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property


#End Region

            End Class

#End Region

        End Class


        Partial Public Class SPRSLK009Table

#Region "Rows"

            ''' <summary>
            ''' Typed row over SPRSLK009Table. _container has to be a SPRSLK009Table for the
            ''' property casts to succeed.
            ''' </summary>
            Public Class SPRSLK009Row

                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The constructor accepts only a SPRSLK009Table, the type the properties cast
                ''' _container to.
                ''' </summary>
                Public Sub New(ByVal table As SPRSLK009Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' This is the child's own key, a GUID string when the row is created by K010Row.
                ''' It is separate from REFPKEY.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, SPRSLK009Table).PKEYColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, SPRSLK009Table).PKEYColumn, newValue)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY holds the parent K010 PKEY. Changing it moves the row to another parent
                ''' as far as K010Row's lookup is concerned.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        ' K010Row sets REFPKEY only when it creates the child and does not write
                        ' it again afterwards.
                        Return [Get](Of String)(CType(_container, SPRSLK009Table).REFPKEYColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, SPRSLK009Table).REFPKEYColumn, newValue)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer column of this row. K010Row does not write it when it
                ''' creates a child.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, SPRSLK009Table).IDXColumn)
                    End Get
                    Set(ByVal newValue As Integer)
                        [Set](Of Integer)(CType(_container, SPRSLK009Table).IDXColumn, newValue)
                    End Set
                End Property

                ''' <summary>
                ''' The K010Row.SPRSLK009 setter writes VALUE together with VALUEDB. Setting VALUE
                ''' here changes only this column, after which SPRSLK009 and SPRSLK009_DESC return
                ''' different strings.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](Of String)(CType(_container, SPRSLK009Table).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, SPRSLK009Table).VALUEColumn, newValue)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are not read or written anywhere in
                ''' K010Row.
                ''' </summary>
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(CType(_container, SPRSLK009Table).VALUEFICColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, SPRSLK009Table).VALUEFICColumn, newValue)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(CType(_container, SPRSLK009Table).VALUEQMODEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, SPRSLK009Table).VALUEQMODEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(_container, SPRSLK009Table).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, SPRSLK009Table).VALUEINFOCONDPARAMColumn, newValue)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what K010Row.SPRSLK009 returns and compares against. VALUE is the
                ''' text returned as SPRSLK009_DESC.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(CType(_container, SPRSLK009Table).VALUEDBColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, SPRSLK009Table).VALUEDBColumn, newValue)
                    End Set
                End Property

            End Class

#End Region

        End Class

        Partial Public Class USERDATAENIDBERTable

#Region "Rows"

            ''' <summary>
            ''' Typed row over USERDATAENIDBERTable. _container has to be a USERDATAENIDBERTable for
            ''' the property casts to succeed.
            ''' </summary>
            Public Class USERDATAENIDBERRow

                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The constructor accepts only a USERDATAENIDBERTable, matching the casts in its
                ''' properties.
                ''' </summary>
                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY is the child's own key. K010Row sets it to a fresh GUID string when it
                ''' creates the row.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn, newValue)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY holds the parent K010 PKEY, which K010Row.USERDATAENIDBER_Row matches
                ''' on.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, newValue)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is an Integer column here, as in SPRSLK009Row, and K010Row does not write it
                ''' on new rows.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal newValue As Integer)
                        [Set](Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn, newValue)
                    End Set
                End Property

                ''' <summary>
                ''' ID, IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB match VALUE, VALUEFIC, VALUEQMODE,
                ''' VALUEINFOCONDPARAM and VALUEDB suffix for suffix. Setting one of the ID columns
                ''' does not change its VALUE counterpart.
                ''' </summary>
                Public Property ID() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDColumn, newValue)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn, newValue)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, newValue)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, newValue)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn, newValue)
                    End Set
                End Property

                ''' <summary>
                ''' The LastModifiedBy setter writes VALUE together with VALUEDB. A direct set here
                ''' changes only VALUE, after which LastModifiedBy and LastModifiedBy_DESC differ.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn, newValue)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM of this table are not used by
                ''' K010Row.
                ''' </summary>
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, newValue)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, newValue)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB backs K010Row.LastModifiedBy and VALUE backs LastModifiedBy_DESC.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, newValue)
                    End Set
                End Property

            End Class

#End Region

        End Class

        Partial Public Class USERDATZUIDBERTable

#Region "Rows"

            ''' <summary>
            ''' Typed row over USERDATZUIDBERTable. _container has to be a USERDATZUIDBERTable for
            ''' the property casts to succeed.
            ''' </summary>
            Public Class USERDATZUIDBERRow

                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' This row has the same structure as USERDATAENIDBERRow, but every cast targets
                ''' USERDATZUIDBERTable. A row of one of these tables therefore cannot serve the
                ''' other.
                ''' </summary>
                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' K010Row.USERDATZUIDBER_Row sets PKEY to a new GUID string when it creates the
                ''' row.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn, newValue)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY holds the parent K010 PKEY, which K010Row.USERDATZUIDBER_Row matches on.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, newValue)
                    End Set
                End Property

                ''' <summary>
                ''' K010Row does not write IDX, so new USERDATZUIDBER rows keep the value NewRow
                ''' gave them.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal newValue As Integer)
                        [Set](Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn, newValue)
                    End Set
                End Property

                ''' <summary>
                ''' The five ID columns match the five VALUE columns by suffix and are stored
                ''' independently of them.
                ''' </summary>
                Public Property ID() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDColumn, newValue)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn, newValue)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, newValue)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, newValue)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn, newValue)
                    End Set
                End Property

                ''' <summary>
                ''' The Author setter writes VALUE along with VALUEDB. Setting VALUE directly
                ''' changes only what Author_DESC returns.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn, newValue)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM of this table are not used by
                ''' K010Row.
                ''' </summary>
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, newValue)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, newValue)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB backs K010Row.Author and VALUE backs Author_DESC.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, newValue)
                    End Set
                End Property

            End Class

#End Region

        End Class

#End Region

    End Class

End Namespace
