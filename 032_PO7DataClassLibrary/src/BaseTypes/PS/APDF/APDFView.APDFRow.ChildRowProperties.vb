' Gives each APDF row typed access to its own integer columns and to the child rows that point
' back to it, in child tables whose REFPKEY holds this row's PKEY. Each child table is fetched by
' name with GetSafeChildTableProperties and searched through its index on REFPKEYColumn. The
' single-value child accessors get or create their row, so even reading one of these properties
' can add a row to a child table. Their setters write VALUEDB and VALUE together, and only when
' the stored value differs. USERDATAENIDBERTable is defined here too: its rows hold a key, a
' parent link, a position, and paired ID/VALUE columns.
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Common
Imports PatConstants
Imports PO7DataClassLibrary.BaseTypes.PS.APDF


Namespace BaseTypes.PS.APDF


    ' Le ModelView est un object de données (persistant ou pas) qui est un agrégat de plusieurs ModelTable.
    ' Plus précisément il a un ModelTable racine, mais qui peut avoir des ModelTable enfants, et ainsi de suite...
    Partial Public Class APDFView
        Inherits ObroFen.Data.Specialized.ModelView


        Partial Public Class APDFTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class APDFRow
                Inherits ObroFen.Data.ModelRow


#Region "Base Table APDF"

                ''' <summary>
                ''' Each base property reads or writes one column of the owning APDFTable through
                ''' the row's container; DirectCast throws InvalidCastException if that container is
                ''' any other table type.
                ''' </summary>
                Public Property APDFTYP As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(Me._Container, APDFTable).APDFTYPColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(DirectCast(Me._Container, APDFTable).APDFTYPColumn, value)
                    End Set
                End Property



                Public Property LOADTYPE As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(Me._Container, APDFTable).LOADTYPEColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(DirectCast(Me._Container, APDFTable).LOADTYPEColumn, value)
                    End Set
                End Property



                Public Property PRIO As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(Me._Container, APDFTable).PRIOColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(DirectCast(Me._Container, APDFTable).PRIOColumn, value)
                    End Set
                End Property



                Public Property LARGEICON As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(Me._Container, APDFTable).LARGEICONColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(DirectCast(Me._Container, APDFTable).LARGEICONColumn, value)
                    End Set
                End Property

#End Region

#Region "Table APDFST01"

                ''' <summary>
                ''' This is the default property, so row(i) returns the i-th APDFST01 child of this
                ''' row. With ensureRow True, missing rows up to index i are created first;
                ''' otherwise Nothing comes back when i is past the end.
                ''' </summary>
                Default Public ReadOnly Property APDFST01_Row(ByVal rowIndex As Integer,
                                           Optional ByVal ensureRow As Boolean = False) As APDFST01View.APDFST01Table.APDFST01Row
                    Get
                        Dim result As APDFST01View.APDFST01Table.APDFST01Row
                        ' The child table is looked up by its name, so that string must match the
                        ' name the APDFST01 table was registered under.
                        Dim APDFST01_tb = DirectCast(GetSafeChildTableProperties("APDFST01"), APDFST01View.APDFST01Table)
                        ' The REFPKEY index gives every child row whose REFPKEY equals this row's
                        ' PKEY, in the order the index holds them.
                        Dim FirstRows As ModelRowCollection = APDFST01_tb.
                            IndexContainer.GetIndex(APDFST01_tb.REFPKEYColumn).Rows(PKEY)
                        ' Example: with three children, rowIndex 0 to 2 returns an existing row,
                        ' and rowIndex 3 or more falls through to the creation branch.
                        If FirstRows.Count > rowIndex Then
                            result = DirectCast(FirstRows.Item(rowIndex), APDFST01View.APDFST01Table.APDFST01Row)
                        Else
                            If ensureRow Then
                                ' The loop appends rows until the count passes rowIndex, and
                                ' result ends as the last row added. Example: with one existing
                                ' child and rowIndex 2, it adds IDX 1 and then IDX 2, the count
                                ' becomes 3, and the IDX 2 row is returned. The exit test reads
                                ' FirstRows.Count again on each pass.
                                Do
                                    result = DirectCast(APDFST01_tb.NewRow(), APDFST01View.APDFST01Table.APDFST01Row)
                                    ' The "N" format gives 32 hex digits with no hyphens, so each
                                    ' created child gets its own key string.
                                    result.PKEY = Guid.NewGuid.ToString("N")
                                    result.REFPKEY = PKEY
                                    ' IDX takes the count before the add, which is the position
                                    ' the new row takes in the child list, starting at 0.
                                    result.IDX = FirstRows.Count
                                    APDFST01_tb.AddRow(result)
                                Loop While FirstRows.Count <= rowIndex

                            Else
                                ' Without ensureRow an out-of-range index adds nothing, so callers
                                ' must handle Nothing.
                                result = Nothing
                            End If
                        End If
                        Return result
                    End Get
                End Property


                ''' <summary>
                ''' Enumerates this row's APDFST01 children through the same REFPKEY index as the
                ''' indexer, without creating any rows.
                ''' </summary>
                Public ReadOnly Property APDFST01_Rows As IEnumerable(Of APDFST01View.APDFST01Table.APDFST01Row)
                    Get
                        Dim APDFST01_tb = DirectCast(GetSafeChildTableProperties("APDFST01"), APDFST01View.APDFST01Table)
                        Return APDFST01_tb.IndexContainer.GetIndex(APDFST01_tb.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of APDFST01View.APDFST01Table.APDFST01Row)()
                    End Get
                End Property

