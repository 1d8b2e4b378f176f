' Defines BEABANRED, a lookup child table of ADRSST08Table with the five common value columns plus
' VALUE1 to VALUE5. Rows point to their parent through REFPKEY, which ADRSST08Row.BEABANRED_Row
' matches against the parent's PKEY, creating the row when none matches. AddColumns tags VALUE1,
' VALUE2, VALUE3 and VALUE5 with a ColFunction entry in ExtendedProperties. ADRSST08Row.BEABANRED
' writes VALUEDB and VALUE and resets VALUE1 to VALUE5 when the code changes.
Namespace BaseTypes.PO.ADRS
Partial Public Class ADRSST08View
    Inherits ObroFen.Data.Specialized.ModelView
    Public Class BEABANREDTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' Used by Clone. AddColumns runs here too, so clones carry the same tags.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BEABANRED")
            AddColumns()
            Me.InitClass()
        End Sub
        Public Sub New(parentTable As ADRSST08View.ADRSST08Table)
            ' The name must stay BEABANRED, because ADRSST08Table and ADRSST08View find this table
            ' by that string.
            MyBase.New("BEABANRED", parentTable)
            AddColumns()
            Me.InitClass()
        End Sub
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The copy is built without a parent and then handed to InitClone.
            Return InitClone(New BEABANREDTable())
        End Function
#Region "Columns"
        ''' <summary>
        ''' Thirteen columns: the eight common ones, then VALUE1 to VALUE5, each tag written right
        ''' after its column is added. The column fields belong to the instance, so every table
        ''' instance tags its own column objects.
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
            ' VALUE1 is the column ADRSST08View exposes as BEABANRED_VALUE1.
            VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
            Me.Columns.Add(VALUE2Column)
            ' The QMODE tag sits on VALUE2, separate from the table's own VALUEQMODE column.
            VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
            Me.Columns.Add(VALUE3Column)
            ' The INFOCONDPARAM tag sits on VALUE3, separate from VALUEINFOCONDPARAM.
            VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
            ' VALUE4 gets no ColFunction entry.
            Me.Columns.Add(VALUE4Column)
            Me.Columns.Add(VALUE5Column)
            ' VALUE5, the last column added, carries the TOOLTIP tag.
            VALUE5Column.ExtendedProperties("ColFunction") = "TOOLTIP"
        End Sub
        ''' <summary>
        ''' Gets the <see cref="PKEYColumn"/> of the <see cref="BEABANREDTable"/> .
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' Gets the <see cref="REFPKEYColumn"/> of the <see cref="BEABANREDTable"/> .
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' Gets the <see cref="IDXColumn"/> of the <see cref="BEABANREDTable"/> .
        ''' </summary>
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' Gets the <see cref="VALUEColumn"/> of the <see cref="BEABANREDTable"/> .
        ''' </summary>
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        ''' <summary>
        ''' Gets the <see cref="VALUEFICColumn"/> of the <see cref="BEABANREDTable"/> .
        ''' </summary>
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        ''' <summary>
        ''' Gets the <see cref="VALUEQMODEColumn"/> of the <see cref="BEABANREDTable"/> .
        ''' </summary>
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        ''' <summary>
        ''' Gets the <see cref="VALUEINFOCONDPARAMColumn"/> of the <see cref="BEABANREDTable"/> .
        ''' </summary>
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ''' <summary>
        ''' Gets the <see cref="VALUEDBColumn"/> of the <see cref="BEABANREDTable"/> .
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        ''' <summary>
        ''' Gets the <see cref="VALUE1Column"/> of the <see cref="BEABANREDTable"/> .
        ''' </summary>
        Public ReadOnly VALUE1Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
        ''' <summary>
        ''' Gets the <see cref="VALUE2Column"/> of the <see cref="BEABANREDTable"/> .
        ''' </summary>
        Public ReadOnly VALUE2Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
        ''' <summary>
        ''' Gets the <see cref="VALUE3Column"/> of the <see cref="BEABANREDTable"/> .
        ''' </summary>
        Public ReadOnly VALUE3Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)
        ''' <summary>
        ''' Gets the <see cref="VALUE4Column"/> of the <see cref="BEABANREDTable"/> .
        ''' </summary>
        Public ReadOnly VALUE4Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4", Nothing)
        ''' <summary>
        ''' Gets the <see cref="VALUE5Column"/> of the <see cref="BEABANREDTable"/> .
        ''' </summary>
        Public ReadOnly VALUE5Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5", Nothing)
