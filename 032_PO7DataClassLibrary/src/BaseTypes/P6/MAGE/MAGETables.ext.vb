' Defines a typed view and its backing list table over the AMTCODEBER data, which hangs under the
' MAGE table. AMTCODEBERTable holds the stored columns: a key, a parent reference, an index and
' five string values. Its rows are AMTCODEBERRow objects with one property per column.
' AMTCODEBERView exposes only the five value columns, each bound to the matching table column, and
' wraps every inner row in an AMTCODEBERRowView. The table's CreateView chooses the view
' constructor that fits the kind of parent row it is handed, so views can be built standalone or
' under a MAGE or AMTCODEBER row.
Imports PO7DataClassLibrary.BaseTypes.P6.MAGE.MAGEView.MAGETable
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Filter
Imports System.ComponentModel

Namespace BaseTypes.P6.MAGE

    '<ClassInfos>
    Partial Public Class AMTCODEBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' View-side columns filled by CreateColumns. Each one is Nothing until that override has
        ''' run, so the public column properties below return Nothing before then.
        ''' </summary>
        Protected _AMTCODEBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _AMTCODEBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _AMTCODEBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _AMTCODEBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _AMTCODEBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Standalone view over a whole table. The table's CreateView uses it when no parent row is
        ''' given. Every constructor passes the same view name, "MAGE_AMTCODEBER".
        ''' </summary>
        Public Sub New(mt As AMTCODEBERTable)
            MyBase.New("MAGE_AMTCODEBER", mt)
        End Sub

        ''' <summary>
        ''' Builds a view limited by a relation to a MAGE row view. The next overload takes the
        ''' plain MAGE row instead of its view wrapper.
        ''' </summary>
        Public Sub New(parentRow As MAGEView.MAGERowView, relation As ModelRelation)
            MyBase.New("MAGE_AMTCODEBER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As MAGEView.MAGETable.MAGERow, relation As ModelRelation)
            MyBase.New("MAGE_AMTCODEBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' These two overloads let an AMTCODEBER row, either the view wrapper or the raw table row,
        ''' act as the parent through the given relation.
        ''' </summary>
        Public Sub New(parentRow As AMTCODEBERRowView, relation As ModelRelation)
            MyBase.New("MAGE_AMTCODEBER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As AMTCODEBERTable.AMTCODEBERRow, relation As ModelRelation)
            MyBase.New("MAGE_AMTCODEBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates the five view columns, each wrapping one value column of the registered
        ''' AMTCODEBER table, and registers them with the base view. PKEY, REFPKEY and IDX get no
        ''' view column, so they are reachable only through AMTCODEBERRow.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' Looks up the table stored under the key "AMTCODEBER" in the base class's table set.
            ' The DirectCast throws if that entry is missing or is not an AMTCODEBERTable.
            Dim amtcodeberTable As AMTCODEBERTable = DirectCast(_tables.Value("AMTCODEBER"), AMTCODEBERTable)
            ' The first argument is the view-side name, which prefixes the table column name with
            ' "AMTCODEBER_". The remaining columns follow the same pattern.
            _AMTCODEBER_VALUEColumn = New ModelColumn(Of String, String)("AMTCODEBER_VALUE", amtcodeberTable.VALUEColumn, Nothing, Nothing)
            MyBase.Columns.Add(_AMTCODEBER_VALUEColumn)
            _AMTCODEBER_VALUEFICColumn = New ModelColumn(Of String, String)("AMTCODEBER_VALUEFIC", amtcodeberTable.VALUEFICColumn, Nothing, Nothing)
            MyBase.Columns.Add(_AMTCODEBER_VALUEFICColumn)
            _AMTCODEBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("AMTCODEBER_VALUEQMODE", amtcodeberTable.VALUEQMODEColumn, Nothing, Nothing)
            MyBase.Columns.Add(_AMTCODEBER_VALUEQMODEColumn)
            _AMTCODEBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTCODEBER_VALUEINFOCONDPARAM", amtcodeberTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            MyBase.Columns.Add(_AMTCODEBER_VALUEINFOCONDPARAMColumn)
            _AMTCODEBER_VALUEDBColumn = New ModelColumn(Of String, String)("AMTCODEBER_VALUEDB", amtcodeberTable.VALUEDBColumn, Nothing, Nothing)
            MyBase.Columns.Add(_AMTCODEBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Exposes the view column that the AMTCODEBER_VALUE property of AMTCODEBERRowView reads
        ''' and writes through. The other four column properties play the same role for their
        ''' row-view properties.
        ''' </summary>
        Public ReadOnly Property AMTCODEBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _AMTCODEBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property AMTCODEBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _AMTCODEBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property AMTCODEBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _AMTCODEBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property AMTCODEBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _AMTCODEBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property AMTCODEBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _AMTCODEBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner row in a typed row view. The cast throws if the base hands over a row
        ''' that is not an AMTCODEBERRow.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New AMTCODEBERRowView(Me, DirectCast(innerRow, AMTCODEBERTable.AMTCODEBERRow))
        End Function

        ''' <summary>
        ''' Reports the wrapper type, matching the object that NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(AMTCODEBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Backing table whose instances hold the actual row data. Instances are created either
        ''' standalone, through Clone, or attached to a MAGE parent table.
        ''' </summary>
        Public Class AMTCODEBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column flagged as primary key. InitRow fills it automatically for
            ''' each new row.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY and IDX are stored on every row but are not surfaced in the view.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' Integer column with 0 as its second constructor argument. The string columns pass
            ''' Nothing in that position.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Protected so that Clone can create a parentless copy. Both constructors add the
            ''' columns before calling InitClass.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AMTCODEBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Normal constructor, which attaches the table to its MAGE parent under the name
            ''' "AMTCODEBER".
            ''' </summary>
            Public Sub New(parentTable As MAGEView.MAGETable)
                MyBase.New("AMTCODEBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Starts from a fresh, parentless table of the same type and leaves the copying to
            ''' InitClone in the base class.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AMTCODEBERTable())
            End Function

            ''' <summary>
            ''' Fixes the column order of the table: key, parent reference, index, then the five
            ''' values.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Picks the view constructor from the runtime type of the parent row and checks the
            ''' candidate types in the order written. For example, a MAGERowView parent yields a
            ''' view limited by parentRelation, while a null parent yields an unfiltered view of
            ''' this table.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim result As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    result = New AMTCODEBERView(Me)
                ElseIf TypeOf parentRow Is MAGEView.MAGERowView Then
                    result = New AMTCODEBERView(DirectCast(parentRow, MAGEView.MAGERowView), parentRelation)
                ElseIf TypeOf parentRow Is MAGEView.MAGETable.MAGERow Then
                    result = New AMTCODEBERView(DirectCast(parentRow, MAGEView.MAGETable.MAGERow), parentRelation)
                ElseIf TypeOf parentRow Is AMTCODEBERRowView Then
                    result = New AMTCODEBERView(DirectCast(parentRow, AMTCODEBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is AMTCODEBERRow Then
                    result = New AMTCODEBERView(DirectCast(parentRow, AMTCODEBERRow), parentRelation)
                Else
                    ' A parent row of any other type gets whatever view the base class creates.
                    result = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return result
            End Function

            ''' <summary>
            ''' Called by NewRow on every new row before it is returned.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Copies the row's own identifier into the primary key column, so a newly created
                ' row starts with PKEY equal to its RowIdentifier.
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a typed row bound to this table and runs it through InitRow, so the key is
            ''' already set when callers receive the row.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New AMTCODEBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(AMTCODEBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as a list-type table, as opposed to the other kinds in
            ''' PatConstants.enumTableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.List
                End Get
            End Property

            ''' <summary>
            ''' Typed row of AMTCODEBERTable. Each property casts the row's container back to
            ''' AMTCODEBERTable to reach the column field, so the getters and setters throw if the
            ''' row's container is any other table type.
            ''' </summary>
            Public Class AMTCODEBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As AMTCODEBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reads and writes the key column. Writing it replaces the value that InitRow
                ''' assigned.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AMTCODEBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, AMTCODEBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AMTCODEBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, AMTCODEBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only non-string column, typed Integer.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, AMTCODEBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, AMTCODEBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AMTCODEBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, AMTCODEBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AMTCODEBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, AMTCODEBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AMTCODEBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, AMTCODEBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AMTCODEBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, AMTCODEBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, AMTCODEBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, AMTCODEBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class AMTCODEBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' Each row-view property goes through the AMTCODEBERView column, which wraps the table
            ''' column of the same base name. The DisplayName attribute sets the caption shown by
            ''' component-model based UI binding, and here it differs from the property name.
            ''' </summary>
            <DisplayName("AMTCODEBER_DESC")>
            Public Property AMTCODEBER_VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTCODEBERView).AMTCODEBER_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTCODEBERView).AMTCODEBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The captions for VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are the bare table
            ''' column names without the prefix.
            ''' </summary>
            <DisplayName("VALUEFIC")>
            Public Property AMTCODEBER_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTCODEBERView).AMTCODEBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTCODEBERView).AMTCODEBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")>
            Public Property AMTCODEBER_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTCODEBERView).AMTCODEBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTCODEBERView).AMTCODEBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property AMTCODEBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTCODEBERView).AMTCODEBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTCODEBERView).AMTCODEBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This value column takes the plain table name as its caption.
            ''' </summary>
            <DisplayName("AMTCODEBER")>
            Public Property AMTCODEBER_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, AMTCODEBERView).AMTCODEBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, AMTCODEBERView).AMTCODEBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class
    '</ClassInfos>

End Namespace
