' Defines typed view tables for the RENNETO model: STATUS, USERDATAENIDBER and USERDATZUIDBER,
' each built on ModelTable with a matching typed row class. A table constructor creates every
' column object with a default value, marks PKEY as the key column, and then calls AddColumns and
' InitClass in that order. NewRow builds a typed row bound to its table, and InitRow copies the
' row's RowIdentifier into the primary key column. Each typed row property reads or writes one
' column through the owning table it casts from _container. With Option Strict Off, implicit
' narrowing conversions compile, so a value returned by Me.Get is converted to the property's
' declared type at run time.
Option Strict Off
Option Explicit On
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports Helper.TypedDataSet.Extensions

Namespace BaseTypes.P6.RENNETO
	
Partial Public Class RENNETOView
    Inherits ObroFen.Data.Specialized.ModelView
	
    
    Partial Public Class STATUSTable
        Inherits ObroFen.Data.Specialized.ModelTable
        
        ''' <summary>
        ''' Builds the STATUS view table under the given RENNETO parent. Every column field must be
        ''' created before AddColumns runs, because AddColumns reads them. AddColumns in turn runs
        ''' before InitClass, so InitClass is reached with all columns already added.
        ''' </summary>
        Public Sub New(ByVal parentTable As RENNETOTable)
            MyBase.New("STATUS", parentTable)
            ' PKEY is the only STATUS column created with IsPKey set. The string columns default
            ' to Nothing rather than to an empty string.
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = true}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            ' IDX is an integer column, so its default is 0 and not Nothing.
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
            Me.VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
            ' VALUE4 is the only Double column in STATUS. Its default of 0 matches the Double
            ' returned by the row's VALUE4 property.
            Me.VALUE4Column = New ModelColumn(Of Double)("VALUE4", 0)
            Me.VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)
            Me.AddColumns
            Me.InitClass
        End Sub
        
        ''' <summary>
        ''' The clone starts from a fresh STATUSTable built without a parent, and InitClone receives
        ''' it. Whatever InitClone returns is passed back as the ModelTable.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New STATUSTable())
        End Function
        
        ''' <summary>
        ''' Protected and called only from the constructors shown here. A column must be assigned
        ''' before this runs, because Columns.Add receives the field's current reference.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(Me.PKEYColumn)
            MyBase.Columns.Add(Me.REFPKEYColumn)
            MyBase.Columns.Add(Me.IDXColumn)
            MyBase.Columns.Add(Me.VALUEColumn)
            MyBase.Columns.Add(Me.VALUEFICColumn)
            MyBase.Columns.Add(Me.VALUEQMODEColumn)
            MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(Me.VALUEDBColumn)
            MyBase.Columns.Add(Me.VALUE1Column)
            ' Each ColFunction tag is set on the column object right after the column is added.
            ' VALUE1 is tagged GALBETO, VALUE2 QMODE, VALUE3 INFOCONDPARAM and VALUE5 TOOLTIP. VALUE4
            ' and the unnumbered columns get no tag. The tag strings must stay exactly as written
            ' for anything that matches on them.
            Me.VALUE1Column.ExtendedProperties.Item("ColFunction") = "GALBETO"
            ' VALUE2 follows the same pattern as VALUE1: the column is added first and then
            ' tagged.
            MyBase.Columns.Add(Me.VALUE2Column)
            Me.VALUE2Column.ExtendedProperties.Item("ColFunction") = "QMODE"
            MyBase.Columns.Add(Me.VALUE3Column)
            Me.VALUE3Column.ExtendedProperties.Item("ColFunction") = "INFOCONDPARAM"
            ' VALUE4 is added with no ColFunction tag, so tag lookups on it find no entry set by
            ' this code.
            MyBase.Columns.Add(Me.VALUE4Column)
            MyBase.Columns.Add(Me.VALUE5Column)
            Me.VALUE5Column.ExtendedProperties.Item("ColFunction") = "TOOLTIP"
        End Sub
        
        ''' <summary>
        ''' Every row passed through here leaves with its key column set to its own RowIdentifier.
        ''' The same row object is returned so that NewRow can return the result of the call
        ''' directly.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        
        ''' <summary>
        ''' A row from NewRow is a STATUSRow tied to this table, and its PKEY already holds the row
        ''' identifier before any caller touches it.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New STATUSRow(Me))
        End Function
        
        ''' <summary>
        ''' Reports the same row class that NewRow creates, so the type code matches the type of the
        ''' rows the table produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(STATUSRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Marks the table as a typed view. USERDATAENIDBERTable returns the same kind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return enumTableKind.TypedView
            End Get
        End Property
        
        ''' <summary>
        ''' Typed accessors for one STATUS row. Each property looks up its column on the owning
        ''' table at call time, so the row holds no copy of its column objects.
        ''' </summary>
        Public Class STATUSRow
            Inherits ObroFen.Data.ModelRow
            
            ''' <summary>
            ''' The property accessors cast _container to STATUSTable with CType. A row whose
            ''' container is not a STATUSTable throws InvalidCastException on first property access.
            ''' </summary>
            Public Sub New(ByVal table As STATUSTable)
                MyBase.New(table)
            End Sub
            
            ''' <summary>
            ''' Setting PKEY replaces the RowIdentifier that InitRow stored when the row was
            ''' created.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(_container,STATUSTable).PKEYColumn)
                End Get
                Set
                    Me.Set(CType(_container,STATUSTable).PKEYColumn, value)
                End Set
            End Property
            
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(_container,STATUSTable).REFPKEYColumn)
                End Get
                Set
                    Me.Set(CType(_container,STATUSTable).REFPKEYColumn, value)
                End Set
            End Property
            
            ''' <summary>
            ''' IDX is typed as Integer, matching the Of Integer column.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(CType(_container,STATUSTable).IDXColumn)
                End Get
                Set
                    Me.Set(CType(_container,STATUSTable).IDXColumn, value)
                End Set
            End Property
            
            Public Property VALUE() As String
                Get
                    Return Me.Get(CType(_container,STATUSTable).VALUEColumn)
                End Get
                Set
                    Me.Set(CType(_container,STATUSTable).VALUEColumn, value)
                End Set
            End Property
            
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container,STATUSTable).VALUEFICColumn)
                End Get
                Set
                    Me.Set(CType(_container,STATUSTable).VALUEFICColumn, value)
                End Set
            End Property
            
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container,STATUSTable).VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(CType(_container,STATUSTable).VALUEQMODEColumn, value)
                End Set
            End Property
            
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container,STATUSTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(CType(_container,STATUSTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(CType(_container,STATUSTable).VALUEDBColumn)
                End Get
                Set
                    Me.Set(CType(_container,STATUSTable).VALUEDBColumn, value)
                End Set
            End Property
            
            Public Property VALUE1() As String
                Get
                    Return Me.Get(CType(_container,STATUSTable).VALUE1Column)
                End Get
                Set
                    Me.Set(CType(_container,STATUSTable).VALUE1Column, value)
                End Set
            End Property
            
            Public Property VALUE2() As String
                Get
                    Return Me.Get(CType(_container,STATUSTable).VALUE2Column)
                End Get
                Set
                    Me.Set(CType(_container,STATUSTable).VALUE2Column, value)
                End Set
            End Property
            
            Public Property VALUE3() As String
                Get
                    Return Me.Get(CType(_container,STATUSTable).VALUE3Column)
                End Get
                Set
                    Me.Set(CType(_container,STATUSTable).VALUE3Column, value)
                End Set
            End Property
            
            ''' <summary>
            ''' VALUE4 returns a Double, in line with the only non-string, non-IDX column in STATUS.
            ''' </summary>
            Public Property VALUE4() As Double
                Get
                    Return Me.Get(CType(_container,STATUSTable).VALUE4Column)
                End Get
                Set
                    Me.Set(CType(_container,STATUSTable).VALUE4Column, value)
                End Set
            End Property
            
            ''' <summary>
            ''' VALUE5 reads the column that AddColumns tags TOOLTIP.
            ''' </summary>
            Public Property VALUE5() As String
                Get
                    Return Me.Get(CType(_container,STATUSTable).VALUE5Column)
                End Get
                Set
                    Me.Set(CType(_container,STATUSTable).VALUE5Column, value)
                End Set
            End Property
        End Class
    End Class
    
    ''' <summary>
    ''' Unlike STATUS, this class declares all of its column fields here as ReadOnly. ReadOnly
    ''' fields can only be assigned in a constructor, which is why each constructor builds the full
    ''' set of columns.
    ''' </summary>
    Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
        
        ''' <summary>
        ''' PKEYColumn is the key column. InitRow fills it with each new row's RowIdentifier.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        
        ''' <summary>
        ''' IDXColumn is the only integer column in this table. Every other column holds a string.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        
        ''' <summary>
        ''' The ID group (ID, IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB) uses the same suffixes as the
        ''' VALUE group that follows it, giving two parallel sets of five string columns.
        ''' </summary>
        Public ReadOnly IDColumn As ModelColumn(Of String)
        
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        
        Public ReadOnly IDDBColumn As ModelColumn(Of String)
        
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        
        ''' <summary>
        ''' Builds the table with no parent, and Clone uses this constructor. It creates new column
        ''' objects in the same order as the public constructor, so a clone never shares column
        ''' instances with the source table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATAENIDBER")
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = true}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
            Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            Me.AddColumns
            Me.InitClass
        End Sub
        
        ''' <summary>
        ''' Same column setup as the protected constructor. The only difference is that the RENNETO
        ''' parent is passed to the base.
        ''' </summary>
        Public Sub New(ByVal parentTable As RENNETOTable)
            MyBase.New("USERDATAENIDBER", parentTable)
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = true}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
            Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            ' The columns exist before AddColumns adds them, and InitClass runs only after all
            ' thirteen have been added.
            Me.AddColumns
            Me.InitClass
        End Sub
        
        ''' <summary>
        ''' The parameterless constructor supplies a table with fresh columns and no parent.
        ''' InitClone receives it, and its result is returned.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New USERDATAENIDBERTable())
        End Function
        
        ''' <summary>
        ''' Thirteen columns are added in declaration order. No ColFunction tags are set here,
        ''' unlike STATUS, whose VALUE1, VALUE2, VALUE3 and VALUE5 are tagged.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(Me.PKEYColumn)
            MyBase.Columns.Add(Me.REFPKEYColumn)
            MyBase.Columns.Add(Me.IDXColumn)
            MyBase.Columns.Add(Me.IDColumn)
            MyBase.Columns.Add(Me.IDFICColumn)
            MyBase.Columns.Add(Me.IDQMODEColumn)
            MyBase.Columns.Add(Me.IDINFOCONDPARAMColumn)
            MyBase.Columns.Add(Me.IDDBColumn)
            MyBase.Columns.Add(Me.VALUEColumn)
            MyBase.Columns.Add(Me.VALUEFICColumn)
            MyBase.Columns.Add(Me.VALUEQMODEColumn)
            MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(Me.VALUEDBColumn)
        End Sub
        
        ''' <summary>
        ''' Copies RowIdentifier into the key column, so PKEY starts out equal to the row's
        ''' identifier, the same as in STATUS.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        
        ''' <summary>
        ''' Returns a USERDATAENIDBERRow bound to this table, already keyed by InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New USERDATAENIDBERRow(Me))
        End Function
        
        ''' <summary>
        ''' Matches the row class built in NewRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property
        
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return enumTableKind.TypedView
            End Get
        End Property
        
        ''' <summary>
        ''' Typed accessors for one USERDATAENIDBER row. Each getter and setter reaches its column
        ''' through the owning table cast from _container.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow
            
            ''' <summary>
            ''' The accessors depend on this table argument: they cast _container to
            ''' USERDATAENIDBERTable. A container of any other type makes that cast throw
            ''' InvalidCastException.
            ''' </summary>
            Public Sub New(ByVal table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub
            
            ''' <summary>
            ''' Assigning PKEY overwrites the identifier that InitRow stored.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(_container,USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set
                    Me.Set(CType(_container,USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property
            
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(_container,USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set
                    Me.Set(CType(_container,USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            
            ''' <summary>
            ''' IDX returns an Integer, the only non-string property in this row.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(CType(_container,USERDATAENIDBERTable).IDXColumn)
                End Get
                Set
                    Me.Set(CType(_container,USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property
            
            ''' <summary>
            ''' ID is the first column of the ID group, which parallels the VALUE group.
            ''' </summary>
            Public Property ID() As String
                Get
                    Return Me.Get(CType(_container,USERDATAENIDBERTable).IDColumn)
                End Get
                Set
                    Me.Set(CType(_container,USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property
            
            Public Property IDFIC() As String
                Get
                    Return Me.Get(CType(_container,USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set
                    Me.Set(CType(_container,USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property
            
            Public Property IDQMODE() As String
                Get
                    Return Me.Get(CType(_container,USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set
                    Me.Set(CType(_container,USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property
            
            Public Property IDINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container,USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(CType(_container,USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            
            Public Property IDDB() As String
                Get
                    Return Me.Get(CType(_container,USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set
                    Me.Set(CType(_container,USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property
            
            ''' <summary>
            ''' VALUE is the first column of the second group, whose suffixes match those of the ID
            ''' group.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(CType(_container,USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set
                    Me.Set(CType(_container,USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property
            
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container,USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set
                    Me.Set(CType(_container,USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property
            
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container,USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(CType(_container,USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container,USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(CType(_container,USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            
            ''' <summary>
            ''' VALUEDB is the last column that AddColumns adds to this table.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(CType(_container,USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set
                    Me.Set(CType(_container,USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
    
    Partial Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
        
        ''' <summary>
        ''' USERDATZUIDBERTable repeats the USERDATAENIDBER column layout field for field: the same
        ''' names, types and defaults, with PKEY as the key.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        
        Public ReadOnly IDColumn As ModelColumn(Of String)
        
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        
        Public ReadOnly IDDBColumn As ModelColumn(Of String)
        
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        
        ''' <summary>
        ''' Protected and parameterless, used by Clone to build an unparented copy. The columns are
        ''' created in the same order as in the public constructor.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATZUIDBER")
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = true}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
            Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            Me.AddColumns
            Me.InitClass
        End Sub
        
        ''' <summary>
        ''' Builds the table under its RENNETO parent. All column fields are created before AddColumns
        ''' and InitClass run, in the same order as in the STATUS and USERDATAENIDBER constructors.
        ''' </summary>
        Public Sub New(ByVal parentTable As RENNETOTable)
            MyBase.New("USERDATZUIDBER", parentTable)
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = true}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
            Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            ' All thirteen ReadOnly fields are assigned before these calls, so AddColumns finds
            ' every column already created.
            Me.AddColumns
            Me.InitClass
        End Sub
        
        ''' <summary>
        ''' The copy comes from the parameterless constructor, and InitClone receives it and
        ''' produces the returned table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New USERDATZUIDBERTable())
        End Function
    End Class
End Class
End Namespace
