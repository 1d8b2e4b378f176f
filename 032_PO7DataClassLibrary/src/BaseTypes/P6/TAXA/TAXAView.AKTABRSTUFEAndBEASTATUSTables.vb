' Extends the TAXA row with typed accessors for its child tables, and defines the AKTABRSTUFE and
' BEASTATUS child tables, which share the same eight-column layout. Each child accessor finds the
' child rows whose REFPKEY equals this row's PKEY through the child table's REFPKEY index. The
' single-valued accessors create the child row on first access if it is missing, so even reading a
' value can add a row. The string properties then read VALUEDB and, on a real change, write the
' new text to both VALUEDB and VALUE. The matching _DESC property returns VALUE, so right after a
' change it holds the same text.
Imports ObroFen.Data.ModelColumnFilters
Imports ObroFen.Data.ModelColumnFilters.ModelColumnTextFilters
Imports ObroFen.Data.Generic
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.P6.TAXA
    Partial Public Class TAXAView
        Inherits ObroFen.Data.Specialized.ModelView

        'hiermit wird der Anbindung zwischen TAX und AKT geregelt 

        Partial Public Class TAXATable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class TAXARow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Scalar over the NEXTAKTIONID child row. The getter returns the stored VALUEDB.
                ''' The setter writes only when Compare.String sees a difference, so assigning an
                ''' unchanged value leaves the row untouched.
                ''' </summary>
                Property NEXTAKTIONID As String
                    Get
                        Return NEXTAKTIONID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With NEXTAKTIONID_Row
                            ' Both fields get the raw value, so NEXTAKTIONID_DESC shows the new
                            ' value until VALUE is overwritten elsewhere.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE rather than VALUEDB, so it can differ from NEXTAKTIONID once VALUE
                ''' is changed by other code.
                ''' </summary>
                ReadOnly Property NEXTAKTIONID_DESC As String
                    Get
                        Return NEXTAKTIONID_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Gets TAXANLASSRow (TAXANLASSTable) at given index or, if ensureRow is set, creates rows up to that index
                ''' </summary>
                ReadOnly Property TAXANLASS_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As TAXANLASSView.TAXANLASSTable.TAXANLASSRow
                    Get
                        ' GetSafeChildTableProperties returns the child table by name, and the
                        ' cast fixes its type. Every member inside the With block then refers to
                        ' that TAXANLASS table.
                        With CType(GetSafeChildTableProperties("TAXANLASS"), TAXANLASSView.TAXANLASSTable)
                            ' Uses the REFPKEY index to get only the TAXANLASS rows that belong to
                            ' this TAXA row, keyed by its PKEY.
                            Dim rowCollection = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                            ' The index position is the row's place in this collection, not its
                            ' IDX value. Both normally agree because rows added below get IDX
                            ' equal to their position.
                            If rowCollection.Count > rowIndex Then
                                Return CType(rowCollection(rowIndex), TAXANLASSView.TAXANLASSTable.TAXANLASSRow)
                            End If

                            ' Without ensureRow a missing position gives Nothing, and nothing is
                            ' created.
                            If Not ensureRow Then Return Nothing

                            Dim row As TAXANLASSView.TAXANLASSTable.TAXANLASSRow = Nothing
                            ' Fills every gap up to rowIndex. Each added row takes IDX equal to
                            ' the count before it is added. Example: one existing row and rowIndex
                            ' 2 adds rows with IDX 1 and 2, then returns the IDX 2 row. The loop
                            ' stops only if rowCollection reflects each AddRow.
                            While rowCollection.Count <= rowIndex
                                row = CType(.NewRow, TAXANLASSView.TAXANLASSTable.TAXANLASSRow)
                                ' Each new child gets a 32-digit hex GUID as its key. REFPKEY ties
                                ' it to this parent's PKEY so the index lookup above finds it next
                                ' time.
                                row.PKEY = Guid.NewGuid.ToString("N")

                                row.REFPKEY = PKEY
                                row.IDX = rowCollection.Count
                                .AddRow(row)
                            End While
                            ' Only the last created row is returned. Intermediate rows exist only
                            ' as padding in the table.
                            Return row
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' Every TAXANLASS child of this row, in the order the REFPKEY index yields them,
                ''' cast to the typed row. Nothing is created when there are none.
                ''' </summary>
                ReadOnly Property TAXANLASS_Rows As IEnumerable(Of TAXANLASSView.TAXANLASSTable.TAXANLASSRow)
                    Get
                        With CType(GetSafeChildTableProperties("TAXANLASS"), TAXANLASSView.TAXANLASSTable)
                            Return .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of TAXANLASSView.TAXANLASSTable.TAXANLASSRow)()
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' Returns the first TAXLDSL child of this row, creating one if none exists. Any
                ''' rows after the first are ignored by this accessor.
                ''' </summary>
                ReadOnly Property TAXLDSL_Row As TAXLDSLTable.TAXLDSLRow
                    Get
                        With CType(GetSafeChildTableProperties("TAXLDSL"), TAXLDSLTable)
                            Dim rowCollection = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                            ' Reuses an existing child so repeated reads and writes hit the same
                            ' row instead of adding duplicates.
                            If rowCollection.Count <> 0 Then
                                Return CType(rowCollection(0), TAXLDSLTable.TAXLDSLRow)
                            End If
                            ' Lazily creates the single child with a new GUID key and this row's
                            ' PKEY as REFPKEY. The next call then finds it through the index.
                            Dim row = CType(.NewRow, TAXLDSLTable.TAXLDSLRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            .AddRow(row)
                            Return row
                        End With
                    End Get
                End Property
                ''' <summary>
                ''' Reading this property goes through TAXLDSL_Row, so it creates an empty child row
                ''' if none existed and returns its VALUEDB.
                ''' </summary>
                Property TAXLDSL As String
                    Get
                        Return TAXLDSL_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' TAXLDSL_Row is evaluated once for the With block, so the comparison and
                        ' both assignments act on the same child row.
                        With TAXLDSL_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Display text of the TAXLDSL child. After a change through the setter it equals
                ''' TAXLDSL.
                ''' </summary>
                ReadOnly Property TAXLDSL_DESC As String
                    Get
                        Return TAXLDSL_Row.VALUE
                    End Get
                End Property


                ''' <summary>
                ''' Same get-or-create pattern as TAXLDSL_Row, for the TAXZHLÜBERPERS child table,
                ''' keyed by this row's PKEY.
                ''' </summary>
                ReadOnly Property TAXZHLÜBERPERS_Row As TAXZHLÜBERPERSTable.TAXZHLÜBERPERSRow
                    Get
                        With CType(GetSafeChildTableProperties("TAXZHLÜBERPERS"), TAXZHLÜBERPERSTable)
                            Dim rowCollection = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                            If rowCollection.Count <> 0 Then
                                Return CType(rowCollection(0), TAXZHLÜBERPERSTable.TAXZHLÜBERPERSRow)
                            End If
                            Dim row = CType(.NewRow, TAXZHLÜBERPERSTable.TAXZHLÜBERPERSRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            .AddRow(row)
                            Return row
                        End With
                    End Get
                End Property
                ''' <summary>
                ''' Writes only on a real change, mirroring the value into VALUE. The getter creates
                ''' the child row if it is missing.
                ''' </summary>
                Property TAXZHLÜBERPERS As String
                    Get
                        Return TAXZHLÜBERPERS_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With TAXZHLÜBERPERS_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ReadOnly Property TAXZHLÜBERPERS_DESC As String
                    Get
                        Return TAXZHLÜBERPERS_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Get-or-create accessor for the single USERDATAENIDBER child row that backs
                ''' LastModifiedBy.
                ''' </summary>
                ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        With CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                            Dim rowCollection = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                            If rowCollection.Count <> 0 Then
                                Return CType(rowCollection(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                            End If
                            Dim row = CType(.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            .AddRow(row)
                            Return row
                        End With
                    End Get
                End Property
                ''' <summary>
                ''' Stored in the USERDATAENIDBER child row's VALUEDB. Setting it only on a
                ''' difference avoids touching an unchanged row.
                ''' </summary>
                Property LastModifiedBy As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With USERDATAENIDBER_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property


                ''' <summary>
                ''' Get-or-create accessor for the single USERDATZUIDBER child row that backs
                ''' Author.
                ''' </summary>
                ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        With CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                            Dim rowCollection = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                            If rowCollection.Count <> 0 Then
                                Return CType(rowCollection(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                            End If
                            Dim row = CType(.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            .AddRow(row)
                            Return row
                        End With
                    End Get
                End Property
                ''' <summary>
                ''' Stored in the USERDATZUIDBER child row's VALUEDB. VALUE gets the same text on
                ''' change and is what Author_DESC returns.
                ''' </summary>
                Property Author As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With USERDATZUIDBER_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ReadOnly Property Author_DESC As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Get-or-create accessor for the single UZ child row.
                ''' </summary>
                ReadOnly Property UZ_Row As UZTable.UZRow
                    Get
                        With CType(GetSafeChildTableProperties("UZ"), UZTable)
                            Dim rowCollection = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                            If rowCollection.Count <> 0 Then
                                Return CType(rowCollection(0), UZTable.UZRow)
                            End If
                            Dim row = CType(.NewRow, UZTable.UZRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            .AddRow(row)
                            Return row
                        End With
                    End Get
                End Property
                Property UZ As String
                    Get
                        Return UZ_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' Unlike the other setters, a change here also clears VALUE1 to VALUE7.
                        ' Those fields therefore never keep entries set under a previous UZ value.
                        ' Assigning the same value leaves them intact.
                        With UZ_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                                .VALUE3 = Nothing
                                .VALUE4 = Nothing
                                .VALUE5 = Nothing
                                .VALUE6 = Nothing
                                .VALUE7 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns the UZ child's VALUE, which the setter fills with the raw value on each
                ''' change.
                ''' </summary>
                ReadOnly Property UZ_DESC As String
                    Get
                        Return UZ_Row.VALUE
                    End Get
                End Property

            End Class
        End Class

        ''' <summary>
        ''' Child table of TAXA rows. It holds one or more value rows per parent, linked by REFPKEY
        ''' and ordered by IDX.
        ''' </summary>
        Public Class AKTABRSTUFETable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Flagged IsPKey, so this is the column InitRow fills from the row identifier.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' Integer position of the row among the children of one parent.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' The parameterless form has no parent table. Clone uses it to build an empty copy.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AKTABRSTUFE")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Names the table AKTABRSTUFE and attaches it to a TAXA table. Columns are added
            ''' before InitClass runs, so InitClass already sees all eight.
            ''' </summary>
            Public Sub New(parentTable As TAXATable)
                MyBase.New("AKTABRSTUFE", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' InitClone receives a fresh, parentless instance of the same type, so the clone keeps
            ''' this table's column layout.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AKTABRSTUFETable())
            End Function

            ''' <summary>
            ''' Registers the eight column objects in a fixed order. The row properties reach them
            ''' through these same field instances.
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

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Gives the primary-key column the row identifier before base initialisation.
                ' Every row from NewRow therefore has a key even if the caller never sets PKEY.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return MyBase.InitRow(result)
            End Function

            ''' <summary>
            ''' Creates the typed row bound to this table and passes it through InitRow, so new rows
            ''' always have their key set.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New AKTABRSTUFERow(Me))
            End Function
            ''' <summary>
            ''' Reports the typed row class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(AKTABRSTUFERow)
                End Get
            End Property
            ''' <summary>
            ''' Marks this table as a user table for code that branches on the table kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.UserTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row for AKTABRSTUFE. Each property casts _container to the owning table to
            ''' reach its column object. This only works for rows created by that table type.
            ''' </summary>
            Public Class AKTABRSTUFERow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As AKTABRSTUFETable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Primary key of the row. InitRow first fills it with the row identifier, and
                ''' callers may overwrite it.
                ''' </summary>
                Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, AKTABRSTUFETable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, AKTABRSTUFETable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Holds the parent row's PKEY. The REFPKEY index groups child rows by this value.
                ''' </summary>
                Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, AKTABRSTUFETable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, AKTABRSTUFETable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Read and written as Integer through IDXColumn, which is declared with the same
                ''' type.
                ''' </summary>
                Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, AKTABRSTUFETable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, AKTABRSTUFETable).IDXColumn, value)
                    End Set
                End Property
                Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, AKTABRSTUFETable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, AKTABRSTUFETable).VALUEColumn, value)
                    End Set
                End Property
                Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, AKTABRSTUFETable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, AKTABRSTUFETable).VALUEFICColumn, value)
                    End Set
                End Property
                Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, AKTABRSTUFETable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, AKTABRSTUFETable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, AKTABRSTUFETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, AKTABRSTUFETable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is the column the parent's string accessors read and compare. VALUE is
                ''' the one they treat as display text.
                ''' </summary>
                Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, AKTABRSTUFETable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, AKTABRSTUFETable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class
        ''' <summary>
        ''' Same layout and behaviour as AKTABRSTUFETable, registered under the name BEASTATUS as
        ''' another child table of TAXA rows.
        ''' </summary>
        Public Class BEASTATUSTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Parentless constructor, used by Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BEASTATUS")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Attaches the BEASTATUS table to its parent TAXA table, then adds the columns before
            ''' InitClass.
            ''' </summary>
            Public Sub New(parentTable As TAXATable)
                MyBase.New("BEASTATUS", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts from a new parentless BEASTATUS table, and InitClone completes it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BEASTATUSTable())
            End Function

            ''' <summary>
            ''' Column registration in the same order as in AKTABRSTUFETable, so both tables have
            ''' identical layouts.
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

            ''' <summary>
            ''' Fills the primary-key column with the row identifier before base initialisation, as
            ''' in AKTABRSTUFETable.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return MyBase.InitRow(result)
            End Function

            ''' <summary>
            ''' New rows are typed BEASTATUSRow and always pass through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New BEASTATUSRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BEASTATUSRow)
                End Get
            End Property
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.UserTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row for BEASTATUS. Its properties work only while _container is a
            ''' BEASTATUSTable.
            ''' </summary>
            Public Class BEASTATUSRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As BEASTATUSTable)
                    MyBase.New(table)
                End Sub

                Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, BEASTATUSTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEASTATUSTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Links this row to its parent's PKEY, which is the key the parent-side REFPKEY
                ''' index looks up.
                ''' </summary>
                Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, BEASTATUSTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEASTATUSTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Position among the children of one parent, stored as Integer.
                ''' </summary>
                Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, BEASTATUSTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, BEASTATUSTable).IDXColumn, value)
                    End Set
                End Property
                Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, BEASTATUSTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEASTATUSTable).VALUEColumn, value)
                    End Set
                End Property
                Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, BEASTATUSTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEASTATUSTable).VALUEFICColumn, value)
                    End Set
                End Property
                Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, BEASTATUSTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEASTATUSTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, BEASTATUSTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEASTATUSTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Stored value column of the BEASTATUS row, alongside VALUE and the other VALUE
                ''' columns.
                ''' </summary>
                Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, BEASTATUSTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEASTATUSTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class LZTAKTIONIDTable
            Inherits ObroFen.Data.Specialized.ModelTable


        End Class


    End Class
End Namespace
