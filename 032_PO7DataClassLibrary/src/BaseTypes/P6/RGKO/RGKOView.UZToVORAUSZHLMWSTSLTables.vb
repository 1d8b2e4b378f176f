' Defines typed tables inside the RGKOView model. For UZ, VGART and VORAUSZHLMWSTSL, each table
' class creates its columns as ReadOnly ModelColumn fields, registers them in a fixed order, and
' nests a row class. That row class reads and writes the columns through the base row's [Get] and
' [Set]. The USERDATZUIDBER part contributes only a typed row class, which resolves its columns
' through the owning USERDATZUIDBERTable. A table is built either with a parent RGKOTable or, for
' cloning, without one; in both paths the column fields come first, then AddColumns, then
' InitClass. Rows come from NewRow, which passes each fresh typed row through InitRow so its
' primary key column starts out holding the row's RowIdentifier.
Option Strict Off
Option Explicit On

Imports PatConstants
Imports ObroFen.Data

Namespace BaseTypes.P6.RGKO

	''' <summary>
	'''  Klasse für die Tabellendefintionen im View
	''' </summary>
    Partial Public Class RGKOView
        Inherits Specialized.ModelView

#Region "Table USERDATZUIDBER"
        Partial Public Class USERDATZUIDBERTable
            Inherits Specialized.ModelTable

            Partial Public Class USERDATZUIDBERRow
                Inherits ModelRow

                ''' <summary>
                ''' Each property in this row casts _container to USERDATZUIDBERTable and uses that
                ''' table's column field as the key for the base [Get] or [Set]. If the row sits in
                ''' a table of another type, the CType throws InvalidCastException on first access.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property 'PKEY As String
    
    
                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property 'REFPKEY As String
    
    
                ''' <summary>
                ''' IDX is the only non-string member of this row. It goes through the same generic
                ''' [Get] and [Set] pair, with Integer as the type argument instead of String.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property 'IDX As Integer
    
    
                ''' <summary>
                ''' ID, IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB form a group whose suffixes mirror
                ''' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB below. Each property
                ''' maps to its own column field, and nothing in this row links the two groups.
                ''' </summary>
                Public Property ID() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property 'ID As String
    
    
                Public Property IDFIC() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property 'IDFIC As String
    
    
                Public Property IDQMODE() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property 'IDQMODE As String
    
    
                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property 'IDINFOCONDPARAM As String
    
    
                Public Property IDDB() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property 'IDDB As String
    
    
                ''' <summary>
                ''' The VALUE group starts here. Each member reads and writes only its own column,
                ''' so setting VALUE leaves VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB
                ''' unchanged.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property 'VALUE As String
    
    
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property 'VALUEFIC As String
    
    
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property 'VALUEQMODE As String
    
    
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property 'VALUEINFOCONDPARAM As String
    
    
                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property 'VALUEDB As String
    
            End Class 'USERDATZUIDBERRow
    
        End Class 'USERDATZUIDBERTable
#End Region

#Region "Table UZ"
        ''' <summary>
        ''' UZTable is a detail table with eight columns, with PKEY as the key column. Its typed
        ''' UZRow instances are created through NewRow.
        ''' </summary>
        Public Class UZTable
            Inherits Specialized.ModelTable

#Region "Columns"
            ''' <summary>
            ''' The column fields are ReadOnly, so they can only be assigned in a constructor. That
            ''' is why both constructors below repeat the same eight assignments.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