#End Region
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' For rows made by ADRSST08Row.BEABANRED_Row, PKEY is then set to a GUID before
            ' AddRow.
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BEABANREDRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BEABANREDRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Reports LookupTable, like the other children of ADRSST08Table.
                Return PatConstants.enumTableKind.LookupTable
            End Get
        End Property

        ''' <summary>
        ''' Each accessor casts _container to BEABANREDTable, so the row must belong to that table.
        ''' </summary>
        Public Class BEABANREDRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As BEABANREDTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, BEABANREDTable).PKEYColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, BEABANREDTable).PKEYColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Must equal the parent's PKEY; a row with any other value is not returned by
            ''' ADRSST08Row.BEABANRED_Row.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, BEABANREDTable).REFPKEYColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, BEABANREDTable).REFPKEYColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Rows created by ADRSST08Row.BEABANRED_Row leave IDX at 0.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, BEABANREDTable).IDXColumn)
                End Get
                Set(Value As Integer)
                    [Set](CType(_container, BEABANREDTable).IDXColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Overwritten with the code whenever ADRSST08Row.BEABANRED changes it.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, BEABANREDTable).VALUEColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, BEABANREDTable).VALUEColumn, Value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, BEABANREDTable).VALUEFICColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, BEABANREDTable).VALUEFICColumn, Value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, BEABANREDTable).VALUEQMODEColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, BEABANREDTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, BEABANREDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, BEABANREDTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Compared by ADRSST08Row.BEABANRED's setter. Only a differing value triggers the
            ''' writes and the clearing of VALUE1 to VALUE5.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](CType(_container, BEABANREDTable).VALUEDBColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, BEABANREDTable).VALUEDBColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Cleared to Nothing by every change of the code through ADRSST08Row.BEABANRED, so set
            ''' it after the code, not before.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return [Get](CType(_container, BEABANREDTable).VALUE1Column)
                End Get
                Set(Value As String)
                    [Set](CType(_container, BEABANREDTable).VALUE1Column, Value)
                End Set
            End Property
            ''' <summary>
            ''' Holds the column tagged QMODE and is cleared on a change of the code.
            ''' </summary>
            Public Property VALUE2 As String
                Get
                    Return [Get](CType(_container, BEABANREDTable).VALUE2Column)
                End Get
                Set(Value As String)
                    [Set](CType(_container, BEABANREDTable).VALUE2Column, Value)
                End Set
            End Property
            ''' <summary>
            ''' Holds the column tagged INFOCONDPARAM and is cleared on a change of the code.
            ''' </summary>
            Public Property VALUE3 As String
                Get
                    Return [Get](CType(_container, BEABANREDTable).VALUE3Column)
                End Get
                Set(Value As String)
                    [Set](CType(_container, BEABANREDTable).VALUE3Column, Value)
                End Set
            End Property
            ''' <summary>
            ''' The untagged extra column, also cleared on a change of the code.
            ''' </summary>
            Public Property VALUE4 As String
                Get
                    Return [Get](CType(_container, BEABANREDTable).VALUE4Column)
                End Get
                Set(Value As String)
                    [Set](CType(_container, BEABANREDTable).VALUE4Column, Value)
                End Set
            End Property
            ''' <summary>
            ''' Holds the column tagged TOOLTIP and is cleared on a change of the code.
            ''' </summary>
            Public Property VALUE5 As String
                Get
                    Return [Get](CType(_container, BEABANREDTable).VALUE5Column)
                End Get
                Set(Value As String)
                    [Set](CType(_container, BEABANREDTable).VALUE5Column, Value)
                End Set
            End Property
        End Class

    End Class
End Class
End Namespace
