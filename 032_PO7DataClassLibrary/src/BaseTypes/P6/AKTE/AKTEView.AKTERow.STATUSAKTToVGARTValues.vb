' Gives each AKTE row string properties that read and write single-value child rows, and defines
' two child tables of AKTE with their row types. Each child accessor looks up the child table's
' REFPKEY index with this row's PKEY and uses the first match. If there is no match, it creates
' the child row, links it and adds it to the table, so a plain read can add a row. The string
' setters write only when the stored value differs and keep VALUE equal to VALUEDB. The row's PKEY
' is also split at position 20 into a main key and a sub key, and its AKTEST09 rows are scanned to
' look up addresses. The two table classes build their columns in their constructors and add them
' in a fixed order before InitClass runs. Each new row gets its primary key seeded from its row
' identifier.
Option Strict On
Option Explicit On

Imports System.Data.OleDb

Imports PatConstants

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.P6.AKTE


    Partial Public Class AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "   AKTETable   ------------------------------------------------------------"

        Partial Public Class AKTETable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "   AKTERow   ---------------------------------------------------------"

            Partial Public Class AKTERow
                Inherits ObroFen.Data.ModelRow


                ''' <summary>
                ''' Reads and writes go through STATUSAKT_Row, so the raw value lives in that child
                ''' row's VALUEDB and not in a column of the AKTE row itself.
                ''' </summary>
                Public Property STATUSAKT As String
                    Get
                        Return Me.STATUSAKT_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.STATUSAKT_Row
                            ' An assignment equal to the stored value, as judged by
                            ' Compare.String, leaves VALUEDB and VALUE untouched.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE receives the same raw value, so STATUSAKT_DESC matches
                                ' STATUSAKT right after a set until something else rewrites VALUE.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE rather than VALUEDB, so it can differ from STATUSAKT when VALUE
                ''' has been filled from another source.
                ''' </summary>
                Public ReadOnly Property STATUSAKT_DESC() As String
                    Get
                        Return Me.STATUSAKT_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create lookup for the STATUSSACH child of this row. Child rows whose
                ''' REFPKEY equals this row's PKEY are fetched through the REFPKEY index, and the
                ''' first one is returned. If there are several, the rest are ignored. If there are
                ''' none, a new row is created and added, so reading STATUSSACH or STATUSSACH_DESC
                ''' can grow the child table.
                ''' </summary>
                Public ReadOnly Property STATUSSACH_Row() As STATUSSACHTable.STATUSSACHRow
                    Get
                        ' Fetches the child table named "STATUSSACH" and casts it to its typed
                        ' class, so its REFPKEYColumn and typed rows can be used.
                        Dim chTable As STATUSSACHTable = Me.GetSafeChildTableProperties(Of STATUSSACHTable) _
                                ("STATUSSACH")
                        ' The index is keyed by REFPKEY, and Rows(Me.PKEY) returns every child row
                        ' that points back at this AKTE row.
                        Dim chRows As ModelRowCollection = chTable.IndexContainer.GetIndex(chTable.REFPKEYColumn) _
                                .Rows(Me.PKEY)
                        Dim chRow As STATUSSACHTable.STATUSSACHRow
                        ' A nonzero count means an existing child is reused, and the cast to
                        ' STATUSSACHRow relies on the table holding rows of that type.
                        If chRows.Count <> 0 Then
                            chRow = CType(chRows(0), STATUSSACHTable.STATUSSACHRow)
                        Else
                            chRow = CType(chTable.NewRow, STATUSSACHTable.STATUSSACHRow)
                            ' The "N" format gives 32 hex digits with no hyphens, for example a
                            ' GUID rendered as a plain 32-character string, so each created child
                            ' gets a fresh unique key.
                            chRow.PKEY = System.Guid.NewGuid.ToString("N")
                            ' REFPKEY is set before AddRow so the row already carries its link to
                            ' this parent when it enters the table.
                            chRow.REFPKEY = Me.PKEY
                            chTable.AddRow(chRow)
                        End If

                        Return chRow

                    End Get
                End Property

                ''' <summary>
                ''' Same write guard as STATUSAKT, but backed by the STATUSSACH child row, so the
                ''' first access creates that row if it is absent.
                ''' </summary>
                Public Property STATUSSACH As String
                    Get
                        Return Me.STATUSSACH_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.STATUSSACH_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Description read from VALUE of the same child row; it can also create the row on
                ''' first access.
                ''' </summary>
                Public ReadOnly Property STATUSSACH_DESC() As String
                    Get
                        Return Me.STATUSSACH_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create pattern for the "STATUSTX" child table: first matching row
                ''' by REFPKEY, otherwise a new GUID-keyed row linked to this PKEY.
                ''' </summary>
                Public ReadOnly Property STATUSTX_Row() As STATUSTXTable.STATUSTXRow
                    Get
                        Dim chTable As STATUSTXTable = Me.GetSafeChildTableProperties(Of STATUSTXTable) _
                                ("STATUSTX")
                        Dim chRows As ModelRowCollection = chTable.IndexContainer.GetIndex(chTable.REFPKEYColumn) _
                                .Rows(Me.PKEY)
                        Dim chRow As STATUSTXTable.STATUSTXRow
                        If chRows.Count <> 0 Then
                            chRow = CType(chRows(0), STATUSTXTable.STATUSTXRow)
                        Else
                            chRow = CType(chTable.NewRow, STATUSTXTable.STATUSTXRow)
                            chRow.PKEY = System.Guid.NewGuid.ToString("N")
                            chRow.REFPKEY = Me.PKEY
                            chTable.AddRow(chRow)
                        End If

                        Return chRow

                    End Get
                End Property

                ''' <summary>
                ''' Stores the value in VALUEDB of the STATUSTX child and mirrors it into VALUE when
                ''' it changes.
                ''' </summary>
                Public Property STATUSTX As String
                    Get
                        Return Me.STATUSTX_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.STATUSTX_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the STATUSTX child, which may have been set independently of
                ''' VALUEDB.
                ''' </summary>
                Public ReadOnly Property STATUSTX_DESC() As String
                    Get
                        Return Me.STATUSTX_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create for the "STATUSTXID" child, with the same single-row rule: an
                ''' existing first match is reused and a missing one is created and added.
                ''' </summary>
                Public ReadOnly Property STATUSTXID_Row() As STATUSTXIDTable.STATUSTXIDRow
                    Get
                        Dim chTable As STATUSTXIDTable = Me.GetSafeChildTableProperties(Of STATUSTXIDTable) _
                                ("STATUSTXID")
                        Dim chRows As ModelRowCollection = chTable.IndexContainer.GetIndex(chTable.REFPKEYColumn) _
                                .Rows(Me.PKEY)
                        Dim chRow As STATUSTXIDTable.STATUSTXIDRow
                        If chRows.Count <> 0 Then
                            chRow = CType(chRows(0), STATUSTXIDTable.STATUSTXIDRow)
                        Else
                            chRow = CType(chTable.NewRow, STATUSTXIDTable.STATUSTXIDRow)
                            chRow.PKEY = System.Guid.NewGuid.ToString("N")
                            chRow.REFPKEY = Me.PKEY
                            chTable.AddRow(chRow)
                        End If

                        Return chRow

                    End Get
                End Property

                ''' <summary>
                ''' Unlike the plain status setters, a changed STATUSTXID also clears VALUE1 and
                ''' VALUE2 of the child row.
                ''' </summary>
                Public Property STATUSTXID As String
                    Get
                        Return Me.STATUSTXID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.STATUSTXID_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                ' Clearing both extra values on change means nothing stored
                                ' alongside the previous id stays attached to the new one. An
                                ' unchanged assignment keeps them.
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the STATUSTXID child, which the setter resets to the raw id.
                ''' </summary>
                Public ReadOnly Property STATUSTXID_DESC() As String
                    Get
                        Return Me.STATUSTXID_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create for the "USERDATAENIDBER" child row, which backs LastModifiedBy.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim chTable As USERDATAENIDBERTable = Me.GetSafeChildTableProperties(Of USERDATAENIDBERTable) _
                                ("USERDATAENIDBER")
                        Dim chRows As ModelRowCollection = chTable.IndexContainer.GetIndex(chTable.REFPKEYColumn) _
                                .Rows(Me.PKEY)
                        Dim chRow As USERDATAENIDBERTable.USERDATAENIDBERRow
                        If chRows.Count <> 0 Then
                            chRow = CType(chRows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            chRow = CType(chTable.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                            chRow.PKEY = System.Guid.NewGuid.ToString("N")
                            chRow.REFPKEY = Me.PKEY
                            chTable.AddRow(chRow)
                        End If

                        Return chRow

                    End Get
                End Property

                ''' <summary>
                ''' LastModifiedBy is stored in VALUEDB of the USERDATAENIDBER child, and VALUE is
                ''' mirrored only when the value changes.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.USERDATAENIDBER_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the USERDATAENIDBER child row.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC() As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create for the "USERDATZUIDBER" child row, which backs Author.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim chTable As USERDATZUIDBERTable = Me.GetSafeChildTableProperties(Of USERDATZUIDBERTable) _
                                ("USERDATZUIDBER")
                        Dim chRows As ModelRowCollection = chTable.IndexContainer.GetIndex(chTable.REFPKEYColumn) _
                                .Rows(Me.PKEY)
                        Dim chRow As USERDATZUIDBERTable.USERDATZUIDBERRow
                        If chRows.Count <> 0 Then
                            chRow = CType(chRows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            chRow = CType(chTable.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                            chRow.PKEY = System.Guid.NewGuid.ToString("N")
                            chRow.REFPKEY = Me.PKEY
                            chTable.AddRow(chRow)
                        End If

                        Return chRow

                    End Get
                End Property

                ''' <summary>
                ''' Author is stored in VALUEDB of the USERDATZUIDBER child, with the same change
                ''' guard and VALUE mirroring.
                ''' </summary>
                Public Property Author As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.USERDATZUIDBER_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the USERDATZUIDBER child row.
                ''' </summary>
                Public ReadOnly Property Author_DESC() As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create for the "VGART" child row. A read of VGART or VGART_DESC adds a
                ''' linked row when none exists yet.
                ''' </summary>
                Public ReadOnly Property VGART_Row() As VGARTTable.VGARTRow
                    Get
                        Dim chTable As VGARTTable = Me.GetSafeChildTableProperties(Of VGARTTable) _
                                ("VGART")
                        Dim chRows As ModelRowCollection = chTable.IndexContainer.GetIndex(chTable.REFPKEYColumn) _
                                .Rows(Me.PKEY)
                        Dim chRow As VGARTTable.VGARTRow
                        If chRows.Count <> 0 Then
                            chRow = CType(chRows(0), VGARTTable.VGARTRow)
                        Else
                            chRow = CType(chTable.NewRow, VGARTTable.VGARTRow)
                            chRow.PKEY = System.Guid.NewGuid.ToString("N")
                            chRow.REFPKEY = Me.PKEY
                            chTable.AddRow(chRow)
                        End If

                        Return chRow

                    End Get
                End Property

                ''' <summary>
                ''' A changed VGART value also resets VALUE1 and VALUE2, as STATUSTXID does.
                ''' </summary>
                Public Property VGART As String
                    Get
                        Return Me.VGART_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.VGART_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                .VALUE1 = Nothing
                                ' VALUE2 is reset to 0 here, whereas the STATUSTXID setter assigns
                                ' Nothing to its VALUE2.
                                .VALUE2 = 0
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the VGART child row, which equals the raw VGART right after a
                ''' changing set.
                ''' </summary>
                Public ReadOnly Property VGART_DESC() As String
                    Get
                        Return Me.VGART_Row.VALUE
                    End Get
                End Property


                ''' <summary>
                ''' Gibt den Hauptkey zurück
                ''' </summary>
                Public ReadOnly Property KyHaupt As String
                    Get
                        ' Derived from PKEY on every read; nothing is cached.
                        Return Me.GetMainKey(Me.PKEY)
                    End Get
                End Property

                ''' <summary>
                ''' Takes at most the first 20 characters of the key and trims them. A null or empty
                ''' key yields String.Empty. For a 23-character key made of "AB", 18 spaces and
                ''' "XYZ", the result is "AB"; for the key " K1 ", the result is "K1".
                ''' </summary>
                Private Function GetMainKey(ByVal PKey As String) As String

                    Dim strRet As String = String.Empty

                    If Not String.IsNullOrEmpty(PKey) Then
                        ' Math.Min keeps Substring inside the string for keys shorter than 20
                        ' characters, which would otherwise throw ArgumentOutOfRangeException.
                        strRet = PKey.Substring(0, Math.Min(20, PKey.Length)).Trim()
                    End If

                    Return strRet

                End Function

                ''' <summary>
                ''' Gibt den Subkey zurück
                ''' </summary>
                Public ReadOnly Property KySub As String
                    Get
                        ' Derived from PKEY on every read, as the part that follows the first 20
                        ' characters.
                        Return Me.GetSubKey(Me.PKEY)
                    End Get
                End Property

                ''' <summary>
                ''' Returns everything after position 20, untrimmed. A key of 20 characters or
                ''' fewer, or null or empty, yields String.Empty. For a 23-character key the last 3
                ''' characters are returned. Because GetMainKey trims, main key plus sub key need
                ''' not reproduce PKEY.
                ''' </summary>
                Private Function GetSubKey(ByVal PKey As String) As String

                    Dim strRet As String = String.Empty

                    If Not String.IsNullOrEmpty(PKey) AndAlso PKey.Length > 20 Then
                        strRet = PKey.Substring(20)
                    End If

                    Return strRet

                End Function


                ''' <summary>
                ''' gibt die Adresse der angegebenen Funktion zurück
                ''' </summary>
                Public Function GetADRSWithFkt(ByVal fkt As String) As String

                    ' Linear scan over the AKTEST09 rows in their collection order. The ADRS of
                    ' the first row whose FUNKTION equals fkt is returned, so duplicates after it
                    ' are never seen.
                    For Each r As AKTEST09View.AKTEST09Table.AKTEST09Row In Me.AKTEST09_Rows

                        If r.FUNKTION = fkt Then
                            Return r.ADRS
                        End If

                    Next

                    ' Nothing, not an empty string, signals that no row carries the requested
                    ' function.
                    Return Nothing

                End Function

                ''' <summary>
                ''' Returns True as soon as any AKTEST09 row has ADRS equal to adrsId, and False for
                ''' an empty collection or no match.
                ''' </summary>
                Public Function IsPersInFGPers(adrsId As String) As Boolean

                    For Each row As AKTEST09View.AKTEST09Table.AKTEST09Row In AKTEST09_Rows

                        If row.ADRS = adrsId Then
                            Return True
                        End If

                    Next

                    Return False

                End Function

                ''' <summary>
                ''' Returns False for every argument, without consulting any rows.
                ''' </summary>
                Public Function IsPersInFGErfin(adrsId As String) As Boolean

                    Return False

                End Function


            End Class

#End Region

        End Class

#End Region

        ''' <summary>
        ''' Child table named "C01VIELZWEL" whose rows link to an AKTE row through REFPKEY and hold
        ''' an index, several string values and the raw VALUEDB.
        ''' </summary>
        Public Class C01VIELZWELTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "   Schema   -----------------------------------------------------------"


            ''' <summary>
            ''' ReadOnly column fields are assigned only in the constructors, so the schema of an
            ''' instance cannot change after construction.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor used by Clone. It builds the same columns as the public
            ''' constructor but passes no parent table to the base.
            ''' </summary>
            Protected Sub New()

                MyBase.New("C01VIELZWEL")

                Me.PKEYColumn = New Generic.ModelColumn(Of String)("PKEY")
                ' Marks PKEY as the primary key. InitRow later fills the column that the base
                ' exposes as PrimaryKeyColumn.
                Me.PKEYColumn.IsPKey = True
                Me.REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")

                ' AddColumns must run after every field is assigned, because it adds the fields
                ' themselves; called earlier, it would add Nothing entries.
                Me.AddColumns()

                ' InitClass runs only after all columns are registered, so whatever it does sees
                ' the full schema.
                Me.InitClass()

            End Sub

            ''' <summary>
            ''' Public constructor that attaches the table to its AKTE parent table; the column
            ''' setup is identical to the protected constructor's.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTETable)

                MyBase.New("C01VIELZWEL", parentTable)

                Me.PKEYColumn = New Generic.ModelColumn(Of String)("PKEY")
                Me.PKEYColumn.IsPKey = True
                Me.REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")

                Me.AddColumns()

                Me.InitClass()

            End Sub


            ''' <summary>
            ''' Creates an empty, parentless instance through the protected constructor and lets the
            ''' base InitClone fill it from this table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New C01VIELZWELTable)
            End Function

            ''' <summary>
            ''' The order of the Add calls fixes the column order of the table, and both
            ''' constructors depend on it being the same.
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
            ''' Seeds the primary key column of each new row with its RowIdentifier, so a fresh row
            ''' has a key before any caller sets PKEY.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result(Me.PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            ''' <summary>
            ''' Every row created through NewRow passes through InitRow, which gives it its initial
            ''' key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New C01VIELZWELRow(Me))
            End Function


            ''' <summary>
            ''' Reports C01VIELZWELRow as the row type, matching the instances that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(C01VIELZWELTable.C01VIELZWELRow)
                End Get
            End Property


            ''' <summary>
            ''' Reports the table as Main, even when it is constructed with a parent AKTE table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.Main
                End Get
            End Property


#End Region

            ''' <summary>
            ''' Typed row for C01VIELZWEL. Each property casts its container to C01VIELZWELTable and
            ''' reads or writes through that table's column field. A row held by a table of another
            ''' type makes the CType throw InvalidCastException.
            ''' </summary>
            Public Class C01VIELZWELRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As C01VIELZWELTable)

                    MyBase.New(table)

                End Sub

                ''' <summary>
                ''' Primary key value. InitRow sets it from RowIdentifier when the row is created
                ''' through NewRow.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(Me._Container, C01VIELZWELTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._Container, C01VIELZWELTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Key of the AKTE row this child belongs to, matched against the parent's PKEY
                ''' through the REFPKEY index.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(Me._Container, C01VIELZWELTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._Container, C01VIELZWELTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer column read through the typed IDX column.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(Me._Container, C01VIELZWELTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(CType(Me._Container, C01VIELZWELTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(Me._Container, C01VIELZWELTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._Container, C01VIELZWELTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(Me._Container, C01VIELZWELTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._Container, C01VIELZWELTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(Me._Container, C01VIELZWELTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._Container, C01VIELZWELTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(Me._Container, C01VIELZWELTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._Container, C01VIELZWELTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Raw value column, as opposed to VALUE and its variants.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(Me._Container, C01VIELZWELTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._Container, C01VIELZWELTable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class


        End Class

        Partial Public Class C01VIELZWIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "   Schema   -----------------------------------------------------------"


            ''' <summary>
            ''' Same layout as C01VIELZWELTable plus VALUE1, VALUE2 and VALUE3, each declared as a
            ''' ReadOnly field set in the constructors.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUE1Column As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' VALUE2 is typed Double, while every other value column here is String.
            ''' </summary>
            Public ReadOnly VALUE2Column As Generic.ModelColumn(Of Double)
            Public ReadOnly VALUE3Column As Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor used by Clone; it must build the same eleven columns as
            ''' the public constructor.
            ''' </summary>
            Protected Sub New()

                MyBase.New("C01VIELZWID")

                Me.PKEYColumn = New Generic.ModelColumn(Of String)("PKEY")
                Me.PKEYColumn.IsPKey = True
                Me.REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
                Me.VALUE1Column = New Generic.ModelColumn(Of String)("VALUE1")
                Me.VALUE2Column = New Generic.ModelColumn(Of Double)("VALUE2")
                Me.VALUE3Column = New Generic.ModelColumn(Of String)("VALUE3")

                Me.AddColumns()

                Me.InitClass()

            End Sub

            ''' <summary>
            ''' Public constructor that attaches the table to its AKTE parent table, with the same
            ''' column setup as the protected constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTETable)

                MyBase.New("C01VIELZWID", parentTable)

                Me.PKEYColumn = New Generic.ModelColumn(Of String)("PKEY")
                Me.PKEYColumn.IsPKey = True
                Me.REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
                Me.VALUE1Column = New Generic.ModelColumn(Of String)("VALUE1")
                Me.VALUE2Column = New Generic.ModelColumn(Of Double)("VALUE2")
                Me.VALUE3Column = New Generic.ModelColumn(Of String)("VALUE3")

                Me.AddColumns()

                Me.InitClass()

            End Sub


            ''' <summary>
            ''' Returns an empty copy built with the protected constructor and filled by the base
            ''' InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New C01VIELZWIDTable)
            End Function

            ''' <summary>
            ''' Registers all eleven columns in a fixed order, and tags VALUE1 as it is added.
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
                Me.Columns.Add(Me.VALUE1Column)
                ' Stores the tag under the "ColFunction" key in VALUE1's ExtendedProperties, which
                ' only a reader of that property can make use of.
                Me.VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
                Me.Columns.Add(Me.VALUE2Column)
                Me.Columns.Add(Me.VALUE3Column)

            End Sub

            ''' <summary>
            ''' Seeds each new row's primary key column with its RowIdentifier, as C01VIELZWELTable
            ''' does.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result(Me.PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            ''' <summary>
            ''' Creates a C01VIELZWIDRow bound to this table and gives it its initial key through
            ''' InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New C01VIELZWIDRow(Me))
            End Function


            ''' <summary>
            ''' Reports C01VIELZWIDRow as the row type, matching what NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(C01VIELZWIDTable.C01VIELZWIDRow)
                End Get
            End Property


            ''' <summary>
            ''' Reports the table as Main even though it is constructed with an AKTE parent table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.Main
                End Get
            End Property


#End Region

            Partial Public Class C01VIELZWIDRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The row keeps this table as its container, which the typed properties cast back
                ''' to C01VIELZWIDTable.
                ''' </summary>
                Public Sub New(ByVal table As C01VIELZWIDTable)

                    MyBase.New(table)

                End Sub

                ''' <summary>
                ''' Typed primary key accessor; like REFPKEY below, it depends on the container
                ''' being a C01VIELZWIDTable.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(Me._Container, C01VIELZWIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._Container, C01VIELZWIDTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Parent link to the AKTE row. The other columns are reached through Get and Set
                ''' with the table's column fields.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(Me._Container, C01VIELZWIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._Container, C01VIELZWIDTable).REFPKEYColumn, value)
                    End Set
                End Property

            End Class


        End Class

    End Class

End Namespace