#End Region

#Region "Table USERDATAENIDBER"

                ''' <summary>
                ''' Get-or-create: returns the first USERDATAENIDBER child linked to this row, or
                ''' adds and returns a new one with a fresh PKEY and REFPKEY set to this row's PKEY.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim USERDATAENIDBER_tb = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        Dim FirstRows As ModelRowCollection = USERDATAENIDBER_tb.IndexContainer.GetIndex(USERDATAENIDBER_tb.REFPKEYColumn).
                                                                                                       Rows(PKEY)
                        Dim Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                        ' A new row gets no IDX here, unlike the APDFST01 indexer, because only
                        ' one row per parent is expected to be read.
                        If FirstRows.Count = 0 Then
                            Row = DirectCast(USERDATAENIDBER_tb.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                            Row.PKEY = Guid.NewGuid.ToString("N")
                            Row.REFPKEY = PKEY
                            USERDATAENIDBER_tb.AddRow(Row)
                        Else
                            ' If several children share this REFPKEY, only the first in index
                            ' order is used; the others are ignored by every property below.
                            Row = DirectCast(FirstRows.Item(0), USERDATAENIDBERTable.USERDATAENIDBERRow)

                        End If
                        Return Row
                    End Get

                End Property


                ''' <summary>
                ''' The getter returns VALUEDB of the linked row, so reading it on a row that has no
                ''' such child yet creates one first.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' The row is fetched once into a local, so the comparison and both writes
                        ' act on the same child row.
                        Dim Row As USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER_Row
                        ' The write is skipped when CommonFunctions.Compare.String reports the two
                        ' strings equal, so setting an unchanged value leaves both columns
                        ' untouched.
                        If Not CommonFunctions.Compare.String(Row.VALUEDB, value) Then
                            Row.VALUEDB = value
                            ' VALUE is given the same string as VALUEDB, so right after a set the
                            ' _DESC property returns the raw value until something else writes
                            ' VALUE.
                            Row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE rather than VALUEDB. It can differ from LastModifiedBy when VALUE
                ''' was written apart from this class's setter.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE

                    End Get
                End Property

#End Region

#Region "Table USERDATZUIDBER"
                ''' <summary>
                ''' Same get-or-create pattern over USERDATZUIDBER: the first linked child is
                ''' returned, or a new one is added with a fresh PKEY and this row's PKEY as
                ''' REFPKEY.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim USERDATZUIDBER_tb = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim FirstRows As ModelRowCollection = USERDATZUIDBER_tb.IndexContainer.GetIndex(USERDATZUIDBER_tb.REFPKEYColumn).
                                                                                        Rows(PKEY)
                        Dim Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                        If FirstRows.Count = 0 Then
                            Row = DirectCast(USERDATZUIDBER_tb.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                            Row.PKEY = Guid.NewGuid.ToString("N")
                            Row.REFPKEY = PKEY
                            USERDATZUIDBER_tb.AddRow(Row)
                        Else
                            Row = DirectCast(FirstRows.Item(0), USERDATZUIDBERTable.USERDATZUIDBERRow)

                        End If
                        Return Row
                    End Get

                End Property

                ''' <summary>
                ''' Stores its value in the USERDATZUIDBER child. VALUEDB is returned on read, and
                ''' VALUEDB and VALUE are written together only when the value differs.
                ''' </summary>
                Public Property Author As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim Row As USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER_Row
                        If Not CommonFunctions.Compare.String(Row.VALUEDB, value) Then
                            Row.VALUEDB = value
                            Row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the same USERDATZUIDBER child that Author reads VALUEDB from.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE

                    End Get
                End Property
#End Region

#Region "Table APDXCONTEXT"
                ''' <summary>
                ''' Get-or-create accessor for the APDXCONTEXT child, following the same REFPKEY
                ''' lookup and creation steps as the other single-value children.
                ''' </summary>
                Public ReadOnly Property APDXCONTEXT_Row As APDXCONTEXTTable.APDXCONTEXTRow
                    Get
                        Dim APDXCONTEXT_tb = DirectCast(GetSafeChildTableProperties("APDXCONTEXT"), APDXCONTEXTTable)
                        Dim FirstRows As ModelRowCollection = APDXCONTEXT_tb.IndexContainer.GetIndex(APDXCONTEXT_tb.REFPKEYColumn).
                                                                                        Rows(PKEY)
                        Dim Row As APDXCONTEXTTable.APDXCONTEXTRow
                        If FirstRows.Count = 0 Then
                            Row = DirectCast(APDXCONTEXT_tb.NewRow(), APDXCONTEXTTable.APDXCONTEXTRow)
                            Row.PKEY = Guid.NewGuid.ToString("N")
                            Row.REFPKEY = PKEY
                            APDXCONTEXT_tb.AddRow(Row)
                        Else
                            Row = DirectCast(FirstRows.Item(0), APDXCONTEXTTable.APDXCONTEXTRow)

                        End If
                        Return Row
                    End Get

                End Property


                ''' <summary>
                ''' Unlike the user-data properties, a change here also clears VALUE1 and VALUE2 of
                ''' the child row.
                ''' </summary>
                Public Property APDXCONTEXT As String
                    Get
                        Return APDXCONTEXT_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim Row As APDXCONTEXTTable.APDXCONTEXTRow = APDXCONTEXT_Row
                        If Not CommonFunctions.Compare.String(Row.VALUEDB, value) Then
                            Row.VALUEDB = value
                            ' VALUE1 and VALUE2 are reset to Nothing only on an actual change; an
                            ' equal value keeps whatever they held.
                            Row.VALUE = value
                            'for virtual
                            Row.VALUE1 = Nothing
                            Row.VALUE2 = Nothing
                        End If
                    End Set
                End Property

                Public ReadOnly Property APDXCONTEXT_DESC As String
                    Get
                        Return APDXCONTEXT_Row.VALUE

                    End Get
                End Property

#End Region

#Region "BASECONTEXT"
                ''' <summary>
                ''' Get-or-create accessor for the BASECONTEXT child; reading any BASECONTEXT
                ''' property adds the child row if none is linked yet.
                ''' </summary>
                Public ReadOnly Property BASECONTEXT_Row As BASECONTEXTTable.BASECONTEXTRow
                    Get
                        Dim BASECONTEXT_tb = DirectCast(GetSafeChildTableProperties("BASECONTEXT"), BASECONTEXTTable)
                        Dim FirstRows As ModelRowCollection = BASECONTEXT_tb.IndexContainer.GetIndex(BASECONTEXT_tb.REFPKEYColumn).
                                                                           Rows(PKEY)
                        Dim Row As BASECONTEXTTable.BASECONTEXTRow
                        If FirstRows.Count = 0 Then
                            Row = DirectCast(BASECONTEXT_tb.NewRow(), BASECONTEXTTable.BASECONTEXTRow)
                            Row.PKEY = Guid.NewGuid.ToString("N")
                            Row.REFPKEY = PKEY
                            BASECONTEXT_tb.AddRow(Row)
                        Else
                            Row = DirectCast(FirstRows.Item(0), BASECONTEXTTable.BASECONTEXTRow)

                        End If
                        Return Row
                    End Get

                End Property


                ''' <summary>
                ''' Like APDXCONTEXT, a changed value is copied to VALUEDB and VALUE, and VALUE1 and
                ''' VALUE2 are cleared.
                ''' </summary>
                Public Property BASECONTEXT As String
                    Get
                        Return BASECONTEXT_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim Row As BASECONTEXTTable.BASECONTEXTRow = BASECONTEXT_Row
                        If Not CommonFunctions.Compare.String(Row.VALUEDB, value) Then
                            Row.VALUEDB = value
                            Row.VALUE = value
                            'for virtual

                            Row.VALUE1 = Nothing
                            Row.VALUE2 = Nothing
                        End If
                    End Set
                End Property

                Public ReadOnly Property BASECONTEXT_DESC As String
                    Get
                        Return BASECONTEXT_Row.VALUE

                    End Get
                End Property
#End Region


#Region "COREFUNCTION"
                ''' <summary>
                ''' Get-or-create accessor for the COREFUNCTION child, with the same first-match
                ''' rule when several rows are linked.
                ''' </summary>
                Public ReadOnly Property COREFUNCTION_Row As COREFUNCTIONTable.COREFUNCTIONRow
                    Get
                        Dim COREFUNCTION_tb = DirectCast(GetSafeChildTableProperties("COREFUNCTION"), COREFUNCTIONTable)
                        Dim FirstRows As ModelRowCollection = COREFUNCTION_tb.IndexContainer.GetIndex(COREFUNCTION_tb.REFPKEYColumn).
                                                                                                       Rows(PKEY)
                        Dim Row As COREFUNCTIONTable.COREFUNCTIONRow
                        If FirstRows.Count = 0 Then
                            Row = DirectCast(COREFUNCTION_tb.NewRow(), COREFUNCTIONTable.COREFUNCTIONRow)
                            Row.PKEY = Guid.NewGuid.ToString("N")
                            Row.REFPKEY = PKEY
                            COREFUNCTION_tb.AddRow(Row)
                        Else
                            Row = DirectCast(FirstRows.Item(0), COREFUNCTIONTable.COREFUNCTIONRow)

                        End If
                        Return Row
                    End Get

                End Property


                ''' <summary>
                ''' Only VALUEDB and VALUE are written on change; no VALUE1 or VALUE2 column is
                ''' touched for this child.
                ''' </summary>
                Public Property COREFUNCTION As String
                    Get
                        Return COREFUNCTION_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim Row As COREFUNCTIONTable.COREFUNCTIONRow = COREFUNCTION_Row
                        If Not CommonFunctions.Compare.String(Row.VALUEDB, value) Then
                            Row.VALUEDB = value
                            Row.VALUE = value

                        End If
                    End Set
                End Property

                Public ReadOnly Property COREFUNCTION_DESC As String
                    Get
                        Return COREFUNCTION_Row.VALUE

                    End Get
                End Property
#End Region


#Region "ICON"
                ''' <summary>
                ''' Get-or-create accessor for the ICON child; a new row gets a fresh hex key and is
                ''' linked to this row by REFPKEY.
                ''' </summary>
                Public ReadOnly Property ICON_Row As ICONTable.ICONRow
                    Get
                        Dim ICON_tb = DirectCast(GetSafeChildTableProperties("ICON"), ICONTable)
                        Dim FirstRows As ModelRowCollection = ICON_tb.IndexContainer.GetIndex(ICON_tb.REFPKEYColumn).
                                                                           Rows(PKEY)
                        Dim Row As ICONTable.ICONRow
                        If FirstRows.Count = 0 Then
                            Row = DirectCast(ICON_tb.NewRow(), ICONTable.ICONRow)
                            Row.PKEY = Guid.NewGuid.ToString("N")
                            Row.REFPKEY = PKEY
                            ICON_tb.AddRow(Row)
                        Else
                            Row = DirectCast(FirstRows.Item(0), ICONTable.ICONRow)

                        End If
                        Return Row
                    End Get

                End Property


                ''' <summary>
                ''' Stored in the ICON child, separate from the LARGEICON integer column of the base
                ''' table.
                ''' </summary>
                Public Property ICON As String
                    Get
                        Return ICON_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim Row As ICONTable.ICONRow = ICON_Row
                        If Not CommonFunctions.Compare.String(Row.VALUEDB, value) Then
                            Row.VALUEDB = value
                            Row.VALUE = value
                            ' Only VALUE1 is cleared here, not VALUE2, unlike the context
                            ' properties.
                            Row.VALUE1 = Nothing
                        End If
                    End Set
                End Property

                Public ReadOnly Property ICON_DESC As String
                    Get
                        Return ICON_Row.VALUE

                    End Get
                End Property
#End Region


#Region "LISTPKEY"
                ''' <summary>
                ''' Get-or-create accessor for the LISTPKEY child, using the same index lookup on
                ''' REFPKEYColumn.
                ''' </summary>
                Public ReadOnly Property LISTPKEY_Row As LISTPKEYTable.LISTPKEYRow
                    Get
                        Dim LISTPKEY_tb = DirectCast(GetSafeChildTableProperties("LISTPKEY"), LISTPKEYTable)
                        Dim FirstRows As ModelRowCollection = LISTPKEY_tb.IndexContainer.GetIndex(LISTPKEY_tb.REFPKEYColumn).
                                                                           Rows(PKEY)
                        Dim Row As LISTPKEYTable.LISTPKEYRow
                        If FirstRows.Count = 0 Then
                            Row = DirectCast(LISTPKEY_tb.NewRow(), LISTPKEYTable.LISTPKEYRow)
                            Row.PKEY = Guid.NewGuid.ToString("N")
                            Row.REFPKEY = PKEY
                            LISTPKEY_tb.AddRow(Row)
                        Else
                            Row = DirectCast(FirstRows.Item(0), LISTPKEYTable.LISTPKEYRow)

                        End If
                        Return Row
                    End Get

                End Property


                ''' <summary>
                ''' Stores the string in the LISTPKEY child's VALUEDB and VALUE, with no other
                ''' columns reset on change.
                ''' </summary>
                Public Property LISTPKEY As String
                    Get
                        Return LISTPKEY_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim Row As LISTPKEYTable.LISTPKEYRow = LISTPKEY_Row
                        If Not CommonFunctions.Compare.String(Row.VALUEDB, value) Then
                            Row.VALUEDB = value
                            Row.VALUE = value
                        End If
                    End Set
                End Property

                Public ReadOnly Property LISTPKEY_DESC As String
                    Get
                        Return LISTPKEY_Row.VALUE

                    End Get
                End Property
#End Region


#Region "QERY"
                ''' <summary>
                ''' Get-or-create accessor for the QERY child, with the same first-row rule and
                ''' creation steps as the other children.
                ''' </summary>
                Public ReadOnly Property QERY_Row As QERYTable.QERYRow
                    Get
                        Dim QERY_tb = DirectCast(GetSafeChildTableProperties("QERY"), QERYTable)
                        Dim FirstRows As ModelRowCollection = QERY_tb.IndexContainer.GetIndex(QERY_tb.REFPKEYColumn).
                                                                           Rows(PKEY)
                        Dim Row As QERYTable.QERYRow
                        If FirstRows.Count = 0 Then
                            Row = DirectCast(QERY_tb.NewRow(), QERYTable.QERYRow)
                            Row.PKEY = Guid.NewGuid.ToString("N")
                            Row.REFPKEY = PKEY
                            QERY_tb.AddRow(Row)
                        Else
                            Row = DirectCast(FirstRows.Item(0), QERYTable.QERYRow)

                        End If
                        Return Row
                    End Get

                End Property


                ''' <summary>
                ''' A changed value is written to VALUEDB and VALUE, and VALUE1 is cleared, as for
                ''' ICON.
                ''' </summary>
                Public Property QERY As String
                    Get
                        Return QERY_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim Row As QERYTable.QERYRow = QERY_Row
                        If Not CommonFunctions.Compare.String(Row.VALUEDB, value) Then
                            Row.VALUEDB = value
                            Row.VALUE = value
                            Row.VALUE1 = Nothing
                        End If
                    End Set
                End Property

                Public ReadOnly Property QERY_DESC As String
                    Get
                        Return QERY_Row.VALUE

                    End Get
                End Property
#End Region

            End Class
        End Class


#Region "Table USERDATAENIDBER"

        ''' <summary>
        ''' Child table holding the USERDATAENIDBER rows read by APDFRow.USERDATAENIDBER_Row. Each
        ''' row links to its parent through REFPKEY and carries several ID and VALUE string columns.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' IsPKey marks this column as the table's primary key; the parent accessor fills it
            ''' with a new hex key string.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' Holds the parent APDF row's PKEY; the parent's index on this column is how its child
            ''' rows are found.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' Position among the children of one parent; the single-row accessor in APDFRow leaves
            ''' it at its default.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")


            ''' <summary>
            ''' ID columns come in variants paired with the VALUE columns below, such as IDFIC with
            ''' VALUEFIC and IDDB with VALUEDB.
            ''' </summary>
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
            ''' <summary>
            ''' VALUE and VALUEDB are the two columns the APDFRow properties read and write; the
            ''' other VALUE variants are not set by them.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")


            ''' <summary>
            ''' Parameterless constructor with no parent table; Clone uses it to build the empty
            ''' copy.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                AddColumns()
                ' InitClass runs after AddColumns, so every column is already registered when it
                ' executes.
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor used when the table is created under an APDFTable parent, so the parent
            ''' and the table name are both passed to the base.
            ''' </summary>
            Public Sub New(ByVal parentTable As APDFTable)
                MyBase.New("USERDATAENIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Builds a fresh table without a parent and hands it to InitClone to be filled
                ' from this one.
                Return InitClone(New USERDATAENIDBERTable())
            End Function

            ''' <summary>
            ''' Columns are added in declaration order: key, parent link and position first, then
            ''' the ID and VALUE columns.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)

                Me.Columns.Add(IDColumn)
                Me.Columns.Add(IDFICColumn)
                Me.Columns.Add(IDQMODEColumn)
                Me.Columns.Add(IDINFOCONDPARAMColumn)
                Me.Columns.Add(IDDBColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)

            End Sub

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Every new row starts with its primary-key column set to its RowIdentifier;
                ' APDFRow's accessor then assigns PKEY itself after NewRow.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Creates the typed row bound to this table and passes it through InitRow, so
                ' callers always receive an initialized USERDATAENIDBERRow.
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Reports the typed row class, which matches what NewRow builds.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Classifies this table as a DomainBusiness table for the base data classes.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.DomainBusiness
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties read and write this table's columns through the row's
            ''' container.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The row is tied to its table at construction; the property accessors depend on
                ''' that container being a USERDATAENIDBERTable.
                ''' </summary>
                Public Sub New(table As USERDATAENIDBERTable)
                    MyBase.New(table)

                End Sub


                ''' <summary>
                ''' The key string assigned to the row. The parent accessor replaces the value
                ''' InitRow put here with a new hex key.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._Container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._Container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Must equal the parent APDF row's PKEY for the row to be found through the
                ''' REFPKEY index.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._Container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._Container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer position of this row within its parent's children.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(Me._Container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(DirectCast(Me._Container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' First of the ID columns; like every accessor here, it casts the container to
                ''' USERDATAENIDBERTable before reading the column.
                ''' </summary>
                Public Property ID As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._Container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._Container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._Container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._Container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._Container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._Container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._Container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._Container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._Container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._Container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The text returned by LastModifiedBy_DESC; the parent's setter writes it together
                ''' with VALUEDB.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._Container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._Container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._Container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._Container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._Container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._Container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._Container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._Container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The stored value behind LastModifiedBy; the parent compares against this column
                ''' before writing.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._Container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._Container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
        End Class

#End Region

    End Class

End Namespace
