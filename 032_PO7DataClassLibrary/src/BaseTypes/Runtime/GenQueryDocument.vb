Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Security.Cryptography
Imports System.Text
Imports System.Xml
Imports Lib04.Query
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports StringHlp

Namespace BaseTypes.Runtime

    Public Class GenQueryDocument
        Inherits ObroFen.Data.Specialized.ModelDocument

#Region "       Member declarations"

        ''' <summary>
        ''' Backing fields for the side tables. Each stays Nothing until its property in the Tables
        ''' region is first read; that read creates the table and registers it in Tables. A side
        ''' table reached through these fields therefore appears in the document only after some Add
        ''' method has used it. The FILTER table is not among them because it comes from the main
        ''' row container.
        ''' </summary>
        Private _targetInfoTable As TargetInfoView.TargetInfoTable
        Private _docInfoTable As DocInfoView.DocInfoTable
        Private _docParamsTable As DocParamsView.DocParamsTable
        Private _paramsTable As ParamsView.ParamsTable
        Private _fieldInfoRequestTable As FieldInfoRequestView.FieldInfoRequestTable
        Private _copyIntoFirmTable As CopyIntoFirmView.CopyIntoFirmTable

#End Region

#Region "       Overrides"

        ''' <summary>
        ''' Adds no behaviour of its own. The override only forwards to ModelDocument and returns
        ''' the base environment unchanged.
        ''' </summary>
        Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return MyBase.CreateMetadataEnvironment
        End Function

        ''' <summary>
        ''' The main row container is a FILTERView, so MainTable throughout this class is the FILTER
        ''' table. AddFilterInfo casts it to FILTERTable, and every ExtendedProperties entry written
        ''' here, such as BoolOp, ListKey, ListDef, Context and IncludeLFLD, is stored on that
        ''' table.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New FILTERView(Me)
        End Function

        ''' <summary>
        '''     Serialisiert das Document zu JSon. Dabei wird die vor dem Versenden noch CheckFilterTab
        '''     (siehe Auch: <see cref="CheckFilterTab">CheckFilterTab</see>)      ausgeführt.
        ''' </summary>
        ''' <param name="inpFirm"></param>
        ''' <param name="allTables"></param>
        ''' <returns></returns>
        Public Overrides Function ToJSON(Optional inpFirm As String = Nothing, Optional allTables As Boolean = False) As String
            ' wenn bei FILTER Filter vorhanden sind (insbesondere 'bei doppelklick auf liste sind dann
            'im filter alle verfügbaren Nodes enthalten.... 
            CheckFilterTab()
            ' CheckFilterTab runs before the base call so an empty FILTER table is already gone
            ' when the base serializer walks Tables. The removal acts on this document's own table
            ' collection, so the FILTER table is also missing from the document after the call
            ' returns. Any extended properties stored on it, such as ListKey, ListDef or BoolOp,
            ' go with it.
            Return MyBase.ToJSON(inpFirm, allTables)
        End Function

        ''' <summary>
        '''  Serialisiert das Document zu JSon. Dabei wird die vor dem Versenden noch CheckFilterTab
        '''  (siehe Auch: <see cref="CheckFilterTab">CheckFilterTab</see>)      ausgeführt.
        ''' </summary>
        ''' <param name="converter"></param>
        ''' <param name="inpFirm"></param>
        ''' <returns></returns>
        Public Overrides Function ToJSON(converter As ObroFen.Data.ModelRowContainer.ToJsonTableConverter, Optional inpFirm As String = Nothing) As String
            ' wenn bei FILTER Filter vorhanden sind (insbesondere 'bei doppelklick auf liste sind dann
            'im filter alle verfügbaren Nodes enthalten.... 
            CheckFilterTab()
            ' Same pre-step as the other ToJSON overload, here before serializing through a
            ' caller-supplied table converter. Without it, an empty FILTER table would be handed
            ' to the converter like any other table.
            Return MyBase.ToJSON(converter, inpFirm)
        End Function

        ''' <summary>
        ''' Serialisiert das Document als DataSet. Dabei wird die vor dem Versenden noch CheckFilterTab
        ''' (siehe Auch: <see cref="CheckFilterTab">CheckFilterTab</see>)      ausgeführt.
        ''' </summary>
        ''' <param name="allTables"></param>
        ''' <returns></returns>
        Public Overrides Function ToDataSet(Optional allTables As Boolean = False) As DataSet
            ' wenn bei FILTER Filter vorhanden sind (insbesondere 'bei doppelklick auf liste sind dann
            'im filter alle verfügbaren Nodes enthalten.... 
            CheckFilterTab()
            ' Same pre-step before building a DataSet. An empty FILTER table is dropped from
            ' Tables first, so the base method sees only the tables that remain. A FILTER table
            ' holding at least one row is passed on unchanged.
            Return MyBase.ToDataSet(allTables)
        End Function

        ''' <summary>
        ''' Serialisiert das Document als DataSet. Dabei wird die vor dem Versenden noch CheckFilterTab
        ''' (siehe Auch: <see cref="CheckFilterTab">CheckFilterTab</see>)      ausgeführt.
        ''' </summary>
        ''' <param name="converter"></param>
        ''' <returns></returns>
        Public Overrides Function ToDataSet(converter As ObroFen.Data.ModelRowContainer.ToDataTableConverter) As DataSet
            ' wenn bei FILTER Filter vorhanden sind (insbesondere 'bei doppelklick auf liste sind dann
            'im filter alle verfügbaren Nodes enthalten.... 
            CheckFilterTab()
            ' DataSet variant with a caller-supplied converter. It runs the same CheckFilterTab
            ' pre-step, so the FILTER table is omitted when it has no rows.
            Return MyBase.ToDataSet(converter)
        End Function

        ''' <summary>
        ''' Removes the FILTER table, which is MainTable here, from Tables when it holds no rows. If
        ''' MainTable is Nothing, the null-conditional yields Nothing and the comparison Nothing = 0
        ''' is Nothing too. If treats that as False, so nothing is removed and no exception is
        ''' raised. A FILTER table with one or more rows is left as it is.
        ''' </summary>
        Private Sub CheckFilterTab()
            Dim dtFilterTab As ObroFen.Data.ModelTable = MainTable
            If dtFilterTab?.Rows.Count = 0 Then
                Me.Tables.RemoveValue(dtFilterTab)
            End If
        End Sub

#End Region