#End Region 'Columns

            ''' <summary>
            ''' This Protected parameterless constructor is the one Clone calls. It passes only the
            ''' table name "UZ" to the base, so no parent RGKOTable is supplied on this path.
            ''' </summary>
            Protected Sub New()
                MyBase.New("UZ")

                ' PKEY is the only column created with IsPKey set. The other seven use the plain
                ' name-and-Nothing form, and each name string matches the field it is stored in.
                Me.PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = true}
                Me.REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
                Me.VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                ' AddColumns reads the fields assigned just above, so it must run after them;
                ' called earlier, it would hand Nothing to Columns.Add. InitClass runs only once
                ' all eight columns are registered.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' This is the public path for a table created under an RGKOTable. Apart from passing
            ''' parentTable to the base, it builds exactly the same columns as the protected
            ''' constructor.
            ''' </summary>
            Public Sub New(parentTable As RGKOTable)
                MyBase.New("UZ", parentTable)

                Me.PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = true}
                Me.REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
                Me.VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone creates an empty UZTable through the protected constructor and returns
            ''' whatever InitClone produces from it. The new instance therefore never receives a
            ''' parentTable argument.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New UZTable())
            End Function

            ''' <summary>
            ''' The call order fixes the relative order of the columns in Columns: PKEY, REFPKEY and
            ''' IDX first, then the five VALUE columns, ending with VALUEDB as the eighth.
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
            End Sub 'AddColumns

            ''' <summary>
            ''' InitRow writes the row's RowIdentifier into the primary key column, so every row
            ''' from NewRow starts with a key value before any caller touches PKEY. A later
            ''' assignment to PKEY overwrites that value.
            ''' </summary>
            Protected Overrides Function InitRow(result As ModelRow) As ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function 'InitRow

            ''' <summary>
            ''' NewRow creates the UZRow with this table as its owner, then runs it through InitRow
            ''' before returning it typed as ModelRowBase.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New UZRow(Me))
            End Function 'NewRow

            ''' <summary>
            ''' RowType names UZRow, the same class NewRow creates, so code that works from the row
            ''' type and code that calls NewRow agree on the row class.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(UZRow)
                End Get
            End Property 'RowType

            ''' <summary>
            ''' UZ reports itself as a detail table, and its public constructor accepts an RGKOTable
            ''' as the parent.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.detailTable
                End Get
            End Property

