' Defines, inside the TAXAView model view, two typed tables for user-control data (USERDATZUIDBER
' and UZ) and a set of typed TAXA_ accessors on the TAXA row view. Each table holds its columns as
' read-only ModelColumn fields, registers them in Columns in a fixed order and then calls
' InitClass, in every constructor shown. Rows are created through NewRow, which builds the table's
' own row class and passes it through InitRow, so a fresh row already carries its row identifier
' as primary key. Row and row-view properties hold no data themselves: each one casts _container
' to the owning type and reads or writes through that column object with the generic Get/Set.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Extensions
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.TAXA
Partial Public Class TAXAView
    Inherits ObroFen.Data.Specialized.ModelView

Partial Public Class USERDATZUIDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' PKEY is the only column in this table flagged IsPKey; InitRow fills the inherited
    ''' PrimaryKeyColumn slot with the row identifier, so rows from NewRow do not start with an
    ''' empty key.
    ''' </summary>
    Public REadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True }
    Public REadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing) 
    ''' <summary>
    ''' IDX is the only non-string column here; its row property must use Get/Set Of Integer,
    ''' because the generic type in each accessor has to match the column's declared type.
    ''' </summary>
    Public REadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing) 
    ''' <summary>
    ''' ID and VALUE each come in five parallel forms (plain, FIC, QMODE, INFOCONDPARAM, DB), which
    ''' with PKEY, REFPKEY and IDX makes 13 columns in all.
    ''' </summary>
    Public REadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing) 
    Public REadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing) 
    Public REadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing) 
    Public REadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing) 
    Public REadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing) 
    Public REadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing) 
    Public REadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing) 
    Public REadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing) 
    Public REadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing) 
    Public REadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing) 

    ''' <summary>
    ''' The table name "USERDATZUIDBER" is passed to the base together with the owning TAXATable;
    ''' the columns are then registered before InitClass runs.
    ''' </summary>
    Public Sub New(parentTable As TAXATable)
        MyBase.New("USERDATZUIDBER", parentTable)

        ' The field initializers have already created the column objects at this point, so
        ' AddColumns only puts those same instances into Columns; a new field that is not added
        ' there stays outside the collection even though its row property still compiles.
        AddColumns()
        InitClass()
    End Sub

    'the "Clone"-Function: Every class that deives from ModelTable has to override it.
    'Because it is overriding a virtual function, the return type is "ModelTable" instead of the type of the derived class.
    Public OverRides Function Clone() As ObroFen.Data.ModelTable
        ' Clone starts from a fresh instance built with the parameterless constructor and lets the
        ' base InitClone carry the state over; the new object must be this table type, because the
        ' row properties DirectCast _container to USERDATZUIDBERTable.
        Return InitClone(New TAXAView.USERDATZUIDBERTable())
    End Function

    ''' <summary>
    ''' Registration order sets each column's position in Columns: PKEY lands first and VALUEDB
    ''' thirteenth, so reordering these calls changes positional column order for anything that
    ''' walks Columns.
    ''' </summary>
    Protected Sub AddColumns()
        Columns.Add(Me.PKEYColumn)
        Columns.Add(Me.REFPKEYColumn)
        Columns.Add(Me.IDXColumn)
        Columns.Add(Me.IDColumn)
        Columns.Add(Me.IDFICColumn)
        Columns.Add(Me.IDQMODEColumn)
        Columns.Add(Me.IDINFOCONDPARAMColumn)
        Columns.Add(Me.IDDBColumn)
        Columns.Add(Me.VALUEColumn)
        Columns.Add(Me.VALUEFICColumn)
        Columns.Add(Me.VALUEQMODEColumn)
        Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Columns.Add(Me.VALUEDBColumn)
    End Sub

    ' It is possible to initialize rows with special values for each table.
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The row's own RowIdentifier becomes its primary key value; because NewRow always routes
        ' through here, each row it returns has PKEY equal to that identifier, while a row built
        ' directly with New USERDATZUIDBERRow(Me) skips this step.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
    End Function

    ' Create a new row. 
    Public Overrides Function NewRow() As ModelRowBase
        ' NewRow is declared as returning ModelRowBase, yet the object is always a
        ' USERDATZUIDBERRow, so callers can cast the result to reach the typed properties.
        Return InitRow(New USERDATZUIDBERRow(Me))
    End Function

    ''' <summary>
    ''' RowType must name the same class that NewRow creates; the two are kept in step by hand.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(USERDATZUIDBERRow)
        End Get
    End Property

    ''' <summary>
    ''' Both tables in this file report Usercontrol as their kind.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
            Return enumTableKind.Usercontrol
        End Get
    End Property

    ''' <summary>
    ''' Each property re-casts _container to USERDATZUIDBERTable on every access, so a row whose
    ''' container is not this table type throws InvalidCastException on the first property read or
    ''' write.
    ''' </summary>
    Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The table passed in becomes the row's container, which is the object every property
        ''' below resolves its column against.
        ''' </summary>
        Public Sub New(table As USERDATZUIDBERTable)
            MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Reading and writing PKEY goes through the same column object that InitRow filled, so
        ''' setting it here overwrites the identifier stamped at creation.
        ''' </summary>
        Public Property PKEY As String
            Get
                Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, Value)
            End Set
        End Property

        Public Property REFPKEY As String
            Get
                Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Typed as Integer to match IDXColumn; changing the column's type without changing this
        ''' property would break the generic Get/Set pairing.
        ''' </summary>
        Public Property IDX As Integer
            Get
                Return [Get](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
            End Get
            Set
                [Set](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' From ID onward the properties follow one pattern: the getter and setter name the
        ''' matching column field of the owning table, and a property mapped to the wrong field
        ''' would silently read or write another column.
        ''' </summary>
        Public Property ID As String
            Get
                Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, Value)
            End Set
        End Property

        Public Property IDFIC As String
            Get
                Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, Value)
            End Set
        End Property

        Public Property IDQMODE As String
            Get
                Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, Value)
            End Set
        End Property

        Public Property IDINFOCONDPARAM As String
            Get
                Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
            End Set
        End Property

        Public Property IDDB As String
            Get
                Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' VALUE and its four variants mirror the ID group above, one property per registered
        ''' column.
        ''' </summary>
        Public Property VALUE As String
            Get
                Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, Value)
            End Set
        End Property

        Public Property VALUEFIC As String
            Get
                Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, Value)
            End Set
        End Property

        Public Property VALUEQMODE As String
            Get
                Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, Value)
            End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property

        Public Property VALUEDB As String
            Get
                Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, Value)
            End Set
        End Property

    End Class