#Region "       GenQueryDoc: Factories"

        ''' <summary>
        ''' Factory that builds an empty GenQueryDocument and fills it from a QERY document. The
        ''' import adds IncludeLFLD and ListDef with plain Add calls, so it relies on starting from
        ''' this new document. If qeryDoc is Nothing, the import returns at once and an empty
        ''' document comes back.
        ''' </summary>
        Public Shared Function CreateFromQeryDocument(ByVal qeryDoc As BaseTypes.PS.QERY.QERYDocument) As GenQueryDocument
            Dim newQueryDoc As New GenQueryDocument
            newQueryDoc.ImportFromQeryDocument(qeryDoc)
            Return newQueryDoc
        End Function

        ''' <summary>
        ''' Importiert alle relevanten Daten eines QeryDocuments in das Genquery-Document
        ''' </summary>
        ''' <param name="qeryDoc"></param>
        Private Sub ImportFromQeryDocument(ByVal qeryDoc As BaseTypes.PS.QERY.QERYDocument)
            ' A Nothing source leaves the document untouched. The order below matters.
            ' TransferFilterData fills the FILTER rows and may add ListDef. AddListInfo and
            ' AddLinkage then set or overwrite ListKey, FixBoolOp and BoolOp on the same table.
            ' The IncludeLFLD property and the server parameter are written last; the latter
            ' creates the Params table on first use.
            If qeryDoc Is Nothing Then Exit Sub
            ' The cast expects the QERY main row to be a QERYRowView, or it throws. Its
            ' CONTEXT_VALUEDB becomes the CONTEXT of the single TargetInfo row, paired with the
            ' QERY document's Firm.
            Dim queryRow As BaseTypes.PS.QERY.QERYView.QERYRowView = CType(qeryDoc.MainView.MainRow, BaseTypes.PS.QERY.QERYView.QERYRowView)

            'Context
            AddTargetInfo(qeryDoc.Firm, queryRow.CONTEXT_VALUEDB)

            'Filterinformationen aus QERYST01 übertragen
            TransferFilterData(qeryDoc, True)
            AddListInfo(qeryDoc)
            'FIXBOOLOP und BOOLOP
            AddLinkage(qeryDoc)

            ' Written with Add rather than the check-then-overwrite pattern used elsewhere in this
            ' class. The key is expected to be absent on the freshly created document this method
            ' runs on.
            MainTable.ExtendedProperties.Add("IncludeLFLD", True)
            ' Stored as a Boolean column on the single Params row. A later AddServerParam call
            ' with the same name but a different type would throw.
            AddServerParam("addcollistdeftolistinfo", GetType(Boolean), True)

        End Sub

        ''' <summary>
        ''' Copies FixBoolOp and BoolOp from the QERY row's PREDEFINEDVALUES text into the FILTER
        ''' table's extended properties. StringNode parses the text. A value is copied only when
        ''' InnerValueCount reports at least one occurrence, so an absent entry leaves any existing
        ''' property untouched, while a present one overwrites it. A QERY document without a main
        ''' row is skipped entirely.
        ''' </summary>
        Private Sub AddLinkage(ByVal qeryDoc As BaseTypes.PS.QERY.QERYDocument)
            If qeryDoc.MainView.MainRow Is Nothing Then Exit Sub

            ' PREDEFINEDVALUES is read from the underlying QERYRow, reached through the row view's
            ' Row property, after both casts succeed.
            Dim queryRow As BaseTypes.PS.QERY.QERYView.QERYTable.QERYRow = CType(CType(qeryDoc.MainView.MainRow, BaseTypes.PS.QERY.QERYView.QERYRowView).Row, BaseTypes.PS.QERY.QERYView.QERYTable.QERYRow)
            Dim predefinedValues As New StringNode(queryRow.PREDEFINEDVALUES)

            If predefinedValues.InnerValueCount("FixBoolOp") > 0 Then
                If MainTable.ExtendedProperties.ContainsKey("FixBoolOp") Then
                    MainTable.ExtendedProperties("FixBoolOp") = predefinedValues.InnerValue("FixBoolOp")
                Else
                    MainTable.ExtendedProperties.Add("FixBoolOp", predefinedValues.InnerValue("FixBoolOp"))
                End If
            End If

            If predefinedValues.InnerValueCount("BoolOp") > 0 Then
                If MainTable.ExtendedProperties.ContainsKey("BoolOp") Then
                    MainTable.ExtendedProperties("BoolOp") = predefinedValues.InnerValue("BoolOp")
                Else
                    MainTable.ExtendedProperties.Add("BoolOp", predefinedValues.InnerValue("BoolOp"))
                End If
            End If

        End Sub

        ''' <summary>
        ''' Sets ListKey only when the QERY document has a LISTBILD table with at least one row. The
        ''' key value itself comes from LISTBILD_VALUEDB on the main row view. So with no LISTBILD
        ''' rows no key is written, even if that value is set. An existing ListKey is overwritten
        ''' rather than duplicated.
        ''' </summary>
        Private Sub AddListInfo(ByVal qeryDoc As BaseTypes.PS.QERY.QERYDocument)
            Dim queryRow As BaseTypes.PS.QERY.QERYView.QERYRowView = CType(qeryDoc.MainView.MainRow, BaseTypes.PS.QERY.QERYView.QERYRowView)
            Dim listKey As String = queryRow.LISTBILD_VALUEDB

            If qeryDoc.Tables.ContainsKey("LISTBILD") Then
                If qeryDoc.Tables.Value("LISTBILD").Rows.Count > 0 Then
                    If MainTable.ExtendedProperties.ContainsKey("ListKey") Then
                        MainTable.ExtendedProperties("ListKey") = listKey
                    Else
                        MainTable.ExtendedProperties.Add("ListKey", listKey)
                    End If
                End If
            End If

        End Sub

#End Region

#Region "       GenQueryDoc: Methods"

        ''' <summary>
        ''' TransferFilterData
        ''' </summary>
        ''' <param name="qeryDoc"></param>
        ''' <param name="includeEmptyFilters"></param>
        ''' <remarks>
        ''' Das QERY-Dokument wir hier in seiner PS-klasse ausgelesen und nicht einfach umbenamset in filter und so übertragen, 
        ''' da filter im GENQUERYDOC auch Metadaten enthält. die koennen aber (so angesetzt, beim zuruesckuebertragen bei POund 
        ''' damit bei speichern im PSTOOL) als Param mitgegeben und nicht in den Records des GENQUERYDoc uebertragen werden.
        '''
        ''' </remarks>
        Private Sub TransferFilterData(ByVal qeryDoc As BaseTypes.PS.QERY.QERYDocument,
                                       ByVal includeEmptyFilters As Boolean)

            ' The QERY main row supplies the sub-views read below. The QERYST02 view holds the
            ' list-field rows, and the QERYST01 view holds the filter tree handed to
            ' AddFilterRows.
            Dim queryRow As BaseTypes.PS.QERY.QERYView.QERYRowView = CType(qeryDoc.MainView.MainRow, BaseTypes.PS.QERY.QERYView.QERYRowView)
            Dim qs02V As BaseTypes.PS.QERY.QERYST02View = CType(queryRow.DetailViews("QERY_QERYST02"), BaseTypes.PS.QERY.QERYST02View)
            ' This relation is looked up only to check that it exists. If it is missing, no list
            ' definition is built even when list-field rows are present.
            Dim qs02QryREL As ModelRelation = qeryDoc.Relations("QERYST02_LFLDPKEY")

            'Aufbauen des FILTER-Baumes
            AddFilterRows("", CType(queryRow.DetailViews("QERY_QERYST01"), BaseTypes.PS.QERY.QERYST01View), includeEmptyFilters)

            ' By this point AddFilterRows has appended one FILTER row per qualifying QERYST01
            ' node. It started with an empty prefix, so the top-level symbols are A, B, C and so
            ' on.
            Dim filterTable As ObroFen.Data.ModelTable = MainTable
            ' Index over the filter-key column. It lets the check below test whether any FILTER
            ' row already carries a given key without scanning the rows.
            Dim filterIndex As ObroFen.Data.Indices.Index = filterTable.IndexContainer.GetIndex({filterTable.Columns.Column("Filter")})

            ' "NONE.MAXROWCOUNT" transfer
            If queryRow.QERY_GETALLPOSSROWS <> 0 AndAlso filterIndex.Rows("NONE.MAXROWCOUNT").Count = 0 Then
                ' Added only when the query asks for all possible rows (QERY_GETALLPOSSROWS
                ' non-zero) and the filter tree produced no NONE.MAXROWCOUNT row, so this step
                ' never adds a second one. The StringNode built here holds the value 0. It is
                ' passed with wrapToXmlNode True, so AddFilterInfo places its NodeInnerXML inside
                ' another VALUE node. The symbol name is the fixed text ZZZ.
                Dim snMaxRowCount As New StringNode("VALUE", 0)
                AddFilterInfo("NONE.MAXROWCOUNT", "ZZZ", snMaxRowCount.NodeInnerXML, True)
            End If

            '1. definition aller relevanten felder
            If Not qs02V Is Nothing Then
                If qs02V.Rows.Count > 0 Then
                    If Not qs02QryREL Is Nothing Then
                        ' lfld starts empty and is handed to the QueryDescriptor constructor
                        ' before the loop fills it. The loop therefore adds to the same list
                        ' instance the descriptor received. The other arguments pass the QERY
                        ' document's firm, the row's context and its precondition.
                        Dim lfld As New List(Of ListItemDescriptor)
                        Dim queryDesc As New QueryDescriptor(qeryDoc.Firm, queryRow.CONTEXT_VALUEDB, Nothing, Nothing, True, lfld, Nothing, queryRow.QERY_PRECONDITION, Nothing, False)

                        For Each listFieldRow As BaseTypes.PS.QERY.QERYST02View.QERYST02RowView In qs02V.Rows
                            ' List-field rows without an LFLDPKEY are skipped. Each remaining row
                            ' keeps its parameters, caption, function, order index and order
                            ' direction. QERYST02_HIDDEN is an integer, so any non-zero value
                            ' becomes True.
                            If Not String.IsNullOrEmpty(listFieldRow.LFLDPKEY_VALUEDB) Then
                                lfld.Add(New ListItemDescriptor(listFieldRow.LFLDPKEY_VALUEDB, listFieldRow.QERYST02_LFLDPARAMS, listFieldRow.QERYST02_CAPTION, listFieldRow.QERYST02_HIDDEN <> 0, listFieldRow.QERYST02_FUNCTION, listFieldRow.QERYST02_ORDERIDX, listFieldRow.QERYST02_ORDERDIRECTION))
                            End If
                        Next

                        ' Deflate binary-serializes and compresses the descriptor, and its bytes
                        ' are stored as Base64 text under ListDef, so the definition travels as a
                        ' plain string property. Unlike the ListKey and BoolOp writes, this one
                        ' uses Add without a ContainsKey check.
                        Using ms As MemoryStream = Deflate(queryDesc)
                            MainTable.ExtendedProperties.Add("ListDef", Convert.ToBase64String(ms.ToArray))
                        End Using

                    End If
                End If
            End If

        End Sub

        ''' <summary>
        ''' Walks the QERYST01 filter tree depth first and appends one FILTER row for each
        ''' qualifying node. A symbol name encodes the node's path: its position among its siblings
        ''' gives a letter from SymbolNameForIndex, and children take the parent's name plus a dot
        ''' as their prefix. For example, the second top-level row is B, its first child is B.A, and
        ''' that child's third child is B.A.C. Positions count skipped siblings too, so a name
        ''' reflects the row's place in the tree.
        ''' </summary>
        Private Sub AddFilterRows(ByVal prefix As String, ByVal view As BaseTypes.PS.QERY.QERYST01View, ByVal includeEmptyFilter As Boolean)
            Dim symbolName As String = Nothing
            If Not view Is Nothing Then
                ' An index loop rather than For Each, because i is the sibling position that
                ' drives the symbol name.
                For i As Integer = 0 To view.Rows.Count - 1
                    Dim st01Row As BaseTypes.PS.QERY.QERYST01View.QERYST01RowView = CType(view.Rows(i), BaseTypes.PS.QERY.QERYST01View.QERYST01RowView)
                    ' The FILT detail of the QERYST01 row supplies the filter key, its VALUEDB,
                    ' which is written to the FILTER column of the new row.
                    Dim filtRow As ModelRowBase = st01Row.DetailViews("QERYST01_FILT").MainRow
                    Dim predefinedDoc As New XmlDocument
                    ' Predefined values are stored as an XML fragment that may contain several
                    ' sibling elements. Wrapping it in a predefined root turns it into a
                    ' well-formed document. LoadXml throws an XmlException if the fragment itself
                    ' is malformed.
                    predefinedDoc.LoadXml("<predefined>" & st01Row.BasedOn().Item("ST01PREDEFINEDVALUES") & "</predefined>")
                    ' symbolnames can always exists when they are predefined or when thy have values

                    Dim predefinedNodes As String() = predefinedDoc.SelectNodes("/predefined//*").Cast(Of System.Xml.XmlNode).Where(Function(n) Not String.IsNullOrEmpty(n.InnerText)).Select(Function(n) n.InnerText).ToArray
                    ' predefinedNodes holds the InnerText of every element below the root, at any
                    ' depth, whose text is not empty; only its count is used below. InnerText
                    ' includes the text of child elements, so a wrapper element around one filled
                    ' value also counts. The symbol name is computed before the filter test and is
                    ' used for the recursion either way.
                    symbolName = prefix & SymbolNameForIndex(i)
                    ' A node is added when any of these holds: its control id is PREDEFINED, it
                    ' has a non-empty predefined value, empty filters are requested, or it has a
                    ' sub-query context and child rows. AndAlso binds tighter than OrElse, so the
                    ' last two conditions form one pair. With includeEmptyFilter True, as
                    ' ImportFromQeryDocument passes, every node is added.
                    If st01Row.FILTCTRLID = "PREDEFINED" OrElse predefinedNodes.Length > 0 OrElse includeEmptyFilter OrElse String.IsNullOrEmpty(CStr(st01Row.Item("SubQueryContext"))) = False AndAlso st01Row.SelfRelationView.Rows.Count > 0 Then
                        ' The raw predefined fragment is stored with wrapToXmlNode False. The
                        ' FILTER row therefore carries the same XML that was parsed above, without
                        ' the predefined root.
                        AddFilterInfo(CStr(filtRow.BasedOn().Item("VALUEDB")), symbolName, CStr(st01Row.BasedOn().Item("ST01PREDEFINEDVALUES")), False)
                    End If

                    ' Recursion runs whether or not this node was added, so the children of a
                    ' skipped node can still produce rows. If the self-relation view is Nothing,
                    ' the next call's Nothing check ends that branch.
                    AddFilterRows(symbolName & ".", CType(st01Row.SelfRelationView, BaseTypes.PS.QERY.QERYST01View), includeEmptyFilter)
                Next
            End If
        End Sub

        ''' <summary>
        ''' Turns a zero-based sibling position into a symbol. The position modulo 26 picks a
        ''' capital letter (code 65 is A), and the integer quotient is appended as a number when it
        ''' is above zero. So 0 gives A, 25 gives Z, 26 gives A1, 27 gives B1 and 53 gives B2. IIf
        ''' returns Object, and the &amp; operator turns it into text.
        ''' </summary>
        Private Function SymbolNameForIndex(ByVal value As Integer) As String
            Dim divLetters As Integer = 26
            Dim firstLetter As Char = Chr(value Mod divLetters + 65)
            Dim otherLetters As Integer = value \ divLetters
            Return firstLetter & IIf(otherLetters > 0, otherLetters, "")
        End Function

        ''' <summary>
        ''' Appends one FILTER row and returns MainTable so calls can be chained. The ItemArray
        ''' order must match the FILTER table's column order: FILTER, SYMBOLNAME, VALUESXMLNODE.
        ''' With wrapToXmlNode True, the value goes into a VALUE node through StringNode and its
        ''' NodeInnerXML is stored. With False, the text is stored as given; the tree import and the
        ''' descriptor overload use this for XML they have already built.
        ''' </summary>
        Public Function AddFilterInfo(ByVal filter As String, ByVal symbolName As String, ByVal value As String, Optional ByVal wrapToXmlNode As Boolean = True) As ObroFen.Data.ModelTable
            ' The row is built with its constructor rather than NewRow, so this code does not
            ' invoke the table's InitRow. The cast requires MainTable to be a FILTERTable, which
            ' CreateMainRowContainer provides.
            Dim filterRow As New FILTERView.FILTERTable.FILTERRow(CType(MainTable, FILTERView.FILTERTable))
            If wrapToXmlNode Then
                Dim valueNode As New StringNode("VALUE", value)
                filterRow.ItemArray = New Object() {filter, symbolName, valueNode.NodeInnerXML}
            Else
                filterRow.ItemArray = New Object() {filter, symbolName, value}
            End If
            MainTable.AddRow(filterRow)
            Return MainTable
        End Function

        ''' <summary>
        ''' Fills the document from a QueryDescriptor. Context, plus BoolOp and PreCondition when
        ''' non-empty, go into the FILTER table's extended properties. Each filter item with both a
        ''' key and a symbol name becomes one FILTER row. The list is then described either by
        ''' ListKey or, failing that, by a compressed ListDef. A Nothing descriptor changes nothing,
        ''' and MainTable is still returned.
        ''' </summary>
        Public Function AddFilterInfo(ByVal queryDescriptor As QueryDescriptor) As ObroFen.Data.ModelTable
            If queryDescriptor IsNot Nothing Then
                Dim xmlDoc As New XmlDocument
                Dim mainElement As XmlElement = xmlDoc.CreateElement("main")
                Dim context As String = queryDescriptor.Context
                ' Snapshot of the filter items, taken before anything else changes. It drives the
                ' loop and is later used to restore the descriptor's own collection.
                Dim filterItems As FilterItemDescriptor() = queryDescriptor.FilterItems.ToArray
                Dim filterCount As Integer = filterItems.Length

                ' Context is written with Add and without an emptiness test, unlike BoolOp and
                ' PreCondition, which are written only when they are non-empty.
                MainTable.ExtendedProperties.Add("Context", context)
                If Not String.IsNullOrEmpty(queryDescriptor.BoolOp) Then
                    MainTable.ExtendedProperties.Add("BoolOp", queryDescriptor.BoolOp)
                End If
                If Not String.IsNullOrEmpty(queryDescriptor.PreCondition) Then
                    MainTable.ExtendedProperties.Add("PreCondition", queryDescriptor.PreCondition)
                End If

                For i As Integer = 0 To filterCount - 1
                    Dim filterItem As FilterItemDescriptor = filterItems(i)
                    Dim filtPKey As String = filterItem.FiltPKey
                    Dim symbolName As String = filterItem.SymbolName
                    If filtPKey <> "" AndAlso symbolName <> "" Then
                        ' One XmlElement is reused for every item, and RemoveAll clears the
                        ' previous item's children first. Its InnerXml is the concatenated
                        ' parameter elements without the main tag. For example, parameters FROM=1
                        ' and TO=5 give <FROM>1</FROM><TO>5</TO>. Parameter keys must be valid XML
                        ' element names, or CreateElement throws.
                        mainElement.RemoveAll()
                        For Each parameter As KeyValuePair(Of String, String) In filterItem.Parameters
                            mainElement.AppendChild(xmlDoc.CreateElement(parameter.Key)).InnerText = parameter.Value
                        Next
                        ' Stored with wrapToXmlNode False, because the element text built above
                        ' already holds the values in XML form.
                        AddFilterInfo(filtPKey, symbolName, mainElement.InnerXml, False)
                    End If
                Next

                ' ListPKey takes precedence. When it is set, only the key is stored and ListItems
                ' are ignored. Without a key but with at least one list item, the whole descriptor
                ' becomes ListDef. With neither, no list information is written.
                If Not String.IsNullOrEmpty(queryDescriptor.ListPKey) Then
                    MainTable.ExtendedProperties.Add("ListKey", queryDescriptor.ListPKey)
                ElseIf queryDescriptor.ListItems.Count > 0 Then
                    ' The filter items are already stored as FILTER rows, so they are cleared only
                    ' for the serialization, keeping them out of ListDef. They are then put back
                    ' from the snapshot in their original order. When there were no items, the
                    ' clear and the restore are both skipped.
                    If filterCount > 0 Then
                        queryDescriptor.FilterItems.Clear()
                    End If
                    ' Deflate binary-serializes and compresses the descriptor. The Base64 text of
                    ' the resulting bytes is what ListDef holds, the same encoding
                    ' TransferFilterData uses.
                    Using ms As MemoryStream = Deflate(queryDescriptor)
                        MainTable.ExtendedProperties.Add("ListDef", Convert.ToBase64String(ms.ToArray))
                    End Using
                    If filterCount > 0 Then
                        queryDescriptor.FilterItems.AddRange(filterItems)
                    End If
                End If
            End If
            Return MainTable
        End Function

        ''' <summary>
        ''' Binary-serializes the object graph with BinaryFormatter into a memory stream, rewinds it
        ''' to position 0 so the compressor reads from the start, and returns the stream that
        ''' Lib04.Zip.Zip produces. A Nothing graph returns Nothing. Every type in the graph must be
        ''' serializable, or Serialize throws. The caller owns and disposes the returned stream. The
        ''' intermediate stream is disposed when the Using block ends, after Zip has returned.
        ''' </summary>
        Private Function Deflate(ByVal graph As Object) As MemoryStream
            If graph Is Nothing Then
                Return Nothing
            End If
            Dim formatter As New BinaryFormatter
            Using ms As New MemoryStream
                formatter.Serialize(ms, graph)
                ms.Position = 0
                Return Lib04.Zip.Zip(ms)
            End Using
        End Function

        ''' <summary>
        ''' Sets BoolOp on the FILTER table, overwriting any earlier value, and returns MainTable
        ''' for chaining. AddLinkage and the descriptor overload of AddFilterInfo also write this
        ''' key.
        ''' </summary>
        Public Function AddFilterBoolOp(ByVal boolFilterConcat As String) As ObroFen.Data.ModelTable
            If MainTable.ExtendedProperties.ContainsKey("BoolOp") Then
                MainTable.ExtendedProperties("BoolOp") = boolFilterConcat
            Else
                MainTable.ExtendedProperties.Add("BoolOp", boolFilterConcat)
            End If
            Return MainTable
        End Function

        ''' <summary>
        ''' Adds one TargetInfo row holding firm and context, in the table's column order FIRM,
        ''' CONTEXT. The first call creates and registers the TargetInfo table. Later calls add
        ''' further rows instead of replacing the first.
        ''' </summary>
        Public Sub AddTargetInfo(ByVal firm As String, ByVal context As String)
            Dim row As TargetInfoView.TargetInfoTable.TargetInfoRow = New TargetInfoView.TargetInfoTable.TargetInfoRow(TargetInfoTable)
            row.ItemArray = New Object() {firm, context}
            TargetInfoTable.AddRow(row)
        End Sub

        ''' <summary>
        ''' Hinzufügen eines Eintrags in die DocInfo.
        ''' </summary>
        ''' <param name="DocInfoType"></param>
        ''' <param name="firm">Firma des Datenbestands aus dem der Document-Inhalt kommt.</param>
        ''' <param name="context">Partition des Datenbestands aus dem der Document-Inhalt kommt.</param>
        ''' <param name="refPKey">PrimaryKey der Entität aus der dieser Query hervorgeht.</param>
        ''' <param name="viewGrpIdx">Gruppenzugehörigkeit ist bei TreeViews möglicherweise nötig?</param>
        Public Sub AddDocInfo(ByVal DocInfoType As enumDocInfoType, ByVal firm As String, ByVal context As String, ByVal refPKey As String, Optional ByVal viewGrpIdx As Integer = 0)
            ' Convenience overload that passes an empty transaction id and otherwise forwards
            ' every argument unchanged.
            AddDocInfo(DocInfoType, "", firm, context, refPKey, viewGrpIdx)
        End Sub

        ''' <summary>
        ''' Appends a DocInfo row. The ItemArray follows the column order FIRM, CONTEXT, REFPKEY,
        ''' VIEWGRPIDX, TRANSID, DOCINFOTYPE, which differs from the parameter order, so a change to
        ''' either side must keep them aligned. viewGrpIdx goes into a Long column, and the enum
        ''' value goes into the Short DOCINFOTYPE column. The first call creates the DocInfo table.
        ''' </summary>
        Public Sub AddDocInfo(ByVal docInfoType As enumDocInfoType, ByVal transID As String, ByVal firm As String, ByVal context As String, ByVal refPKey As String, Optional ByVal viewGrpIdx As Integer = 0)
            Dim row As DocInfoView.DocInfoTable.DocInfoRow = New DocInfoView.DocInfoTable.DocInfoRow(DocInfoTable)
            row.ItemArray = New Object() {firm, context, refPKey, viewGrpIdx, transID, docInfoType}
            DocInfoTable.AddRow(row)
        End Sub

        ''' <summary>
        ''' Reads a document parameter from any ModelDocument; all parameters live as columns of the
        ''' first row of its DocParams table. Returns Nothing when the document is Nothing, has no
        ''' DocParams table, has no row in it, or lacks the column. Otherwise it returns the raw
        ''' cell value as Object.
        ''' </summary>
        Public Shared Function GetDocParam(ByVal md As ObroFen.Data.Specialized.ModelDocument, ByVal paramName As String) As Object
            If md Is Nothing Then Return Nothing

            If md.Tables.ContainsKey("DocParams") Then
                Dim dt As ObroFen.Data.ModelTable = md.Tables.Value("DocParams")
                If dt.Rows.Count > 0 AndAlso dt.Columns.ContainsColumn(paramName) Then
                    Return dt.Rows(0).Item(paramName)
                End If
            End If
            Return Nothing
        End Function

        ''' <summary>
        ''' Shared variant that works on any ModelDocument. It creates and registers a DocParams
        ''' table if none exists, then sets the value through AddDocParamRow. A Nothing document is
        ''' ignored without error.
        ''' </summary>
        Public Shared Sub AddDocParam(ByVal md As ObroFen.Data.Specialized.ModelDocument, ByVal paramName As String, ByVal paramType As Type, ByVal paramValue As Object)
            If md Is Nothing Then Exit Sub

            Dim dt As ObroFen.Data.ModelTable = Nothing
            If Not md.Tables.ContainsKey("DocParams") Then
                dt = New DocParamsView.DocParamsTable(md)
                md.Tables.Add(dt)
            Else
                dt = md.Tables.Value("DocParams")
            End If

            AddDocParamRow(dt, paramName, paramType, paramValue)
        End Sub

        ''' <summary>
        ''' Writes into this document's DocParams table, which the DocParamsTable property creates
        ''' and registers on first use.
        ''' </summary>
        Public Sub AddDocParam(ByVal paramName As String, ByVal paramType As Type, ByVal paramValue As Object)
            AddDocParamRow(DocParamsTable, paramName, paramType, paramValue)
        End Sub

        ''' <summary>
        ''' Parameters are stored column-wise in a single row. Each new name adds a column of the
        ''' given type through GenericFactory, and the value goes into row 0. Reusing a name with
        ''' another type throws, while the same type simply overwrites. For example,
        ''' AddDocParam("page", GetType(Integer), 1) followed by AddDocParam("page",
        ''' GetType(Integer), 2) leaves 2, and a following call with GetType(String) throws.
        ''' </summary>
        Private Shared Sub AddDocParamRow(ByVal mt As ObroFen.Data.ModelTable, ByVal paramName As String, ByVal paramType As Type, ByVal paramValue As Object)
            Dim mc As ModelColumn = Nothing
            If Not mt.Columns.ContainsColumn(paramName) Then
                mc = GenericFactory.Factory(paramType).CreateColumn(paramName, paramName, Nothing, False)
                mt.Columns.Add(mc)
            Else
                mc = mt.Columns.Column(paramName)
                If mc.PropertyType IsNot paramType Then
                    Throw New Exception("Parameter wurde bereits mit abweichendem Datentyp definiert!")
                End If
            End If

            ' The single row is created only while the table is empty. The DirectCast requires mt
            ' to be a DocParamsTable, or it throws InvalidCastException. The row is built with its
            ' constructor, so this code does not invoke InitRow.
            If mt.Rows.Count = 0 Then
                Dim mr As New DocParamsView.DocParamsTable.DocParamsRow(DirectCast(mt, DocParamsView.DocParamsTable))
                mt.Rows.Add(mr)
            End If

            mt.Rows(0).Item(paramName) = paramValue
        End Sub

        ''' <summary>
        ''' Uses the same one-row, column-per-name scheme as AddDocParamRow, applied to this
        ''' document's Params table, which is created lazily on first use. A name already defined
        ''' with another type throws, and the same name with the same type overwrites.
        ''' ImportFromQeryDocument uses it for the addcollistdeftolistinfo flag.
        ''' </summary>
        Public Sub AddServerParam(ByVal paramName As String, ByVal paramType As Type, ByVal paramValue As Object)
            Dim t As ParamsView.ParamsTable = ParamsTable

            Dim mc As ModelColumn = Nothing
            If Not t.Columns.ContainsColumn(paramName) Then
                mc = GenericFactory.Factory(paramType).CreateColumn(paramName, paramName, Nothing, False)
                t.Columns.Add(mc)
            Else
                mc = t.Columns.Column(paramName)
                If mc.PropertyType IsNot paramType Then
                    Throw New Exception("Parameter wurde bereits mit abweichendem Datentyp definiert!")
                End If
            End If

            If t.Rows.Count = 0 Then
                Dim mr As New ParamsView.ParamsTable.ParamsRow(t)
                t.Rows.Add(mr)
            End If

            t.Rows(0).Item(paramName) = paramValue
        End Sub

        ''' <summary>
        ''' Shared variant for any ModelDocument. It creates and registers a Params table when none
        ''' exists, then applies the same column-per-name rules on row 0. The CType requires an
        ''' existing Params table to be a ParamsTable.
        ''' </summary>
        Public Shared Sub AddServerParam(ByRef md As ObroFen.Data.Specialized.ModelDocument, ByVal paramName As String, ByVal paramType As Type, ByVal paramValue As Object)

            Dim pt As ParamsView.ParamsTable
            If Not md.Tables.ContainsKey("Params") Then
                pt = New ParamsView.ParamsTable(md)
                md.Tables.Add(pt)
            Else
                pt = CType(md.Tables.Value("Params"), ParamsView.ParamsTable)
            End If

            Dim pc As ModelColumn = Nothing
            If Not pt.Columns.ContainsColumn(paramName) Then
                pc = GenericFactory.Factory(paramType).CreateColumn(paramName, paramName, Nothing, False)
                pt.Columns.Add(pc)
            Else
                pc = pt.Columns.Column(paramName)
                If pc.PropertyType IsNot paramType Then
                    Throw New Exception("Parameter wurde bereits mit abweichendem Datentyp definiert!")
                End If
            End If

            If pt.Rows.Count = 0 Then
                Dim pr As New ParamsView.ParamsTable.ParamsRow(pt)
                pt.Rows.Add(pr)
            End If

            pt.Rows(0).Item(paramName) = paramValue

        End Sub

        ''' <summary>
        ''' Fügt der Serverseitigen Verarbeitung einen Feldabruf hinzu
        ''' </summary>
        Public Function AddFieldInfoRequest(ByVal value As String, ByVal viewHandle As IntPtr, ByVal rowIdentifier As String, ByVal columnName As String, _
                                        ByVal objectIdentifier As String, ByVal qMode As String, ByVal infoCondParam As String, _
                                        ByVal infoContext As String, ByVal baseContext As String, ByVal baseFirm As String, ByVal basePKey As String, _
                                        ByVal [readOnly] As Boolean, ByVal fieldInfoType As enumFieldInfoType) As ObroFen.Data.ModelTable
            ' Overload without a tag. It forwards every argument and passes Nothing for the TAG
            ' column.
            Return AddFieldInfoRequest(value, viewHandle, rowIdentifier, columnName, objectIdentifier, qMode, infoCondParam, infoContext, baseContext, baseFirm, basePKey, [readOnly], fieldInfoType, Nothing)
        End Function

        ''' <summary>
        ''' Fügt der Serverseitigen Verarbeitung einen Feldabruf hinzu
        ''' </summary>
        Public Function AddFieldInfoRequest(ByVal value As String, ByVal viewHandle As IntPtr, ByVal rowIdentifier As String, ByVal columnName As String, _
                                        ByVal objectIdentifier As String, ByVal qMode As String, ByVal infoCondParam As String, _
                                        ByVal infoContext As String, ByVal baseContext As String, ByVal baseFirm As String, ByVal basePKey As String, _
                                        ByVal [readOnly] As Boolean, ByVal fieldInfoType As enumFieldInfoType, ByVal tag As String) As ObroFen.Data.ModelTable

            ' Appends one FieldInfoRequest row and returns the FieldInfoRequest table, not
            ' MainTable. The ItemArray follows the table's column order, which differs from the
            ' parameter order. objectIdentifier, the fifth parameter, lands in the twelfth column,
            ' OBJECTIDENTIFIER, and qMode lands in the third. The window handle is stored as its
            ' Int64 value in the Long VIEWHANDLE column. The array ends at TAG, so SELECTEDPKEYS
            ' through OPENINNEWTAB receive no values here.
            Dim requestTable As FieldInfoRequestView.FieldInfoRequestTable = FieldInfoRequestTable

            Dim row As FieldInfoRequestView.FieldInfoRequestTable.FieldInfoRequestRow = New FieldInfoRequestView.FieldInfoRequestTable.FieldInfoRequestRow(requestTable)
            row.ItemArray = New Object() {value, viewHandle.ToInt64, qMode, infoCondParam, rowIdentifier, columnName, infoContext, baseContext, baseFirm, basePKey, _
                                            [readOnly], objectIdentifier, fieldInfoType, tag}
            requestTable.AddRow(row)

            Return requestTable
        End Function

        ''' <summary>
        ''' Adds a CopyIntoFirm row holding the target firm, the target user, a 32-byte password
        ''' digest and the overwrite flag. Only the digest goes into the row; the clear-text
        ''' password is not stored. The first call creates and registers the CopyIntoFirm table.
        ''' </summary>
        Public Sub AddCopyIntoFirmInfo(ByVal tgtFirm As String,
                                       ByVal tgtUser As String,
                                       ByVal tgtUserPassword As String,
                                       ByVal overwrite As Boolean)

            Dim row As CopyIntoFirmView.CopyIntoFirmTable.CopyIntoFirmRow = New CopyIntoFirmView.CopyIntoFirmTable.CopyIntoFirmRow(CopyIntoFirmTable)

            ' calculate password hash
            Dim bpw As Byte() = Encoding.UTF8.GetBytes(tgtUserPassword)
            ' The password's UTF-8 bytes are hashed with SHA-1, which yields 20 bytes, and
            ' RedimHash then stretches them to the 32 bytes stored. A Nothing password makes
            ' GetBytes throw ArgumentNullException before any row is added.
            Dim hashAlgorithm As New SHA1CryptoServiceProvider
            bpw = hashAlgorithm.ComputeHash(bpw)
            bpw = RedimHash(hashAlgorithm, bpw, 32)
            ' Clear and Dispose release the hash provider once RedimHash, which needs it, has
            ' finished. The row is written after this.
            hashAlgorithm.Clear()
            hashAlgorithm.Dispose()

            ' Column order TgtFirm, TgtUser, TgtUserPassword, Overwrite. The password cell
            ' receives the Byte array produced above.
            row.ItemArray = New Object() {tgtFirm, tgtUser, bpw, overwrite}
            CopyIntoFirmTable.AddRow(row)
        End Sub


        ''' <summary>
        ''' Stretches or trims a digest to hashLength bytes. While the collected bytes are too few,
        ''' the last block is hashed again and appended; afterwards anything past hashLength is cut.
        ''' From a 20-byte SHA-1 digest H1 and a length of 32, H2 = SHA1(H1) is appended to give 40
        ''' bytes, and the last 8 are then removed. That leaves H1 followed by the first 12 bytes of
        ''' H2. For a length of 20 or less, the digest is only truncated.
        ''' </summary>
        Private Shared Function RedimHash(ByVal hashAlgorithm As SHA1CryptoServiceProvider, ByVal hash As Byte(), ByVal hashLength As Int32) As Byte()
            Dim hashBytes As New ArrayList(hash)
            While hashBytes.Count < hashLength
                hash = hashAlgorithm.ComputeHash(hash)
                hashBytes.AddRange(hash)
            End While
            If hashBytes.Count > hashLength Then
                hashBytes.RemoveRange(hashLength, hashBytes.Count - hashLength)
            End If
            ' ArrayList holds the bytes boxed, so ToArray with the Byte type is needed to get a
            ' typed Byte array back before the cast.
            Return CType(hashBytes.ToArray(GetType(Byte)), Byte())
        End Function

        ''' <summary>
        ''' Sets, updates or removes one key in a document's ClientInfo table, creating the table
        ''' when Tables.Value("CLIENTINFO") returns Nothing. The key is looked up through the unique
        ''' index on the primary key column, NAME. A missing key with a non-empty value adds a row;
        ''' an existing key with a non-empty value is overwritten; an existing key with an empty
        ''' value is removed; a missing key with an empty value does nothing.
        ''' </summary>
        Public Shared Sub AddClientInfo(ByVal md As ObroFen.Data.Specialized.ModelDocument, ByVal key As String, ByVal value As String)
            Dim ciTable As ObroFen.Data.ModelTable = md.Tables.Value("CLIENTINFO")
            If ciTable Is Nothing Then
                ciTable = New ClientInfoView.ClientInfoTable(md)
                md.Tables.Add(ciTable)
            End If
            Dim ciKeyColumn As ModelColumn = ciTable.PrimaryKeyColumn
            Dim ciRow As ClientInfoView.ClientInfoTable.ClientInfoRow = CType(ciTable.IndexContainer.GetUniqueIndex({ciKeyColumn}).Row(key), ClientInfoView.ClientInfoTable.ClientInfoRow)

            If ciRow Is Nothing Then
                ' VB string comparison treats Nothing as equal to an empty string, so a Nothing
                ' value behaves exactly like an empty one in both branches.
                If value <> "" Then
                    ciRow = New ClientInfoView.ClientInfoTable.ClientInfoRow(CType(ciTable, ClientInfoView.ClientInfoTable))
                    ciRow.ItemArray = New Object() {key, value}
                    ciTable.AddRow(ciRow)
                End If
            Else
                If value = "" Then
                    ciTable.Rows.Remove(ciRow)
                Else
                    ciRow.Item("VALUE") = value
                End If

            End If

        End Sub

        ''' <summary>
        ''' Hinzufügen eines ClientInfo Eintrags!
        ''' </summary>
        ''' <param name="key">Keyword</param>
        ''' <param name="value">value of the associated Keyword</param>
        Public Sub AddClientInfo(ByVal key As String, ByVal value As String)
            ' Instance form for this document. Unlike the other side tables, ClientInfo has no
            ' backing field or lazy property and is looked up by name on each call.
            AddClientInfo(Me, key, value)
        End Sub