#Region "UZRow"
            ''' <summary>
            ''' UZRow has one property for each of the eight columns of UZTable. Each property casts
            ''' _container to UZTable, so the row only works while it is owned by a UZTable.
            ''' </summary>
            Public Class UZRow
                Inherits ModelRow

                ''' <summary>
                ''' The row's only constructor takes the owning UZTable and passes it to ModelRow.
                ''' The properties below resolve their columns against that table.
                ''' </summary>
                Sub New(table As UZTable)

                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY reads and writes the table's PKEYColumn, the column InitRow fills with the
                ''' RowIdentifier when NewRow creates the row.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, UZTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, UZTable).PKEYColumn, value)
                    End Set
                End Property 'PKEY As String
    
    
                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, UZTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, UZTable).REFPKEYColumn, value)
                    End Set
                End Property 'REFPKEY As String
    
    
                ''' <summary>
                ''' IDX is typed Integer in both the column field and this property; every other
                ''' member of UZRow is a String.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, UZTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, UZTable).IDXColumn, value)
                    End Set
                End Property 'IDX As Integer
    
    
                Public Property VALUE() As String
                    Get
                        Return [Get](Of String)(CType(_container, UZTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, UZTable).VALUEColumn, value)
                    End Set
                End Property 'VALUE As String
    
    
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(CType(_container, UZTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, UZTable).VALUEFICColumn, value)
                    End Set
                End Property 'VALUEFIC As String
    
    
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(CType(_container, UZTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, UZTable).VALUEQMODEColumn, value)
                    End Set
                End Property 'VALUEQMODE As String
    
    
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(_container, UZTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, UZTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property 'VALUEINFOCONDPARAM As String
    
    
                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(CType(_container, UZTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, UZTable).VALUEDBColumn, value)
                    End Set
                End Property 'VALUEDB As String
    
    
            End Class
#End Region 'UZRow

        End Class 'UZTable

#End Region

#Region "Table VGART"
        ''' <summary>
        ''' VGARTTable repeats UZTable's eight columns, key setup and detail kind; only the table
        ''' name "VGART" and the row class differ. Each class declares its own fields, so a change
        ''' to one column list does not reach the other.
        ''' </summary>
        Public Class VGARTTable
            Inherits Specialized.ModelTable

#Region "Columns"
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
#End Region 'Columns

            ''' <summary>
            ''' Clone reaches this Protected constructor, which gives the base only the name "VGART"
            ''' and no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VGART")

                Me.PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = true}
                Me.REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
                Me.VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                ' As in UZTable, the fields must exist before AddColumns registers them, and
                ' InitClass follows the registration.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' This public constructor is used when VGART sits under an RGKOTable; its column setup
            ''' is identical to the protected path.
            ''' </summary>
            Public Sub New(parentTable As RGKOTable)
                MyBase.New("VGART", parentTable)

                Me.PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = true}
                Me.REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
                Me.VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts from the parameterless constructor, so it is built without the
            ''' parentTable that the public constructor would pass.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New VGARTTable())
            End Function

            ''' <summary>
            ''' This method adds the same eight columns in the same order as UZTable, so matching
            ''' columns hold the same relative positions in both tables.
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
            End Sub 'AddColumns

            ''' <summary>
            ''' InitRow seeds the key column with RowIdentifier, giving each new VGART row a key
            ''' without caller input.
            ''' </summary>
            Protected Overrides Function InitRow(result As ModelRow) As ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function 'InitRow

            ''' <summary>
            ''' Creating the VGARTRow with Me lets its property casts to VGARTTable succeed. InitRow
            ''' then runs before the row is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VGARTRow(Me))
            End Function 'NewRow

            ''' <summary>
            ''' RowType returns VGARTRow, matching the type NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(VGARTRow)
                End Get
            End Property 'RowType

            ''' <summary>
            ''' VGART is classified as a detail table, like UZ and VORAUSZHLMWSTSL.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.detailTable
                End Get
            End Property

#Region "VGARTRow"
            ''' <summary>
            ''' Each property of VGARTRow casts _container to VGARTTable, so a VGARTRow placed in
            ''' any other table type fails with InvalidCastException when a property is accessed.
            ''' </summary>
            Public Class VGARTRow
                Inherits ModelRow

                Sub New(table As VGARTTable)

                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY maps to the column that InitRow pre-filled, so reading it on a fresh row
                ''' returns the RowIdentifier value.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, VGARTTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VGARTTable).PKEYColumn, value)
                    End Set
                End Property 'PKEY As String
    
    
                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, VGARTTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VGARTTable).REFPKEYColumn, value)
                    End Set
                End Property 'REFPKEY As String
    
    
                ''' <summary>
                ''' IDX is read and written as Integer through the generic accessor, unlike the
                ''' String members around it.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, VGARTTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, VGARTTable).IDXColumn, value)
                    End Set
                End Property 'IDX As Integer
    
    
                Public Property VALUE() As String
                    Get
                        Return [Get](Of String)(CType(_container, VGARTTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VGARTTable).VALUEColumn, value)
                    End Set
                End Property 'VALUE As String
    
    
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(CType(_container, VGARTTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VGARTTable).VALUEFICColumn, value)
                    End Set
                End Property 'VALUEFIC As String
    
    
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(CType(_container, VGARTTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VGARTTable).VALUEQMODEColumn, value)
                    End Set
                End Property 'VALUEQMODE As String
    
    
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(_container, VGARTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VGARTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property 'VALUEINFOCONDPARAM As String
    
    
                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(CType(_container, VGARTTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VGARTTable).VALUEDBColumn, value)
                    End Set
                End Property 'VALUEDB As String
    
    
            End Class
#End Region 'VGARTRow

        End Class 'VGARTTable

#End Region

#Region "Table VORAUSZHLMWSTSL"
        ' <summary>
        ' Table VORAUSZHLMWSTSL
        ' </summary>
        Partial Public Class VORAUSZHLMWSTSLTable
            Inherits Specialized.ModelTable
#Region "Columns"
            ''' <summary>
            ''' VORAUSZHLMWSTSLTable has the same eight columns as the other detail tables, plus a
            ''' ninth, VALUE1.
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
            ''' VALUE1 is the only column in this file typed Double.
            ''' </summary>
            Public ReadOnly VALUE1Column As Generic.ModelColumn(Of Double)
