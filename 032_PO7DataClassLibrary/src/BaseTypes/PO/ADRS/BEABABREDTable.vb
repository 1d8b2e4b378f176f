' Defines BEABABRED, a lookup child table of ADRSST08Table. It shares the five common value
' columns with the other children and also has VALUE1 to VALUE5. Rows link to their parent through
' REFPKEY, matched by ADRSST08Row.BEABABRED_Row against the parent's PKEY, and that accessor
' creates the row if none exists. AddColumns tags four of the extra columns with a ColFunction
' entry in ExtendedProperties. ADRSST08Row.BEABABRED writes VALUEDB and VALUE and clears VALUE1 to
' VALUE5 whenever the code changes.
Namespace BaseTypes.PO.ADRS
Partial Public Class ADRSST08View
    Inherits ObroFen.Data.Specialized.ModelView
    Public Class BEABABREDTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' Used by Clone. AddColumns runs here too, so a clone's columns get the same ColFunction
        ''' tags.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BEABABRED")
            AddColumns()
            Me.InitClass()
        End Sub
        Public Sub New(parentTable As ADRSST08View.ADRSST08Table)
            ' The name must stay BEABABRED, because ADRSST08Table and ADRSST08View find this table
            ' by that string.
            MyBase.New("BEABABRED", parentTable)
            AddColumns()
            Me.InitClass()
        End Sub
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The copy is built without a parent and then handed to InitClone.
            Return InitClone(New BEABABREDTable())
        End Function
#Region "Columns"
        ''' <summary>
        ''' Thirteen columns: the eight common ones, then VALUE1 to VALUE5. Each tag is set right
        ''' after its column is added, and because the column fields belong to each table instance,
        ''' each instance tags its own columns.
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
            Me.Columns.Add(VALUE1Column)
            ' The tags are the same as in BEABANREDTable: GALBETO, QMODE, INFOCONDPARAM, none for
            ' VALUE4, and TOOLTIP.
            VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
            Me.Columns.Add(VALUE2Column)
            ' The QMODE tag goes on VALUE2, even though the table also has a separate VALUEQMODE
            ' column.
            VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
            Me.Columns.Add(VALUE3Column)
            ' Likewise, the INFOCONDPARAM tag goes on VALUE3, not on VALUEINFOCONDPARAM.
            VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
            Me.Columns.Add(VALUE4Column)
            ' VALUE4 is added with no ColFunction entry.
            Me.Columns.Add(VALUE5Column)
            VALUE5Column.ExtendedProperties("ColFunction") = "TOOLTIP"
        End Sub
        ''' <summary>
        ''' Gets the <see cref="PKEYColumn"/> of the <see cref="BEABABREDTable"/> .
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' Gets the <see cref="REFPKEYColumn"/> of the <see cref="BEABABREDTable"/> .
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' Gets the <see cref="IDXColumn"/> of the <see cref="BEABABREDTable"/> .
        ''' </summary>
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' Gets the <see cref="VALUEColumn"/> of the <see cref="BEABABREDTable"/> .
        ''' </summary>
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        ''' <summary>
        ''' Gets the <see cref="VALUEFICColumn"/> of the <see cref="BEABABREDTable"/> .
        ''' </summary>
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        ''' <summary>
        ''' Gets the <see cref="VALUEQMODEColumn"/> of the <see cref="BEABABREDTable"/> .
        ''' </summary>
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        ''' <summary>
        ''' Gets the <see cref="VALUEINFOCONDPARAMColumn"/> of the <see cref="BEABABREDTable"/> .
        ''' </summary>
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ''' <summary>
        ''' Gets the <see cref="VALUEDBColumn"/> of the <see cref="BEABABREDTable"/> .
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        ''' <summary>
        ''' Gets the <see cref="VALUE1Column"/> of the <see cref="BEABABREDTable"/> .
        ''' </summary>
        Public ReadOnly VALUE1Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
        ''' <summary>
        ''' Gets the <see cref="VALUE2Column"/> of the <see cref="BEABABREDTable"/> .
        ''' </summary>
        Public ReadOnly VALUE2Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
        ''' <summary>
        ''' Gets the <see cref="VALUE3Column"/> of the <see cref="BEABABREDTable"/> .
        ''' </summary>
        Public ReadOnly VALUE3Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)
        ''' <summary>
        ''' Gets the <see cref="VALUE4Column"/> of the <see cref="BEABABREDTable"/> .
        ''' </summary>
        Public ReadOnly VALUE4Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4", Nothing)
        ''' <summary>
        ''' Gets the <see cref="VALUE5Column"/> of the <see cref="BEABABREDTable"/> .
        ''' </summary>
        Public ReadOnly VALUE5Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5", Nothing)
#End Region
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' For rows made by ADRSST08Row.BEABABRED_Row, PKEY is then set to a GUID before
            ' AddRow.
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BEABABREDRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BEABABREDRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Reports LookupTable, as the other children do.
                Return PatConstants.enumTableKind.LookupTable
            End Get
        End Property

        ''' <summary>
        ''' Each accessor casts _container to BEABABREDTable, so the row must belong to that table.
        ''' </summary>
        Public Class BEABABREDRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As BEABABREDTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, BEABABREDTable).PKEYColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, BEABABREDTable).PKEYColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Must equal the parent's PKEY, or ADRSST08Row.BEABABRED_Row adds a second row instead
            ''' of returning this one.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, BEABABREDTable).REFPKEYColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, BEABABREDTable).REFPKEYColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Rows created by ADRSST08Row.BEABABRED_Row leave IDX at 0.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, BEABABREDTable).IDXColumn)
                End Get
                Set(Value As Integer)
                    [Set](CType(_container, BEABABREDTable).IDXColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Overwritten with the code by ADRSST08Row.BEABABRED whenever the code changes.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, BEABABREDTable).VALUEColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, BEABABREDTable).VALUEColumn, Value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, BEABABREDTable).VALUEFICColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, BEABABREDTable).VALUEFICColumn, Value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, BEABABREDTable).VALUEQMODEColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, BEABABREDTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, BEABABREDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, BEABABREDTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' ADRSST08Row.BEABABRED compares this value before writing, so assigning the same code
            ''' changes nothing on this row.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](CType(_container, BEABABREDTable).VALUEDBColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, BEABABREDTable).VALUEDBColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Cleared to Nothing whenever ADRSST08Row.BEABABRED changes the code. Set VALUE1 to
            ''' VALUE5 after assigning the code, or they are lost.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return [Get](CType(_container, BEABABREDTable).VALUE1Column)
                End Get
                Set(Value As String)
                    [Set](CType(_container, BEABABREDTable).VALUE1Column, Value)
                End Set
            End Property
            ''' <summary>
            ''' Holds the column tagged QMODE and is cleared with the others on a change of the
            ''' code.
            ''' </summary>
            Public Property VALUE2 As String
                Get
                    Return [Get](CType(_container, BEABABREDTable).VALUE2Column)
                End Get
                Set(Value As String)
                    [Set](CType(_container, BEABABREDTable).VALUE2Column, Value)
                End Set
            End Property
            ''' <summary>
            ''' Holds the column tagged INFOCONDPARAM and is cleared with the others on a change of
            ''' the code.
            ''' </summary>
            Public Property VALUE3 As String
                Get
                    Return [Get](CType(_container, BEABABREDTable).VALUE3Column)
                End Get
                Set(Value As String)
                    [Set](CType(_container, BEABABREDTable).VALUE3Column, Value)
                End Set
            End Property
            ''' <summary>
            ''' The untagged extra column, which is also cleared on a change of the code.
            ''' </summary>
            Public Property VALUE4 As String
                Get
                    Return [Get](CType(_container, BEABABREDTable).VALUE4Column)
                End Get
                Set(Value As String)
                    [Set](CType(_container, BEABABREDTable).VALUE4Column, Value)
                End Set
            End Property
            ''' <summary>
            ''' Holds the column tagged TOOLTIP and is cleared on a change of the code like VALUE1
            ''' to VALUE4.
            ''' </summary>
            Public Property VALUE5 As String
                Get
                    Return [Get](CType(_container, BEABABREDTable).VALUE5Column)
                End Get
                Set(Value As String)
                    [Set](CType(_container, BEABABREDTable).VALUE5Column, Value)
                End Set
            End Property
        End Class

    End Class
End Class
End Namespace