#End Region

#Region "       GenQueryDoc: Properties"

#Region "           GenQueryDoc: Tables"

        ''' <summary>
        ''' Creates the TargetInfo table on first access, registers it in Tables and caches it in
        ''' the field. Later reads return the same instance. AddTargetInfo reaches the table only
        ''' through this property.
        ''' </summary>
        Private ReadOnly Property TargetInfoTable As TargetInfoView.TargetInfoTable
            Get
                If _targetInfoTable Is Nothing Then
                    _targetInfoTable = New TargetInfoView.TargetInfoTable(Me)
                    Me.Tables.Add(_targetInfoTable)
                End If
                Return _targetInfoTable
            End Get
        End Property

        ''' <summary>
        ''' Lazy accessor for the DocInfo table, following the same create-register-cache pattern.
        ''' AddDocInfo reaches the table through it.
        ''' </summary>
        Private ReadOnly Property DocInfoTable As DocInfoView.DocInfoTable
            Get
                If _docInfoTable Is Nothing Then
                    _docInfoTable = New DocInfoView.DocInfoTable(Me)
                    Me.Tables.Add(_docInfoTable)
                End If
                Return _docInfoTable
            End Get
        End Property

        ''' <summary>
        ''' Lazy accessor for this document's DocParams table. It creates the table from the cached
        ''' field, so it does not look up a DocParams table registered by the shared AddDocParam.
        ''' </summary>
        Private ReadOnly Property DocParamsTable As DocParamsView.DocParamsTable
            Get
                If _docParamsTable Is Nothing Then
                    _docParamsTable = New DocParamsView.DocParamsTable(Me)
                    Me.Tables.Add(_docParamsTable)
                End If
                Return _docParamsTable
            End Get
        End Property

        ''' <summary>
        ''' Lazy accessor for the Params table used by the instance AddServerParam. As with
        ''' DocParams, the cached field, not a lookup by name, decides whether a new table is
        ''' created.
        ''' </summary>
        Private ReadOnly Property ParamsTable As ParamsView.ParamsTable
            Get
                If _paramsTable Is Nothing Then
                    _paramsTable = New ParamsView.ParamsTable(Me)
                    Me.Tables.Add(_paramsTable)
                End If
                Return _paramsTable
            End Get
        End Property

        ''' <summary>
        ''' Lazy accessor for the FieldInfoRequest table. The table exists in the document only
        ''' after the first AddFieldInfoRequest call.
        ''' </summary>
        Private ReadOnly Property FieldInfoRequestTable As FieldInfoRequestView.FieldInfoRequestTable
            Get
                If _fieldInfoRequestTable Is Nothing Then
                    _fieldInfoRequestTable = New FieldInfoRequestView.FieldInfoRequestTable(Me)
                    Me.Tables.Add(_fieldInfoRequestTable)
                End If
                Return _fieldInfoRequestTable
            End Get
        End Property

        ''' <summary>
        ''' Lazy accessor for the CopyIntoFirm table. The table appears in Tables only once
        ''' AddCopyIntoFirmInfo has been called.
        ''' </summary>
        Private ReadOnly Property CopyIntoFirmTable As CopyIntoFirmView.CopyIntoFirmTable
            Get
                If _copyIntoFirmTable Is Nothing Then
                    _copyIntoFirmTable = New CopyIntoFirmView.CopyIntoFirmTable(Me)
                    Me.Tables.Add(_copyIntoFirmTable)
                End If
                Return _copyIntoFirmTable
            End Get
        End Property

#End Region

#End Region

#Region "   View-Definitions"