End Class

''' <summary>
''' UZ has no ID group; it keeps the five VALUE forms and adds seven numbered VALUE columns, 15
''' columns in all.
''' </summary>
Public Class UZTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' As in USERDATZUIDBER, PKEY is the only IsPKey column and is the slot InitRow fills with the
    ''' row identifier.
    ''' </summary>
    Public REadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True }
    Public REadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing) 
    Public REadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing) 
    Public REadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing) 
    Public REadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing) 
    Public REadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing) 
    Public REadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing) 
    Public REadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing) 
    ''' <summary>
    ''' VALUE1 through VALUE7 are all plain string columns with no further settings; they are
    ''' registered after VALUEDB, so in add order VALUE1 sits at zero-based position 8 and VALUE7 at
    ''' 14.
    ''' </summary>
    Public REadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing) 
    Public REadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2", Nothing) 
    Public REadOnly VALUE3Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE3", Nothing) 
    Public REadOnly VALUE4Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE4", Nothing) 
    Public REadOnly VALUE5Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE5", Nothing) 
    Public REadOnly VALUE6Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE6", Nothing) 
    Public REadOnly VALUE7Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE7", Nothing) 

    ''' <summary>
    ''' This protected constructor gives the table its name without an owning TAXATable and is the
    ''' one Clone uses; it runs AddColumns and InitClass in the same order as the public
    ''' constructor.
    ''' </summary>
    Protected  Sub New()
        MyBase.New("UZ")
        AddColumns()
        InitClass()
    End Sub

    ''' <summary>
    ''' Used when the table belongs to a TAXATable; only the base call differs from the protected
    ''' constructor.
    ''' </summary>
    Public Sub New(parentTable As TAXATable)
        MyBase.New("UZ", parentTable)

        AddColumns()
        InitClass()
    End Sub

    'the "Clone"-Function: Every class that deives from ModelTable has to override it.
    'Because it is overriding a virtual function, the return type is "ModelTable" instead of the type of the derived class.
    Public OverRides Function Clone() As ObroFen.Data.ModelTable
        ' The clone is created through the protected parameterless constructor, so it already has
        ' its 15 columns registered before InitClone copies state into it.
        Return InitClone(New TAXAView.UZTable())
    End Function

    ''' <summary>
    ''' Every column field declared above is added exactly once; a column added twice or left out
    ''' here would make Columns disagree with the row properties.
    ''' </summary>
    Protected Sub AddColumns()
        Columns.Add(Me.PKEYColumn)
        Columns.Add(Me.REFPKEYColumn)
        Columns.Add(Me.IDXColumn)
        Columns.Add(Me.VALUEColumn)
        Columns.Add(Me.VALUEFICColumn)
        Columns.Add(Me.VALUEQMODEColumn)
        Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Columns.Add(Me.VALUEDBColumn)
        ' The numbered VALUE columns follow the five named VALUE forms, keeping them as a
        ' contiguous block at the end of Columns.
        Columns.Add(Me.VALUE1Column)
        Columns.Add(Me.VALUE2Column)
        Columns.Add(Me.VALUE3Column)
        Columns.Add(Me.VALUE4Column)
        Columns.Add(Me.VALUE5Column)
        Columns.Add(Me.VALUE6Column)
        Columns.Add(Me.VALUE7Column)
    End Sub

    ' It is possible to initialize rows with special values for each table.
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Same key rule as USERDATZUIDBER: the new row's RowIdentifier is copied into the primary
        ' key column before the row is handed back.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
    End Function

    ' Create a new row. 
    Public Overrides Function NewRow() As ModelRowBase
        ' UZ rows get their primary key only through this path; constructing a UZRow directly
        ' leaves PKEY unset.
        Return InitRow(New UZRow(Me))
    End Function

    ''' <summary>
    ''' Has to stay UZRow to match the object NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(UZRow)
        End Get
    End Property

    ''' <summary>
    ''' Reports the same Usercontrol kind as USERDATZUIDBERTable.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
            Return enumTableKind.Usercontrol
        End Get
    End Property

    ''' <summary>
    ''' Properties resolve their columns by casting _container to UZTable, so UZRow is usable only
    ''' inside a UZTable; any other container fails with InvalidCastException.
    ''' </summary>
    Public Class UZRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As UZTable)
            MyBase.New(table)
        End Sub

        Public Property PKEY As String
            Get
                ' Each UZRow accessor pairs a Get Of T with the same column field in its setter,
                ' so reads and writes always hit the same column.
                Return [Get](Of String)(DirectCast(_container, UZTable).PKEYColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, UZTable).PKEYColumn, Value)
            End Set
        End Property

        Public Property REFPKEY As String
            Get
                Return [Get](Of String)(DirectCast(_container, UZTable).REFPKEYColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, UZTable).REFPKEYColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' IDX is again the single Integer column, so its Get/Set use Of Integer.
        ''' </summary>
        Public Property IDX As Integer
            Get
                Return [Get](Of Integer)(DirectCast(_container, UZTable).IDXColumn)
            End Get
            Set
                [Set](Of Integer)(DirectCast(_container, UZTable).IDXColumn, Value)
            End Set
        End Property

        Public Property VALUE As String
            Get
                Return [Get](Of String)(DirectCast(_container, UZTable).VALUEColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, UZTable).VALUEColumn, Value)
            End Set
        End Property

        Public Property VALUEFIC As String
            Get
                Return [Get](Of String)(DirectCast(_container, UZTable).VALUEFICColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, UZTable).VALUEFICColumn, Value)
            End Set
        End Property

        Public Property VALUEQMODE As String
            Get
                Return [Get](Of String)(DirectCast(_container, UZTable).VALUEQMODEColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, UZTable).VALUEQMODEColumn, Value)
            End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(DirectCast(_container, UZTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, UZTable).VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property

        Public Property VALUEDB As String
            Get
                Return [Get](Of String)(DirectCast(_container, UZTable).VALUEDBColumn)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, UZTable).VALUEDBColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' VALUE1 to VALUE7 map one-to-one to VALUE1Column to VALUE7Column; a property that named a
        ''' different numbered column would silently read or write the wrong slot.
        ''' </summary>
        Public Property VALUE1 As String
            Get
                Return [Get](Of String)(DirectCast(_container, UZTable).VALUE1Column)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, UZTable).VALUE1Column, Value)
            End Set
        End Property

        Public Property VALUE2 As String
            Get
                Return [Get](Of String)(DirectCast(_container, UZTable).VALUE2Column)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, UZTable).VALUE2Column, Value)
            End Set
        End Property

        Public Property VALUE3 As String
            Get
                Return [Get](Of String)(DirectCast(_container, UZTable).VALUE3Column)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, UZTable).VALUE3Column, Value)
            End Set
        End Property

        Public Property VALUE4 As String
            Get
                Return [Get](Of String)(DirectCast(_container, UZTable).VALUE4Column)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, UZTable).VALUE4Column, Value)
            End Set
        End Property

        Public Property VALUE5 As String
            Get
                Return [Get](Of String)(DirectCast(_container, UZTable).VALUE5Column)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, UZTable).VALUE5Column, Value)
            End Set
        End Property

        Public Property VALUE6 As String
            Get
                Return [Get](Of String)(DirectCast(_container, UZTable).VALUE6Column)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, UZTable).VALUE6Column, Value)
            End Set
        End Property

        ''' <summary>
        ''' VALUE7 maps to the last column registered in AddColumns.
        ''' </summary>
        Public Property VALUE7 As String
            Get
                Return [Get](Of String)(DirectCast(_container, UZTable).VALUE7Column)
            End Get
            Set
                [Set](Of String)(DirectCast(_container, UZTable).VALUE7Column, Value)
            End Set
        End Property

    End Class

