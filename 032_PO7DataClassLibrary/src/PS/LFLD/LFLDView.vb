' Provides the GUI-facing view, table and row types for LFLD entries, and keeps each entry's
' parameter list in step with both its stored XML text and the preprocess identifiers its
' expressions use. On load, every row view parses its LFLD_PARAMETERS XML into an in-memory list
' with six string columns. Before export through ToDataTable, every row writes that list back as
' XML. After loading, edits to the expression columns of a row, or of its LFLDST01 detail rows,
' call UpdateLFldParameter, which rescans all expressions and adds or drops parameter rows to
' match.
Imports System.Text.RegularExpressions
Imports System.Xml
Imports ObroFen.ComponentModel
Imports ObroFen.Common.Enums
Imports ObroFen.Data

Namespace PS.LFLD

Public Class LFLDView
    Inherits BaseTypes.PS.LFLD.LFLDView

#Region "Construction"
    ''' <summary>
    ''' Builds a fresh LFLDTable for the document and shows the whole of it.
    ''' </summary>
    Public Sub New(ByVal document As LFLDDocument)
        Me.New(New LFLDTable(document))
    End Sub

    Public Sub New(ByVal mt As LFLDTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As LFLDRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As LFLDTable.LFLDRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New LFLDRowView(Me, DirectCast(innerRow, LFLDTable.LFLDRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(LFLDRowView)
        End Get
    End Property

    ''' <summary>
    ''' Parameter lists are rebuilt from the stored XML before the base handler runs, so each row's
    ''' list reflects LFLD_PARAMETERS as loaded.
    ''' </summary>
    Protected Overrides Sub OnLoaded(ByVal sender As Object, ByVal e As EventArgs, Optional ByVal pcea As PropertyChangedEventArgs(Of enumTriState) = Nothing)
        For Each currentRowView As LFLDRowView In Rows
            currentRowView.readLFLDParameterRows()
        Next
        MyBase.OnLoaded(sender, e, pcea)
    End Sub

    ''' <summary>
    ''' Each row first serializes its parameter list into LFLD_PARAMETERS, so the exported table
    ''' carries edits made to the list; the converter overload below does the same.
    ''' </summary>
    Public Overrides Function ToDataTable() As DataTable
        For Each currentRowView As LFLDRowView In Rows
            currentRowView.WriteLFLDParameters()
        Next
        Return MyBase.ToDataTable()
    End Function

    Public Overrides Function ToDataTable(ByVal converter As ModelRowContainer.ToDataTableConverter) As DataTable
        For Each currentRowView As LFLDRowView In Rows
            currentRowView.WriteLFLDParameters()
        Next
        Return MyBase.ToDataTable(converter)
    End Function

#Region "Table"
    Public Class LFLDTable
        Inherits BaseTypes.PS.LFLD.LFLDView.LFLDTable
#Region "construction"
        Protected Sub New()
            ' just for cloning
        End Sub

        Public Sub New(ByVal document As LFLDDocument)
            MyBase.New(document)
        End Sub
#End Region

        Public Overrides Function Clone() As ModelTable
            Return MyBase.InitClone(New LFLDTable())
        End Function

#Region "relationships to others tables"
        Protected Overrides Sub CreateChildTables()
            ' Each child table is constructed with this table as its parent; the local variables
            ' are not read afterwards.
            Dim LFLDST01Table As New PS.LFLD.LFLDST01View.LFLDST01Table(Me)
            Dim USERDATZUIDBERTable As New LFLDView.USERDATZUIDBERTable(Me)
            Dim USERDATAENIDBERTable As New LFLDView.USERDATAENIDBERTable(Me)
            Dim TABLESELECTORBERTable As New TABLESELECTORBERView.TABLESELECTORBERTable(Me)
            Dim DESCLFLDPKEYTable As New DESCLFLDPKEYView.DESCLFLDPKEYTable(Me)
            Dim FICONTEXTTable As New FICONTEXTView.FICONTEXTTable(Me)
            Dim LFLD4VALUEDBTable As New LFLD4VALUEDBView.LFLD4VALUEDBTable(Me)

        End Sub
#End Region

        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            ' Both arguments are ignored, so the result is always a view of the whole table.
            Return New LFLDView(Me)
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New LFLDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(LFLDRow)
            End Get
        End Property

#Region "LFLDRow"
        Public Class LFLDRow
            Inherits BaseTypes.PS.LFLD.LFLDView.LFLDTable.LFLDRow

            Public Sub New(ByVal table As LFLDTable)
                MyBase.New(table)
            End Sub
        End Class
#End Region
    End Class
#End Region

#Region "Row View"
    Public Class LFLDRowView
        Inherits BaseTypes.PS.LFLD.LFLDView.LFLDRowView

        ''' <summary>
        ''' Created lazily by LFLDParameter. It holds the parameter rows that readLFLDParameterRows
        ''' fills, UpdateLFldParameter adjusts and WriteLFLDParameters serializes.
        ''' </summary>
        Private _lfldParameter As ObroFen.Data.Runtime.ModelView
        ''' <summary>
        ''' True when the stored XML failed to parse. While the list is still empty,
        ''' WriteLFLDParameters then leaves LFLD_PARAMETERS untouched instead of replacing it with
        ''' an empty root.
        ''' </summary>
        Private _lfldParametersUnreadable As Boolean