#Region "       ClientInfo-Level"

        ''' <summary>
        ''' View over the ClientInfo table, with one view column per table column, each named with a
        ''' ClientInfo_ prefix. The constructors cover a fresh table for a GenQueryDocument, an
        ''' existing table, and two parent-row forms with a relation, all under the view name
        ''' ClientInfo. NewRow wraps table rows in ClientInfoRowView so the prefixed properties are
        ''' available.
        ''' </summary>
        Public Class ClientInfoView
            Inherits ObroFen.Data.Specialized.ModelView

            ''' <summary>
            ''' View columns assigned in CreateColumns and exposed through the read-only properties
            ''' below. Each pairs a view name with the matching table column.
            ''' </summary>
            Protected _ClientInfo_NAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Protected _ClientInfo_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Public Sub New(ByVal document As GenQueryDocument)
                ' The document constructor builds a new ClientInfoTable but does not register it
                ' in the document's Tables. AddClientInfo registers its table itself.
                Me.New(New ClientInfoView.ClientInfoTable(document))
            End Sub

            Public Sub New(ByVal mt As ClientInfoView.ClientInfoTable)
                MyBase.New("ClientInfo", mt)
            End Sub

            Public Sub New(ByVal parentRow As ClientInfoView.ClientInfoRowView, ByVal relation As ModelRelation)
                MyBase.New("ClientInfo", parentRow, relation)
            End Sub

            Public Sub New(ByVal parentRow As ClientInfoView.ClientInfoTable.ClientInfoRow, ByVal relation As ModelRelation)
                MyBase.New("ClientInfo", parentRow, relation)
            End Sub

            Protected Overrides Sub CreateColumns()
                ' The base table is looked up by the name ClientInfo in _tables, so it must be
                ' registered under that name, or tt is Nothing and the next line throws. Each view
                ' column is bound to its table column with no default value.
                Dim tt As ClientInfoView.ClientInfoTable = CType(_tables.Value("ClientInfo"), ClientInfoView.ClientInfoTable)
                _ClientInfo_NAMEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ClientInfo_NAME", tt.NAMEColumn, Nothing, Nothing)
                Me.Columns.Add(_ClientInfo_NAMEColumn)
                _ClientInfo_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ClientInfo_VALUE", tt.VALUEColumn, Nothing, Nothing)
                Me.Columns.Add(_ClientInfo_VALUEColumn)
            End Sub

            Public ReadOnly Property ClientInfo_NAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _ClientInfo_NAMEColumn
                End Get
            End Property

            Public ReadOnly Property ClientInfo_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _ClientInfo_VALUEColumn
                End Get
            End Property

            ' Factories
            Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
                ' Row factory for the view. The inner row must be a ClientInfoRow, or DirectCast
                ' throws InvalidCastException.
                Return New ClientInfoView.ClientInfoRowView(Me, DirectCast(innerRow, ClientInfoView.ClientInfoTable.ClientInfoRow))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ClientInfoView.ClientInfoRowView)
                End Get
            End Property

            ''' <summary>
            ''' ClientInfo table keyed by NAME, the column marked IsPKey; AddClientInfo builds its
            ''' unique index on that column. Both constructors create the same two columns. The
            ''' parameterless one, which Clone uses, is not tied to a document.
            ''' </summary>
            Public Class ClientInfoTable
                Inherits ObroFen.Data.Specialized.ModelTable

                Public ReadOnly NAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
                Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

                Protected Sub New()
                    MyBase.New("ClientInfo")
                    NAMEColumn = New ModelColumn(Of String)("NAME", Nothing) With {.IsPKey = True}
                    VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                    AddColumns()
                    InitClass()
                End Sub

                Public Sub New(document As ObroFen.Data.Specialized.ModelDocument)
                    MyBase.New("ClientInfo", document)
                    NAMEColumn = New ModelColumn(Of String)("NAME", Nothing) With {.IsPKey = True}
                    VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                    AddColumns()
                    InitClass()
                End Sub

                ''' <summary>
                ''' Returns a new table without a document, carrying this table's expressions and
                ''' extended properties. This method copies no rows.
                ''' </summary>
                Public Overrides Function Clone() As ObroFen.Data.ModelTable
                    Dim result As ObroFen.Data.ModelTable = New ClientInfoView.ClientInfoTable
                    Me.Expressions.CopyTo(result.Expressions)
                    Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
                    Return result
                End Function

                Protected Sub AddColumns()
                    Me.Columns.Add(NAMEColumn)
                    Me.Columns.Add(VALUEColumn)
                End Sub

                Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                    Return New ClientInfoView(Me)
                End Function

                ''' <summary>
                ''' Seeds a new row's primary key column, NAME here, with the shared initial key
                ''' value. Only rows created through NewRow pass through this step; AddClientInfo
                ''' builds its rows with the constructor and sets NAME itself.
                ''' </summary>
                Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                    result.Item(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
                    Return result
                End Function

                Public Overrides Function NewRow() As ModelRowBase
                    Return InitRow(New ClientInfoView.ClientInfoTable.ClientInfoRow(Me))
                End Function

                Public Overrides ReadOnly Property RowType As Type
                    Get
                        Return GetType(ClientInfoView.ClientInfoTable.ClientInfoRow)
                    End Get
                End Property

                ''' <summary>
                ''' Marked as a transient temporary table, like the other side tables in this class.
                ''' Only the FILTER table reports a different kind.
                ''' </summary>
                Public Overrides ReadOnly Property TableKind As enumTableKind
                    Get
                        Return enumTableKind.transientTempTable
                    End Get
                End Property

                ''' <summary>
                ''' Typed row whose NAME and VALUE properties read and write through the owning
                ''' table's column objects. The container must be a ClientInfoTable for the casts to
                ''' succeed.
                ''' </summary>
                Public Class ClientInfoRow
                    Inherits ObroFen.Data.ModelRow

                    Public Sub New(ByVal table As ClientInfoTable)
                        MyBase.New(table)
                    End Sub

                    Public Property NAME As String
                        Get
                            Return MyBase.Get(Of String)(DirectCast(_container, ClientInfoView.ClientInfoTable).NAMEColumn)
                        End Get
                        Set(value As String)
                            MyBase.Set(Of String)(DirectCast(_container, ClientInfoView.ClientInfoTable).NAMEColumn, value)
                        End Set
                    End Property

                    Public Property VALUE As String
                        Get
                            Return MyBase.Get(Of String)(DirectCast(_container, ClientInfoView.ClientInfoTable).VALUEColumn)
                        End Get
                        Set(value As String)
                            MyBase.Set(Of String)(DirectCast(_container, ClientInfoView.ClientInfoTable).VALUEColumn, value)
                        End Set
                    End Property

                End Class

            End Class

            Partial Public Class ClientInfoRowView
                Inherits ObroFen.Data.ModelRowView

                ''' <summary>
                ''' DisplayName gives each row-view property the raw column name. Component-model
                ''' consumers such as property grids and data-bound controls show this name instead
                ''' of the prefixed property name.
                ''' </summary>
                <System.ComponentModel.DisplayName("NAME")>
                Public Property ClientInfo_NAME As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, ClientInfoView).ClientInfo_NAMEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, ClientInfoView).ClientInfo_NAMEColumn, value)
                    End Set
                End Property

                <System.ComponentModel.DisplayName("VALUE")>
                Public Property ClientInfo_VALUE As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, ClientInfoView).ClientInfo_VALUEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, ClientInfoView).ClientInfo_VALUEColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

#Region "           TargetInfo-Level"

        ''' <summary>
        ''' View over the TargetInfo table with TargetInfo_-prefixed columns FIRM and CONTEXT. It is
        ''' built the same way as the ClientInfo view, but its document constructor accepts only a
        ''' GenQueryDocument.
        ''' </summary>
        Public Class TargetInfoView
            Inherits ObroFen.Data.Specialized.ModelView

            ' ### Columns ### 
            Protected _TargetInfo_FIRMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            ''' <summary>
            ''' Set in CreateColumns and exposed through TargetInfo_CONTEXTColumn, alongside the
            ''' FIRM view column.
            ''' </summary>
            Protected _TargetInfo_CONTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Public Sub New(ByVal document As GenQueryDocument)
                Me.New(New TargetInfoView.TargetInfoTable(document))
            End Sub

            Public Sub New(ByVal mt As TargetInfoView.TargetInfoTable)
                MyBase.New("TargetInfo", mt)
            End Sub

            Public Sub New(ByVal parentRow As TargetInfoView.TargetInfoRowView, ByVal relation As ModelRelation)
                MyBase.New("TargetInfo", parentRow, relation)
            End Sub

            Public Sub New(ByVal parentRow As TargetInfoView.TargetInfoTable.TargetInfoRow, ByVal relation As ModelRelation)
                MyBase.New("TargetInfo", parentRow, relation)
            End Sub

            Protected Overrides Sub CreateColumns()
                ' Resolves the table registered as TargetInfo and binds both prefixed view columns
                ' to its FIRM and CONTEXT columns. A missing table leaves tt Nothing and fails on
                ' the next line.
                Dim tt As TargetInfoView.TargetInfoTable = CType(_tables.Value("TargetInfo"), TargetInfoView.TargetInfoTable)
                _TargetInfo_FIRMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TargetInfo_FIRM", tt.FIRMColumn, Nothing, Nothing)
                Me.Columns.Add(_TargetInfo_FIRMColumn)
                _TargetInfo_CONTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TargetInfo_CONTEXT", tt.CONTEXTColumn, Nothing, Nothing)
                Me.Columns.Add(_TargetInfo_CONTEXTColumn)
            End Sub

            Public ReadOnly Property TargetInfo_FIRMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _TargetInfo_FIRMColumn
                End Get
            End Property

            Public ReadOnly Property TargetInfo_CONTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _TargetInfo_CONTEXTColumn
                End Get
            End Property

            ' Factories
            Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
                ' Wraps a TargetInfoRow in the typed row view. Any other row type fails the
                ' DirectCast.
                Return New TargetInfoView.TargetInfoRowView(Me, DirectCast(innerRow, TargetInfoView.TargetInfoTable.TargetInfoRow))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(TargetInfoView.TargetInfoRowView)
                End Get
            End Property

            ''' <summary>
            ''' Two-column table, FIRM then CONTEXT, filled by AddTargetInfo in that order. Its
            ''' public constructor needs a GenQueryDocument, unlike ClientInfoTable, which accepts
            ''' any ModelDocument.
            ''' </summary>
            Public Class TargetInfoTable
                Inherits ObroFen.Data.Specialized.ModelTable

                Public ReadOnly FIRMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
                Public ReadOnly CONTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String)

                Protected Sub New()
                    MyBase.New("TargetInfo")
                    FIRMColumn = New ModelColumn(Of String)("FIRM", Nothing)
                    CONTEXTColumn = New ModelColumn(Of String)("CONTEXT", Nothing)
                    AddColumns()
                    InitClass()
                End Sub

                Public Sub New(document As GenQueryDocument)
                    MyBase.New("TargetInfo", document)
                    FIRMColumn = New ModelColumn(Of String)("FIRM", Nothing)
                    CONTEXTColumn = New ModelColumn(Of String)("CONTEXT", Nothing)
                    AddColumns()
                    InitClass()
                End Sub

                Public Overrides Function Clone() As ObroFen.Data.ModelTable
                    ' Creates a document-less copy with the same expressions and extended
                    ' properties. No rows are carried over by this code.
                    Dim result As ObroFen.Data.ModelTable = New TargetInfoView.TargetInfoTable
                    Me.Expressions.CopyTo(result.Expressions)
                    Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
                    Return result
                End Function

                Protected Sub AddColumns()
                    Me.Columns.Add(FIRMColumn)
                    Me.Columns.Add(CONTEXTColumn)
                End Sub

                Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                    Return New TargetInfoView(Me)
                End Function

                Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                    ' Seeds the key column reported by PrimaryKeyColumn with the shared initial
                    ' value for rows made through NewRow. AddTargetInfo uses the row constructor
                    ' and does not pass through here.
                    result.Item(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
                    Return result
                End Function

                Public Overrides Function NewRow() As ModelRowBase
                    Return InitRow(New TargetInfoView.TargetInfoTable.TargetInfoRow(Me))
                End Function

                Public Overrides ReadOnly Property RowType As Type
                    Get
                        Return GetType(TargetInfoView.TargetInfoTable.TargetInfoRow)
                    End Get
                End Property

                ''' <summary>
                ''' Transient temporary table kind, matching the other side tables.
                ''' </summary>
                Public Overrides ReadOnly Property TableKind As enumTableKind
                    Get
                        Return enumTableKind.transientTempTable
                    End Get
                End Property

                ''' <summary>
                ''' Typed TargetInfo row. FIRM and CONTEXT delegate to the table's column objects
                ''' through the _container cast.
                ''' </summary>
                Public Class TargetInfoRow
                    Inherits ObroFen.Data.ModelRow

                    Public Sub New(ByVal table As TargetInfoTable)
                        MyBase.New(table)
                    End Sub

                    Public Property FIRM As String
                        Get
                            Return MyBase.Get(Of String)(DirectCast(_container, TargetInfoView.TargetInfoTable).FIRMColumn)
                        End Get
                        Set(value As String)
                            MyBase.Set(Of String)(DirectCast(_container, TargetInfoView.TargetInfoTable).FIRMColumn, value)
                        End Set
                    End Property

                    Public Property CONTEXT As String
                        Get
                            Return MyBase.Get(Of String)(DirectCast(_container, TargetInfoView.TargetInfoTable).CONTEXTColumn)
                        End Get
                        Set(value As String)
                            MyBase.Set(Of String)(DirectCast(_container, TargetInfoView.TargetInfoTable).CONTEXTColumn, value)
                        End Set
                    End Property

                End Class

            End Class

            Partial Public Class TargetInfoRowView
                Inherits ObroFen.Data.ModelRowView

                ''' <summary>
                ''' Row-view property shown under the raw name FIRM. It reads and writes through the
                ''' view column bound to the table's FIRM column.
                ''' </summary>
                <System.ComponentModel.DisplayName("FIRM")>
                Public Property TargetInfo_FIRM As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, TargetInfoView).TargetInfo_FIRMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, TargetInfoView).TargetInfo_FIRMColumn, value)
                    End Set
                End Property

                <System.ComponentModel.DisplayName("CONTEXT")>
                Public Property TargetInfo_CONTEXT As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, TargetInfoView).TargetInfo_CONTEXTColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, TargetInfoView).TargetInfo_CONTEXTColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