End Class

Partial Public Class TAXARowView
    Inherits ObroFen.Data.ModelRowView

    ''' <summary>
    ''' DisplayName supplies the label that System.ComponentModel consumers such as property grids
    ''' and binding show; here it is the column name without the TAXA_ prefix.
    ''' </summary>
    <System.ComponentModel.DisplayName("AKFAMSL")>
    Public Property TAXA_AKFAMSL As String
        Get
            ' Two casts are needed: _container becomes TAXAView to reach the column member, and
            ' that member is cast to ModelColumn(Of String) so the generic Get can be used; if the
            ' column's runtime type is not ModelColumn(Of String) the cast throws
            ' InvalidCastException.
            Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_AKFAMSLColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
            [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_AKFAMSLColumn, ModelColumn(Of String)), value)
        End Set
    End Property
    ''' <summary>
    ''' Date columns use DateTime, a value type, so the property always returns a DateTime value
    ''' rather than Nothing.
    ''' </summary>
    <System.ComponentModel.DisplayName("AKTFLLDAT")>
    Public Property TAXA_AKTFLLDAT As DateTime
        Get
            ' The Of DateTime in the cast and in Get must agree with the type of
            ' TAXA_AKTFLLDATColumn.
            Return [Get](Of DateTime)(DirectCast(DirectCast(_container, TAXAView).TAXA_AKTFLLDATColumn, ModelColumn(Of DateTime)))
        End Get
        Set(value As DateTime)
            [Set](Of DateTime)(DirectCast(DirectCast(_container, TAXAView).TAXA_AKTFLLDATColumn, ModelColumn(Of DateTime)), value)
        End Set
    End Property
    <System.ComponentModel.DisplayName("AMTAZ")>
    Public Property TAXA_AMTAZ As String
        Get
            Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_AMTAZColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
            [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_AMTAZColumn, ModelColumn(Of String)), value)
        End Set
    End Property
    <System.ComponentModel.DisplayName("BEMERKUNG")>
    Public Property TAXA_BEMERKUNG As String
        Get
            Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_BEMERKUNGColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
            [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_BEMERKUNGColumn, ModelColumn(Of String)), value)
        End Set
    End Property
    ''' <summary>
    ''' Property and display names keep the umlaut, so code and bindings that refer to TAXA_DATUMÄN1
    ''' must spell it the same way.
    ''' </summary>
    <System.ComponentModel.DisplayName("DATUMÄN1")>
    Public Property TAXA_DATUMÄN1 As DateTime
        Get
            Return [Get](Of DateTime)(DirectCast(DirectCast(_container, TAXAView).TAXA_DATUMÄN1Column, ModelColumn(Of DateTime)))
        End Get
        Set(value As DateTime)
            [Set](Of DateTime)(DirectCast(DirectCast(_container, TAXAView).TAXA_DATUMÄN1Column, ModelColumn(Of DateTime)), value)
        End Set
    End Property
    <System.ComponentModel.DisplayName("DATUMÄN2")>
    Public Property TAXA_DATUMÄN2 As DateTime
        Get
            Return [Get](Of DateTime)(DirectCast(DirectCast(_container, TAXAView).TAXA_DATUMÄN2Column, ModelColumn(Of DateTime)))
        End Get
        Set(value As DateTime)
            [Set](Of DateTime)(DirectCast(DirectCast(_container, TAXAView).TAXA_DATUMÄN2Column, ModelColumn(Of DateTime)), value)
        End Set
    End Property
    <System.ComponentModel.DisplayName("DATUMÄN3")>
    Public Property TAXA_DATUMÄN3 As DateTime
        Get
            Return [Get](Of DateTime)(DirectCast(DirectCast(_container, TAXAView).TAXA_DATUMÄN3Column, ModelColumn(Of DateTime)))
        End Get
        Set(value As DateTime)
            [Set](Of DateTime)(DirectCast(DirectCast(_container, TAXAView).TAXA_DATUMÄN3Column, ModelColumn(Of DateTime)), value)
        End Set
    End Property
    <System.ComponentModel.DisplayName("DATUMZU")>
    Public Property TAXA_DATUMZU As DateTime
        Get
            Return [Get](Of DateTime)(DirectCast(DirectCast(_container, TAXAView).TAXA_DATUMZUColumn, ModelColumn(Of DateTime)))
        End Get
        Set(value As DateTime)
            [Set](Of DateTime)(DirectCast(DirectCast(_container, TAXAView).TAXA_DATUMZUColumn, ModelColumn(Of DateTime)), value)
        End Set
    End Property
    <System.ComponentModel.DisplayName("DENREMINDACTION")>
    Public Property TAXA_DENREMINDACTION As String
        Get
            Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_DENREMINDACTIONColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
            [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_DENREMINDACTIONColumn, ModelColumn(Of String)), value)
        End Set
    End Property
    ''' <summary>
    ''' Exposed as Integer rather than Boolean, so callers receive the stored number and compare it
    ''' themselves.
    ''' </summary>
    <System.ComponentModel.DisplayName("ISIMPREMINDER")>
    Public Property TAXA_ISIMPREMINDER As Integer
        Get
            Return [Get](Of Integer)(DirectCast(DirectCast(_container, TAXAView).TAXA_ISIMPREMINDERColumn, ModelColumn(Of Integer)))
        End Get
        Set(value As Integer)
            [Set](Of Integer)(DirectCast(DirectCast(_container, TAXAView).TAXA_ISIMPREMINDERColumn, ModelColumn(Of Integer)), value)
        End Set
    End Property
    ''' <summary>
    ''' Like ISIMPREMINDER, this is an Integer column read and written as-is with no conversion.
    ''' </summary>
    <System.ComponentModel.DisplayName("ISMUSTERMASKE")>
    Public Property TAXA_ISMUSTERMASKE As Integer
        Get
            Return [Get](Of Integer)(DirectCast(DirectCast(_container, TAXAView).TAXA_ISMUSTERMASKEColumn, ModelColumn(Of Integer)))
        End Get
        Set(value As Integer)
            [Set](Of Integer)(DirectCast(DirectCast(_container, TAXAView).TAXA_ISMUSTERMASKEColumn, ModelColumn(Of Integer)), value)
        End Set
    End Property
    <System.ComponentModel.DisplayName("LANDSL")>
    Public Property TAXA_LANDSL As String
        Get
            Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_LANDSLColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
            [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_LANDSLColumn, ModelColumn(Of String)), value)
        End Set
    End Property
    <System.ComponentModel.DisplayName("LZTAKTIONDT")>
    Public Property TAXA_LZTAKTIONDT As DateTime
        Get
            Return [Get](Of DateTime)(DirectCast(DirectCast(_container, TAXAView).TAXA_LZTAKTIONDTColumn, ModelColumn(Of DateTime)))
        End Get
        Set(value As DateTime)
            [Set](Of DateTime)(DirectCast(DirectCast(_container, TAXAView).TAXA_LZTAKTIONDTColumn, ModelColumn(Of DateTime)), value)
        End Set
    End Property
    ''' <summary>
    ''' Last of the TAXA_ accessors; each one follows the same double-cast pattern, so adding a
    ''' column means adding a property here with matching type in the attribute-free cast, Get and
    ''' Set.
    ''' </summary>
    <System.ComponentModel.DisplayName("LZTREAKTIONDT")>
    Public Property TAXA_LZTREAKTIONDT As DateTime
        Get
            Return [Get](Of DateTime)(DirectCast(DirectCast(_container, TAXAView).TAXA_LZTREAKTIONDTColumn, ModelColumn(Of DateTime)))
        End Get
        Set(value As DateTime)
            ' The setter casts the column the same way as the getter, so reading and writing
            ' always use the same typed column of the view.
            [Set](Of DateTime)(DirectCast(DirectCast(_container, TAXAView).TAXA_LZTREAKTIONDTColumn, ModelColumn(Of DateTime)), value)
        End Set
    End Property
End Class

End Class

End Namespace
