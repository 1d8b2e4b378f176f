' Gives each MAGE row typed access to its child rows. A child belongs to a MAGE row when its
' REFPKEY equals that row's PKEY, and each lookup finds it through the child table's REFPKEY
' index. Most children are single-valued, and each of those has three parts: a _Row getter that
' finds the first matching child or creates and adds one, a string property that reads and writes
' the child's VALUEDB, and a _DESC property that reads its VALUE. AMTFAKTORBER is the one
' multi-valued child: its rows are addressed by position and created up to that position on
' demand. The file also defines the AMTID child table, its columns and its typed row, plus a
' constructor of the AMTQUIUID table.
Imports PatConstants
Imports PO7DataClassLibrary.DataAccess
Imports PO7DataClassLibrary.BaseTypes.P6
Imports PO7DataClassLibrary.AuxStructures
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports ObroFen

Namespace BaseTypes.P6.MAGE
Partial Public Class MAGEView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class MAGETable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class MAGERow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Lists the AMTFAKTORBER children of this row without creating any. The rows are the
            ''' bucket that the child table's REFPKEY index holds for this row's PKEY, typed as
            ''' AMTFAKTORBERRow.
            ''' </summary>
            Public ReadOnly Property AMTFAKTORBER_Rows As IEnumerable(Of AMTFAKTORBERView.AMTFAKTORBERTable.AMTFAKTORBERRow)
                Get
                    Dim childTable As AMTFAKTORBERView.AMTFAKTORBERTable = CType(Me.GetSafeChildTableProperties("AMTFAKTORBER"), AMTFAKTORBERView.AMTFAKTORBERTable)

                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of AMTFAKTORBERView.AMTFAKTORBERTable.AMTFAKTORBERRow)()
                End Get
            End Property

            ''' <summary>
            ''' Returns the child at position rowIndex in this row's REFPKEY bucket. If that
            ''' position is past the end, it returns Nothing when ensureRow is False; when ensureRow
            ''' is True, it appends rows until the position exists. Example: the bucket holds 1 row,
            ''' rowIndex is 3 and ensureRow is True; the loop adds rows with IDX 1, 2 and 3, Count
            ''' reaches 4, and the row with IDX 3 is returned.
            ''' </summary>
            Public ReadOnly Property AMTFAKTORBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AMTFAKTORBERView.AMTFAKTORBERTable.AMTFAKTORBERRow
                Get
                    Dim result As AMTFAKTORBERView.AMTFAKTORBERTable.AMTFAKTORBERRow
                    Dim childTable As AMTFAKTORBERView.AMTFAKTORBERTable = CType(Me.GetSafeChildTableProperties("AMTFAKTORBER"), AMTFAKTORBERView.AMTFAKTORBERTable)
                    ' The loop condition below reads Count from this same collection on every
                    ' pass. The loop therefore stops only because AddRow makes each new row appear
                    ' in this bucket.
                    Dim contIndex As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                    ' Any rowIndex below the current count takes this branch and goes straight to
                    ' Item, including a negative rowIndex.
                    If contIndex.Count > rowIndex Then
                        result = CType(contIndex.Item(rowIndex), AMTFAKTORBERView.AMTFAKTORBERTable.AMTFAKTORBERRow)
                    ElseIf ensureRow Then
                        ' Do...Loop Until always runs its body at least once. That suits this
                        ' branch, which is reached only when Count is at most rowIndex.
                        Do
                            result = CType(childTable.NewRow(), AMTFAKTORBERView.AMTFAKTORBERTable.AMTFAKTORBERRow)
                            ' The "N" format gives the new row's key as 32 hex digits without
                            ' hyphens or braces.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' REFPKEY ties the row to this parent, and it is the column the index
                            ' lookup above is keyed on.
                            result.REFPKEY = Me.PKEY
                            ' IDX is set to the count before the add, so rows created by this loop
                            ' are numbered consecutively after the existing ones.
                            result.IDX = contIndex.Count
                            childTable.AddRow(result)
                        Loop Until contIndex.Count > rowIndex
                    Else
                        ' Returning Nothing here lets AMTFAKTOREl report a missing element without
                        ' creating one.
                        result = Nothing
                    End If

                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Indexed string view of the VALUEDB of the AMTFAKTORBER children. Reading never
            ''' creates rows and gives Nothing for a missing position. Writing creates every missing
            ''' row up to index and then stores value in VALUEDB only. It leaves VALUE as it is and
            ''' writes even when the value is unchanged.
            ''' </summary>
            Public Property [AMTFAKTOREl](index As Integer) As String
                Get
                    Dim row As AMTFAKTORBERView.AMTFAKTORBERTable.AMTFAKTORBERRow = Me.AMTFAKTORBER_Row(index)
                    Return If(row Is Nothing, Nothing, row.VALUEDB)
                End Get
                Set(value As String)
                    ' Example: on an empty bucket, setting index 2 creates three rows with IDX 0
                    ' to 2. The first two keep whatever VALUEDB a new row starts with, and only
                    ' the third receives value.
                    Me.AMTFAKTORBER_Row(index, True).VALUEDB = value
                End Set
            End Property


            ''' <summary>
            ''' Returns the first AMTID child of this row, or creates, keys and adds one when there
            ''' is none, so the result is a row rather than Nothing. Because of this, any getter
            ''' that goes through here can add a row to the child table. When the bucket holds
            ''' several rows, only the one at position 0 is used.
            ''' </summary>
            Public ReadOnly Property AMTID_Row As AMTIDTable.AMTIDRow
                Get
                    Dim childTable As AMTIDTable = CType(Me.GetSafeChildTableProperties("AMTID"), AMTIDTable)
                    Dim contIndex As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                    If contIndex.Count <> 0 Then
                        Return CType(contIndex.Item(0), AMTIDTable.AMTIDRow)
                    Else
                        ' NewRow already runs InitRow, which fills the primary-key column with the
                        ' row's RowIdentifier. The PKEY assignment just below then overwrites that
                        ' with a GUID.
                        Dim newRow As AMTIDTable.AMTIDRow = CType(childTable.NewRow(), AMTIDTable.AMTIDRow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        ' These single-valued children get no IDX, so IDX keeps whatever initial
                        ' value the column gives a new row.
                        newRow.REFPKEY = Me.PKEY
                        childTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property
            ''' <summary>
            ''' The code for this row is stored in VALUEDB of the AMTID child. Reads and writes both
            ''' go through AMTID_Row, so even a read creates the child row when it is missing.
            ''' </summary>
            Public Property [AMTID] As String
                Get
                    Return AMTID_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim row As AMTIDTable.AMTIDRow = AMTID_Row
                    ' The row is written only when CommonFunctions.Compare.String reports a
                    ' difference, so any value that function counts as equal leaves VALUEDB and
                    ' VALUE untouched.
                    If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                        row.VALUEDB = value
                        ' VALUE is reset to the raw value, so AMTID_DESC returns the code itself
                        ' until something else writes VALUE.
                        row.VALUE = value
                    End If
                End Set
            End Property 

            ''' <summary>
            ''' Reads VALUE from the same child row as AMTID. Like AMTID, reading it creates the
            ''' child row when none exists.
            ''' </summary>
            Public ReadOnly Property [AMTID_DESC] As String
                Get
                    Return AMTID_Row.VALUE
                End Get
            End Property


            ''' <summary>
            ''' Same find-or-create lookup as AMTID_Row, over the AMTQUIUID child table.
            ''' </summary>
            Public ReadOnly Property AMTQUIUID_Row As AMTQUIUIDTable.AMTQUIUIDRow
                Get
                    Dim childTable As AMTQUIUIDTable = CType(Me.GetSafeChildTableProperties("AMTQUIUID"), AMTQUIUIDTable)
                    Dim contIndex As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                    If contIndex.Count <> 0 Then
                        Return CType(contIndex.Item(0), AMTQUIUIDTable.AMTQUIUIDRow)
                    Else
                        Dim newRow As AMTQUIUIDTable.AMTQUIUIDRow = CType(childTable.NewRow(), AMTQUIUIDTable.AMTQUIUIDRow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        childTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property
            ''' <summary>
            ''' VALUEDB of the AMTQUIUID child, compared before writing in the same way as AMTID.
            ''' </summary>
            Public Property [AMTQUIUID] As String
                Get
                    Return AMTQUIUID_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim row As AMTQUIUIDTable.AMTQUIUIDRow = AMTQUIUID_Row
                    If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                        row.VALUEDB = value
                        row.VALUE = value
                        ' A changed value also sets VALUE1 to Nothing. The AMTZHLUID setter does
                        ' the same; the other single-valued setters here leave VALUE1 alone.
                        row.VALUE1 = Nothing
                    End If
                End Set
            End Property 

            Public ReadOnly Property [AMTQUIUID_DESC] As String
                Get
                    Return AMTQUIUID_Row.VALUE
                End Get
            End Property


            ''' <summary>
            ''' Same find-or-create lookup, over the AMTZHLART child table; a new row gets a GUID
            ''' PKEY and this row's PKEY as REFPKEY.
            ''' </summary>
            Public ReadOnly Property AMTZHLART_Row As AMTZHLARTTable.AMTZHLARTRow
                Get
                    Dim childTable As AMTZHLARTTable = CType(Me.GetSafeChildTableProperties("AMTZHLART"), AMTZHLARTTable)
                    Dim contIndex As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                    If contIndex.Count <> 0 Then
                        Return CType(contIndex.Item(0), AMTZHLARTTable.AMTZHLARTRow)
                    Else
                        Dim newRow As AMTZHLARTTable.AMTZHLARTRow = CType(childTable.NewRow(), AMTZHLARTTable.AMTZHLARTRow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        childTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Reads and writes VALUEDB of the AMTZHLART child. A change also copies the raw value
            ''' into VALUE.
            ''' </summary>
            Public Property [AMTZHLART] As String
                Get
                    Return AMTZHLART_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim row As AMTZHLARTTable.AMTZHLARTRow = AMTZHLART_Row
                    If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                        row.VALUEDB = value
                        row.VALUE = value
                    End If
                End Set
            End Property 

            Public ReadOnly Property [AMTZHLART_DESC] As String
                Get
                    Return AMTZHLART_Row.VALUE
                End Get
            End Property


            ''' <summary>
            ''' Same find-or-create lookup, over the AMTZHLFREIGABE child table.
            ''' </summary>
            Public ReadOnly Property AMTZHLFREIGABE_Row As AMTZHLFREIGABETable.AMTZHLFREIGABERow
                Get
                    Dim childTable As AMTZHLFREIGABETable = CType(Me.GetSafeChildTableProperties("AMTZHLFREIGABE"), AMTZHLFREIGABETable)
                    Dim contIndex As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                    If contIndex.Count <> 0 Then
                        Return CType(contIndex.Item(0), AMTZHLFREIGABETable.AMTZHLFREIGABERow)
                    Else
                        Dim newRow As AMTZHLFREIGABETable.AMTZHLFREIGABERow = CType(childTable.NewRow(), AMTZHLFREIGABETable.AMTZHLFREIGABERow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        childTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Reads and writes VALUEDB of the AMTZHLFREIGABE child; an unchanged value by
            ''' Compare.String is not written.
            ''' </summary>
            Public Property [AMTZHLFREIGABE] As String
                Get
                    Return AMTZHLFREIGABE_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim row As AMTZHLFREIGABETable.AMTZHLFREIGABERow = AMTZHLFREIGABE_Row
                    If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                        row.VALUEDB = value
                        row.VALUE = value
                    End If
                End Set
            End Property 

            Public ReadOnly Property [AMTZHLFREIGABE_DESC] As String
                Get
                    Return AMTZHLFREIGABE_Row.VALUE
                End Get
            End Property


            ''' <summary>
            ''' Same find-or-create lookup, over the AMTZHLUID child table.
            ''' </summary>
            Public ReadOnly Property AMTZHLUID_Row As AMTZHLUIDTable.AMTZHLUIDRow
                Get
                    Dim childTable As AMTZHLUIDTable = CType(Me.GetSafeChildTableProperties("AMTZHLUID"), AMTZHLUIDTable)
                    Dim contIndex As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                    If contIndex.Count <> 0 Then
                        Return CType(contIndex.Item(0), AMTZHLUIDTable.AMTZHLUIDRow)
                    Else
                        Dim newRow As AMTZHLUIDTable.AMTZHLUIDRow = CType(childTable.NewRow(), AMTZHLUIDTable.AMTZHLUIDRow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        childTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Reads and writes VALUEDB of the AMTZHLUID child. Like AMTQUIUID, a changed value
            ''' also clears VALUE1.
            ''' </summary>
            Public Property [AMTZHLUID] As String
                Get
                    Return AMTZHLUID_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim row As AMTZHLUIDTable.AMTZHLUIDRow = AMTZHLUID_Row
                    If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                        row.VALUEDB = value
                        row.VALUE = value
                        row.VALUE1 = Nothing
                    End If
                End Set
            End Property 

            Public ReadOnly Property [AMTZHLUID_DESC] As String
                Get
                    Return AMTZHLUID_Row.VALUE
                End Get
            End Property


            ''' <summary>
            ''' Same find-or-create lookup, over the GEPABRSTUFE child table.
            ''' </summary>
            Public ReadOnly Property GEPABRSTUFE_Row As GEPABRSTUFETable.GEPABRSTUFERow
                Get
                    Dim childTable As GEPABRSTUFETable = CType(Me.GetSafeChildTableProperties("GEPABRSTUFE"), GEPABRSTUFETable)
                    Dim contIndex As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                    If contIndex.Count <> 0 Then
                        Return CType(contIndex.Item(0), GEPABRSTUFETable.GEPABRSTUFERow)
                    Else
                        Dim newRow As GEPABRSTUFETable.GEPABRSTUFERow = CType(childTable.NewRow(), GEPABRSTUFETable.GEPABRSTUFERow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        childTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Reads and writes VALUEDB of the GEPABRSTUFE child; a change also copies the raw
            ''' value into VALUE.
            ''' </summary>
            Public Property [GEPABRSTUFE] As String
                Get
                    Return GEPABRSTUFE_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim row As GEPABRSTUFETable.GEPABRSTUFERow = GEPABRSTUFE_Row
                    If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                        row.VALUEDB = value
                        row.VALUE = value
                    End If
                End Set
            End Property 

            Public ReadOnly Property [GEPABRSTUFE_DESC] As String
                Get
                    Return GEPABRSTUFE_Row.VALUE
                End Get
            End Property


            ''' <summary>
            ''' Same find-or-create lookup, over the REGABRSTUFE child table.
            ''' </summary>
            Public ReadOnly Property REGABRSTUFE_Row As REGABRSTUFETable.REGABRSTUFERow
                Get
                    Dim childTable As REGABRSTUFETable = CType(Me.GetSafeChildTableProperties("REGABRSTUFE"), REGABRSTUFETable)
                    Dim contIndex As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                    If contIndex.Count <> 0 Then
                        Return CType(contIndex.Item(0), REGABRSTUFETable.REGABRSTUFERow)
                    Else
                        Dim newRow As REGABRSTUFETable.REGABRSTUFERow = CType(childTable.NewRow(), REGABRSTUFETable.REGABRSTUFERow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        childTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Reads and writes VALUEDB of the REGABRSTUFE child; a change also copies the raw
            ''' value into VALUE.
            ''' </summary>
            Public Property [REGABRSTUFE] As String
                Get
                    Return REGABRSTUFE_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim row As REGABRSTUFETable.REGABRSTUFERow = REGABRSTUFE_Row
                    If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                        row.VALUEDB = value
                        row.VALUE = value
                    End If
                End Set
            End Property 

            Public ReadOnly Property [REGABRSTUFE_DESC] As String
                Get
                    Return REGABRSTUFE_Row.VALUE
                End Get
            End Property


            ''' <summary>
            ''' Same find-or-create lookup, over the USERDATAENIDBER child table, which backs
            ''' LastModifiedBy.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    Dim childTable As USERDATAENIDBERTable = CType(Me.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                    Dim contIndex As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                    If contIndex.Count <> 0 Then
                        Return CType(contIndex.Item(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                    Else
                        Dim newRow As USERDATAENIDBERTable.USERDATAENIDBERRow = CType(childTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        childTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property
            ''' <summary>
            ''' LastModifiedBy is stored in VALUEDB of the USERDATAENIDBER child, not in a column of
            ''' this row. Reading it can therefore add a child row.
            ''' </summary>
            Public Property [LastModifiedBy] As String
                Get
                    Return USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER_Row
                    If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                        row.VALUEDB = value
                        row.VALUE = value
                    End If
                End Set
            End Property 

            Public ReadOnly Property [LastModifiedBy_DESC] As String
                Get
                    Return USERDATAENIDBER_Row.VALUE
                End Get
            End Property


            ''' <summary>
            ''' Same find-or-create lookup, over the USERDATZUIDBER child table, which backs Author.
            ''' </summary>
            Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    Dim childTable As USERDATZUIDBERTable = CType(Me.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                    Dim contIndex As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                    If contIndex.Count <> 0 Then
                        Return CType(contIndex.Item(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                    Else
                        Dim newRow As USERDATZUIDBERTable.USERDATZUIDBERRow = CType(childTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        childTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Author is stored in VALUEDB of the USERDATZUIDBER child, and it follows the same
            ''' compare-then-write rule as the other single-valued setters.
            ''' </summary>
            Public Property [Author] As String
                Get
                    Return USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER_Row
                    If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                        row.VALUEDB = value
                        row.VALUE = value
                    End If
                End Set
            End Property 

            ''' <summary>
            ''' Returns VALUE of the USERDATZUIDBER child; this read also creates the child when it
            ''' is missing.
            ''' </summary>
            Public ReadOnly Property [Author_DESC] As String
                Get
                    Return USERDATZUIDBER_Row.VALUE
                End Get
            End Property


        End Class

    End Class


    ''' <summary>
    ''' Child table that holds AMTID values for MAGE rows. Each column is a public field created
    ''' once per table instance and registered in AddColumns. Rows are AMTIDRow objects, whose
    ''' properties read and write through these column fields.
    ''' </summary>
    Public Class AMTIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is the only column here flagged IsPKey. It holds the row's own key, while REFPKEY
        ''' holds the parent MAGE row's PKEY, which the MAGERow lookups index on.
        ''' </summary>
        Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' IDX is the only Integer column. The single-valued lookup in MAGERow never sets it.
        ''' </summary>
        Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", Nothing)
        Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ''' <summary>
        ''' VALUEDB is what MAGERow.AMTID reads and writes; VALUE, declared above, is what
        ''' AMTID_DESC returns.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Protected constructor used by Clone. It names the table "AMTID" but passes no parent
        ''' table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AMTID")
            ' Both constructors add the columns first and then call InitClass; a new constructor
            ' should keep that order.
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Used when the table is created as a child of a MAGE table. The parent is handed to the
        ''' base constructor together with the table name.
        ''' </summary>
        Public Sub New(parentTable As MAGETable)
            MyBase.New("AMTID", parentTable)
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' The copy starts from the parameterless constructor, so it is built without a parent
        ''' table. What InitClone then copies onto it is decided in the base class.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New AMTIDTable())
        End Function

        ''' <summary>
        ''' The columns are registered in the order of these calls: PKEY, REFPKEY, IDX, VALUE,
        ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, then VALUEDB.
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
        ''' Gives each new row a primary-key value equal to its RowIdentifier, so the row has a key
        ''' before any caller sets PKEY. MAGERow.AMTID_Row replaces that value with a GUID right
        ''' after.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Builds an AMTIDRow bound to this table and passes it through InitRow, so every row made
        ''' here comes back already keyed.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New AMTIDTable.AMTIDRow(Me))
        End Function

        ''' <summary>
        ''' Tells the base table which row class it holds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AMTIDTable.AMTIDRow)
            End Get
        End Property

        ''' <summary>
        ''' Reports this table as the P6 kind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.KindP6
            End Get
        End Property

        ''' <summary>
        ''' Typed row for AMTIDTable. Each property casts _container to AMTIDTable to reach the
        ''' matching column field, so DirectCast throws InvalidCastException if the row's container
        ''' is not an AMTIDTable.
        ''' </summary>
        Public Class AMTIDRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The table passed in becomes the container that every property accessor below casts
            ''' back to AMTIDTable.
            ''' </summary>
            Public Sub New(table As AMTIDTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' PKEY is the key MAGERow sets to a GUID. It is read and written through the column
            ''' object, not by column name.
            ''' </summary>
            Public Property [PKEY] As String
                Get
                    Return Me.Get(DirectCast(Me._container, AMTIDTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(Me._container, AMTIDTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' REFPKEY must equal the parent MAGE row's PKEY for that row's AMTID lookup to find
            ''' this row.
            ''' </summary>
            Public Property [REFPKEY] As String
                Get
                    Return Me.Get(DirectCast(Me._container, AMTIDTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(Me._container, AMTIDTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property [IDX] As Integer
                Get
                    Return Me.Get(DirectCast(Me._container, AMTIDTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(DirectCast(Me._container, AMTIDTable).IDXColumn, value)
                End Set
            End Property

            Public Property [VALUE] As String
                Get
                    Return Me.Get(DirectCast(Me._container, AMTIDTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(Me._container, AMTIDTable).VALUEColumn, value)
                End Set
            End Property

            Public Property [VALUEFIC] As String
                Get
                    Return Me.Get(DirectCast(Me._container, AMTIDTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(Me._container, AMTIDTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property [VALUEQMODE] As String
                Get
                    Return Me.Get(DirectCast(Me._container, AMTIDTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(Me._container, AMTIDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property [VALUEINFOCONDPARAM] As String
                Get
                    Return Me.Get(DirectCast(Me._container, AMTIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(Me._container, AMTIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is the field that MAGERow.AMTID compares with the incoming value and
            ''' overwrites only when they differ.
            ''' </summary>
            Public Property [VALUEDB] As String
                Get
                    Return Me.Get(DirectCast(Me._container, AMTIDTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(Me._container, AMTIDTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class


    Partial Public Class AMTQUIUIDTable
        Inherits ObroFen.Data.Specialized.ModelTable


        ''' <summary>
        ''' Builds the AMTQUIUID table without a parent. It adds the columns and then calls
        ''' InitClass, in the same order as the AMTIDTable constructors.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AMTQUIUID")
            Me.AddColumns()
            Me.InitClass()
        End Sub
    End Class


End Class

End Namespace