#Region "           DocInfo-Level"

        ''' <summary>
        ''' View over the DocInfo table with six DocInfo_-prefixed columns, covering text, Long and
        ''' Short values. AddDocInfo fills the table, and this view exposes its rows with typed
        ''' properties.
        ''' </summary>
        Public Class DocInfoView
            Inherits ObroFen.Data.Specialized.ModelView

            '' ### Columns ### 
            Protected _DocInfo_FIRMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            ''' <summary>
            ''' Protected view columns, one per DocInfo table column, assigned in CreateColumns. The
            ''' numeric ones are declared with Long and Short types to match their table columns.
            ''' </summary>
            Protected _DocInfo_CONTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Protected _DocInfo_REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Protected _DocInfo_VIEWGRPIDXColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
            Protected _DocInfo_TRANSIDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Protected _DocInfo_DOCINFOTYPEColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)

            Public Sub New(ByVal document As GenQueryDocument)
                Me.New(New DocInfoView.DocInfoTable(document))
            End Sub

            Public Sub New(ByVal mt As DocInfoView.DocInfoTable)
                MyBase.New("DocInfo", mt)
            End Sub

            Public Sub New(ByVal parentRow As DocInfoView.DocInfoRowView, ByVal relation As ModelRelation)
                MyBase.New("DocInfo", parentRow, relation)
            End Sub

            Public Sub New(ByVal parentRow As DocInfoView.DocInfoTable.DocInfoRow, ByVal relation As ModelRelation)
                MyBase.New("DocInfo", parentRow, relation)
            End Sub

            Protected Overrides Sub CreateColumns()
                ' Binds each prefixed view column to its table column. The table must be
                ' registered under the name DocInfo in _tables.
                Dim tt As DocInfoView.DocInfoTable = CType(_tables.Value("DocInfo"), DocInfoView.DocInfoTable)
                _DocInfo_FIRMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DocInfo_FIRM", tt.FIRMColumn, Nothing, Nothing)
                Me.Columns.Add(_DocInfo_FIRMColumn)
                _DocInfo_CONTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DocInfo_CONTEXT", tt.CONTEXTColumn, Nothing, Nothing)
                Me.Columns.Add(_DocInfo_CONTEXTColumn)
                _DocInfo_REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DocInfo_REFPKEY", tt.REFPKEYColumn, Nothing, Nothing)
                Me.Columns.Add(_DocInfo_REFPKEYColumn)
                ' The Long view column gets 0L as its default, matching the table column's default
                ' of 0.
                _DocInfo_VIEWGRPIDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Long, Long)("DocInfo_VIEWGRPIDX", tt.VIEWGRPIDXColumn, Nothing, 0L)
                Me.Columns.Add(_DocInfo_VIEWGRPIDXColumn)
                _DocInfo_TRANSIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DocInfo_TRANSID", tt.TRANSIDColumn, Nothing, Nothing)
                Me.Columns.Add(_DocInfo_TRANSIDColumn)
                ' DOCINFOTYPE is a Short column with default 0S. AddDocInfo places the
                ' enumDocInfoType value into it.
                _DocInfo_DOCINFOTYPEColumn = New ObroFen.Data.Generic.ModelColumn(Of Short, Short)("DocInfo_DOCINFOTYPE", tt.DOCINFOTYPEColumn, Nothing, 0S)
                Me.Columns.Add(_DocInfo_DOCINFOTYPEColumn)
            End Sub

            Public ReadOnly Property DocInfo_FIRMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _DocInfo_FIRMColumn
                End Get
            End Property

            Public ReadOnly Property DocInfo_CONTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _DocInfo_CONTEXTColumn
                End Get
            End Property

            Public ReadOnly Property DocInfo_REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _DocInfo_REFPKEYColumn
                End Get
            End Property

            Public ReadOnly Property DocInfo_VIEWGRPIDXColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
                Get
                    Return _DocInfo_VIEWGRPIDXColumn
                End Get
            End Property

            Public ReadOnly Property DocInfo_TRANSIDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _DocInfo_TRANSIDColumn
                End Get
            End Property

            Public ReadOnly Property DocInfo_DOCINFOTYPEColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
                Get
                    Return _DocInfo_DOCINFOTYPEColumn
                End Get
            End Property

            ' Factories
            Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
                Return New DocInfoView.DocInfoRowView(Me, DirectCast(innerRow, DocInfoView.DocInfoTable.DocInfoRow))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(DocInfoView.DocInfoRowView)
                End Get
            End Property

            ''' <summary>
            ''' Six-column DocInfo table whose column order, set in AddColumns, is the order
            ''' AddDocInfo's ItemArray relies on. Reordering AddColumns would shift values into the
            ''' wrong columns.
            ''' </summary>
            Public Class DocInfoTable
                Inherits ObroFen.Data.Specialized.ModelTable

                Public ReadOnly FIRMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
                Public ReadOnly CONTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String)
                Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
                Public ReadOnly VIEWGRPIDXColumn As ObroFen.Data.Generic.ModelColumn(Of Long)
                Public ReadOnly TRANSIDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
                Public ReadOnly DOCINFOTYPEColumn As ObroFen.Data.Generic.ModelColumn(Of Short)

                Protected Sub New()
                    MyBase.New("DocInfo")
                    FIRMColumn = New ModelColumn(Of String)("FIRM", Nothing)
                    CONTEXTColumn = New ModelColumn(Of String)("CONTEXT", Nothing)
                    REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                    ' VIEWGRPIDX defaults to 0 in both constructors, matching AddDocInfo's
                    ' optional viewGrpIdx of 0.
                    VIEWGRPIDXColumn = New ModelColumn(Of Long)("VIEWGRPIDX", 0)
                    TRANSIDColumn = New ModelColumn(Of String)("TRANSID", Nothing)
                    DOCINFOTYPEColumn = New ModelColumn(Of Short)("DOCINFOTYPE", 0)
                    AddColumns()
                    InitClass()
                End Sub

                ''' <summary>
                ''' Public constructor tied to a GenQueryDocument. It builds the same columns as the
                ''' parameterless one used by Clone.
                ''' </summary>
                Public Sub New(document As GenQueryDocument)
                    MyBase.New("DocInfo", document)
                    FIRMColumn = New ModelColumn(Of String)("FIRM", Nothing)
                    CONTEXTColumn = New ModelColumn(Of String)("CONTEXT", Nothing)
                    REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                    VIEWGRPIDXColumn = New ModelColumn(Of Long)("VIEWGRPIDX", 0)
                    TRANSIDColumn = New ModelColumn(Of String)("TRANSID", Nothing)
                    DOCINFOTYPEColumn = New ModelColumn(Of Short)("DOCINFOTYPE", 0)
                    AddColumns()
                    InitClass()
                End Sub

                Public Overrides Function Clone() As ObroFen.Data.ModelTable
                    ' Returns a document-less table with the same expressions and extended
                    ' properties. This method copies no rows.
                    Dim result As ObroFen.Data.ModelTable = New DocInfoView.DocInfoTable
                    Me.Expressions.CopyTo(result.Expressions)
                    Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
                    Return result
                End Function

                Protected Sub AddColumns()
                    Me.Columns.Add(FIRMColumn)
                    Me.Columns.Add(CONTEXTColumn)
                    Me.Columns.Add(REFPKEYColumn)
                    Me.Columns.Add(VIEWGRPIDXColumn)
                    Me.Columns.Add(TRANSIDColumn)
                    Me.Columns.Add(DOCINFOTYPEColumn)
                End Sub

                Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                    Return New DocInfoView(Me)
                End Function

                ''' <summary>
                ''' Seeds the key column reported by PrimaryKeyColumn for rows made through NewRow.
                ''' AddDocInfo builds rows with the constructor instead.
                ''' </summary>
                Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                    result.Item(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
                    Return result
                End Function

                Public Overrides Function NewRow() As ModelRowBase
                    Return InitRow(New DocInfoView.DocInfoTable.DocInfoRow(Me))
                End Function

                Public Overrides ReadOnly Property RowType As Type
                    Get
                        Return GetType(DocInfoView.DocInfoTable.DocInfoRow)
                    End Get
                End Property

                ''' <summary>
                ''' Transient temporary table kind, like the other side tables.
                ''' </summary>
                Public Overrides ReadOnly Property TableKind As enumTableKind
                    Get
                        Return enumTableKind.transientTempTable
                    End Get
                End Property

                ''' <summary>
                ''' Typed DocInfo row. Each property reads and writes through the matching column
                ''' object of the owning DocInfoTable.
                ''' </summary>
                Public Class DocInfoRow
                    Inherits ObroFen.Data.ModelRow

                    Public Sub New(ByVal table As DocInfoTable)
                        MyBase.New(table)
                    End Sub

                    Public Property FIRM As String
                        Get
                            Return MyBase.Get(Of String)(DirectCast(_container, DocInfoView.DocInfoTable).FIRMColumn)
                        End Get
                        Set(value As String)
                            MyBase.Set(Of String)(DirectCast(_container, DocInfoView.DocInfoTable).FIRMColumn, value)
                        End Set
                    End Property

                    Public Property CONTEXT As String
                        Get
                            Return MyBase.Get(Of String)(DirectCast(_container, DocInfoView.DocInfoTable).CONTEXTColumn)
                        End Get
                        Set(value As String)
                            MyBase.Set(Of String)(DirectCast(_container, DocInfoView.DocInfoTable).CONTEXTColumn, value)
                        End Set
                    End Property

                    Public Property REFPKEY As String
                        Get
                            Return MyBase.Get(Of String)(DirectCast(_container, DocInfoView.DocInfoTable).REFPKEYColumn)
                        End Get
                        Set(value As String)
                            MyBase.Set(Of String)(DirectCast(_container, DocInfoView.DocInfoTable).REFPKEYColumn, value)
                        End Set
                    End Property

                    ''' <summary>
                    ''' View-group index stored as Long, although AddDocInfo receives it as an
                    ''' Integer.
                    ''' </summary>
                    Public Property VIEWGRPIDX As Long
                        Get
                            Return MyBase.Get(Of Long)(DirectCast(_container, DocInfoView.DocInfoTable).VIEWGRPIDXColumn)
                        End Get
                        Set(value As Long)
                            MyBase.Set(Of Long)(DirectCast(_container, DocInfoView.DocInfoTable).VIEWGRPIDXColumn, value)
                        End Set
                    End Property

                    Public Property TRANSID As String
                        Get
                            Return MyBase.Get(Of String)(DirectCast(_container, DocInfoView.DocInfoTable).TRANSIDColumn)
                        End Get
                        Set(value As String)
                            MyBase.Set(Of String)(DirectCast(_container, DocInfoView.DocInfoTable).TRANSIDColumn, value)
                        End Set
                    End Property

                    ''' <summary>
                    ''' Document-info type as a Short, holding the numeric value of the
                    ''' enumDocInfoType passed to AddDocInfo.
                    ''' </summary>
                    Public Property DOCINFOTYPE As Short
                        Get
                            Return MyBase.Get(Of Short)(DirectCast(_container, DocInfoView.DocInfoTable).DOCINFOTYPEColumn)
                        End Get
                        Set(value As Short)
                            MyBase.Set(Of Short)(DirectCast(_container, DocInfoView.DocInfoTable).DOCINFOTYPEColumn, value)
                        End Set
                    End Property

                End Class

            End Class

            Partial Public Class DocInfoRowView
                Inherits ObroFen.Data.ModelRowView

                ''' <summary>
                ''' Row-view properties use DisplayName so bound consumers show FIRM, CONTEXT and
                ''' the other raw column names rather than the DocInfo_ prefixes.
                ''' </summary>
                <System.ComponentModel.DisplayName("FIRM")>
                Public Property DocInfo_FIRM As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, DocInfoView).DocInfo_FIRMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, DocInfoView).DocInfo_FIRMColumn, value)
                    End Set
                End Property

                <System.ComponentModel.DisplayName("CONTEXT")>
                Public Property DocInfo_CONTEXT As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, DocInfoView).DocInfo_CONTEXTColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, DocInfoView).DocInfo_CONTEXTColumn, value)
                    End Set
                End Property

                <System.ComponentModel.DisplayName("REFPKEY")>
                Public Property DocInfo_REFPKEY As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, DocInfoView).DocInfo_REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, DocInfoView).DocInfo_REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Long-typed view property backed by DocInfo_VIEWGRPIDXColumn.
                ''' </summary>
                <System.ComponentModel.DisplayName("VIEWGRPIDX")>
                Public Property DocInfo_VIEWGRPIDX As Long
                    Get
                        Return MyBase.Get(Of Long)(DirectCast(_container, DocInfoView).DocInfo_VIEWGRPIDXColumn)
                    End Get
                    Set(value As Long)
                        MyBase.Set(Of Long)(DirectCast(_container, DocInfoView).DocInfo_VIEWGRPIDXColumn, value)
                    End Set
                End Property

                <System.ComponentModel.DisplayName("TRANSID")>
                Public Property DocInfo_TRANSID As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, DocInfoView).DocInfo_TRANSIDColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, DocInfoView).DocInfo_TRANSIDColumn, value)
                    End Set
                End Property

                <System.ComponentModel.DisplayName("DOCINFOTYPE")>
                Public Property DocInfo_DOCINFOTYPE As Short
                    Get
                        Return MyBase.Get(Of Short)(DirectCast(_container, DocInfoView).DocInfo_DOCINFOTYPEColumn)
                    End Get
                    Set(value As Short)
                        MyBase.Set(Of Short)(DirectCast(_container, DocInfoView).DocInfo_DOCINFOTYPEColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

#Region "           DocParams-Level"

        ''' <summary>
        ''' View over the DocParams table. It has no fixed columns, because parameters become
        ''' columns at run time through AddDocParamRow.
        ''' </summary>
        Public Class DocParamsView
            Inherits ObroFen.Data.Specialized.ModelView

            Public Sub New(ByVal document As GenQueryDocument)
                Me.New(New DocParamsView.DocParamsTable(document))
            End Sub

            Public Sub New(ByVal mt As DocParamsView.DocParamsTable)
                MyBase.New("DocParams", mt)
            End Sub

            Public Sub New(ByVal parentRow As DocParamsView.DocParamsRowView, ByVal relation As ModelRelation)
                MyBase.New("DocParams", parentRow, relation)
            End Sub

            Public Sub New(ByVal parentRow As DocParamsView.DocParamsTable.DocParamsRow, ByVal relation As ModelRelation)
                MyBase.New("DocParams", parentRow, relation)
            End Sub

            ''' <summary>
            ''' Left empty on purpose in this class: the DocParams table's columns are created one
            ''' per parameter name by AddDocParamRow, so no view columns are declared here.
            ''' </summary>
            Protected Overrides Sub CreateColumns()
            End Sub

            ' Factories
            Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
                ' Wraps DocParamsRow instances in the row view, which declares no properties of
                ' its own.
                Return New DocParamsView.DocParamsRowView(Me, DirectCast(innerRow, DocParamsView.DocParamsTable.DocParamsRow))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(DocParamsView.DocParamsRowView)
                End Get
            End Property

            ''' <summary>
            ''' Column-less table whose single row, created on demand by AddDocParamRow, holds one
            ''' cell per parameter. GetDocParam reads that first row by column name. Its public
            ''' constructor accepts any ModelDocument, so the shared AddDocParam can attach it to
            ''' documents other than GenQueryDocument.
            ''' </summary>
            Public Class DocParamsTable
                Inherits ObroFen.Data.Specialized.ModelTable

                ''' <summary>
                ''' Parameterless constructor used by Clone. It runs InitClass without adding
                ''' columns.
                ''' </summary>
                Protected Sub New()
                    MyBase.New("DocParams")
                    InitClass()
                End Sub

                Public Sub New(document As ObroFen.Data.Specialized.ModelDocument)
                    MyBase.New("DocParams", document)
                    InitClass()
                End Sub

                ''' <summary>
                ''' The copy has no columns added by this code, so parameter columns added at run
                ''' time are not reproduced. Only expressions and extended properties are copied.
                ''' </summary>
                Public Overrides Function Clone() As ObroFen.Data.ModelTable
                    Dim result As ObroFen.Data.ModelTable = New DocParamsView.DocParamsTable
                    Me.Expressions.CopyTo(result.Expressions)
                    Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
                    Return result
                End Function

                Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                    Return New DocParamsView(Me)
                End Function

                ''' <summary>
                ''' Seeds PrimaryKeyColumn for rows made through NewRow. AddDocParamRow creates its
                ''' single row with the constructor instead.
                ''' </summary>
                Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                    result.Item(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
                    Return result
                End Function

                Public Overrides Function NewRow() As ModelRowBase
                    Return InitRow(New DocParamsView.DocParamsTable.DocParamsRow(Me))
                End Function

                Public Overrides ReadOnly Property RowType As Type
                    Get
                        Return GetType(DocParamsView.DocParamsTable.DocParamsRow)
                    End Get
                End Property

                ''' <summary>
                ''' Transient temporary table kind, like the other side tables.
                ''' </summary>
                Public Overrides ReadOnly Property TableKind As enumTableKind
                    Get
                        Return enumTableKind.transientTempTable
                    End Get
                End Property


                ''' <summary>
                ''' Row type with no typed properties. Values are read and written by column name
                ''' through Item.
                ''' </summary>
                Public Class DocParamsRow
                    Inherits ObroFen.Data.ModelRow

                    Public Sub New(ByVal table As DocParamsTable)
                        MyBase.New(table)
                    End Sub

                End Class

            End Class

            Partial Public Class DocParamsRowView
                Inherits ObroFen.Data.ModelRowView

            End Class

        End Class

#End Region

#Region "           Params-Level"

        ''' <summary>
        ''' View over the Params table, which AddServerParam fills with one column per server
        ''' parameter on a single row.
        ''' </summary>
        Public Class ParamsView
            Inherits ObroFen.Data.Specialized.ModelView

            Public Sub New(ByVal document As GenQueryDocument)
                Me.New(New ParamsView.ParamsTable(document))
            End Sub

            Public Sub New(ByVal mt As ParamsView.ParamsTable)
                MyBase.New("Params", mt)
            End Sub

            Public Sub New(ByVal parentRow As ParamsView.ParamsRowView, ByVal relation As ModelRelation)
                MyBase.New("Params", parentRow, relation)
            End Sub

            Public Sub New(ByVal parentRow As ParamsView.ParamsTable.ParamsRow, ByVal relation As ModelRelation)
                MyBase.New("Params", parentRow, relation)
            End Sub

            ''' <summary>
            ''' Intentionally empty: Params columns appear only as AddServerParam defines them, so
            ''' the view declares none.
            ''' </summary>
            Protected Overrides Sub CreateColumns()
            End Sub

            ' Factories
            Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
                Return New ParamsView.ParamsRowView(Me, DirectCast(innerRow, ParamsView.ParamsTable.ParamsRow))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ParamsView.ParamsRowView)
                End Get
            End Property


            ''' <summary>
            ''' Column-less table for server parameters, sharing the single-row, column-per-name
            ''' layout of DocParams. Its public constructor accepts any ModelDocument, which the
            ''' shared AddServerParam relies on.
            ''' </summary>
            Public Class ParamsTable
                Inherits ObroFen.Data.Specialized.ModelTable

                Protected Sub New()
                    MyBase.New("Params")
                    InitClass()
                End Sub

                Public Sub New(document As ObroFen.Data.Specialized.ModelDocument)
                    MyBase.New("Params", document)
                    InitClass()
                End Sub

                ''' <summary>
                ''' The copy keeps expressions and extended properties. This method does not re-add
                ''' any run-time parameter columns or rows.
                ''' </summary>
                Public Overrides Function Clone() As ObroFen.Data.ModelTable
                    Dim result As ObroFen.Data.ModelTable = New ParamsView.ParamsTable
                    Me.Expressions.CopyTo(result.Expressions)
                    Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
                    Return result
                End Function

                Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                    Return New ParamsView(Me)
                End Function

                ''' <summary>
                ''' Seeds PrimaryKeyColumn for rows made through NewRow. The AddServerParam methods
                ''' use the row constructor directly.
                ''' </summary>
                Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                    result.Item(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
                    Return result
                End Function

                Public Overrides Function NewRow() As ModelRowBase
                    Return InitRow(New ParamsView.ParamsTable.ParamsRow(Me))
                End Function

                Public Overrides ReadOnly Property RowType As Type
                    Get
                        Return GetType(ParamsView.ParamsTable.ParamsRow)
                    End Get
                End Property

                ''' <summary>
                ''' Transient temporary table kind.
                ''' </summary>
                Public Overrides ReadOnly Property TableKind As enumTableKind
                    Get
                        Return enumTableKind.transientTempTable
                    End Get
                End Property

                ''' <summary>
                ''' Row type without typed properties. Each server parameter is addressed by name
                ''' through Item on row 0.
                ''' </summary>
                Public Class ParamsRow
                    Inherits ObroFen.Data.ModelRow

                    Public Sub New(ByVal table As ParamsTable)
                        MyBase.New(table)
                    End Sub

                End Class

            End Class

            Partial Public Class ParamsRowView
                Inherits ObroFen.Data.ModelRowView

            End Class

        End Class

#End Region

#Region "           FieldInfoRequests-Level"

        ''' <summary>
        ''' View over the FieldInfoRequest table with twenty-one FieldInfoRequest_-prefixed columns.
        ''' AddFieldInfoRequest fills the first fourteen; SELECTEDPKEYS through OPENINNEWTAB are
        ''' carried by the table and view, but no method here sets them.
        ''' </summary>
        Public Class FieldInfoRequestView
            Inherits ObroFen.Data.Specialized.ModelView

            ''' <summary>
            ''' Protected view columns, one per table column, assigned in CreateColumns. The
            ''' declaration order here does not follow the table order; only the table's AddColumns
            ''' order matters for ItemArray.
            ''' </summary>
            Protected _FieldInfoRequest_NODEVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Protected _FieldInfoRequest_QMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Protected _FieldInfoRequest_INFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Protected _FieldInfoRequest_VIEWHANDLEColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
            Protected _FieldInfoRequest_ROWIDENTIFIERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Protected _FieldInfoRequest_COLUMNNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Protected _FieldInfoRequest_INFOCONTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Protected _FieldInfoRequest_BASECONTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Protected _FieldInfoRequest_BASEFIRMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Protected _FieldInfoRequest_BASEPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Protected _FieldInfoRequest_READONLYColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Boolean)
            Protected _FieldInfoRequest_OBJECTIDENTIFIERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Protected _FieldInfoRequest_FIELDINFOTYPEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Protected _FieldInfoRequest_TAGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            ''' <summary>
            ''' The last seven view columns cover selected keys, multi-select, unique, hidden,
            ''' direct list fetch, key filter and new-tab flags. They stay at their defaults unless
            ''' set through the row properties.
            ''' </summary>
            Protected _FieldInfoRequest_SELECTEDPKEYSColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Protected _FieldInfoRequest_MULTISELECTColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Boolean)
            Protected _FieldInfoRequest_UNIQUEColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Boolean)
            Protected _FieldInfoRequest_HIDDENColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Boolean)
            Protected _FieldInfoRequest_GETLISTDIRECTLYColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Boolean)
            Protected _FieldInfoRequest_PKEYBEZFILTERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Protected _FieldInfoRequest_OPENINNEWTABColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)

            Public Sub New(ByVal document As GenQueryDocument)
                Me.New(New FieldInfoRequestView.FieldInfoRequestTable(document))
            End Sub

            Public Sub New(ByVal mt As FieldInfoRequestView.FieldInfoRequestTable)
                MyBase.New("FieldInfoRequest", mt)
            End Sub

            Public Sub New(ByVal parentRow As FieldInfoRequestView.FieldInfoRequestRowView, ByVal relation As ModelRelation)
                MyBase.New("FieldInfoRequest", parentRow, relation)
            End Sub

            Public Sub New(ByVal parentRow As FieldInfoRequestView.FieldInfoRequestTable.FieldInfoRequestRow, ByVal relation As ModelRelation)
                MyBase.New("FieldInfoRequest", parentRow, relation)
            End Sub

            ''' <summary>
            ''' Binds each prefixed view column to its table column. The order follows the table's
            ''' column order, with VIEWHANDLE second, rather than the field declaration order above.
            ''' </summary>
            Protected Overrides Sub CreateColumns()
                Dim tt As FieldInfoRequestView.FieldInfoRequestTable = CType(_tables.Value("FieldInfoRequest"), FieldInfoRequestView.FieldInfoRequestTable)
                _FieldInfoRequest_NODEVALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FieldInfoRequest_NODEVALUE", tt.NODEVALUEColumn, Nothing, Nothing)
                Me.Columns.Add(_FieldInfoRequest_NODEVALUEColumn)
                ' VIEWHANDLE is a Long with default 0L. AddFieldInfoRequest stores IntPtr.ToInt64
                ' here, so the full pointer width fits on both 32- and 64-bit processes.
                _FieldInfoRequest_VIEWHANDLEColumn = New ObroFen.Data.Generic.ModelColumn(Of Long, Long)("FieldInfoRequest_VIEWHANDLE", tt.VIEWHANDLEColumn, Nothing, 0L)
                Me.Columns.Add(_FieldInfoRequest_VIEWHANDLEColumn)
                _FieldInfoRequest_QMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FieldInfoRequest_QMODE", tt.QMODEColumn, Nothing, Nothing)
                Me.Columns.Add(_FieldInfoRequest_QMODEColumn)
                _FieldInfoRequest_INFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FieldInfoRequest_INFOCONDPARAM", tt.INFOCONDPARAMColumn, Nothing, Nothing)
                Me.Columns.Add(_FieldInfoRequest_INFOCONDPARAMColumn)
                _FieldInfoRequest_ROWIDENTIFIERColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FieldInfoRequest_ROWIDENTIFIER", tt.ROWIDENTIFIERColumn, Nothing, Nothing)
                Me.Columns.Add(_FieldInfoRequest_ROWIDENTIFIERColumn)
                _FieldInfoRequest_COLUMNNAMEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FieldInfoRequest_COLUMNNAME", tt.COLUMNNAMEColumn, Nothing, Nothing)
                Me.Columns.Add(_FieldInfoRequest_COLUMNNAMEColumn)
                _FieldInfoRequest_INFOCONTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FieldInfoRequest_INFOCONTEXT", tt.INFOCONTEXTColumn, Nothing, Nothing)
                Me.Columns.Add(_FieldInfoRequest_INFOCONTEXTColumn)
                _FieldInfoRequest_BASECONTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FieldInfoRequest_BASECONTEXT", tt.BASECONTEXTColumn, Nothing, Nothing)
                Me.Columns.Add(_FieldInfoRequest_BASECONTEXTColumn)
                _FieldInfoRequest_BASEFIRMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FieldInfoRequest_BASEFIRM", tt.BASEFIRMColumn, Nothing, Nothing)
                Me.Columns.Add(_FieldInfoRequest_BASEFIRMColumn)
                _FieldInfoRequest_BASEPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FieldInfoRequest_BASEPKEY", tt.BASEPKEYColumn, Nothing, Nothing)
                Me.Columns.Add(_FieldInfoRequest_BASEPKEYColumn)
                _FieldInfoRequest_READONLYColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Boolean)("FieldInfoRequest_READONLY", tt.READONLYColumn, Nothing, False)
                Me.Columns.Add(_FieldInfoRequest_READONLYColumn)
                _FieldInfoRequest_OBJECTIDENTIFIERColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FieldInfoRequest_OBJECTIDENTIFIER", tt.OBJECTIDENTIFIERColumn, Nothing, Nothing)
                Me.Columns.Add(_FieldInfoRequest_OBJECTIDENTIFIERColumn)
                ' FIELDINFOTYPE is an Integer column with default 0. AddFieldInfoRequest places
                ' the enumFieldInfoType value into it.
                _FieldInfoRequest_FIELDINFOTYPEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("FieldInfoRequest_FIELDINFOTYPE", tt.FIELDINFOTYPEColumn, Nothing, 0)
                Me.Columns.Add(_FieldInfoRequest_FIELDINFOTYPEColumn)
                _FieldInfoRequest_TAGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FieldInfoRequest_TAG", tt.TAGColumn, Nothing, Nothing)
                Me.Columns.Add(_FieldInfoRequest_TAGColumn)
                _FieldInfoRequest_SELECTEDPKEYSColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FieldInfoRequest_SELECTEDPKEYS", tt.SELECTEDPKEYSColumn, Nothing, Nothing)
                Me.Columns.Add(_FieldInfoRequest_SELECTEDPKEYSColumn)
                _FieldInfoRequest_MULTISELECTColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Boolean)("FieldInfoRequest_MULTISELECT", tt.MULTISELECTColumn, Nothing, False)
                Me.Columns.Add(_FieldInfoRequest_MULTISELECTColumn)
                _FieldInfoRequest_UNIQUEColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Boolean)("FieldInfoRequest_UNIQUE", tt.UNIQUEColumn, Nothing, False)
                Me.Columns.Add(_FieldInfoRequest_UNIQUEColumn)
                _FieldInfoRequest_HIDDENColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Boolean)("FieldInfoRequest_HIDDEN", tt.HIDDENColumn, Nothing, False)
                Me.Columns.Add(_FieldInfoRequest_HIDDENColumn)
                _FieldInfoRequest_GETLISTDIRECTLYColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Boolean)("FieldInfoRequest_GETLISTDIRECTLY", tt.GETLISTDIRECTLYColumn, Nothing, False)
                Me.Columns.Add(_FieldInfoRequest_GETLISTDIRECTLYColumn)
                _FieldInfoRequest_PKEYBEZFILTERColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FieldInfoRequest_PKEYBEZFILTER", tt.PKEYBEZFILTERColumn, Nothing, Nothing)
                Me.Columns.Add(_FieldInfoRequest_PKEYBEZFILTERColumn)
                ' OPENINNEWTAB is a Short column with default 0S, unlike the Boolean flags before
                ' it.
                _FieldInfoRequest_OPENINNEWTABColumn = New ObroFen.Data.Generic.ModelColumn(Of Short, Short)("FieldInfoRequest_OPENINNEWTAB", tt.OPENINNEWTABColumn, Nothing, 0S)
                Me.Columns.Add(_FieldInfoRequest_OPENINNEWTABColumn)
            End Sub

            ''' <summary>
            ''' Read-only accessors for the view columns. They return the same objects that
            ''' CreateColumns created.
            ''' </summary>
            Public ReadOnly Property FieldInfoRequest_NODEVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _FieldInfoRequest_NODEVALUEColumn
                End Get
            End Property

            Public ReadOnly Property FieldInfoRequest_QMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _FieldInfoRequest_QMODEColumn
                End Get
            End Property

            Public ReadOnly Property FieldInfoRequest_INFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _FieldInfoRequest_INFOCONDPARAMColumn
                End Get
            End Property

            Public ReadOnly Property FieldInfoRequest_VIEWHANDLEColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
                Get
                    Return _FieldInfoRequest_VIEWHANDLEColumn
                End Get
            End Property

            Public ReadOnly Property FieldInfoRequest_ROWIDENTIFIERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _FieldInfoRequest_ROWIDENTIFIERColumn
                End Get
            End Property

            Public ReadOnly Property FieldInfoRequest_COLUMNNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _FieldInfoRequest_COLUMNNAMEColumn
                End Get
            End Property

            Public ReadOnly Property FieldInfoRequest_INFOCONTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _FieldInfoRequest_INFOCONTEXTColumn
                End Get
            End Property

            Public ReadOnly Property FieldInfoRequest_BASECONTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _FieldInfoRequest_BASECONTEXTColumn
                End Get
            End Property

            Public ReadOnly Property FieldInfoRequest_BASEFIRMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _FieldInfoRequest_BASEFIRMColumn
                End Get
            End Property

            Public ReadOnly Property FieldInfoRequest_BASEPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _FieldInfoRequest_BASEPKEYColumn
                End Get
            End Property

            Public ReadOnly Property FieldInfoRequest_READONLYColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Boolean)
                Get
                    Return _FieldInfoRequest_READONLYColumn
                End Get
            End Property

            Public ReadOnly Property FieldInfoRequest_OBJECTIDENTIFIERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _FieldInfoRequest_OBJECTIDENTIFIERColumn
                End Get
            End Property

            Public ReadOnly Property FieldInfoRequest_FIELDINFOTYPEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
                Get
                    Return _FieldInfoRequest_FIELDINFOTYPEColumn
                End Get
            End Property

            Public ReadOnly Property FieldInfoRequest_TAGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _FieldInfoRequest_TAGColumn
                End Get
            End Property

            Public ReadOnly Property FieldInfoRequest_SELECTEDPKEYSColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _FieldInfoRequest_SELECTEDPKEYSColumn
                End Get
            End Property

            Public ReadOnly Property FieldInfoRequest_MULTISELECTColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Boolean)
                Get
                    Return _FieldInfoRequest_MULTISELECTColumn
                End Get
            End Property

            Public ReadOnly Property FieldInfoRequest_UNIQUEColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Boolean)
                Get
                    Return _FieldInfoRequest_UNIQUEColumn
                End Get
            End Property

            Public ReadOnly Property FieldInfoRequest_HIDDENColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Boolean)
                Get
                    Return _FieldInfoRequest_HIDDENColumn
                End Get
            End Property

            Public ReadOnly Property FieldInfoRequest_GETLISTDIRECTLYColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Boolean)
                Get
                    Return _FieldInfoRequest_GETLISTDIRECTLYColumn
                End Get
            End Property

            Public ReadOnly Property FieldInfoRequest_PKEYBEZFILTERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _FieldInfoRequest_PKEYBEZFILTERColumn
                End Get
            End Property

            Public ReadOnly Property FieldInfoRequest_OPENINNEWTABColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
                Get
                    Return _FieldInfoRequest_OPENINNEWTABColumn
                End Get
            End Property

            ' Factories
            Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
                ' Wraps a FieldInfoRequestRow in the typed row view. Any other row type fails the
                ' DirectCast.
                Return New FieldInfoRequestView.FieldInfoRequestRowView(Me, DirectCast(innerRow, FieldInfoRequestView.FieldInfoRequestTable.FieldInfoRequestRow))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(FieldInfoRequestView.FieldInfoRequestRowView)
                End Get
            End Property


            ''' <summary>
            ''' Table of field-information requests, one row per call to AddFieldInfoRequest. The
            ''' column order set in AddColumns is the ItemArray order that method depends on.
            ''' </summary>
            Public Class FieldInfoRequestTable
                Inherits ObroFen.Data.Specialized.ModelTable

                Public ReadOnly NODEVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
                ''' <summary>
                ''' The window handle column is Long so that the 64-bit value from IntPtr.ToInt64 is
                ''' stored without loss.
                ''' </summary>
                Public ReadOnly VIEWHANDLEColumn As ObroFen.Data.Generic.ModelColumn(Of Long)
                Public ReadOnly QMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
                Public ReadOnly INFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
                Public ReadOnly ROWIDENTIFIERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
                Public ReadOnly COLUMNNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
                Public ReadOnly INFOCONTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String)
                Public ReadOnly BASECONTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String)
                Public ReadOnly BASEFIRMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
                Public ReadOnly BASEPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
                Public ReadOnly READONLYColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean)
                Public ReadOnly OBJECTIDENTIFIERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
                Public ReadOnly FIELDINFOTYPEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
                Public ReadOnly TAGColumn As ObroFen.Data.Generic.ModelColumn(Of String)
                ''' <summary>
                ''' Columns from SELECTEDPKEYS onward lie past the fourteen values
                ''' AddFieldInfoRequest supplies. Their defaults are Nothing, False or 0.
                ''' </summary>
                Public ReadOnly SELECTEDPKEYSColumn As ObroFen.Data.Generic.ModelColumn(Of String)
                Public ReadOnly MULTISELECTColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean)
                Public ReadOnly UNIQUEColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean)
                Public ReadOnly HIDDENColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean)
                Public ReadOnly GETLISTDIRECTLYColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean)
                Public ReadOnly PKEYBEZFILTERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
                Public ReadOnly OPENINNEWTABColumn As ObroFen.Data.Generic.ModelColumn(Of Short)

                ''' <summary>
                ''' Parameterless constructor used by Clone. It builds the same twenty-one columns
                ''' as the document constructor, so the two lists must be kept in step.
                ''' </summary>
                Protected Sub New()
                    MyBase.New("FieldInfoRequest")
                    NODEVALUEColumn = New ModelColumn(Of String)("NODEVALUE", Nothing)
                    VIEWHANDLEColumn = New ModelColumn(Of Long)("VIEWHANDLE", 0)
                    QMODEColumn = New ModelColumn(Of String)("QMODE", Nothing)
                    INFOCONDPARAMColumn = New ModelColumn(Of String)("INFOCONDPARAM", Nothing)
                    ROWIDENTIFIERColumn = New ModelColumn(Of String)("ROWIDENTIFIER", Nothing)
                    COLUMNNAMEColumn = New ModelColumn(Of String)("COLUMNNAME", Nothing)
                    INFOCONTEXTColumn = New ModelColumn(Of String)("INFOCONTEXT", Nothing)
                    BASECONTEXTColumn = New ModelColumn(Of String)("BASECONTEXT", Nothing)
                    BASEFIRMColumn = New ModelColumn(Of String)("BASEFIRM", Nothing)
                    BASEPKEYColumn = New ModelColumn(Of String)("BASEPKEY", Nothing)
                    READONLYColumn = New ModelColumn(Of Boolean)("READONLY", False)
                    OBJECTIDENTIFIERColumn = New ModelColumn(Of String)("OBJECTIDENTIFIER", Nothing)
                    FIELDINFOTYPEColumn = New ModelColumn(Of Integer)("FIELDINFOTYPE", 0)
                    TAGColumn = New ModelColumn(Of String)("TAG", Nothing)
                    SELECTEDPKEYSColumn = New ModelColumn(Of String)("SELECTEDPKEYS", Nothing)
                    MULTISELECTColumn = New ModelColumn(Of Boolean)("MULTISELECT", False)
                    UNIQUEColumn = New ModelColumn(Of Boolean)("UNIQUE", False)
                    HIDDENColumn = New ModelColumn(Of Boolean)("HIDDEN", False)
                    GETLISTDIRECTLYColumn = New ModelColumn(Of Boolean)("GETLISTDIRECTLY", False)
                    PKEYBEZFILTERColumn = New ModelColumn(Of String)("PKEYBEZFILTER", Nothing)
                    OPENINNEWTABColumn = New ModelColumn(Of Short)("OPENINNEWTAB", 0)
                    AddColumns()
                    InitClass()
                End Sub

                ''' <summary>
                ''' Public constructor accepting any ModelDocument. Each column gets its default:
                ''' Nothing for text, False for flags and 0 for numbers.
                ''' </summary>
                Public Sub New(document As ObroFen.Data.Specialized.ModelDocument)
                    MyBase.New("FieldInfoRequest", document)
                    NODEVALUEColumn = New ModelColumn(Of String)("NODEVALUE", Nothing)
                    VIEWHANDLEColumn = New ModelColumn(Of Long)("VIEWHANDLE", 0)
                    QMODEColumn = New ModelColumn(Of String)("QMODE", Nothing)
                    INFOCONDPARAMColumn = New ModelColumn(Of String)("INFOCONDPARAM", Nothing)
                    ROWIDENTIFIERColumn = New ModelColumn(Of String)("ROWIDENTIFIER", Nothing)
                    COLUMNNAMEColumn = New ModelColumn(Of String)("COLUMNNAME", Nothing)
                    INFOCONTEXTColumn = New ModelColumn(Of String)("INFOCONTEXT", Nothing)
                    BASECONTEXTColumn = New ModelColumn(Of String)("BASECONTEXT", Nothing)
                    BASEFIRMColumn = New ModelColumn(Of String)("BASEFIRM", Nothing)
                    BASEPKEYColumn = New ModelColumn(Of String)("BASEPKEY", Nothing)
                    READONLYColumn = New ModelColumn(Of Boolean)("READONLY", False)
                    OBJECTIDENTIFIERColumn = New ModelColumn(Of String)("OBJECTIDENTIFIER", Nothing)
                    FIELDINFOTYPEColumn = New ModelColumn(Of Integer)("FIELDINFOTYPE", 0)
                    TAGColumn = New ModelColumn(Of String)("TAG", Nothing)
                    SELECTEDPKEYSColumn = New ModelColumn(Of String)("SELECTEDPKEYS", Nothing)
                    MULTISELECTColumn = New ModelColumn(Of Boolean)("MULTISELECT", False)
                    UNIQUEColumn = New ModelColumn(Of Boolean)("UNIQUE", False)
                    HIDDENColumn = New ModelColumn(Of Boolean)("HIDDEN", False)
                    GETLISTDIRECTLYColumn = New ModelColumn(Of Boolean)("GETLISTDIRECTLY", False)
                    PKEYBEZFILTERColumn = New ModelColumn(Of String)("PKEYBEZFILTER", Nothing)
                    OPENINNEWTABColumn = New ModelColumn(Of Short)("OPENINNEWTAB", 0)
                    AddColumns()
                    InitClass()
                End Sub

                ''' <summary>
                ''' Returns a document-less copy with the same expressions and extended properties.
                ''' This code does not copy rows.
                ''' </summary>
                Public Overrides Function Clone() As ObroFen.Data.ModelTable
                    Dim result As ObroFen.Data.ModelTable = New FieldInfoRequestView.FieldInfoRequestTable
                    Me.Expressions.CopyTo(result.Expressions)
                    Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
                    Return result
                End Function

                ''' <summary>
                ''' Fixes the column order. Inserting a column before TAG would shift
                ''' AddFieldInfoRequest's positional ItemArray values into the wrong columns.
                ''' </summary>
                Protected Sub AddColumns()
                    Me.Columns.Add(NODEVALUEColumn)
                    Me.Columns.Add(VIEWHANDLEColumn)
                    Me.Columns.Add(QMODEColumn)
                    Me.Columns.Add(INFOCONDPARAMColumn)
                    Me.Columns.Add(ROWIDENTIFIERColumn)
                    Me.Columns.Add(COLUMNNAMEColumn)
                    Me.Columns.Add(INFOCONTEXTColumn)
                    Me.Columns.Add(BASECONTEXTColumn)
                    Me.Columns.Add(BASEFIRMColumn)
                    Me.Columns.Add(BASEPKEYColumn)
                    Me.Columns.Add(READONLYColumn)
                    Me.Columns.Add(OBJECTIDENTIFIERColumn)
                    Me.Columns.Add(FIELDINFOTYPEColumn)
                    Me.Columns.Add(TAGColumn)
                    Me.Columns.Add(SELECTEDPKEYSColumn)
                    Me.Columns.Add(MULTISELECTColumn)
                    Me.Columns.Add(UNIQUEColumn)
                    Me.Columns.Add(HIDDENColumn)
                    Me.Columns.Add(GETLISTDIRECTLYColumn)
                    Me.Columns.Add(PKEYBEZFILTERColumn)
                    Me.Columns.Add(OPENINNEWTABColumn)
                End Sub

                Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                    Return New FieldInfoRequestView(Me)
                End Function

                ''' <summary>
                ''' Seeds PrimaryKeyColumn for rows made through NewRow. AddFieldInfoRequest
                ''' constructs its rows directly.
                ''' </summary>
                Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                    result.Item(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
                    Return result
                End Function

                Public Overrides Function NewRow() As ModelRowBase
                    Return InitRow(New FieldInfoRequestView.FieldInfoRequestTable.FieldInfoRequestRow(Me))
                End Function

                Public Overrides ReadOnly Property RowType As Type
                    Get
                        Return GetType(FieldInfoRequestView.FieldInfoRequestTable.FieldInfoRequestRow)
                    End Get
                End Property

                ''' <summary>
                ''' Transient temporary table kind, like the other side tables.
                ''' </summary>
                Public Overrides ReadOnly Property TableKind As enumTableKind
                    Get
                        Return enumTableKind.transientTempTable
                    End Get
                End Property

                ''' <summary>
                ''' Typed request row. Every property reads and writes through the matching column
                ''' object of the owning FieldInfoRequestTable.
                ''' </summary>
                Public Class FieldInfoRequestRow
                    Inherits ObroFen.Data.ModelRow

                    Public Sub New(ByVal table As FieldInfoRequestTable)
                        MyBase.New(table)
                    End Sub

                    Public Property NODEVALUE As String
                        Get
                            Return MyBase.Get(Of String)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).NODEVALUEColumn)
                        End Get
                        Set(value As String)
                            MyBase.Set(Of String)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).NODEVALUEColumn, value)
                        End Set
                    End Property

                    Public Property QMODE As String
                        Get
                            Return MyBase.Get(Of String)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).QMODEColumn)
                        End Get
                        Set(value As String)
                            MyBase.Set(Of String)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).QMODEColumn, value)
                        End Set
                    End Property

                    Public Property INFOCONDPARAM As String
                        Get
                            Return MyBase.Get(Of String)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).INFOCONDPARAMColumn)
                        End Get
                        Set(value As String)
                            MyBase.Set(Of String)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).INFOCONDPARAMColumn, value)
                        End Set
                    End Property

                    ''' <summary>
                    ''' Handle stored as Long, the Int64 form of the IntPtr passed to
                    ''' AddFieldInfoRequest.
                    ''' </summary>
                    Public Property VIEWHANDLE As Long
                        Get
                            Return MyBase.Get(Of Long)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).VIEWHANDLEColumn)
                        End Get
                        Set(value As Long)
                            MyBase.Set(Of Long)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).VIEWHANDLEColumn, value)
                        End Set
                    End Property

                    Public Property ROWIDENTIFIER As String
                        Get
                            Return MyBase.Get(Of String)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).ROWIDENTIFIERColumn)
                        End Get
                        Set(value As String)
                            MyBase.Set(Of String)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).ROWIDENTIFIERColumn, value)
                        End Set
                    End Property

                    Public Property COLUMNNAME As String
                        Get
                            Return MyBase.Get(Of String)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).COLUMNNAMEColumn)
                        End Get
                        Set(value As String)
                            MyBase.Set(Of String)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).COLUMNNAMEColumn, value)
                        End Set
                    End Property

                    Public Property INFOCONTEXT As String
                        Get
                            Return MyBase.Get(Of String)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).INFOCONTEXTColumn)
                        End Get
                        Set(value As String)
                            MyBase.Set(Of String)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).INFOCONTEXTColumn, value)
                        End Set
                    End Property

                    Public Property BASECONTEXT As String
                        Get
                            Return MyBase.Get(Of String)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).BASECONTEXTColumn)
                        End Get
                        Set(value As String)
                            MyBase.Set(Of String)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).BASECONTEXTColumn, value)
                        End Set
                    End Property

                    Public Property BASEFIRM As String
                        Get
                            Return MyBase.Get(Of String)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).BASEFIRMColumn)
                        End Get
                        Set(value As String)
                            MyBase.Set(Of String)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).BASEFIRMColumn, value)
                        End Set
                    End Property

                    Public Property BASEPKEY As String
                        Get
                            Return MyBase.Get(Of String)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).BASEPKEYColumn)
                        End Get
                        Set(value As String)
                            MyBase.Set(Of String)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).BASEPKEYColumn, value)
                        End Set
                    End Property

                    ''' <summary>
                    ''' Brackets are needed because READONLY is a Visual Basic keyword.
                    ''' </summary>
                    Public Property [READONLY] As Boolean
                        Get
                            Return MyBase.Get(Of Boolean)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).READONLYColumn)
                        End Get
                        Set(value As Boolean)
                            MyBase.Set(Of Boolean)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).READONLYColumn, value)
                        End Set
                    End Property

                    Public Property OBJECTIDENTIFIER As String
                        Get
                            Return MyBase.Get(Of String)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).OBJECTIDENTIFIERColumn)
                        End Get
                        Set(value As String)
                            MyBase.Set(Of String)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).OBJECTIDENTIFIERColumn, value)
                        End Set
                    End Property

                    ''' <summary>
                    ''' Integer holding the numeric value of the enumFieldInfoType given to
                    ''' AddFieldInfoRequest.
                    ''' </summary>
                    Public Property FIELDINFOTYPE As Integer
                        Get
                            Return MyBase.Get(Of Integer)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).FIELDINFOTYPEColumn)
                        End Get
                        Set(value As Integer)
                            MyBase.Set(Of Integer)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).FIELDINFOTYPEColumn, value)
                        End Set
                    End Property

                    Public Property TAG As String
                        Get
                            Return MyBase.Get(Of String)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).TAGColumn)
                        End Get
                        Set(value As String)
                            MyBase.Set(Of String)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).TAGColumn, value)
                        End Set
                    End Property

                    Public Property SELECTEDPKEYS As String
                        Get
                            Return MyBase.Get(Of String)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).SELECTEDPKEYSColumn)
                        End Get
                        Set(value As String)
                            MyBase.Set(Of String)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).SELECTEDPKEYSColumn, value)
                        End Set
                    End Property

                    Public Property MULTISELECT As Boolean
                        Get
                            Return MyBase.Get(Of Boolean)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).MULTISELECTColumn)
                        End Get
                        Set(value As Boolean)
                            MyBase.Set(Of Boolean)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).MULTISELECTColumn, value)
                        End Set
                    End Property

                    Public Property UNIQUE As Boolean
                        Get
                            Return MyBase.Get(Of Boolean)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).UNIQUEColumn)
                        End Get
                        Set(value As Boolean)
                            MyBase.Set(Of Boolean)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).UNIQUEColumn, value)
                        End Set
                    End Property

                    Public Property HIDDEN As Boolean
                        Get
                            Return MyBase.Get(Of Boolean)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).HIDDENColumn)
                        End Get
                        Set(value As Boolean)
                            MyBase.Set(Of Boolean)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).HIDDENColumn, value)
                        End Set
                    End Property

                    Public Property GETLISTDIRECTLY As Boolean
                        Get
                            Return MyBase.Get(Of Boolean)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).GETLISTDIRECTLYColumn)
                        End Get
                        Set(value As Boolean)
                            MyBase.Set(Of Boolean)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).GETLISTDIRECTLYColumn, value)
                        End Set
                    End Property

                    Public Property PKEYBEZFILTER As String
                        Get
                            Return MyBase.Get(Of String)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).PKEYBEZFILTERColumn)
                        End Get
                        Set(value As String)
                            MyBase.Set(Of String)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).PKEYBEZFILTERColumn, value)
                        End Set
                    End Property

                    ''' <summary>
                    ''' Short-typed flag, unlike the Boolean flags above it.
                    ''' </summary>
                    Public Property OPENINNEWTAB As Short
                        Get
                            Return MyBase.Get(Of Short)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).OPENINNEWTABColumn)
                        End Get
                        Set(value As Short)
                            MyBase.Set(Of Short)(DirectCast(_container, FieldInfoRequestView.FieldInfoRequestTable).OPENINNEWTABColumn, value)
                        End Set
                    End Property

                End Class

            End Class

            Partial Public Class FieldInfoRequestRowView
                Inherits ObroFen.Data.ModelRowView

                ''' <summary>
                ''' Row-view properties expose the prefixed columns under their raw table names
                ''' through DisplayName, for grids and data binding.
                ''' </summary>
                <System.ComponentModel.DisplayName("NODEVALUE")>
                Public Property FieldInfoRequest_NODEVALUE As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_NODEVALUEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_NODEVALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Long view property backed by FieldInfoRequest_VIEWHANDLEColumn.
                ''' </summary>
                <System.ComponentModel.DisplayName("VIEWHANDLE")>
                Public Property FieldInfoRequest_VIEWHANDLE As Long
                    Get
                        Return MyBase.Get(Of Long)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_VIEWHANDLEColumn)
                    End Get
                    Set(value As Long)
                        MyBase.Set(Of Long)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_VIEWHANDLEColumn, value)
                    End Set
                End Property

                <System.ComponentModel.DisplayName("QMODE")>
                Public Property FieldInfoRequest_QMODE As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_QMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_QMODEColumn, value)
                    End Set
                End Property

                <System.ComponentModel.DisplayName("INFOCONDPARAM")>
                Public Property FieldInfoRequest_INFOCONDPARAM As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_INFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_INFOCONDPARAMColumn, value)
                    End Set
                End Property

                <System.ComponentModel.DisplayName("ROWIDENTIFIER")>
                Public Property FieldInfoRequest_ROWIDENTIFIER As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_ROWIDENTIFIERColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_ROWIDENTIFIERColumn, value)
                    End Set
                End Property

                <System.ComponentModel.DisplayName("COLUMNNAME")>
                Public Property FieldInfoRequest_COLUMNNAME As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_COLUMNNAMEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_COLUMNNAMEColumn, value)
                    End Set
                End Property

                <System.ComponentModel.DisplayName("INFOCONTEXT")>
                Public Property FieldInfoRequest_INFOCONTEXT As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_INFOCONTEXTColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_INFOCONTEXTColumn, value)
                    End Set
                End Property

                <System.ComponentModel.DisplayName("BASECONTEXT")>
                Public Property FieldInfoRequest_BASECONTEXT As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_BASECONTEXTColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_BASECONTEXTColumn, value)
                    End Set
                End Property

                <System.ComponentModel.DisplayName("BASEFIRM")>
                Public Property FieldInfoRequest_BASEFIRM As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_BASEFIRMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_BASEFIRMColumn, value)
                    End Set
                End Property

                <System.ComponentModel.DisplayName("BASEPKEY")>
                Public Property FieldInfoRequest_BASEPKEY As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_BASEPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_BASEPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Boolean view property for the READONLY column. The prefix avoids the keyword, so
                ''' no brackets are needed here.
                ''' </summary>
                <System.ComponentModel.DisplayName("READONLY")>
                Public Property FieldInfoRequest_READONLY As Boolean
                    Get
                        Return MyBase.Get(Of Boolean)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_READONLYColumn)
                    End Get
                    Set(value As Boolean)
                        MyBase.Set(Of Boolean)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_READONLYColumn, value)
                    End Set
                End Property

                <System.ComponentModel.DisplayName("OBJECTIDENTIFIER")>
                Public Property FieldInfoRequest_OBJECTIDENTIFIER As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_OBJECTIDENTIFIERColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_OBJECTIDENTIFIERColumn, value)
                    End Set
                End Property

                <System.ComponentModel.DisplayName("FIELDINFOTYPE")>
                Public Property FieldInfoRequest_FIELDINFOTYPE As Integer
                    Get
                        Return MyBase.Get(Of Integer)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_FIELDINFOTYPEColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(Of Integer)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_FIELDINFOTYPEColumn, value)
                    End Set
                End Property

                <System.ComponentModel.DisplayName("TAG")>
                Public Property FieldInfoRequest_TAG As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_TAGColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_TAGColumn, value)
                    End Set
                End Property

                <System.ComponentModel.DisplayName("SELECTEDPKEYS")>
                Public Property FieldInfoRequest_SELECTEDPKEYS As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_SELECTEDPKEYSColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_SELECTEDPKEYSColumn, value)
                    End Set
                End Property

                <System.ComponentModel.DisplayName("MULTISELECT")>
                Public Property FieldInfoRequest_MULTISELECT As Boolean
                    Get
                        Return MyBase.Get(Of Boolean)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_MULTISELECTColumn)
                    End Get
                    Set(value As Boolean)
                        MyBase.Set(Of Boolean)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_MULTISELECTColumn, value)
                    End Set
                End Property

                <System.ComponentModel.DisplayName("UNIQUE")>
                Public Property FieldInfoRequest_UNIQUE As Boolean
                    Get
                        Return MyBase.Get(Of Boolean)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_UNIQUEColumn)
                    End Get
                    Set(value As Boolean)
                        MyBase.Set(Of Boolean)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_UNIQUEColumn, value)
                    End Set
                End Property

                <System.ComponentModel.DisplayName("HIDDEN")>
                Public Property FieldInfoRequest_HIDDEN As Boolean
                    Get
                        Return MyBase.Get(Of Boolean)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_HIDDENColumn)
                    End Get
                    Set(value As Boolean)
                        MyBase.Set(Of Boolean)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_HIDDENColumn, value)
                    End Set
                End Property

                <System.ComponentModel.DisplayName("GETLISTDIRECTLY")>
                Public Property FieldInfoRequest_GETLISTDIRECTLY As Boolean
                    Get
                        Return MyBase.Get(Of Boolean)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_GETLISTDIRECTLYColumn)
                    End Get
                    Set(value As Boolean)
                        MyBase.Set(Of Boolean)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_GETLISTDIRECTLYColumn, value)
                    End Set
                End Property

                <System.ComponentModel.DisplayName("PKEYBEZFILTER")>
                Public Property FieldInfoRequest_PKEYBEZFILTER As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_PKEYBEZFILTERColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_PKEYBEZFILTERColumn, value)
                    End Set
                End Property

                <System.ComponentModel.DisplayName("OPENINNEWTAB")>
                Public Property FieldInfoRequest_OPENINNEWTAB As Short
                    Get
                        Return MyBase.Get(Of Short)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_OPENINNEWTABColumn)
                    End Get
                    Set(value As Short)
                        MyBase.Set(Of Short)(DirectCast(_container, FieldInfoRequestView).FieldInfoRequest_OPENINNEWTABColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

#Region "           FILTER-Level"

        ''' <summary>
        ''' View over the FILTER table, which CreateMainRowContainer makes the document's main
        ''' container. Its rows are the filter entries written by AddFilterInfo and AddFilterRows.
        ''' </summary>
        Public Class FILTERView
            Inherits ObroFen.Data.Specialized.ModelView

            '' ### Columns ### 
            Protected _FILTER_FILTERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            ''' <summary>
            ''' The symbol-name and value-XML view columns are assigned in CreateColumns next to the
            ''' filter-key column.
            ''' </summary>
            Protected _FILTER_SYMBOLNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Protected _FILTER_VALUESXMLNODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Public Sub New(ByVal document As GenQueryDocument)
                Me.New(New FILTERView.FILTERTable(document))
            End Sub

            Public Sub New(ByVal mt As FILTERView.FILTERTable)
                MyBase.New("FILTER", mt)
            End Sub

            Public Sub New(ByVal parentRow As FILTERView.FILTERRowView, ByVal relation As ModelRelation)
                MyBase.New("FILTER", parentRow, relation)
            End Sub

            Public Sub New(ByVal parentRow As FILTERView.FILTERTable.FILTERRow, ByVal relation As ModelRelation)
                MyBase.New("FILTER", parentRow, relation)
            End Sub

            Protected Overrides Sub CreateColumns()
                ' Binds the three prefixed view columns to the FILTER table's columns. The table
                ' must be registered in _tables under the name FILTER.
                Dim tt As FILTERView.FILTERTable = CType(_tables.Value("FILTER"), FILTERView.FILTERTable)
                _FILTER_FILTERColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FILTER_FILTER", tt.FILTERColumn, Nothing, Nothing)
                Me.Columns.Add(_FILTER_FILTERColumn)
                _FILTER_SYMBOLNAMEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FILTER_SYMBOLNAME", tt.SYMBOLNAMEColumn, Nothing, Nothing)
                Me.Columns.Add(_FILTER_SYMBOLNAMEColumn)
                _FILTER_VALUESXMLNODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FILTER_VALUESXMLNODE", tt.VALUESXMLNODEColumn, Nothing, Nothing)
                Me.Columns.Add(_FILTER_VALUESXMLNODEColumn)
            End Sub

            Public ReadOnly Property FILTER_FILTERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _FILTER_FILTERColumn
                End Get
            End Property

            Public ReadOnly Property FILTER_SYMBOLNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _FILTER_SYMBOLNAMEColumn
                End Get
            End Property

            Public ReadOnly Property FILTER_VALUESXMLNODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _FILTER_VALUESXMLNODEColumn
                End Get
            End Property

            ' Factories
            Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
                Return New FILTERView.FILTERRowView(Me, DirectCast(innerRow, FILTERView.FILTERTable.FILTERRow))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(FILTERView.FILTERRowView)
                End Get
            End Property

            ''' <summary>
            ''' Three-column table: the filter key, the symbol name such as B.A, and the value XML.
            ''' Both AddFilterInfo overloads fill it positionally in that order.
            ''' </summary>
            Public Class FILTERTable
                Inherits ObroFen.Data.Specialized.ModelTable

                ''' <summary>
                ''' Filter key column. TransferFilterData builds an index on it to check for an
                ''' existing NONE.MAXROWCOUNT row.
                ''' </summary>
                Public ReadOnly FILTERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
                Public ReadOnly SYMBOLNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
                ''' <summary>
                ''' Holds XML text, either wrapped in a VALUE node by AddFilterInfo or passed
                ''' through unwrapped from the predefined values or descriptor parameters.
                ''' </summary>
                Public ReadOnly VALUESXMLNODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

                Protected Sub New()
                    MyBase.New("FILTER")
                    FILTERColumn = New ModelColumn(Of String)("FILTER", Nothing)
                    SYMBOLNAMEColumn = New ModelColumn(Of String)("SYMBOLNAME", Nothing)
                    VALUESXMLNODEColumn = New ModelColumn(Of String)("VALUESXMLNODE", Nothing)
                    AddColumns()
                    InitClass()
                End Sub

                ''' <summary>
                ''' Public constructor tied to a GenQueryDocument. It creates the same three columns
                ''' as the parameterless constructor used by Clone.
                ''' </summary>
                Public Sub New(document As GenQueryDocument)
                    MyBase.New("FILTER", document)
                    FILTERColumn = New ModelColumn(Of String)("FILTER", Nothing)
                    SYMBOLNAMEColumn = New ModelColumn(Of String)("SYMBOLNAME", Nothing)
                    VALUESXMLNODEColumn = New ModelColumn(Of String)("VALUESXMLNODE", Nothing)
                    AddColumns()
                    InitClass()
                End Sub

                ''' <summary>
                ''' Copy without a document, carrying expressions and extended properties. Those
                ''' properties include BoolOp, ListKey and ListDef when they are set; this code
                ''' copies no rows.
                ''' </summary>
                Public Overrides Function Clone() As ObroFen.Data.ModelTable
                    Dim result As ObroFen.Data.ModelTable = New FILTERView.FILTERTable
                    Me.Expressions.CopyTo(result.Expressions)
                    Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
                    Return result
                End Function

                Protected Sub AddColumns()
                    Me.Columns.Add(FILTERColumn)
                    Me.Columns.Add(SYMBOLNAMEColumn)
                    Me.Columns.Add(VALUESXMLNODEColumn)
                End Sub

                Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                    Return New FILTERView(Me)
                End Function

                ''' <summary>
                ''' Seeds PrimaryKeyColumn for rows made through NewRow. AddFilterInfo builds
                ''' FILTERRow instances with the constructor instead.
                ''' </summary>
                Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                    result.Item(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
                    Return result
                End Function

                Public Overrides Function NewRow() As ModelRowBase
                    Return InitRow(New FILTERView.FILTERTable.FILTERRow(Me))
                End Function

                Public Overrides ReadOnly Property RowType As Type
                    Get
                        Return GetType(FILTERView.FILTERTable.FILTERRow)
                    End Get
                End Property

                ''' <summary>
                ''' The only table here that reports ProcessConstraint; the side tables all report
                ''' transientTempTable.
                ''' </summary>
                Public Overrides ReadOnly Property TableKind As enumTableKind
                    Get
                        Return enumTableKind.ProcessConstraint
                    End Get
                End Property

                ''' <summary>
                ''' Typed FILTER row. FILTER, SYMBOLNAME and VALUESXMLNODE go through the owning
                ''' FILTERTable's column objects.
                ''' </summary>
                Public Class FILTERRow
                    Inherits ObroFen.Data.ModelRow

                    Public Sub New(ByVal table As FILTERTable)
                        MyBase.New(table)
                    End Sub

                    Public Property FILTER As String
                        Get
                            Return MyBase.Get(Of String)(DirectCast(_container, FILTERView.FILTERTable).FILTERColumn)
                        End Get
                        Set(value As String)
                            MyBase.Set(Of String)(DirectCast(_container, FILTERView.FILTERTable).FILTERColumn, value)
                        End Set
                    End Property

                    Public Property SYMBOLNAME As String
                        Get
                            Return MyBase.Get(Of String)(DirectCast(_container, FILTERView.FILTERTable).SYMBOLNAMEColumn)
                        End Get
                        Set(value As String)
                            MyBase.Set(Of String)(DirectCast(_container, FILTERView.FILTERTable).SYMBOLNAMEColumn, value)
                        End Set
                    End Property

                    ''' <summary>
                    ''' XML text of the filter values, stored as a plain string.
                    ''' </summary>
                    Public Property VALUESXMLNODE As String
                        Get
                            Return MyBase.Get(Of String)(DirectCast(_container, FILTERView.FILTERTable).VALUESXMLNODEColumn)
                        End Get
                        Set(value As String)
                            MyBase.Set(Of String)(DirectCast(_container, FILTERView.FILTERTable).VALUESXMLNODEColumn, value)
                        End Set
                    End Property

                End Class

            End Class

            Partial Public Class FILTERRowView
                Inherits ObroFen.Data.ModelRowView

                ''' <summary>
                ''' Row-view properties shown under the raw names FILTER, SYMBOLNAME and
                ''' VALUESXMLNODE through DisplayName.
                ''' </summary>
                <System.ComponentModel.DisplayName("FILTER")>
                Public Property FILTER_FILTER As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, FILTERView).FILTER_FILTERColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, FILTERView).FILTER_FILTERColumn, value)
                    End Set
                End Property

                <System.ComponentModel.DisplayName("SYMBOLNAME")>
                Public Property FILTER_SYMBOLNAME As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, FILTERView).FILTER_SYMBOLNAMEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, FILTERView).FILTER_SYMBOLNAMEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' View property for the value XML, backed by FILTER_VALUESXMLNODEColumn.
                ''' </summary>
                <System.ComponentModel.DisplayName("VALUESXMLNODE")>
                Public Property FILTER_VALUESXMLNODE As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, FILTERView).FILTER_VALUESXMLNODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, FILTERView).FILTER_VALUESXMLNODEColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

#Region "           CopyIntoFirms-Level"

        ''' <summary>
        ''' View over the CopyIntoFirm table with CopyIntoFirm_-prefixed columns for target firm,
        ''' user, password digest and overwrite flag.
        ''' </summary>
        Public Class CopyIntoFirmView
            Inherits ObroFen.Data.Specialized.ModelView

            Protected _CopyIntoFirm_TgtFirmColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Protected _CopyIntoFirm_TgtUserColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            ''' <summary>
            ''' The password view column is typed Byte(), because the table stores the 32-byte
            ''' digest from AddCopyIntoFirmInfo rather than text.
            ''' </summary>
            Protected _CopyIntoFirm_TgtUserPasswordColumn As ObroFen.Data.Generic.ModelColumn(Of Byte(), Byte())
            Protected _CopyIntoFirm_OverwriteColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Boolean)

            Public Sub New(ByVal document As GenQueryDocument)
                Me.New(New CopyIntoFirmView.CopyIntoFirmTable(document))
            End Sub

            Public Sub New(ByVal mt As CopyIntoFirmView.CopyIntoFirmTable)
                MyBase.New("CopyIntoFirm", mt)
            End Sub

            Public Sub New(ByVal parentRow As CopyIntoFirmView.CopyIntoFirmRowView, ByVal relation As ModelRelation)
                MyBase.New("CopyIntoFirm", parentRow, relation)
            End Sub

            Public Sub New(ByVal parentRow As CopyIntoFirmView.CopyIntoFirmTable.CopyIntoFirmRow, ByVal relation As ModelRelation)
                MyBase.New("CopyIntoFirm", parentRow, relation)
            End Sub

            Protected Overrides Sub CreateColumns()
                ' Binds the four prefixed view columns to the table registered as CopyIntoFirm.
                ' Overwrite gets the default False.
                Dim tt As CopyIntoFirmView.CopyIntoFirmTable = CType(_tables.Value("CopyIntoFirm"), CopyIntoFirmView.CopyIntoFirmTable)
                _CopyIntoFirm_TgtFirmColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CopyIntoFirm_TgtFirm", tt.TgtFirmColumn, Nothing, Nothing)
                Me.Columns.Add(_CopyIntoFirm_TgtFirmColumn)
                _CopyIntoFirm_TgtUserColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CopyIntoFirm_TgtUser", tt.TgtUserColumn, Nothing, Nothing)
                Me.Columns.Add(_CopyIntoFirm_TgtUserColumn)
                _CopyIntoFirm_TgtUserPasswordColumn = New ObroFen.Data.Generic.ModelColumn(Of Byte(), Byte())("CopyIntoFirm_TgtUserPassword", tt.TgtUserPasswordColumn, Nothing, Nothing)
                Me.Columns.Add(_CopyIntoFirm_TgtUserPasswordColumn)
                _CopyIntoFirm_OverwriteColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Boolean)("CopyIntoFirm_Overwrite", tt.OverwriteColumn, Nothing, False)
                Me.Columns.Add(_CopyIntoFirm_OverwriteColumn)
            End Sub

            Public ReadOnly Property CopyIntoFirm_TgtFirmColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _CopyIntoFirm_TgtFirmColumn
                End Get
            End Property

            Public ReadOnly Property CopyIntoFirm_TgtUserColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
                Get
                    Return _CopyIntoFirm_TgtUserColumn
                End Get
            End Property

            Public ReadOnly Property CopyIntoFirm_TgtUserPasswordColumn As ObroFen.Data.Generic.ModelColumn(Of Byte(), Byte())
                Get
                    Return _CopyIntoFirm_TgtUserPasswordColumn
                End Get
            End Property

            Public ReadOnly Property CopyIntoFirm_OverwriteColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Boolean)
                Get
                    Return _CopyIntoFirm_OverwriteColumn
                End Get
            End Property

            ' Factories
            Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
                Return New CopyIntoFirmView.CopyIntoFirmRowView(Me, DirectCast(innerRow, CopyIntoFirmView.CopyIntoFirmTable.CopyIntoFirmRow))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(CopyIntoFirmView.CopyIntoFirmRowView)
                End Get
            End Property

            ''' <summary>
            ''' Four-column table, TgtFirm, TgtUser, TgtUserPassword and Overwrite, filled
            ''' positionally by AddCopyIntoFirmInfo in that order.
            ''' </summary>
            Public Class CopyIntoFirmTable
                Inherits ObroFen.Data.Specialized.ModelTable

                Public ReadOnly TgtFirmColumn As ObroFen.Data.Generic.ModelColumn(Of String)
                Public ReadOnly TgtUserColumn As ObroFen.Data.Generic.ModelColumn(Of String)
                ''' <summary>
                ''' Byte-array column for the stretched SHA-1 digest. Its default is Nothing.
                ''' </summary>
                Public ReadOnly TgtUserPasswordColumn As ObroFen.Data.Generic.ModelColumn(Of Byte())
                Public ReadOnly OverwriteColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean)

                Protected Sub New()
                    MyBase.New("CopyIntoFirm")
                    TgtFirmColumn = New ModelColumn(Of String)("TgtFirm", Nothing)
                    TgtUserColumn = New ModelColumn(Of String)("TgtUser", Nothing)
                    ' Both constructors declare the password column the same way, so a clone made
                    ' through the parameterless constructor keeps the Byte() type.
                    TgtUserPasswordColumn = New ModelColumn(Of Byte())("TgtUserPassword", Nothing)
                    OverwriteColumn = New ModelColumn(Of Boolean)("Overwrite", False)
                    AddColumns()
                    InitClass()
                End Sub

                ''' <summary>
                ''' Public constructor requiring a GenQueryDocument. Its columns are identical to
                ''' the parameterless variant.
                ''' </summary>
                Public Sub New(document As GenQueryDocument)
                    MyBase.New("CopyIntoFirm", document)
                    TgtFirmColumn = New ModelColumn(Of String)("TgtFirm", Nothing)
                    TgtUserColumn = New ModelColumn(Of String)("TgtUser", Nothing)
                    TgtUserPasswordColumn = New ModelColumn(Of Byte())("TgtUserPassword", Nothing)
                    OverwriteColumn = New ModelColumn(Of Boolean)("Overwrite", False)
                    AddColumns()
                    InitClass()
                End Sub

                ''' <summary>
                ''' Returns a document-less copy with the same expressions and extended properties.
                ''' This code copies no rows.
                ''' </summary>
                Public Overrides Function Clone() As ObroFen.Data.ModelTable
                    Dim result As ObroFen.Data.ModelTable = New CopyIntoFirmView.CopyIntoFirmTable
                    Me.Expressions.CopyTo(result.Expressions)
                    Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
                    Return result
                End Function

                Protected Sub AddColumns()
                    Me.Columns.Add(TgtFirmColumn)
                    Me.Columns.Add(TgtUserColumn)
                    Me.Columns.Add(TgtUserPasswordColumn)
                    Me.Columns.Add(OverwriteColumn)
                End Sub

                Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                    Return New CopyIntoFirmView(Me)
                End Function

                Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                    result.Item(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
                    Return result
                End Function

                Public Overrides Function NewRow() As ModelRowBase
                    Return InitRow(New CopyIntoFirmView.CopyIntoFirmTable.CopyIntoFirmRow(Me))
                End Function

                Public Overrides ReadOnly Property RowType As Type
                    Get
                        Return GetType(CopyIntoFirmView.CopyIntoFirmTable.CopyIntoFirmRow)
                    End Get
                End Property

                ''' <summary>
                ''' Transient temporary table kind, like the other side tables.
                ''' </summary>
                Public Overrides ReadOnly Property TableKind As enumTableKind
                    Get
                        Return enumTableKind.transientTempTable
                    End Get
                End Property

                ''' <summary>
                ''' Typed CopyIntoFirm row. Its properties read and write through the owning table's
                ''' column objects.
                ''' </summary>
                Public Class CopyIntoFirmRow
                    Inherits ObroFen.Data.ModelRow

                    Public Sub New(ByVal table As CopyIntoFirmTable)
                        MyBase.New(table)
                    End Sub

                    Public Property TgtFirm As String
                        Get
                            Return MyBase.Get(Of String)(DirectCast(_container, CopyIntoFirmView.CopyIntoFirmTable).TgtFirmColumn)
                        End Get
                        Set(value As String)
                            MyBase.Set(Of String)(DirectCast(_container, CopyIntoFirmView.CopyIntoFirmTable).TgtFirmColumn, value)
                        End Set
                    End Property

                    Public Property TgtUser As String
                        Get
                            Return MyBase.Get(Of String)(DirectCast(_container, CopyIntoFirmView.CopyIntoFirmTable).TgtUserColumn)
                        End Get
                        Set(value As String)
                            MyBase.Set(Of String)(DirectCast(_container, CopyIntoFirmView.CopyIntoFirmTable).TgtUserColumn, value)
                        End Set
                    End Property

                    ''' <summary>
                    ''' Returns the stored digest array itself as the column holds it. It is not the
                    ''' clear-text password.
                    ''' </summary>
                    Public Property TgtUserPassword As Byte()
                        Get
                            Return MyBase.Get(Of Byte())(DirectCast(_container, CopyIntoFirmView.CopyIntoFirmTable).TgtUserPasswordColumn)
                        End Get
                        Set(value As Byte())
                            MyBase.Set(Of Byte())(DirectCast(_container, CopyIntoFirmView.CopyIntoFirmTable).TgtUserPasswordColumn, value)
                        End Set
                    End Property

                    Public Property Overwrite As Boolean
                        Get
                            Return MyBase.Get(Of Boolean)(DirectCast(_container, CopyIntoFirmView.CopyIntoFirmTable).OverwriteColumn)
                        End Get
                        Set(value As Boolean)
                            MyBase.Set(Of Boolean)(DirectCast(_container, CopyIntoFirmView.CopyIntoFirmTable).OverwriteColumn, value)
                        End Set
                    End Property

                End Class

            End Class

            Partial Public Class CopyIntoFirmRowView
                Inherits ObroFen.Data.ModelRowView

                <System.ComponentModel.DisplayName("TgtFirm")>
                Public Property CopyIntoFirm_TgtFirm As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, CopyIntoFirmView).CopyIntoFirm_TgtFirmColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, CopyIntoFirmView).CopyIntoFirm_TgtFirmColumn, value)
                    End Set
                End Property

                <System.ComponentModel.DisplayName("TgtUser")>
                Public Property CopyIntoFirm_TgtUser As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, CopyIntoFirmView).CopyIntoFirm_TgtUserColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, CopyIntoFirmView).CopyIntoFirm_TgtUserColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Row-view property for the digest, shown under the raw name TgtUserPassword.
                ''' </summary>
                <System.ComponentModel.DisplayName("TgtUserPassword")>
                Public Property CopyIntoFirm_TgtUserPassword As Byte()
                    Get
                        Return MyBase.Get(Of Byte())(DirectCast(_container, CopyIntoFirmView).CopyIntoFirm_TgtUserPasswordColumn)
                    End Get
                    Set(value As Byte())
                        MyBase.Set(Of Byte())(DirectCast(_container, CopyIntoFirmView).CopyIntoFirm_TgtUserPasswordColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Boolean view property for the Overwrite flag, shown under its raw column name.
                ''' </summary>
                <System.ComponentModel.DisplayName("Overwrite")>
                Public Property CopyIntoFirm_Overwrite As Boolean
                    Get
                        Return MyBase.Get(Of Boolean)(DirectCast(_container, CopyIntoFirmView).CopyIntoFirm_OverwriteColumn)
                    End Get
                    Set(value As Boolean)
                        MyBase.Set(Of Boolean)(DirectCast(_container, CopyIntoFirmView).CopyIntoFirm_OverwriteColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

#End Region

    End Class

End Namespace
