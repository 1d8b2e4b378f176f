' Defines ANSPFREMD, a lookup child table of ADRSST08Table whose rows each belong to one parent
' row. A row links to its parent through REFPKEY, which ADRSST08Row.ANSPFREMD_Row matches against
' the parent's PKEY. VALUEDB holds the stored code and VALUE its description, and
' ADRSST08Row.ANSPFREMD writes both. The public constructor attaches the table under a parent,
' while the protected one serves Clone.
Namespace BaseTypes.PO.ADRS
Partial Public Class ADRSST08View
    Inherits ObroFen.Data.Specialized.ModelView
    Public Class ANSPFREMDTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' Used by Clone; no parent table is passed to the base.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ANSPFREMD")
            AddColumns()
            Me.InitClass()
        End Sub
        Public Sub New(parentTable As ADRSST08View.ADRSST08Table)
            ' The name must stay ANSPFREMD, because ADRSST08Table, ADRSST08View and the row
            ' accessors all find this table by that string.
            MyBase.New("ANSPFREMD", parentTable)
            AddColumns()
            Me.InitClass()
        End Sub
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The copy is built without a parent and then handed to InitClone.
            Return InitClone(New ANSPFREMDTable())
        End Function
#Region "Columns"
        ''' <summary>
        ''' Eight columns, with IDX the only Integer (default 0) and the rest Strings defaulting to
        ''' Nothing. Unlike BEABANRED and BEABABRED, this table has no VALUE1 to VALUE5.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
        End Sub
        ''' <summary>
        ''' Gets the <see cref="PKEYColumn"/> of the <see cref="ANSPFREMDTable"/> .
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' Gets the <see cref="REFPKEYColumn"/> of the <see cref="ANSPFREMDTable"/> .
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' Gets the <see cref="IDXColumn"/> of the <see cref="ANSPFREMDTable"/> .
        ''' </summary>
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' Gets the <see cref="VALUEColumn"/> of the <see cref="ANSPFREMDTable"/> .
        ''' </summary>
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        ''' <summary>
        ''' Gets the <see cref="VALUEFICColumn"/> of the <see cref="ANSPFREMDTable"/> .
        ''' </summary>
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        ''' <summary>
        ''' Gets the <see cref="VALUEQMODEColumn"/> of the <see cref="ANSPFREMDTable"/> .
        ''' </summary>
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        ''' <summary>
        ''' Gets the <see cref="VALUEINFOCONDPARAMColumn"/> of the <see cref="ANSPFREMDTable"/> .
        ''' </summary>
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ''' <summary>
        ''' Gets the <see cref="VALUEDBColumn"/> of the <see cref="ANSPFREMDTable"/> .
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
#End Region
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' For rows made by ADRSST08Row.ANSPFREMD_Row, PKEY is then set to a GUID before
            ' AddRow.
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New ANSPFREMDRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ANSPFREMDRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Reports LookupTable, like the other three children; the parent ADRSST08Table
                ' reports SpecificTable.
                Return PatConstants.enumTableKind.LookupTable
            End Get
        End Property

        ''' <summary>
        ''' Each accessor casts _container to ANSPFREMDTable, so the row must belong to that table.
        ''' </summary>
        Public Class ANSPFREMDRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As ANSPFREMDTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, ANSPFREMDTable).PKEYColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, ANSPFREMDTable).PKEYColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Must equal the parent's PKEY exactly. Otherwise the parent's accessor does not find
            ''' this row and adds another.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, ANSPFREMDTable).REFPKEYColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, ANSPFREMDTable).REFPKEYColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Rows created by ADRSST08Row.ANSPFREMD_Row leave IDX at its default of 0.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, ANSPFREMDTable).IDXColumn)
                End Get
                Set(Value As Integer)
                    [Set](CType(_container, ANSPFREMDTable).IDXColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' The description side, which ADRSST08Row.ANSPFREMD overwrites with the code on every
            ''' change.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, ANSPFREMDTable).VALUEColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, ANSPFREMDTable).VALUEColumn, Value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, ANSPFREMDTable).VALUEFICColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, ANSPFREMDTable).VALUEFICColumn, Value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, ANSPFREMDTable).VALUEQMODEColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, ANSPFREMDTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, ANSPFREMDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, ANSPFREMDTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' The value the parent's setter compares against to decide whether to write anything.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](CType(_container, ANSPFREMDTable).VALUEDBColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, ANSPFREMDTable).VALUEDBColumn, Value)
                End Set
            End Property
        End Class

    End Class
End Class
End Namespace
