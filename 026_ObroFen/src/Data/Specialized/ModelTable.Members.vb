Imports PatConstants
Imports ObroFen.Collections

Namespace Data.Specialized

    Partial Public MustInherit Class ModelTable

        ''' <summary>
        ''' A table living in dataEnvironment (sharing its tables and relations), of its document.
        ''' </summary>
        Protected Sub New(ByVal name As String, ByVal dataEnvironment As Global.ObroFen.Interfaces.IDataEnvironment)
            MyBase.New(name, dataEnvironment)
            Me._document = dataEnvironment?.Document
            Me._supportedMULIds = If(Me._document?.SupportedMULIds, New MULIdCollection())
            SetStatusView(Me._document)
        End Sub

        ''' <summary>
        ''' The kind of table (a typed table says which); Undefined where it says none.
        ''' </summary>
        Public Overridable ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Undefined
            End Get
        End Property

        ''' <summary>
        ''' The rowIndex-th (zero-based) row whose REFPKEY is refpkey, found through the REFPKEY
        ''' index. With ensureRow, rows are added up to that position (PKEY a new 32-digit Guid,
        ''' REFPKEY refpkey, IDX the position where the table has one) and the last one returned;
        ''' without, Nothing when there are fewer rows.
        ''' </summary>
        Public Function I_REFPKEY(ByVal refpkey As String, ByVal rowIndex As Integer, ByVal ensureRow As Boolean) As ModelRow
            Dim rows = IndexContainer.GetIndex(Columns.Column("REFPKEY")).Rows(refpkey)
            Dim count As Integer = rows.Count
            If count > rowIndex Then Return DirectCast(rows(rowIndex), ModelRow)
            If Not ensureRow Then Return Nothing
            Dim idxColumn As ModelColumn = Columns.Column("IDX")
            Dim result As ModelRow = Nothing
            For position As Integer = count To rowIndex
                result = DirectCast(NewRow(), ModelRow)
                result.PKEY = Guid.NewGuid().ToString("N")
                result.REFPKEY = refpkey
                If idxColumn IsNot Nothing Then result(idxColumn) = position
                AddRow(result)
            Next
            Return result
        End Function

        ''' <summary>
        ''' The single row whose REFPKEY is refpkey, added when there is none yet.
        ''' </summary>
        Public Function I_REFPKEY(ByVal refpkey As String) As ModelRow
            Return I_REFPKEY(refpkey, 0, True)
        End Function

        ''' <summary>
        ''' The rows whose REFPKEY is refpkey, in index order, as an array of the table's RowType
        ''' (so that it serves as an IEnumerable of the typed row).
        ''' </summary>
        Public Function I_REFPKEY_List(ByVal refpkey As String) As IEnumerable(Of ModelRowBase)
            Dim rows = IndexContainer.GetIndex(Columns.Column("REFPKEY")).Rows(refpkey)
            Dim result As Array = Array.CreateInstance(RowType, rows.Count)
            For position As Integer = 0 To rows.Count - 1
                result.SetValue(rows(position), position)
            Next
            Return DirectCast(result, IEnumerable(Of ModelRowBase))
        End Function

    End Class

End Namespace
