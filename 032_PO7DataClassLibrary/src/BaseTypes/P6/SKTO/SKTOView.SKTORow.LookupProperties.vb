' Gives an SKTO row a set of lookup fields, each kept as a single child row in its own child
' table, where the child's REFPKEY holds the parent's PKEY. Each *_Row accessor looks the child up
' through the table's REFPKEY index, and if it finds none it creates one with a new GUID key and
' adds it, so even reading a field can add a row. The string property reads VALUEDB, and its
' setter writes VALUEDB and VALUE together only when the value changes. The matching _DESC
' property returns VALUE. ASLHABTable declares the columns of one such child table, registers
' them, and builds ASLHABRow objects whose typed properties read and write through those column
' objects.
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.SKTO
    Partial Public Class SKTOView
        Inherits ObroFen.Data.Specialized.ModelView
        Partial Public Class SKTOTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Partial Public Class SKTORow
                Inherits ObroFen.Data.ModelRow
                ''' <summary>
                ''' Stored value of the ASLHAB lookup, kept on the child row returned by ASLHAB_Row
                ''' rather than on this row itself.
                ''' </summary>
                Public Property ASLHAB() As String
                    Get
                        ' Returns VALUEDB, the stored code. VALUE, which may hold a display text,
                        ' is exposed separately through ASLHAB_DESC.
                        Return ASLHAB_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As ASLHABTable.ASLHABRow = Me.ASLHAB_Row
                        ' Writes only when CommonFunctions.Compare.String reports a difference, so
                        ' assigning the value already stored leaves the child row untouched.
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            ' VALUE is overwritten with the raw value, so ASLHAB_DESC returns the
                            ' same string as ASLHAB until something else sets VALUE.
                            row.VALUE = value
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Display side of the ASLHAB lookup. It reads VALUE from the same child row that
                ''' ASLHAB reads VALUEDB from.
                ''' </summary>
                Public ReadOnly Property ASLHAB_DESC() As String
                    Get
                        Return ASLHAB_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Find-or-create accessor for this row's ASLSOL child. It never returns Nothing
                ''' when the child table resolves, because a missing child is created and added on
                ''' the spot. Each call repeats the index lookup, so callers that need several
                ''' fields can hold the returned row.
                ''' </summary>
                Public ReadOnly Property ASLSOL_Row() As ASLSOLTable.ASLSOLRow
                    Get
                        ' The child table is fetched by its registered name. If the object
                        ' returned is not an ASLSOLTable, DirectCast throws InvalidCastException
                        ' instead of returning Nothing.
                        Dim table As ASLSOLTable = DirectCast(Me.GetSafeChildTableProperties("ASLSOL"), ASLSOLTable)
                        ' Uses the index on REFPKEY, keyed by this row's PKEY, to collect every
                        ' child row that points back to this parent.
                        Dim result As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                        ' Only the first match is used. If several children carry the same
                        ' REFPKEY, the others are ignored by every property here.
                        If result.Count > 0 Then Return CType(result(0), ASLSOLTable.ASLSOLRow)
                        ' NewRow goes through the table's InitRow, so the new row arrives with its
                        ' primary key column set to its RowIdentifier. The next line then
                        ' overwrites PKEY.
                        Dim Row As ASLSOLTable.ASLSOLRow = CType(table.NewRow, ASLSOLTable.ASLSOLRow)
                        ' Guid format "N" gives 32 hex digits with no hyphens or braces, so each
                        ' created child gets a fresh key that does not depend on the parent.
                        Row.PKEY = System.Guid.NewGuid().ToString("N")
                        ' Linking the child to this parent's PKEY is what lets the index lookup
                        ' above find it on the next call.
                        Row.REFPKEY = Me.PKEY
                        ' The row must be added before it is returned. Otherwise the next access
                        ' would find nothing in the index and create another child. Example:
                        ' parent PKEY "A" has no ASLSOL child, so the first call creates and adds
                        ' one with REFPKEY "A", and the second call returns that row from the
                        ' index.
                        table.AddRow(Row)
                        Return Row
                    End Get
                End Property
                ''' <summary>
                ''' Stored ASLSOL value. Both the getter and the setter go through ASLSOL_Row, so
                ''' either one can add a child row for a parent that has none yet.
                ''' </summary>
                Public Property ASLSOL() As String
                    Get
                        Return ASLSOL_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The row is fetched once and reused, so the comparison and both writes
                        ' act on the same child row.
                        Dim row As ASLSOLTable.ASLSOLRow = Me.ASLSOL_Row
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE from the ASLSOL child. After a change through ASLSOL, this equals
                ''' the assigned value.
                ''' </summary>
                Public ReadOnly Property ASLSOL_DESC() As String
                    Get
                        Return ASLSOL_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Find-or-create accessor for the ASLSUS child. It follows the same index lookup,
                ''' GUID key and AddRow steps as ASLSOL_Row.
                ''' </summary>
                Public ReadOnly Property ASLSUS_Row() As ASLSUSTable.ASLSUSRow
                    Get
                        Dim table As ASLSUSTable = DirectCast(Me.GetSafeChildTableProperties("ASLSUS"), ASLSUSTable)
                        Dim result As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                        If result.Count > 0 Then Return CType(result(0), ASLSUSTable.ASLSUSRow)
                        Dim Row As ASLSUSTable.ASLSUSRow = CType(table.NewRow, ASLSUSTable.ASLSUSRow)
                        Row.PKEY = System.Guid.NewGuid().ToString("N")
                        Row.REFPKEY = Me.PKEY
                        table.AddRow(Row)
                        Return Row
                    End Get
                End Property
                ''' <summary>
                ''' Stored ASLSUS value, using the same change check and the same VALUEDB/VALUE
                ''' pairing as the other lookup fields.
                ''' </summary>
                Public Property ASLSUS() As String
                    Get
                        Return ASLSUS_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As ASLSUSTable.ASLSUSRow = Me.ASLSUS_Row
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                Public ReadOnly Property ASLSUS_DESC() As String
                    Get
                        Return ASLSUS_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Find-or-create accessor for the KSTNR child, keyed by this row's PKEY through
                ''' the REFPKEY index.
                ''' </summary>
                Public ReadOnly Property KSTNR_Row() As KSTNRTable.KSTNRRow
                    Get
                        Dim table As KSTNRTable = DirectCast(Me.GetSafeChildTableProperties("KSTNR"), KSTNRTable)
                        Dim result As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                        If result.Count > 0 Then Return CType(result(0), KSTNRTable.KSTNRRow)
                        Dim Row As KSTNRTable.KSTNRRow = CType(table.NewRow, KSTNRTable.KSTNRRow)
                        Row.PKEY = System.Guid.NewGuid().ToString("N")
                        Row.REFPKEY = Me.PKEY
                        table.AddRow(Row)
                        Return Row
                    End Get
                End Property
                ''' <summary>
                ''' Stored KSTNR value. Assigning it on a parent with no KSTNR child first creates
                ''' that child, then writes VALUEDB and VALUE.
                ''' </summary>
                Public Property KSTNR() As String
                    Get
                        Return KSTNR_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As KSTNRTable.KSTNRRow = Me.KSTNR_Row
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                Public ReadOnly Property KSTNR_DESC() As String
                    Get
                        Return KSTNR_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Find-or-create accessor for the KTKL child. As with the others, a missing child
                ''' is added to the KTKL table as a side effect of reading.
                ''' </summary>
                Public ReadOnly Property KTKL_Row() As KTKLTable.KTKLRow
                    Get
                        Dim table As KTKLTable = DirectCast(Me.GetSafeChildTableProperties("KTKL"), KTKLTable)
                        Dim result As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                        If result.Count > 0 Then Return CType(result(0), KTKLTable.KTKLRow)
                        Dim Row As KTKLTable.KTKLRow = CType(table.NewRow, KTKLTable.KTKLRow)
                        Row.PKEY = System.Guid.NewGuid().ToString("N")
                        Row.REFPKEY = Me.PKEY
                        table.AddRow(Row)
                        Return Row
                    End Get
                End Property
                ''' <summary>
                ''' Stored KTKL value. Getting it returns VALUEDB; setting it updates VALUEDB and
                ''' VALUE only on a change.
                ''' </summary>
                Public Property KTKL() As String
                    Get
                        Return KTKL_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As KTKLTable.KTKLRow = Me.KTKL_Row
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                Public ReadOnly Property KTKL_DESC() As String
                    Get
                        Return KTKL_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Find-or-create accessor for the PABUHABENKTO child, built the same way as the
                ''' other *_Row accessors.
                ''' </summary>
                Public ReadOnly Property PABUHABENKTO_Row() As PABUHABENKTOTable.PABUHABENKTORow
                    Get
                        Dim table As PABUHABENKTOTable = DirectCast(Me.GetSafeChildTableProperties("PABUHABENKTO"), PABUHABENKTOTable)
                        Dim result As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                        If result.Count > 0 Then Return CType(result(0), PABUHABENKTOTable.PABUHABENKTORow)
                        Dim Row As PABUHABENKTOTable.PABUHABENKTORow = CType(table.NewRow, PABUHABENKTOTable.PABUHABENKTORow)
                        Row.PKEY = System.Guid.NewGuid().ToString("N")
                        Row.REFPKEY = Me.PKEY
                        table.AddRow(Row)
                        Return Row
                    End Get
                End Property
                ''' <summary>
                ''' Stored PABUHABENKTO value, paired with PABUHABENKTO_DESC, which reads VALUE from
                ''' the same child.
                ''' </summary>
                Public Property PABUHABENKTO() As String
                    Get
                        Return PABUHABENKTO_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As PABUHABENKTOTable.PABUHABENKTORow = Me.PABUHABENKTO_Row
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                Public ReadOnly Property PABUHABENKTO_DESC() As String
                    Get
                        Return PABUHABENKTO_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Find-or-create accessor for the PABUKENSH child. Unlike the others, its setter
                ''' also resets extra fields on that child.
                ''' </summary>
                Public ReadOnly Property PABUKENSH_Row() As PABUKENSHTable.PABUKENSHRow
                    Get
                        Dim table As PABUKENSHTable = DirectCast(Me.GetSafeChildTableProperties("PABUKENSH"), PABUKENSHTable)
                        Dim result As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                        If result.Count > 0 Then Return CType(result(0), PABUKENSHTable.PABUKENSHRow)
                        Dim Row As PABUKENSHTable.PABUKENSHRow = CType(table.NewRow, PABUKENSHTable.PABUKENSHRow)
                        Row.PKEY = System.Guid.NewGuid().ToString("N")
                        Row.REFPKEY = Me.PKEY
                        table.AddRow(Row)
                        Return Row
                    End Get
                End Property
                ''' <summary>
                ''' Stored PABUKENSH value. It is the only lookup here whose change also clears
                ''' VALUE1, VALUE2 and VALUE3 on the child row.
                ''' </summary>
                Public Property PABUKENSH() As String
                    Get
                        Return PABUKENSH_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As PABUKENSHTable.PABUKENSHRow = Me.PABUKENSH_Row
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                            ' On a real change, VALUE1 to VALUE3 are reset to Nothing so they do
                            ' not keep data tied to the previous value. An equal assignment skips
                            ' this block and keeps them.
                            row.VALUE1 = Nothing
                            row.VALUE2 = Nothing
                            row.VALUE3 = Nothing
                        End If
                    End Set
                End Property
                Public ReadOnly Property PABUKENSH_DESC() As String
                    Get
                        Return PABUKENSH_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Find-or-create accessor for the PABUSOLLKTO child, keyed by REFPKEY like the
                ''' others.
                ''' </summary>
                Public ReadOnly Property PABUSOLLKTO_Row() As PABUSOLLKTOTable.PABUSOLLKTORow
                    Get
                        Dim table As PABUSOLLKTOTable = DirectCast(Me.GetSafeChildTableProperties("PABUSOLLKTO"), PABUSOLLKTOTable)
                        Dim result As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                        If result.Count > 0 Then Return CType(result(0), PABUSOLLKTOTable.PABUSOLLKTORow)
                        Dim Row As PABUSOLLKTOTable.PABUSOLLKTORow = CType(table.NewRow, PABUSOLLKTOTable.PABUSOLLKTORow)
                        Row.PKEY = System.Guid.NewGuid().ToString("N")
                        Row.REFPKEY = Me.PKEY
                        table.AddRow(Row)
                        Return Row
                    End Get
                End Property
                ''' <summary>
                ''' Stored PABUSOLLKTO value, with the same compare-then-write setter.
                ''' </summary>
                Public Property PABUSOLLKTO() As String
                    Get
                        Return PABUSOLLKTO_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As PABUSOLLKTOTable.PABUSOLLKTORow = Me.PABUSOLLKTO_Row
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                Public ReadOnly Property PABUSOLLKTO_DESC() As String
                    Get
                        Return PABUSOLLKTO_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Find-or-create accessor for the SECZUO child row.
                ''' </summary>
                Public ReadOnly Property SECZUO_Row() As SECZUOTable.SECZUORow
                    Get
                        Dim table As SECZUOTable = DirectCast(Me.GetSafeChildTableProperties("SECZUO"), SECZUOTable)
                        Dim result As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                        If result.Count > 0 Then Return CType(result(0), SECZUOTable.SECZUORow)
                        Dim Row As SECZUOTable.SECZUORow = CType(table.NewRow, SECZUOTable.SECZUORow)
                        Row.PKEY = System.Guid.NewGuid().ToString("N")
                        Row.REFPKEY = Me.PKEY
                        table.AddRow(Row)
                        Return Row
                    End Get
                End Property
                ''' <summary>
                ''' Stored SECZUO value. Reading it on a parent with no SECZUO child adds one with
                ''' VALUEDB still unset.
                ''' </summary>
                Public Property SECZUO() As String
                    Get
                        Return SECZUO_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As SECZUOTable.SECZUORow = Me.SECZUO_Row
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                Public ReadOnly Property SECZUO_DESC() As String
                    Get
                        Return SECZUO_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Find-or-create accessor for the USERDATAENIDBER child, which holds the value
                ''' exposed as LastModifiedBy.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim table As USERDATAENIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        Dim result As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                        If result.Count > 0 Then Return CType(result(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Dim Row As USERDATAENIDBERTable.USERDATAENIDBERRow = CType(table.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Row.PKEY = System.Guid.NewGuid().ToString("N")
                        Row.REFPKEY = Me.PKEY
                        table.AddRow(Row)
                        Return Row
                    End Get
                End Property
                ''' <summary>
                ''' Public name differs from its child table: LastModifiedBy is stored in VALUEDB of
                ''' the USERDATAENIDBER child row.
                ''' </summary>
                Public Property LastModifiedBy() As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow = Me.USERDATAENIDBER_Row
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE of the USERDATAENIDBER child, which the setter above keeps equal to
                ''' the stored value.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC() As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Find-or-create accessor for the USERDATZUIDBER child, which holds the value
                ''' exposed as Author.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim table As USERDATZUIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim result As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                        If result.Count > 0 Then Return CType(result(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Dim Row As USERDATZUIDBERTable.USERDATZUIDBERRow = CType(table.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Row.PKEY = System.Guid.NewGuid().ToString("N")
                        Row.REFPKEY = Me.PKEY
                        table.AddRow(Row)
                        Return Row
                    End Get
                End Property
                ''' <summary>
                ''' Author is stored in VALUEDB of the USERDATZUIDBER child row, not on this row.
                ''' </summary>
                Public Property Author() As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow = Me.USERDATZUIDBER_Row
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                Public ReadOnly Property Author_DESC() As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Find-or-create accessor for the UST child row.
                ''' </summary>
                Public ReadOnly Property UST_Row() As USTTable.USTRow
                    Get
                        Dim table As USTTable = DirectCast(Me.GetSafeChildTableProperties("UST"), USTTable)
                        Dim result As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                        If result.Count > 0 Then Return CType(result(0), USTTable.USTRow)
                        Dim Row As USTTable.USTRow = CType(table.NewRow, USTTable.USTRow)
                        Row.PKEY = System.Guid.NewGuid().ToString("N")
                        Row.REFPKEY = Me.PKEY
                        table.AddRow(Row)
                        Return Row
                    End Get
                End Property
                ''' <summary>
                ''' Stored UST value. It follows the same get-VALUEDB, set-both-on-change rule.
                ''' </summary>
                Public Property UST() As String
                    Get
                        Return UST_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As USTTable.USTRow = Me.UST_Row
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                Public ReadOnly Property UST_DESC() As String
                    Get
                        Return UST_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Find-or-create accessor for the USTVAKENNZAHL child row.
                ''' </summary>
                Public ReadOnly Property USTVAKENNZAHL_Row() As USTVAKENNZAHLTable.USTVAKENNZAHLRow
                    Get
                        Dim table As USTVAKENNZAHLTable = DirectCast(Me.GetSafeChildTableProperties("USTVAKENNZAHL"), USTVAKENNZAHLTable)
                        Dim result As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                        If result.Count > 0 Then Return CType(result(0), USTVAKENNZAHLTable.USTVAKENNZAHLRow)
                        Dim Row As USTVAKENNZAHLTable.USTVAKENNZAHLRow = CType(table.NewRow, USTVAKENNZAHLTable.USTVAKENNZAHLRow)
                        Row.PKEY = System.Guid.NewGuid().ToString("N")
                        Row.REFPKEY = Me.PKEY
                        table.AddRow(Row)
                        Return Row
                    End Get
                End Property
                ''' <summary>
                ''' Stored USTVAKENNZAHL value, paired with USTVAKENNZAHL_DESC.
                ''' </summary>
                Public Property USTVAKENNZAHL() As String
                    Get
                        Return USTVAKENNZAHL_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As USTVAKENNZAHLTable.USTVAKENNZAHLRow = Me.USTVAKENNZAHL_Row
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                Public ReadOnly Property USTVAKENNZAHL_DESC() As String
                    Get
                        Return USTVAKENNZAHL_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Find-or-create accessor for the WÄHRBEZ child. The name passed to
                ''' GetSafeChildTableProperties contains a non-ASCII letter and must match the
                ''' registered child table name exactly.
                ''' </summary>
                Public ReadOnly Property WÄHRBEZ_Row() As WÄHRBEZTable.WÄHRBEZRow
                    Get
                        Dim table As WÄHRBEZTable = DirectCast(Me.GetSafeChildTableProperties("WÄHRBEZ"), WÄHRBEZTable)
                        Dim result As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                        If result.Count > 0 Then Return CType(result(0), WÄHRBEZTable.WÄHRBEZRow)
                        Dim Row As WÄHRBEZTable.WÄHRBEZRow = CType(table.NewRow, WÄHRBEZTable.WÄHRBEZRow)
                        Row.PKEY = System.Guid.NewGuid().ToString("N")
                        Row.REFPKEY = Me.PKEY
                        table.AddRow(Row)
                        Return Row
                    End Get
                End Property
                ''' <summary>
                ''' Stored WÄHRBEZ value, the last lookup field of the row.
                ''' </summary>
                Public Property WÄHRBEZ() As String
                    Get
                        Return WÄHRBEZ_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As WÄHRBEZTable.WÄHRBEZRow = Me.WÄHRBEZ_Row
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                Public ReadOnly Property WÄHRBEZ_DESC() As String
                    Get
                        Return WÄHRBEZ_Row.VALUE
                    End Get
                End Property
            End Class
        End Class
        Partial Public Class ASLHABTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' Flagged IsPKey, marking it as this table's key column. Its default is Nothing until
            ''' InitRow or a caller assigns it.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the PKEY of the owning SKTO row. The parent's find-or-create accessor uses it
            ''' for lookups and sets it when it creates a child.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' Integer column with default 0, unlike the string columns, which default to Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' VALUEDB holds the stored value that the parent's lookup property returns. VALUE,
            ''' above, holds the value returned by the _DESC property.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' Parameterless constructor with no parent table, used by Clone. It registers the
            ''' columns before InitClass, just as the public constructor does.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ASLHAB")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Builds the child table under an SKTOTable parent with the name "ASLHAB", then
            ''' registers the columns and runs InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As SKTOTable)
                MyBase.New("ASLHAB", parentTable)
                AddColumns()
                InitClass()
            End Sub
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Passes a new parentless ASLHABTable to InitClone, so the clone starts with the
                ' same column set from AddColumns.
                Return Me.InitClone(New ASLHABTable)
            End Function
            ''' <summary>
            ''' Registers every column object declared above, in a fixed order. Both constructors
            ''' call it before InitClass.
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
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Seeds the primary key column with the row's RowIdentifier, so a row from NewRow
                ' has a key even before a caller sets PKEY.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            Public Overloads Overrides Function NewRow() As ModelRowBase
                ' Every new row is created as an ASLHABRow bound to this table and passed through
                ' InitRow before the caller sees it.
                Return Me.InitRow(New ASLHABRow(Me))
            End Function
            ''' <summary>
            ''' Reports ASLHABRow as the row type, matching what NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(ASLHABRow)
                End Get
            End Property
            Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
                Get
                    ' Marks this table as a Values kind of table in the enumTableKind
                    ' classification.
                    Return enumTableKind.Values
                End Get
            End Property
            Partial Public Class ASLHABRow
                Inherits ObroFen.Data.ModelRow
                ''' <summary>
                ''' Binds the row to its table. The typed properties below cast that container back
                ''' to ASLHABTable to find their columns.
                ''' </summary>
                Public Sub New(ByVal table As ASLHABTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY() As String
                    Get
                        ' Reads through the column object of the owning table. If the row's
                        ' container is not an ASLHABTable, DirectCast throws InvalidCastException.
                        Return Me.Get(Of String)(DirectCast(Me._container, ASLHABTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, ASLHABTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        ' Returns the owning SKTO row's PKEY, which the parent's index lookup
                        ' matches against.
                        Return Me.Get(Of String)(DirectCast(Me._container, ASLHABTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, ASLHABTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        ' Typed Integer access to the IDX column, which defaults to 0.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, ASLHABTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, ASLHABTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        ' VALUE is what the parent's _DESC properties return. The parent's setters
                        ' write it together with VALUEDB.
                        Return Me.Get(Of String)(DirectCast(Me._container, ASLHABTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, ASLHABTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        ' String access to the VALUEFIC column, through the same Get/Set path as
                        ' the other columns.
                        Return Me.Get(Of String)(DirectCast(Me._container, ASLHABTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, ASLHABTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        ' String access to the VALUEQMODE column. None of the parent's lookup
                        ' properties read or write it.
                        Return Me.Get(Of String)(DirectCast(Me._container, ASLHABTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, ASLHABTable).VALUEQMODEColumn, value)
                    End Set
                End Property
            End Class
        End Class
    End Class
End Namespace
