' Exposes five string columns of a list table through prefixed view columns, either as a top-level
' view over the table or nested under a parent row through a relation. The nested table declares
' eight columns: primary key, parent reference, index and the five value columns. It registers
' them on construction and gives each new row its row identifier as primary key. CreateColumns
' looks up that table under the key "AMTFAKTORBER" and maps each view column onto the table column
' with the same suffix. The row view's properties read and write through those view columns. The
' table's CreateView picks a view constructor from the runtime type of the parent row.
Option Explicit On
Option Strict On
Option Infer Off

Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports StringHlp
Imports PatConstants


Namespace BaseTypes.P6.MAGE

    Public Class AMTFAKTORBERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "View"

        ''' <summary>
        ''' These fields stay Nothing until CreateColumns runs, and the public properties and the
        ''' row view's accessors read them. Only the five value columns are mapped, so PKEY, REFPKEY
        ''' and IDX are not reachable through this view.
        ''' </summary>
        Protected _AMTFAKTORBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _AMTFAKTORBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _AMTFAKTORBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _AMTFAKTORBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _AMTFAKTORBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds the top-level view over a table; every constructor passes the same view name
        ''' "MAGE_AMTFAKTORBER" to the base.
        ''' </summary>
        Public Sub New(ByVal mt As AMTFAKTORBERTable)
            MyBase.New("MAGE_AMTFAKTORBER", mt)
        End Sub
        ''' <summary>
        ''' The four parent-row overloads differ only in the static type of the parent and forward
        ''' identically to the base. They exist so the table's CreateView can call the right one
        ''' after casting the parent row.
        ''' </summary>
        Public Sub New(ByVal parentRow As MAGEView.MAGERowView, ByVal relation As ModelRelation)
            MyBase.New("MAGE_AMTFAKTORBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As MAGEView.MAGETable.MAGERow, ByVal relation As ModelRelation)
            MyBase.New("MAGE_AMTFAKTORBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As AMTFAKTORBERRowView, ByVal relation As ModelRelation)
            MyBase.New("MAGE_AMTFAKTORBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As AMTFAKTORBERTable.AMTFAKTORBERRow, ByVal relation As ModelRelation)
            MyBase.New("MAGE_AMTFAKTORBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds and registers the five view columns in order VALUE, VALUEFIC, VALUEQMODE,
        ''' VALUEINFOCONDPARAM, VALUEDB, each named with the prefix "AMTFAKTORBER_" and bound to the
        ''' matching table column.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim mt As AMTFAKTORBERTable
            ' CType raises InvalidCastException if the object stored under "AMTFAKTORBER" is not
            ' an AMTFAKTORBERTable.
            mt = CType(_tables.Value("AMTFAKTORBER"), AMTFAKTORBERTable)
            _AMTFAKTORBER_VALUEColumn = New ModelColumn(Of String, String)("AMTFAKTORBER_VALUE", mt.VALUEColumn, Nothing, Nothing)
            Columns.Add(_AMTFAKTORBER_VALUEColumn)
            _AMTFAKTORBER_VALUEFICColumn = New ModelColumn(Of String, String)("AMTFAKTORBER_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_AMTFAKTORBER_VALUEFICColumn)
            _AMTFAKTORBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("AMTFAKTORBER_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_AMTFAKTORBER_VALUEQMODEColumn)
            _AMTFAKTORBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTFAKTORBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_AMTFAKTORBER_VALUEINFOCONDPARAMColumn)
            _AMTFAKTORBER_VALUEDBColumn = New ModelColumn(Of String, String)("AMTFAKTORBER_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_AMTFAKTORBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Rows of this view are AMTFAKTORBERRowView wrappers, whereas the table's own RowType is
        ''' the plain AMTFAKTORBERRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(AMTFAKTORBERRowView)
            End Get
        End Property


        Public ReadOnly Property AMTFAKTORBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _AMTFAKTORBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property AMTFAKTORBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _AMTFAKTORBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property AMTFAKTORBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _AMTFAKTORBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property AMTFAKTORBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _AMTFAKTORBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property AMTFAKTORBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _AMTFAKTORBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps a table row in a row view bound to this view. Passing any row that is not an
        ''' AMTFAKTORBERRow makes the cast raise InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New AMTFAKTORBERRowView(Me, CType(innerRow, AMTFAKTORBERTable.AMTFAKTORBERRow))
        End Function

#End Region

#Region "Table"

        Public Class AMTFAKTORBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' These are instance fields with initializers, so each table instance owns its own
            ''' column objects, including each clone. IDX defaults to 0 and the string columns to
            ''' Nothing. PKEY is the only column flagged as primary key and is filled by InitRow.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Protected parameterless constructor, used by Clone to build a table without a
            ''' parent. Both constructors register the columns before calling InitClass.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AMTFAKTORBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates the table as a child of a parent table; the columns are added in the same
            ''' way as in the parameterless constructor.
            ''' </summary>
            Public Sub New(parentTable As MAGEView.MAGETable)
                MyBase.New("AMTFAKTORBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone starts from a fresh parentless table, with its own new column objects, and
            ''' hands it to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AMTFAKTORBERTable())
            End Function

            ''' <summary>
            ''' Adds all eight column fields to the table's column collection. The view's
            ''' CreateColumns later binds to VALUEColumn through VALUEDBColumn, so those must be
            ''' registered here.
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
            ''' Chooses the view constructor from the parent row's runtime type. A Nothing parent
            ''' gives a top-level view over this table. A parent row from the parent view or parent
            ''' table, or from this same view or table, gives a view nested through parentRelation.
            ''' For example, an AMTFAKTORBERRow parent yields a view of rows related to another row
            ''' of this table.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New AMTFAKTORBERView(Me)
                ElseIf TypeOf parentRow Is MAGEView.MAGERowView Then
                    Return New AMTFAKTORBERView(CType(parentRow, MAGEView.MAGERowView), parentRelation)
                ElseIf TypeOf parentRow Is MAGEView.MAGETable.MAGERow Then
                    Return New AMTFAKTORBERView(CType(parentRow, MAGEView.MAGETable.MAGERow), parentRelation)
                ElseIf TypeOf parentRow Is AMTFAKTORBERView.AMTFAKTORBERRowView Then
                    Return New AMTFAKTORBERView(CType(parentRow, AMTFAKTORBERView.AMTFAKTORBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is AMTFAKTORBERView.AMTFAKTORBERTable.AMTFAKTORBERRow Then
                    Return New AMTFAKTORBERView(CType(parentRow, AMTFAKTORBERView.AMTFAKTORBERTable.AMTFAKTORBERRow), parentRelation)
                End If
                ' Any other parent row type falls through to the base implementation.
                Return MyBase.CreateView(parentRelation, parentRow)

            End Function

            ''' <summary>
            ''' Copies the row identifier into the primary key column, so a row created by NewRow
            ''' starts with PKEY equal to its RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row created here goes through InitRow before it is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New AMTFAKTORBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(AMTFAKTORBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks the table as a list kind rather than a single-row container.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.eList
                End Get
            End Property

            ''' <summary>
            ''' Each accessor casts _container to AMTFAKTORBERTable on every call, so a row only
            ''' works while its container is a table of this type. The accessors use that table's
            ''' own column objects.
            ''' </summary>
            Public Class AMTFAKTORBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As AMTFAKTORBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The setter can overwrite the identifier that InitRow assigned as primary key.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, AMTFAKTORBERTable).PKEYColumn)
                    End Get
                    Set
                        [Set](Of String)(CType(_container, AMTFAKTORBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Holds the parent reference value; nothing here fills it automatically.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, AMTFAKTORBERTable).REFPKEYColumn)
                    End Get
                    Set
                        [Set](Of String)(CType(_container, AMTFAKTORBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer column whose default is 0 rather than Nothing.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, AMTFAKTORBERTable).IDXColumn)
                    End Get
                    Set
                        [Set](Of Integer)(CType(_container, AMTFAKTORBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, AMTFAKTORBERTable).VALUEColumn)
                    End Get
                    Set
                        [Set](Of String)(CType(_container, AMTFAKTORBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, AMTFAKTORBERTable).VALUEFICColumn)
                    End Get
                    Set
                        [Set](Of String)(CType(_container, AMTFAKTORBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, AMTFAKTORBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        [Set](Of String)(CType(_container, AMTFAKTORBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, AMTFAKTORBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        [Set](Of String)(CType(_container, AMTFAKTORBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, AMTFAKTORBERTable).VALUEDBColumn)
                    End Get
                    Set
                        [Set](Of String)(CType(_container, AMTFAKTORBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

        Partial Public Class AMTFAKTORBERRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Reads and writes go to the view column that CreateColumns bound to the table's VALUE
            ''' column. The DirectCast narrows the two-parameter view column to ModelColumn(Of
            ''' String) for the generic Get and Set. The display label here is "AMTFAKTORBER_DESC",
            ''' unlike the bare column suffix used by most siblings.
            ''' </summary>
            <System.ComponentModel.DisplayName("AMTFAKTORBER_DESC")>
            Public Property AMTFAKTORBER_VALUE As String
                Get
                    ' Accessing this property before CreateColumns has set the field passes
                    ' Nothing to Get.
                    Return [Get](Of String)(DirectCast(CType(_container, AMTFAKTORBERView).AMTFAKTORBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(CType(_container, AMTFAKTORBERView).AMTFAKTORBER_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Bound through the view to the table's VALUEFIC column, with the same cast pattern as
            ''' AMTFAKTORBER_VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property AMTFAKTORBER_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(CType(_container, AMTFAKTORBERView).AMTFAKTORBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(CType(_container, AMTFAKTORBERView).AMTFAKTORBER_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Bound through the view to the table's VALUEQMODE column.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property AMTFAKTORBER_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(CType(_container, AMTFAKTORBERView).AMTFAKTORBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(CType(_container, AMTFAKTORBERView).AMTFAKTORBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Bound through the view to the table's VALUEINFOCONDPARAM column.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property AMTFAKTORBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(CType(_container, AMTFAKTORBERView).AMTFAKTORBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(CType(_container, AMTFAKTORBERView).AMTFAKTORBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Bound to the table's VALUEDB column. Its display label is "AMTFAKTORBER", the bare
            ''' prefix, while the VALUE column carries "AMTFAKTORBER_DESC".
            ''' </summary>
            <System.ComponentModel.DisplayName("AMTFAKTORBER")>
            Public Property AMTFAKTORBER_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(CType(_container, AMTFAKTORBERView).AMTFAKTORBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(CType(_container, AMTFAKTORBERView).AMTFAKTORBER_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

        End Class

    End Class

End Namespace
