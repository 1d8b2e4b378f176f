' Exposes an XML string held in one column of a row as an editable ModelTable, and writes every
' edit back into that column as XML. GetTable parses on its first successful call: it builds a
' DataSet from the typed LISTCOLORDEF schema plus a PKEY column, merges in the rows read from the
' XML, makes sure there is at least one row, converts the result to a ModelTable and subscribes to
' its changes. After that, a change to a known column or to the row collection fills any empty
' PKEY and serializes the whole table back into the source column. Dispose detaches the
' row-collection handler and drops the cached references.
Imports ObroFen.Data
Imports ObroFen.Data.Runtime
Imports System.Data
Imports System.IO
Imports System.Text
Imports ObroFen.Data.Collections.Generic

Public Class ColorDefHelper
    Implements IDisposable

    ''' <summary>
    ''' Name of the table that is looked up both in the schema DataSet and in the DataSet read from
    ''' the XML. If the XML has no element table with this name, nothing is merged and the result
    ''' holds only the added empty row.
    ''' </summary>
    Private Const csListColorDef As String = "LISTCOLORDEF"

    ''' <summary>
    ''' Stores only the row and the column name. No parsing happens until GetTable is called.
    ''' </summary>
    Public Sub New(ByVal listRow As ModelRowBase, ByVal colName As String)
        _listRow = listRow
        _colName = colName
    End Sub

    Private _listRow As ModelRowBase
    Private _colName As String
    ''' <summary>
    ''' Stays Nothing while the source column is empty, so every later GetTable call retries the
    ''' parse.
    ''' </summary>
    Private _colorTable As ObroFen.Data.ModelTable
    ''' <summary>
    ''' Snapshot of the column names, taken once after conversion. The property-changed handler uses
    ''' it to skip notifications that do not concern a column.
    ''' </summary>
    Private _colNames As List(Of String)

    Public Function GetTable() As ObroFen.Data.ModelTable

        If _colorTable Is Nothing Then
            ' If the column is Nothing or empty, the method returns Nothing and subscribes to no
            ' events.
            Dim colorDefXml As String = CStr(_listRow(_colName))
            If Not String.IsNullOrEmpty(colorDefXml) Then
                'Create DataSet
                Dim colorDefDataSet As New DataSet
                colorDefDataSet.Tables.Add(New PatConstants.TableDefs.LISTCOLORDEFDataTable)

                ' Ensures that a PKEY column exists even when the typed schema lacks one, so
                ' UpdateFieldColorDefSource can always read and write it.
                If Not colorDefDataSet.Tables(csListColorDef).Columns.Contains("PKEY") Then
                    colorDefDataSet.Tables(csListColorDef).Columns.Add("PKEY")
                End If

                Dim xmlBytes() As Byte = Encoding.UTF8.GetBytes(colorDefXml.ToCharArray)
                Dim stream As New MemoryStream(xmlBytes)

                Dim ds = New DataSet
                ds.ReadXml(stream)
                'Merge in data
                Dim dtCol As DataTable = ds.Tables(csListColorDef)
                ' With MissingSchemaAction.Ignore, columns in the XML that the schema lacks are
                ' dropped. Passing False for preserveChanges lets the incoming values win.
                If dtCol IsNot Nothing Then colorDefDataSet.Tables(csListColorDef).Merge(dtCol, False, MissingSchemaAction.Ignore)

                'Add empty row
                If colorDefDataSet.Tables(csListColorDef).Rows.Count = 0 Then
                    ' Guarantees that the editor gets at least one row, even when the XML
                    ' contained none.
                    colorDefDataSet.Tables(csListColorDef).Rows.Add(colorDefDataSet.Tables(csListColorDef).NewRow)
                End If

                _colorTable = TableBuilder.Convert(colorDefDataSet.Tables(csListColorDef), True)
                _colNames = _colorTable.Columns.Select(Function(mc) mc.Name).ToList
                _colorTable.AddHandler(AddressOf FieldColorDefPropertyChangedHandler)
                AddHandler _colorTable.Rows.CollectionChanged, AddressOf FieldColorDefRowsChangedHandler
            End If
        End If
        Return _colorTable
    End Function

    Private Sub FieldColorDefPropertyChangedHandler(sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
        ' Only changes to real column names trigger the write-back. Other property notifications
        ' are ignored.
        If _colNames.Contains(e.PropertyName) Then UpdateFieldColorDefSource()
    End Sub

    Private Sub FieldColorDefRowsChangedHandler(sender As Object, e As System.Collections.Specialized.NotifyCollectionChangedEventArgs)
        UpdateFieldColorDefSource()
    End Sub


    ''' <summary>
    ''' Rewrites the whole source column from the current table contents. It runs on every
    ''' qualifying change.
    ''' </summary>
    Private Sub UpdateFieldColorDefSource()
        For Each mr As ModelRowBase In _colorTable.Rows
            'Ensure that each row has a pkey
            If String.IsNullOrEmpty(CStr(mr.Item("PKEY"))) Then mr.Item("PKEY") = Guid.NewGuid.ToString("N")
        Next

        Dim colorDefDataSet = _colorTable.ToDataSet
        Dim stream As New MemoryStream
        colorDefDataSet.WriteXml(stream)
        stream.Flush()
        ' Replaces the source column with UTF-8 text, which is the same form that GetTable parses.
        _listRow(_colName) = Encoding.UTF8.GetString(stream.ToArray)
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' dispose managed state (managed objects).
                If _colorTable IsNot Nothing Then
                    RemoveHandler _colorTable.Rows.CollectionChanged, AddressOf FieldColorDefRowsChangedHandler
                    _colorTable = Nothing
                    _listRow = Nothing
                End If
            End If
        End If
        ' Set even when disposing is False, so a second call does nothing.
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
    End Sub
#End Region

End Class