#End Region 'Columns
            ''' <summary>
            ''' The Protected constructor is the path Clone uses. Besides the usual eight columns,
            ''' it also creates VALUE1, so a cloned table has all nine columns.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VORAUSZHLMWSTSL")

                Me.PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = true}
                Me.REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
                Me.VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                ' VALUE1 is created last in both constructors, after VALUEDB, which matches its
                ' place at the end of AddColumns.
                Me.VALUE1Column = New Generic.ModelColumn(Of Double)("VALUE1", Nothing)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' This public constructor passes the RGKOTable to the base under the name
            ''' "VORAUSZHLMWSTSL" and builds the same nine columns as the protected one.
            ''' </summary>
            Public Sub New(parentTable As RGKOTable)
                MyBase.New("VORAUSZHLMWSTSL", parentTable)

                Me.PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = true}
                Me.REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
                Me.VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                Me.VALUE1Column = New Generic.ModelColumn(Of Double)("VALUE1", Nothing)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone uses the parameterless constructor, so the new table already has VALUE1 and
            ''' its "ColFunction" entry before InitClone runs.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New VORAUSZHLMWSTSLTable())
            End Function
            ''' <summary>
            ''' Registration order is PKEY, REFPKEY, IDX, the five VALUE columns, and VALUE1 as the
            ''' ninth column.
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
                Columns.Add(VALUE1Column)
                ' The extended property is set after VALUE1 has been added. In this file, VALUE1
                ' is the only column given an ExtendedProperties entry, keyed "ColFunction" with
                ' the string "DESC".
                VALUE1Column.ExtendedProperties("ColFunction") = "DESC"
            End Sub 'AddColumns
            ''' <summary>
            ''' InitRow stores RowIdentifier in the primary key column, exactly as the UZ and VGART
            ''' tables do.
            ''' </summary>
            Protected Overrides Function InitRow(result As ModelRow) As ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function 'InitRow
            ''' <summary>
            ''' NewRow creates a VORAUSZHLMWSTSLRow owned by this table and runs it through InitRow,
            ''' so its key is set before it is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VORAUSZHLMWSTSLRow(Me))
            End Function 'NewRow
            ''' <summary>
            ''' RowType returns VORAUSZHLMWSTSLRow, the same class NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(VORAUSZHLMWSTSLRow)
                End Get
            End Property 'RowType
            ''' <summary>
            ''' VORAUSZHLMWSTSL is also a detail table, with RGKOTable as the parent type in its
            ''' public constructor.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.detailTable
                End Get
            End Property
            Partial Public Class VORAUSZHLMWSTSLRow
                Inherits ModelRow

                ''' <summary>
                ''' The constructor passes the owning VORAUSZHLMWSTSLTable to ModelRow. Every
                ''' property below casts _container back to that type.
                ''' </summary>
                Sub New(table As VORAUSZHLMWSTSLTable)

                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY resolves through the table's PKEYColumn, which InitRow filled with the
                ''' RowIdentifier when the row was created.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, VORAUSZHLMWSTSLTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VORAUSZHLMWSTSLTable).PKEYColumn, value)
                    End Set
                End Property 'PKEY As String
    
    
                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, VORAUSZHLMWSTSLTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VORAUSZHLMWSTSLTable).REFPKEYColumn, value)
                    End Set
                End Property 'REFPKEY As String
    
    
                ''' <summary>
                ''' IDX is the Integer member of this row; the other properties shown here all read
                ''' and write Strings.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, VORAUSZHLMWSTSLTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, VORAUSZHLMWSTSLTable).IDXColumn, value)
                    End Set
                End Property 'IDX As Integer
    
    
                Public Property VALUE() As String
                    Get
                        Return [Get](Of String)(CType(_container, VORAUSZHLMWSTSLTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VORAUSZHLMWSTSLTable).VALUEColumn, value)
                    End Set
                End Property 'VALUE As String
    
    
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(CType(_container, VORAUSZHLMWSTSLTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VORAUSZHLMWSTSLTable).VALUEFICColumn, value)
                    End Set
                End Property 'VALUEFIC As String
    
    
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(CType(_container, VORAUSZHLMWSTSLTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VORAUSZHLMWSTSLTable).VALUEQMODEColumn, value)
                    End Set
                End Property 'VALUEQMODE As String
    
    
                ''' <summary>
                ''' VALUEINFOCONDPARAM reads and writes VALUEINFOCONDPARAMColumn through the same
                ''' cast to VORAUSZHLMWSTSLTable as the other properties.
                ''' </summary>
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(_container, VORAUSZHLMWSTSLTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VORAUSZHLMWSTSLTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property 'VALUEINFOCONDPARAM As String
    
    
            End Class 'VORAUSZHLMWSTSLRow
    
        End Class 'VORAUSZHLMWSTSLTable

#End Region

    End Class 'RGKOView

End Namespace