#Region "product library calls"

        Sub New(ByVal container As LFLDView, ByVal innerRow As LFLDTable.LFLDRow)
            MyBase.New(container, innerRow)
        End Sub


#End Region

#Region "teldetix specific extensions"

#Region "call updates"
        ''' <summary>
        ''' if any of the relevant properties change, update LFLD Parameter rows
        ''' </summary>
        Protected Overrides Sub OnPropertyChanged(ByVal e As ObroFen.Data.ComponentModel.PropertyChangedEventArgs)
            Dim currLFLDView As LFLDView = Me.View

            ' Changes are acted on only once the container has loaded; during loading, OnLoaded
            ' builds the list instead.
            If Me.Container.IsLoaded Then
                ' These four columns are among the expressions that UpdateLFldParameter scans for
                ' preprocess identifiers.
                If e.Column Is currLFLDView._LFLD_COLNAMEColumn _
                    OrElse e.Column Is currLFLDView._FICONTEXT_VALUEDBColumn _
                    OrElse e.Column Is currLFLDView._LFLD_INFOCONDPARAMColumn _
                    OrElse e.Column Is currLFLDView._LFLD_QMODEColumn Then
                    Me.UpdateLFldParameter()
                End If
            End If

            currLFLDView = Nothing
            MyBase.OnPropertyChanged(e)
        End Sub
#End Region

#Region "LFLD.lfldParameter data"

        ''' <summary>
        ''' Gets the list of parameter rows for this row; it is created on first access.
        ''' </summary>
        Public ReadOnly Property LFLDParameter() As ObroFen.Data.Runtime.ModelView
            Get
                If _lfldParameter Is Nothing Then
                    Me.InitLFLDParameter()
                End If
                Return _lfldParameter
            End Get
        End Property

        Private Sub InitLFLDParameter()
            Dim modelTable As New ObroFen.Data.Runtime.ModelTable("LFLDParams")
            If modelTable IsNot Nothing Then
                ' The column names match the XML element names read and written below, so renaming
                ' one means changing both the reader and the writer.
                modelTable.Columns.Add(New ObroFen.Data.Generic.ModelColumn(Of String)("Identifier", "Identifier", "", Nothing))
                modelTable.Columns.Add(New ObroFen.Data.Generic.ModelColumn(Of String)("HelpText", "HelpText", "", Nothing))
                modelTable.Columns.Add(New ObroFen.Data.Generic.ModelColumn(Of String)("DefaultValue", "DefaultValue", "", Nothing))
                modelTable.Columns.Add(New ObroFen.Data.Generic.ModelColumn(Of String)("FIContext", "FIContext", "", Nothing))
                modelTable.Columns.Add(New ObroFen.Data.Generic.ModelColumn(Of String)("FIQMode", "FIQMode", "", Nothing))
                modelTable.Columns.Add(New ObroFen.Data.Generic.ModelColumn(Of String)("FIInfoCondParam", "FIInfoCondParam", "", Nothing))
                _lfldParameter = modelTable.DefaultView()
            End If
        End Sub
#End Region

