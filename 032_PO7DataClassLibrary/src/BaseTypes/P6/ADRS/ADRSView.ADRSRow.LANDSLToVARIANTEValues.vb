' Exposes lookup-style fields of an address row as plain string properties, and defines two child
' tables with their typed rows. Each *_Row getter finds the child row whose REFPKEY equals this
' row's PKEY through an index on REFPKEYColumn. If no such row exists, the getter creates one,
' links it and adds it to the child table, so even a read can add a row. The matching string
' property reads VALUEDB from that child and writes VALUEDB and VALUE only when the value changes,
' clearing extra VALUE fields for some children. ANSVORTable and BABREDETable register their
' column objects before InitClass, and their rows read and write through those column instances.
Imports [Lib] = ObroFen

Namespace BaseTypes.P6.ADRS

    Partial Public Class ADRSView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class ADRSTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class ADRSRow
                Inherits [Lib].Data.ModelRow

                ''' <summary>
                ''' Public face of the LANDSL child row: the getter returns the raw VALUEDB and the
                ''' setter rewrites it. Both go through LANDSL_Row, so either one can add a child
                ''' row as a side effect.
                ''' </summary>
                Public Property LANDSL As String
                    Get
                        Return LANDSL_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With LANDSL_Row
                            ' Writes happen only when the comparison reports that the stored and
                            ' new values differ. For example, assigning "X" when VALUEDB already
                            ' holds "X" leaves VALUE, VALUE1 and VALUE2 as they were, so the same
                            ' value can be reassigned without wiping other fields.
                            If Not [Lib].Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE is reset to the raw value itself. LANDSL_DESC therefore
                                ' shows the code right after a change, until something else
                                ' replaces VALUE.
                                .VALUE = value
                                ' VALUE1 and VALUE2 are cleared on every real change, so after the
                                ' setter they are empty rather than left over from the previous
                                ' VALUEDB.
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, not VALUEDB. The two differ only when VALUE was set elsewhere
                ''' after the last effective LANDSL assignment.
                ''' </summary>
                Public ReadOnly Property LANDSL_DESC As String
                    Get
                        Return LANDSL_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Get-or-create accessor for the NUMERUS child row. Each call repeats the index
                ''' lookup, so callers that need the row several times can hold on to the returned
                ''' instance.
                ''' </summary>
                Public ReadOnly Property NUMERUS_Row As NUMERUSTable.NUMERUSRow
                    Get
                        Dim row As NUMERUSTable.NUMERUSRow
                        ' The child table is fetched by name and cast to its concrete type. CType
                        ' throws InvalidCastException if the object registered under "NUMERUS" is
                        ' of another table class.
                        Dim childTable As NUMERUSTable = CType(GetSafeChildTableProperties("NUMERUS"), NUMERUSTable)
                        ' Looks up rows by an index built over REFPKEYColumn alone, using this
                        ' row's PKEY as the key. The result is every child row that points back to
                        ' this parent.
                        Dim rows As [Lib].Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New [Lib].Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        ' Only the first match is used. If several child rows carry the same
                        ' REFPKEY, the others are ignored by every property below.
                        If rows.Count <> 0 Then
                            row = CType(rows(0), NUMERUSTable.NUMERUSRow)
                        Else
                            ' No child exists yet. NewRow builds a typed row that is not yet in
                            ' the table, so it must be keyed, linked and added here.
                            row = CType(childTable.NewRow(), NUMERUSTable.NUMERUSRow)
                            ' Any key NewRow assigned is replaced with a fresh Guid in "N" format:
                            ' 32 hex digits without hyphens, for example
                            ' 0f8fad5bd9cb469fa16570867728950e.
                            row.PKEY = Guid.NewGuid().ToString("N")
                            ' Setting REFPKEY to the parent key is what lets the index lookup
                            ' above find this row on later calls.
                            row.REFPKEY = PKEY
                            ' Adding the row puts it into the child table. Without this, each read
                            ' would build a new unattached row, and values written through it
                            ' would not stay with the table.
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Reading NUMERUS on a parent without a NUMERUS child creates and adds one, so a
                ''' read alone can change the child table.
                ''' </summary>
                Public Property NUMERUS As String
                    Get
                        Return NUMERUS_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With NUMERUS_Row
                            ' Uses the same change gate as LANDSL. An unchanged value keeps all
                            ' five auxiliary fields intact.
                            If Not [Lib].Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                ' This child clears five auxiliary fields on a change, where
                                ' LANDSL clears only VALUE1 and VALUE2.
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                                .VALUE3 = Nothing
                                ' VALUE4 is reset with the Double literal 0R rather than Nothing,
                                ' so after a change it reads as 0.0.
                                .VALUE4 = 0R
                                .VALUE5 = Nothing
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property NUMERUS_DESC As String
                    Get
                        Return NUMERUS_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Get-or-create accessor for the PERSART child. It follows the same lookup on
                ''' REFPKEY, and the same Guid-keyed creation when nothing matches.
                ''' </summary>
                Public ReadOnly Property PERSART_Row As PERSARTTable.PERSARTRow
                    Get
                        Dim row As PERSARTTable.PERSARTRow
                        Dim childTable As PERSARTTable = CType(GetSafeChildTableProperties("PERSART"), PERSARTTable)
                        Dim rows As [Lib].Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New [Lib].Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            row = CType(rows(0), PERSARTTable.PERSARTRow)
                        Else
                            row = CType(childTable.NewRow(), PERSARTTable.PERSARTRow)
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Unlike LANDSL and NUMERUS, this setter touches only VALUEDB and VALUE. Any other
                ''' fields on the PERSART row survive a change.
                ''' </summary>
                Public Property PERSART As String
                    Get
                        Return PERSART_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With PERSART_Row
                            ' A changed value overwrites both VALUEDB and VALUE, so a description
                            ' held in VALUE is replaced by the raw value.
                            If Not [Lib].Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child's VALUE, which equals PERSART right after an effective set.
                ''' </summary>
                Public ReadOnly Property PERSART_DESC As String
                    Get
                        Return PERSART_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Get-or-create accessor for the SATZTYP child, keyed by this row's PKEY through
                ''' REFPKEY. An absent child is created and added on first access.
                ''' </summary>
                Public ReadOnly Property SATZTYP_Row As SATZTYPTable.SATZTYPRow
                    Get
                        Dim row As SATZTYPTable.SATZTYPRow
                        Dim childTable As SATZTYPTable = CType(GetSafeChildTableProperties("SATZTYP"), SATZTYPTable)
                        Dim rows As [Lib].Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New [Lib].Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            row = CType(rows(0), SATZTYPTable.SATZTYPRow)
                        Else
                            row = CType(childTable.NewRow(), SATZTYPTable.SATZTYPRow)
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Writes VALUEDB and VALUE only when the value differs from what is stored, and
                ''' leaves the other child fields untouched.
                ''' </summary>
                Public Property SATZTYP As String
                    Get
                        Return SATZTYP_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With SATZTYP_Row
                            If Not [Lib].Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the SATZTYP child's VALUE. It matches SATZTYP after a change until VALUE
                ''' is set elsewhere.
                ''' </summary>
                Public ReadOnly Property SATZTYP_DESC As String
                    Get
                        Return SATZTYP_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Get-or-create accessor for the SPRSL child, using the same index lookup on
                ''' REFPKEYColumn and the same creation path when nothing is found.
                ''' </summary>
                Public ReadOnly Property SPRSL_Row As SPRSLTable.SPRSLRow
                    Get
                        Dim row As SPRSLTable.SPRSLRow
                        Dim childTable As SPRSLTable = CType(GetSafeChildTableProperties("SPRSL"), SPRSLTable)
                        Dim rows As [Lib].Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New [Lib].Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            row = CType(rows(0), SPRSLTable.SPRSLRow)
                        Else
                            row = CType(childTable.NewRow(), SPRSLTable.SPRSLRow)
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Same two-field write as PERSART: on a change both VALUEDB and VALUE receive the
                ''' new value, and nothing else is cleared.
                ''' </summary>
                Public Property SPRSL As String
                    Get
                        Return SPRSL_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With SPRSL_Row
                            If Not [Lib].Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the SPRSL child's VALUE rather than its raw VALUEDB.
                ''' </summary>
                Public ReadOnly Property SPRSL_DESC As String
                    Get
                        Return SPRSL_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Get-or-create accessor for the STATUS child. Reading STATUS or STATUS_DESC goes
                ''' through here, so either can add a row.
                ''' </summary>
                Public ReadOnly Property STATUS_Row As STATUSTable.STATUSRow
                    Get
                        Dim row As STATUSTable.STATUSRow
                        Dim childTable As STATUSTable = CType(GetSafeChildTableProperties("STATUS"), STATUSTable)
                        Dim rows As [Lib].Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New [Lib].Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            row = CType(rows(0), STATUSTable.STATUSRow)
                        Else
                            row = CType(childTable.NewRow(), STATUSTable.STATUSRow)
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                Public Property STATUS As String
                    Get
                        Return STATUS_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' On a change, STATUS clears the same five auxiliary fields as NUMERUS,
                        ' including the 0R reset of VALUE4.
                        With STATUS_Row
                            If Not [Lib].Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                                .VALUE3 = Nothing
                                .VALUE4 = 0R
                                .VALUE5 = Nothing
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the STATUS child's VALUE, which holds the raw status right after an
                ''' effective set.
                ''' </summary>
                Public ReadOnly Property STATUS_DESC As String
                    Get
                        Return STATUS_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Get-or-create accessor for the USERDATAENIDBER child. The LastModifiedBy
                ''' properties below read and write this row.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow
                        Dim childTable As USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        Dim rows As [Lib].Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New [Lib].Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            row = CType(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            row = CType(childTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Exposed as LastModifiedBy, but the value lives in VALUEDB of the USERDATAENIDBER
                ''' child row, found or created through USERDATAENIDBER_Row.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With USERDATAENIDBER_Row
                            ' An unchanged value causes no writes. A different one overwrites both
                            ' VALUEDB and VALUE.
                            If Not [Lib].Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the USERDATAENIDBER child, so it can differ from LastModifiedBy
                ''' once VALUE is set elsewhere.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Get-or-create accessor for the USERDATZUIDBER child. The Author properties below
                ''' read and write this row.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow
                        Dim childTable As USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim rows As [Lib].Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New [Lib].Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            row = CType(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            row = CType(childTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Exposed as Author, but stored in VALUEDB of the USERDATZUIDBER child, so
                ''' renaming either side must keep this mapping.
                ''' </summary>
                Public Property Author As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With USERDATZUIDBER_Row
                            If Not [Lib].Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the USERDATZUIDBER child, not the raw Author value.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Get-or-create accessor for the VARIANTE child. It uses the same REFPKEY index
                ''' lookup and the same Guid-keyed creation with AddRow.
                ''' </summary>
                Public ReadOnly Property VARIANTE_Row As VARIANTETable.VARIANTERow
                    Get
                        Dim row As VARIANTETable.VARIANTERow
                        Dim childTable As VARIANTETable = CType(GetSafeChildTableProperties("VARIANTE"), VARIANTETable)
                        Dim rows As [Lib].Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New [Lib].Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            row = CType(rows(0), VARIANTETable.VARIANTERow)
                        Else
                            row = CType(childTable.NewRow(), VARIANTETable.VARIANTERow)
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Same change-gated write of VALUEDB and VALUE as the other two-field properties.
                ''' Reading it may create the VARIANTE child.
                ''' </summary>
                Public Property VARIANTE As String
                    Get
                        Return VARIANTE_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With VARIANTE_Row
                            If Not [Lib].Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the VARIANTE child's VALUE. It equals VARIANTE right after an effective
                ''' set.
                ''' </summary>
                Public ReadOnly Property VARIANTE_DESC As String
                    Get
                        Return VARIANTE_Row.VALUE
                    End Get
                End Property


            End Class

        End Class

        ''' <summary>
        ''' Child table of ADRSTable named "ANSVOR". Each row carries an own key, a REFPKEY back to
        ''' its parent, an integer IDX and several string value columns.
        ''' </summary>
        Public Class ANSVORTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The only column flagged IsPKey. InitRow fills whatever PrimaryKeyColumn resolves to
            ''' with the row's RowIdentifier.
            ''' </summary>
            Public ReadOnly PKEYColumn As New [Lib].Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the parent row's key. The ADRSRow accessors for other child tables build their
            ''' index on the same kind of column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New [Lib].Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only non-string column. Its default is 0, where the string columns
            ''' default to Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New [Lib].Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New [Lib].Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New [Lib].Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New [Lib].Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New [Lib].Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New [Lib].Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Parameterless and protected, and used only by Clone here. It builds the table
            ''' without a parent link.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ANSVOR")

                ' Columns are added before InitClass, so the table already holds its full column
                ' set when InitClass is called.
                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Normal constructor: it registers the table under the name "ANSVOR" beneath an
            ''' ADRSTable, then runs the same column setup.
            ''' </summary>
            Public Sub New(parentTable As ADRSTable)
                MyBase.New("ANSVOR", parentTable)

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Creates an empty parentless ANSVORTable and hands it to InitClone. Because the
            ''' column objects are instance fields, the clone gets its own set.
            ''' </summary>
            Public Overrides Function Clone() As [Lib].Data.ModelTable
                Return InitClone(New ANSVORTable)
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

            ''' <summary>
            ''' Seeds the primary key column with the row's RowIdentifier. A new row therefore has a
            ''' key even before any caller assigns PKEY.
            ''' </summary>
            Protected Overrides Function InitRow(result As [Lib].Data.ModelRow) As [Lib].Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row made through NewRow is an ANSVORRow owned by this table, already passed
            ''' through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As [Lib].Data.ModelRowBase
                Return InitRow(New ANSVORRow(Me))
            End Function

            ''' <summary>
            ''' Reports ANSVORRow, the same class NewRow constructs.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ANSVORRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as Specialized, the same kind BABREDETable reports below.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Specialized
                End Get
            End Property

            ''' <summary>
            ''' Typed row for ANSVORTable. Each property reads or writes through its owning table's
            ''' column objects.
            ''' </summary>
            Public Class ANSVORRow
                Inherits [Lib].Data.ModelRow

                Public Sub New(table As ANSVORTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' _container is cast back to ANSVORTable to reach that table's own
                        ' PKEYColumn instance. The cast works because the constructor passes an
                        ' ANSVORTable.
                        Return [Get](Of String)(CType(_container, ANSVORTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ANSVORTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, ANSVORTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ANSVORTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read and written as Integer, matching the Of Integer column, so an unset IDX
                ''' reads as the column default 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, ANSVORTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, ANSVORTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, ANSVORTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ANSVORTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, ANSVORTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ANSVORTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, ANSVORTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ANSVORTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, ANSVORTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ANSVORTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Raw stored value. The ADRSRow setters on other child tables compare against this
                ''' column before writing.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, ANSVORTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ANSVORTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class BABREDETable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Child table of ADRSTable named "BABREDE", with the same eight columns as ANSVORTable
            ''' and the same key and default rules.
            ''' </summary>
            Public ReadOnly PKEYColumn As New [Lib].Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New [Lib].Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New [Lib].Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New [Lib].Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New [Lib].Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New [Lib].Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New [Lib].Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New [Lib].Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Protected, parentless constructor reached from Clone. Columns are added before
            ''' InitClass, as in ANSVORTable.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BABREDE")

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Registers the table as "BABREDE" under its ADRSTable parent before adding the
            ''' columns.
            ''' </summary>
            Public Sub New(parentTable As ADRSTable)
                MyBase.New("BABREDE", parentTable)

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Builds an empty parentless BABREDETable for InitClone. The clone gets its own column
            ''' instances.
            ''' </summary>
            Public Overrides Function Clone() As [Lib].Data.ModelTable
                Return InitClone(New BABREDETable)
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

            ''' <summary>
            ''' Gives each new row its RowIdentifier as primary key, as ANSVORTable does.
            ''' </summary>
            Protected Overrides Function InitRow(result As [Lib].Data.ModelRow) As [Lib].Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a BABREDERow bound to this table, already initialised by InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As [Lib].Data.ModelRowBase
                Return InitRow(New BABREDERow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BABREDERow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Specialized
                End Get
            End Property

            Partial Public Class BABREDERow
                Inherits [Lib].Data.ModelRow

                ''' <summary>
                ''' The table passed in becomes _container, which every accessor below casts back to
                ''' BABREDETable.
                ''' </summary>
                Public Sub New(table As BABREDETable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Goes through this table's PKEYColumn, the IsPKey column that InitRow seeds.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, BABREDETable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, BABREDETable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, BABREDETable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, BABREDETable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed Integer access to IDX, which defaults to 0 when never set.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, BABREDETable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, BABREDETable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, BABREDETable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, BABREDETable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, BABREDETable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, BABREDETable).VALUEFICColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' String access to VALUEQMODE through the owning table's column object, the same
                ''' way as the other accessors in this row.
                ''' </summary>
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, BABREDETable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, BABREDETable).VALUEQMODEColumn, value)
                    End Set
                End Property

            End Class

        End Class

    End Class

End Namespace
