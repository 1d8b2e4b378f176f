' Defines the table nested inside BV_ADRSBERView and part of that view's row view. The nested
' table creates eight column objects, registers them in a fixed order and then runs InitClass, so
' the column fields must be assigned before AddColumns. Rows made by NewRow get their primary key
' set from their RowIdentifier before base initialisation. The table's row class reads and writes
' each column through the base Get/Set, using the column objects held by its owning table. The row
' view does the same against column objects held by the enclosing BV_ADRSBERView, casting each one
' to ModelColumn(Of String).
Imports ObroFen.Data
Imports ObroFen.Data.Utils
Imports ObroFen.Data.Generic
Imports PatConstants
#If WPFPresent Then
Imports System.Windows
#End If
Imports ObroFen.Data.Filtering
Imports ObroFen.Data.Specialized
Namespace BaseTypes.PW.AKTEFHG
Partial Public Class BV_ADRSBERView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class RT_ADRSKRZNAMEIDSBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Clone uses this constructor to build a table with no parent. Its column list is the same
        ''' as in the parent constructor, so any column change must be made in both.
        ''' </summary>
        Protected Sub New()
            ' The string passed to the base is this table's name; the parent constructor passes
            ' the same one.
            MyBase.New("RT_ADRSKRZNAMEIDSBER")
            ' PKEY is the only column here flagged IsPKey. Every column gets a default value and
            ' an empty filter array, so no column filters apply from this constructor.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            ' IDX is an Integer column, so its default is 0 rather than Nothing; every other
            ' column is a String defaulting to Nothing.
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
            ' AddColumns reads the column fields set above. Calling it before they are assigned
            ' would pass Nothing to Columns.Add.
            AddColumns()
            ' InitClass runs last, after all eight columns are in Columns.
            InitClass()
        End Sub
        ''' <summary>
        ''' Builds the table under a BV_ADRSBERTable parent. The column setup repeats the
        ''' parameterless constructor's, in the same order.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_ADRSBERTable)
            MyBase.New("RT_ADRSKRZNAMEIDSBER", parentTable)
            'Parent Constructor
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
            ' AddColumns then InitClass, the same order as in the parameterless constructor.
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Clone gives a new empty table built with the parameterless constructor, so it has no
        ''' parent. Only Expressions and ExtendedProperties are carried over; the code here copies
        ''' no rows and no column values.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim t As ObroFen.Data.ModelTable = New RT_ADRSKRZNAMEIDSBERTable()
            ' Copies this table's expressions into the new table's collection, which the
            ' constructor has just created.
            Expressions.CopyTo(t.Expressions)
            ' t is typed as ModelTable, so it is cast to ModelRowContainer to reach the
            ' ExtendedProperties collection the copy goes into.
            ExtendedProperties.CopyTo(DirectCast(t, ModelRowContainer).ExtendedProperties)
            Return t
        End Function
        ''' <summary>
        ''' Adds the columns in declaration order, so their positions in Columns are PKEY, REFPKEY,
        ''' IDX, VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB. Code that reads
        ''' Columns by position depends on this order.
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
        ''' Writes the row's RowIdentifier into the primary key column and only then calls the base
        ''' InitRow. The base therefore sees a row whose key is already set. A row whose
        ''' RowIdentifier is "X" leaves here with that key column holding "X".
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            ' The base InitRow's result is returned unchanged.
            Return MyBase.InitRow(result)
        End Function

        ''' <summary>
        ''' Each new row is bound to this table and passes through InitRow, so no row from NewRow
        ''' starts without a key. The typed row goes out as ModelRowBase; callers cast it to
        ''' RT_ADRSKRZNAMEIDSBERRow to use the typed properties.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New RT_ADRSKRZNAMEIDSBERRow(Me))
        End Function

        ''' <summary>
        ''' Reports the row class that NewRow creates, so code working from the type sees the same
        ''' class NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(RT_ADRSKRZNAMEIDSBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Marks this table as a root table, although it can also be built under a BV_ADRSBERTable
        ''' parent.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Root
            End Get
        End Property
        ''' <summary>
        ''' Row type of the table. Every property casts _container to RT_ADRSKRZNAMEIDSBERTable to
        ''' reach the column object, so a row whose container is not this table type throws
        ''' InvalidCastException on its first property access.
        ''' </summary>
        Public Class RT_ADRSKRZNAMEIDSBERRow
            Inherits ObroFen.Data.ModelRow
            ''' <summary>
            ''' The table passed in becomes the row's container, which is what the property casts
            ''' rely on.
            ''' </summary>
            Public Sub New(ByVal table As RT_ADRSKRZNAMEIDSBERTable)
                MyBase.New(table)
            End Sub
            ''' <summary>
            ''' Reads and writes the key column. InitRow has already filled it from RowIdentifier,
            ''' so setting it replaces that value.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, RT_ADRSKRZNAMEIDSBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, RT_ADRSKRZNAMEIDSBERTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' REFPKEY is a plain String column with no key flag, so nothing here ties its value to
            ''' another row.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, RT_ADRSKRZNAMEIDSBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, RT_ADRSKRZNAMEIDSBERTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' IDX is the only Integer property. A new row reads 0 until it is set, since that is
            ''' the column default.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, RT_ADRSKRZNAMEIDSBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, RT_ADRSKRZNAMEIDSBERTable).IDXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE reads and writes the VALUE column. VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM
            ''' and VALUEDB below follow the same Get/Set pattern on their own columns.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Reads and writes the VALUEFIC column of the owning table.
            ''' </summary>
            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEFICColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Reads and writes the VALUEQMODE column; the default is Nothing, as for the other
            ''' String columns.
            ''' </summary>
            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Reads and writes the VALUEINFOCONDPARAM column of the owning table.
            ''' </summary>
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB is the last column registered by AddColumns and the last property of the
            ''' row.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
    Partial Public Class BV_ADRSBERRowView
        Inherits ModelRowView

        ''' <summary>
        ''' Row-view properties follow one pattern: cast _container to BV_ADRSBERView, take the
        ''' named column and cast it to ModelColumn(Of String) before the base Get/Set. A column
        ''' that is not a ModelColumn(Of String) makes the inner cast throw. In each group, the
        ''' _VALUE property is shown with a "_DESC" display name and the _VALUEDB property with the
        ''' bare group name.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSANGBER_DESC")>
        Public Property ADRSANGBER_VALUE As String
            Get
                ' Two casts happen on each read. The first reaches the view's column field and the
                ' second gives the String-typed column that Get reads with.
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSANGBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' Writes go through the same pair of casts as reads, so the getter and setter
                ' always touch the same column.
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSANGBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' This display name is the bare group name, while the property that reads the DB column is
        ''' named ADRSANGBER_VALUEDB. A lookup by display name finds this property, not the _DESC
        ''' one.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSANGBER")>
        Public Property ADRSANGBER_VALUEDB As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSANGBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSANGBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' Display names from VALUEFIC onward repeat the property name, unlike the _VALUE and
        ''' _VALUEDB pair.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSANGBER_VALUEFIC")>
        Public Property ADRSANGBER_VALUEFIC As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSANGBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSANGBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRSANGBER_VALUEINFOCONDPARAM")>
        Public Property ADRSANGBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSANGBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSANGBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' Last ADRSANGBER property; the ADRSAPBER group that follows has the same five suffixes
        ''' and the same display-name pattern.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSANGBER_VALUEQMODE")>
        Public Property ADRSANGBER_VALUEQMODE As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSANGBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSANGBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' The ADRSAPBER group starts here, with the same casts and naming as the ADRSANGBER group.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSAPBER_DESC")>
        Public Property ADRSAPBER_VALUE As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSAPBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSAPBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' Display name is the bare group name, while the property reads the ADRSAPBER_VALUEDB
        ''' column.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSAPBER")>
        Public Property ADRSAPBER_VALUEDB As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSAPBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSAPBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRSAPBER_VALUEFIC")>
        Public Property ADRSAPBER_VALUEFIC As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSAPBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSAPBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRSAPBER_VALUEINFOCONDPARAM")>
        Public Property ADRSAPBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSAPBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSAPBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRSAPBER_VALUEQMODE")>
        Public Property ADRSAPBER_VALUEQMODE As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSAPBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSAPBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' The ADRSBER group starts here and follows the same five-property layout.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSBER_DESC")>
        Public Property ADRSBER_VALUE As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' The bare group name again marks the property backed by the _VALUEDB column.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSBER")>
        Public Property ADRSBER_VALUEDB As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRSBER_VALUEFIC")>
        Public Property ADRSBER_VALUEFIC As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRSBER_VALUEINFOCONDPARAM")>
        Public Property ADRSBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRSBER_VALUEQMODE")>
        Public Property ADRSBER_VALUEQMODE As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' The ADRSFKTBER group has a set of _ID properties in addition to the _VALUE set. The _ID
        ''' properties have display names equal to their property names, with no _DESC or bare-name
        ''' variant.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSFKTBER_ID")>
        Public Property ADRSFKTBER_ID As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSFKTBER_IDColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSFKTBER_IDColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' The _IDDB property uses its own name as its display name, unlike the _VALUEDB property
        ''' of the same group.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSFKTBER_IDDB")>
        Public Property ADRSFKTBER_IDDB As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSFKTBER_IDDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSFKTBER_IDDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRSFKTBER_IDFIC")>
        Public Property ADRSFKTBER_IDFIC As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSFKTBER_IDFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSFKTBER_IDFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRSFKTBER_IDINFOCONDPARAM")>
        Public Property ADRSFKTBER_IDINFOCONDPARAM As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSFKTBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSFKTBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' Last _ID property of the ADRSFKTBER group; the group's _VALUE properties follow.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSFKTBER_IDQMODE")>
        Public Property ADRSFKTBER_IDQMODE As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSFKTBER_IDQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSFKTBER_IDQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' The ADRSFKTBER _VALUE set starts here, with the same "_DESC" display-name rule as the
        ''' groups above.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSFKTBER_DESC")>
        Public Property ADRSFKTBER_VALUE As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSFKTBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSFKTBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' The bare group name is shown for the _VALUEDB column here, as in the other groups.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSFKTBER")>
        Public Property ADRSFKTBER_VALUEDB As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSFKTBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSFKTBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRSFKTBER_VALUEFIC")>
        Public Property ADRSFKTBER_VALUEFIC As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSFKTBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSFKTBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRSFKTBER_VALUEINFOCONDPARAM")>
        Public Property ADRSFKTBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSFKTBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSFKTBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRSFKTBER_VALUEQMODE")>
        Public Property ADRSFKTBER_VALUEQMODE As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSFKTBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSFKTBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' The ADRSIDPABER group has both an _ID set and a _VALUE set, laid out like ADRSFKTBER.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSIDPABER_ID")>
        Public Property ADRSIDPABER_ID As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSIDPABER_IDColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSIDPABER_IDColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' As in ADRSFKTBER, the _IDDB property is shown under its own name.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSIDPABER_IDDB")>
        Public Property ADRSIDPABER_IDDB As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSIDPABER_IDDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSIDPABER_IDDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRSIDPABER_IDFIC")>
        Public Property ADRSIDPABER_IDFIC As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSIDPABER_IDFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSIDPABER_IDFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRSIDPABER_IDINFOCONDPARAM")>
        Public Property ADRSIDPABER_IDINFOCONDPARAM As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSIDPABER_IDINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSIDPABER_IDINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRSIDPABER_IDQMODE")>
        Public Property ADRSIDPABER_IDQMODE As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSIDPABER_IDQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSIDPABER_IDQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' The ADRSIDPABER _VALUE set starts here with the "_DESC" display name.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSIDPABER_DESC")>
        Public Property ADRSIDPABER_VALUE As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSIDPABER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSIDPABER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' The property backed by ADRSIDPABER_VALUEDBColumn is shown under the bare group name.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSIDPABER")>
        Public Property ADRSIDPABER_VALUEDB As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSIDPABER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSIDPABER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRSIDPABER_VALUEFIC")>
        Public Property ADRSIDPABER_VALUEFIC As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSIDPABER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSIDPABER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRSIDPABER_VALUEINFOCONDPARAM")>
        Public Property ADRSIDPABER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSIDPABER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSIDPABER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRSIDPABER_VALUEQMODE")>
        Public Property ADRSIDPABER_VALUEQMODE As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSIDPABER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSIDPABER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' The ADRSPOSTARTBER group starts here with the same casts and "_DESC" naming.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSPOSTARTBER_DESC")>
        Public Property ADRSPOSTARTBER_VALUE As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' The property backed by ADRSPOSTARTBER_VALUEDBColumn is shown under the bare group name.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSPOSTARTBER")>
        Public Property ADRSPOSTARTBER_VALUEDB As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ADRSPOSTARTBER_VALUEFIC")>
        Public Property ADRSPOSTARTBER_VALUEFIC As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' Last property of the row view; its display name repeats the property name, as the other
        ''' _VALUEINFOCONDPARAM properties do.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSPOSTARTBER_VALUEINFOCONDPARAM")>
        Public Property ADRSPOSTARTBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(CType(_container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property
    End Class

End Class
End Namespace