#Region "handling in XML and create modelRows"
        ''' <summary>
        '''   called by LFLDView.OnLoaded 
        '''   for each row in the view we get the values from LFLD.LFLD_parameters and fill them into LFLDParameters
        '''  standard reading method for XML data 
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1303")> _
        <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1307")> _
        <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1305")> _
        Friend Sub readLFLDParameterRows()
            If Me.LFLDParameter IsNot Nothing Then
                ' Clearing first and resetting the unreadable flag make repeated calls rebuild the
                ' list from scratch.
                Me.LFLDParameter.ClearRows()
                _lfldParametersUnreadable = False

                ' Nothing compares equal to an empty string in Visual Basic, so a missing value
                ' also leaves the list empty.
                If Me.LFLD_PARAMETERS <> "" Then

                    Dim configDoc As New XmlDocument
                    Try
                        ' Malformed XML falls back to an empty root, so the list ends up empty
                        ' without an error; the stored text is then kept on write while the list
                        ' stays empty.
                        configDoc.LoadXml(Me.LFLD_PARAMETERS)
                    Catch xEx As Exception
                        _lfldParametersUnreadable = True
                        configDoc.LoadXml("<main/>")
                    End Try

                    ' Every child node of the root adds one row, whatever its name. For example,
                    ' <main><Item><Identifier>TS1</Identifier></Item></main> gives one row with
                    ' Identifier TS1 and the other five columns left at their defaults.
                    For i As Integer = 0 To configDoc.FirstChild.ChildNodes.Count - 1
                        ' An exception while building one row skips only that row, and the loop
                        ' goes on with the next node.
                        Try
                            Dim newRow As ObroFen.Data.Runtime.ModelRowView = Me.LFLDParameter.NewRow()
                            Dim currentOptionNode = configDoc.FirstChild.ChildNodes(i)
                            ' A missing child element leaves that column unset instead of failing.
                            If currentOptionNode("Identifier") IsNot Nothing Then
                                newRow.Item("Identifier") = currentOptionNode("Identifier").InnerText
                            End If
                            If currentOptionNode("HelpText") IsNot Nothing Then
                                newRow.Item("HelpText") = currentOptionNode("HelpText").InnerText
                            End If
                            If currentOptionNode("DefaultValue") IsNot Nothing Then
                                newRow.Item("DefaultValue") = currentOptionNode("DefaultValue").InnerText
                            End If
                            If currentOptionNode("FIContext") IsNot Nothing Then
                                newRow.Item("FIContext") = currentOptionNode("FIContext").InnerText
                            End If
                            If currentOptionNode("FIQMode") IsNot Nothing Then
                                newRow.Item("FIQMode") = currentOptionNode("FIQMode").InnerText
                            End If
                            If currentOptionNode("FIInfoCondParam") IsNot Nothing Then
                                newRow.Item("FIInfoCondParam") = currentOptionNode("FIInfoCondParam").InnerText
                            End If
                            Me.LFLDParameter.AddRow(newRow)
                        Catch ex As Exception
                        End Try
                    Next
                End If
            End If
        End Sub

        ''' <summary>
        '''   called by LFLDView.ToDataTable for each row in the view;
        '''   we read the updated informations from the LFLDParameters table and then write to LFLD.lfld_parameters. 
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1303")> _
        <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1307")> _
        <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1305")> _
        Friend Sub WriteLFLDParameters()
            ' While the stored text is unreadable and no row has been added, the write is skipped
            ' and that text stays as it was; once any row exists, the list replaces it.
            If Me.LFLDParameter IsNot Nothing AndAlso Not (_lfldParametersUnreadable AndAlso Me.LFLDParameter.Rows.Count = 0) Then

                ' The Static document belongs to this row view instance and is reused across
                ' calls; LoadXml resets it to an empty root each time.
                Static xmlDoc As New System.Xml.XmlDocument
                xmlDoc.LoadXml("<main/>")
                For Each currentOptionRow As ObroFen.Data.Runtime.ModelRowView In Me.LFLDParameter.Rows
                    ' Each row becomes an Item element with all six children written, empty values
                    ' included, which readLFLDParameterRows reads back column by column.
                    Dim OptionNode As XmlElement = xmlDoc.FirstChild.AppendChild(xmlDoc.CreateElement("Item"))

                    OptionNode.AppendChild(xmlDoc.CreateElement("Identifier")).InnerText = currentOptionRow("Identifier")
                    OptionNode.AppendChild(xmlDoc.CreateElement("HelpText")).InnerText = currentOptionRow("HelpText")
                    OptionNode.AppendChild(xmlDoc.CreateElement("DefaultValue")).InnerText = currentOptionRow("DefaultValue")
                    OptionNode.AppendChild(xmlDoc.CreateElement("FIContext")).InnerText = currentOptionRow("FIContext")
                    OptionNode.AppendChild(xmlDoc.CreateElement("FIQMode")).InnerText = currentOptionRow("FIQMode")
                    OptionNode.AppendChild(xmlDoc.CreateElement("FIInfoCondParam")).InnerText = currentOptionRow("FIInfoCondParam")
                Next

                ' An empty list still produces <main/>, which replaces any earlier content.
                Me.LFLD_PARAMETERS = xmlDoc.OuterXml
            End If
        End Sub

        Friend Sub UpdateLFldParameter()
            ' Matches {PP:name} or {PreProcess:name}, ignoring case. A name of TS followed only by
            ' digits also sets the empty TableSelector group, so {PP:TS12} yields TS12 flagged as
            ' a table selector, while {PreProcess:Year} yields Year unflagged.
            Static cMultiLinePreProcessPattern As New Regex("\{(PP|PreProcess):(?<Identifier>((?<TableSelector>)TS\d*|\S+?))\}", RegexOptions.IgnoreCase Or RegexOptions.Multiline Or RegexOptions.ExplicitCapture)

            'True = TableSelector, False = no TableSelector
            Dim identifierTableSelector As New Dictionary(Of String, Boolean)

            ' Rows of the LFLDST01 detail view; the loop below casts each one to LFLDST01RowView.
            Dim lfldST01View As ObroFen.Data.Collections.ModelRowViewCollection = DetailViews("LFLD_LFLDST01").Rows

            ' The capacity covers the five expressions of this row plus two per detail row.
            Dim expressionList As New List(Of String)(5 + (lfldST01View.Count << 1))
            expressionList.Add(Me.LFLD_COLNAME)
            expressionList.Add(Me.FICONTEXT_VALUEDB)
            expressionList.Add(Me.LFLD_INFOCONDPARAM)
            expressionList.Add(Me.LFLD_QMODE)
            expressionList.Add(Me.LFLD4VALUEDB_VALUEDB)

            For Each lfldST01Row As LFLDST01View.LFLDST01RowView In lfldST01View
                expressionList.Add(lfldST01Row.LFLDST01_FIELDEXPRESSION)
                expressionList.Add(lfldST01Row.LFLDST01_VALUEEXPRESSION)
            Next

            For i As Integer = 0 To expressionList.Count - 1
                Dim inputText = expressionList(i)
                If String.IsNullOrEmpty(inputText) Then
                    Continue For
                End If

                ' Only the first occurrence of an identifier sets its flag. Key comparison is
                ' case-sensitive, so Year and YEAR count as two identifiers.
                For Each singleMatch As Match In cMultiLinePreProcessPattern.Matches(inputText)
                    Dim Identifier As String = singleMatch.Groups("Identifier").Value
                    If Not identifierTableSelector.ContainsKey(Identifier) Then
                        identifierTableSelector.Add(Identifier, singleMatch.Groups("TableSelector").Success)
                    End If
                Next
            Next

            If Me.LFLDParameter IsNot Nothing Then
                ' When no identifiers are found at all, the list is left untouched rather than
                ' emptied.
                If identifierTableSelector.Count Then
                    ' Walking backwards keeps the indexes valid while rows are removed.
                    For i As Integer = Me.LFLDParameter.Rows.Count - 1 To 0 Step -1
                        Dim currLFLDParamRow As ModelRowView = Me.LFLDParameter.Rows(i)
                        Dim identifier As String = currLFLDParamRow("Identifier")
                        ' A row goes if it has no identifier, or if its identifier is no longer
                        ' referenced and all its other columns are empty. Remove also drops each
                        ' still-referenced identifier from the dictionary, so only new ones are
                        ' left to add. Example: rows A (blank) and B (HelpText set), with
                        ' expressions using A and C, keep A, keep B for its help text, and add C.
                        If String.IsNullOrEmpty(identifier) OrElse _
                            (Not identifierTableSelector.Remove(identifier) AndAlso _
                            String.IsNullOrEmpty(currLFLDParamRow("DefaultValue")) AndAlso _
                            String.IsNullOrEmpty(currLFLDParamRow("FIContext")) AndAlso _
                            String.IsNullOrEmpty(currLFLDParamRow("FIInfoCondParam")) AndAlso _
                            String.IsNullOrEmpty(currLFLDParamRow("FIQMode")) AndAlso _
                            String.IsNullOrEmpty(currLFLDParamRow("HelpText"))) Then
                            Me.LFLDParameter.RemoveRow(currLFLDParamRow)
                        End If
                    Next

                    ' Rows for new identifiers get HelpText TableSelector when the name matched
                    ' the TS form; otherwise they stay blank apart from the identifier.
                    For Each idx In identifierTableSelector
                        Dim newRow As ObroFen.Data.Runtime.ModelRowView = Me.LFLDParameter.NewRow()
                        newRow("Identifier") = idx.Key
                        If idx.Value Then
                            newRow("HelpText") = "TableSelector"
                        End If
                        Me.LFLDParameter.AddRow(newRow)
                    Next
                End If
            End If
        End Sub
#End Region

#End Region

    End Class
#End Region

End Class

End Namespace
