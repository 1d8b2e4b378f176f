Imports Lib04
Imports System.Data
Imports System.IO
Imports System.IO.Compression
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Text
Imports System.Xml

Namespace Global.Evrenex.Data

Public Class ImportExport

#Region "Public Shared Functions"

    ''' <summary>
    ''' Turns an upload into (context, main row) pairs. A name ending in ".zip", in any case, is
    ''' extracted and every file inside is read; any other name is read as a single XML document.
    ''' Failures never stop the run. Each one goes into errors, keyed by the upload name or the
    ''' extracted file's path, so errors must not be Nothing, and a repeated key makes Add throw.
    ''' </summary>
    Public Shared Function GetDocumentsFromFileStream(ByVal filename As String, ByVal stream As Stream, ByRef errors As Dictionary(Of String, String)) As KeyValuePair(Of String, DataRow)()
        Dim retValue As New List(Of KeyValuePair(Of String, DataRow))
        Dim allStreams As New Dictionary(Of String, Stream)
        Dim tempFolder As String = Nothing

        If filename.ToLower().EndsWith(".zip") Then
            Try
                ' save date to temp file
                tempFolder = GetTempFolder()
                Directory.CreateDirectory(tempFolder)
                Dim zipName As String = Path.Combine(tempFolder, filename)
                Using fileStream = File.Open(zipName, FileMode.Create)
                    stream.CopyTo(fileStream)
                End Using

                ' unzip
                Dim dataFolder As String = Path.Combine(tempFolder, "records")
                Directory.CreateDirectory(dataFolder)
                ZipFile.ExtractToDirectory(zipName, dataFolder)

                ' get all streams
                For Each f In Directory.GetFiles(dataFolder, "*", SearchOption.AllDirectories)
                    allStreams.Add(f, File.Open(f, FileMode.Open))
                Next
            Catch ex As Exception
                ' If opening fails part-way through, the files opened before the failure stay in
                ' allStreams and are still read below.
                errors.Add(filename, ex.Message)
            End Try
        Else
            allStreams.Add(filename, stream)
        End If

        ' read
        For Each p In allStreams
            Try
                ' read
                Dim documentContext As String = Nothing
                Dim documentKey As String = Nothing
                Dim xmlString As String

                ' Disposing the reader closes each stream, including the caller's stream when the
                ' input is not a zip. It also releases the extracted files so the temp folder can
                ' be deleted afterwards.
                Using textStream As New StreamReader(p.Value)
                    xmlString = textStream.ReadToEnd()
                End Using

                Dim document As DataRow = GetDocumentFromXmlString(xmlString, documentContext, documentKey)

                ' save document
                retValue.Add(New KeyValuePair(Of String, DataRow)(documentContext, document))
            Catch ex As Exception
                errors.Add(p.Key, ex.Message)
            End Try
        Next

        ' The folder exists only for zip input; deleting it removes the saved archive and the
        ' extracted files.
        If tempFolder IsNot Nothing AndAlso Directory.Exists(tempFolder) Then Directory.Delete(tempFolder, True)

        ' return the retrieved items
        Return retValue.ToArray()
    End Function

    ''' <summary>
    ''' Reverses GetXmlFromDocument. The text of the first DataDocument element goes through
    ''' Zip.Decompress, is Base64-decoded and is deserialized into a DataSet. Context and PKey come
    ''' back through the ByRef arguments. The returned row is row 0 of the table named by
    ''' MainTableName. A missing element or attribute throws when its value is read.
    ''' </summary>
    Public Shared Function GetDocumentFromXmlString(ByVal xmlString As String, ByRef context As String, ByRef pkey As String) As DataRow
        Dim xml As New XmlDocument()
        xml.LoadXml(xmlString)

        Dim xmlDocument = xml.SelectSingleNode("//DataDocument")
        Dim xmlDocumentContext As XmlNode = xmlDocument.SelectSingleNode("@Context")
        Dim xmlDocumentPKey As XmlNode = xmlDocument.SelectSingleNode("@PKey")
        Dim xmlDocumentCaption As XmlNode = xmlDocument.SelectSingleNode("@Caption")
        Dim xmlDocumentMainTableName As XmlNode = xmlDocument.SelectSingleNode("@MainTableName")
        Dim encodedData As String = xmlDocument.InnerText
        Dim data As String = Zip.Decompress(encodedData)

        ' convert
        Dim binaryFormatter As New BinaryFormatter() With {.Binder = New Lib04.Serialization.KnownTypesBinder()}
        Dim dataSet As DataSet

        Using memoryStream = New MemoryStream(Global.System.Convert.FromBase64String(data))
            memoryStream.Position = 0
            dataSet = CType(binaryFormatter.Deserialize(memoryStream), DataSet)
        End Using

        ' Every row in every table is marked Added, so the data reads as new rows to insert rather
        ' than as unchanged loaded rows.
        For Each dt As DataTable In dataSet.Tables
            For Each dr As DataRow In dt.Rows
                If dr.RowState <> DataRowState.Added Then
                    dr.SetAdded()
                End If
            Next
        Next

        ' save document
        context = xmlDocumentContext.Value
        pkey = xmlDocumentPKey.Value
        Return dataSet.Tables(xmlDocumentMainTableName.Value).Rows(0)
    End Function

    ''' <summary>
    ''' Serializes the whole DataSet that owns the row, not just the row, so related tables travel
    ''' with it; the row must therefore belong to a DataSet. The element is never appended to its
    ''' XmlDocument and is returned on its own.
    ''' </summary>
    Public Shared Function GetXmlFromDocument(ByVal context As String, ByVal document As DataRow) As XmlNode
        ' create xml
        Dim xml As New XmlDocument()

        ' create top node
        Dim xmlDocument = xml.CreateElement("DataDocument")

        ' compress
        Dim data As String
        Dim binaryFormatter As New BinaryFormatter()

        Using memoryStream = New MemoryStream()
            binaryFormatter.Serialize(memoryStream, document.Table.DataSet)
            data = Global.System.Convert.ToBase64String(memoryStream.ToArray())
        End Using

        ' The order is Base64 first, then Zip.Compress, which GetDocumentFromXmlString undoes in
        ' reverse.
        Dim encodedData As String = Zip.Compress(data)

        ' save serialized data to document
        xmlDocument.AppendChild(xml.CreateTextNode(encodedData))

        ' save attributes
        Dim xmlDocumentContext = xml.CreateAttribute("Context")
        xmlDocumentContext.Value = context
        xmlDocument.Attributes.Append(xmlDocumentContext)

        Dim xmlDocumentPkey = xml.CreateAttribute("PKey")
        ' CStr of a DBNull PKEY throws, so the main row needs a key value.
        xmlDocumentPkey.Value = CStr(document("PKEY"))
        xmlDocument.Attributes.Append(xmlDocumentPkey)

        Dim xmlDocumentCaption = xml.CreateAttribute("Caption")
        ' Caption uses BEZEICHNUNG when the table has that column and falls back to PKEY
        ' otherwise.
        xmlDocumentCaption.Value = CStr(If(document.Table.Columns.Contains("BEZEICHNUNG"), document("BEZEICHNUNG"), document("PKEY")))
        xmlDocument.Attributes.Append(xmlDocumentCaption)

        Dim xmlDocumentMainTableName = xml.CreateAttribute("MainTableName")
        xmlDocumentMainTableName.Value = document.Table.TableName
        xmlDocument.Attributes.Append(xmlDocumentMainTableName)

        Return xmlDocument
    End Function

    Public Shared Function GetFileStreamFromDocuments(ByVal documents As KeyValuePair(Of String, DataRow)()) As MemoryStream
        ' export xml records to filestream
        If documents.Count() = 1 Then
            Dim document As String = GetXmlFromDocument(documents(0).Key, documents(0).Value).OuterXml
            Return New MemoryStream(New UTF8Encoding().GetBytes(document))
        Else
            ' create working environment
            Dim tempFolder As String = GetTempFolder()
            Directory.CreateDirectory(tempFolder)
            Dim dataFolder As String = Path.Combine(tempFolder, "records")
            Directory.CreateDirectory(dataFolder)

            ' save files
            For Each p In documents
                Dim doc = GetXmlFromDocument(p.Key, p.Value)
                Dim fDocumentContext = doc.SelectSingleNode("@Context").Value
                Dim fDocumentPKey = doc.SelectSingleNode("@PKey").Value
                ' Files are named Context_PKey.xml. Two documents with the same pair write the
                ' same file, and WriteAllText keeps only the last one.
                Dim fileName As String = Path.Combine(dataFolder, String.Format("{0}_{1}.xml", fDocumentContext, fDocumentPKey))
                File.WriteAllText(fileName, doc.OuterXml)
            Next

            ' create zip files
            Dim zip As String = Path.Combine(tempFolder, "records.zip")
            ZipFile.CreateFromDirectory(dataFolder, zip)

            ' return the retrieved items
            Dim stream As New MemoryStream()
            Using zipStream = File.Open(zip, FileMode.Open)
                zipStream.CopyTo(stream)
            End Using
            ' The stream is rewound so the caller reads from the start; its bytes are already in
            ' memory, so the temp folder can be removed.
            stream.Position = 0
            Directory.Delete(tempFolder, True)

            Return stream
        End If
    End Function

    Public Shared Function GetReferencedRecords(ByVal document As DataSet, ByVal contexts As String()) As KeyValuePair(Of String, String)()
        ' With no contexts nothing can match, so an empty array is returned early.
        If contexts Is Nothing OrElse contexts.Count() = 0 Then Return New KeyValuePair(Of String, String)() {}
        Dim result As New List(Of KeyValuePair(Of String, String))

        For Each table As DataTable In document.Tables
            ' Each table is searched twice, once for the IDFIC/IDDB column pair and once for
            ' VALUEFIC/VALUEDB; duplicate pairs are kept.
            result.AddRange(GetReferencedRecordsFromTable(table, contexts, "ID"))
            result.AddRange(GetReferencedRecordsFromTable(table, contexts, "VALUE"))
        Next

        Return result.ToArray()
    End Function

#Region "Private Methods"

    Private Shared Function GetReferencedRecordsFromTable(ByVal table As DataTable, ByVal contexts As String(), ByVal kind As String) As KeyValuePair(Of String, String)()
        If table.Columns.Contains(kind & "FIC") Then
            ' Keeps rows whose FIC value is non-null and appears in contexts and whose DB value is
            ' non-null, and pairs them as (FIC, DB). For example, IDFIC "A" and IDDB "7" with
            ' contexts {"A"} give ("A", "7"). A table with the FIC column but no DB column throws
            ' once a row matches.
            Return table.Rows.Cast(Of Object)().Select(Function(row) CType(row, DataRow)).Where(Function(row) Not IsDBNull(row(kind & "FIC")) AndAlso contexts.Contains(row(kind & "FIC").ToString()) AndAlso Not IsDBNull(row(kind & "DB"))).Select(Function(row) New KeyValuePair(Of String, String)(CStr(row(kind & "FIC")), CStr(row(kind & "DB")))).ToArray()
        Else
            Return New KeyValuePair(Of String, String)() {}
        End If
    End Function

    Private Shared Function GetTempFolder() As String
        ' Picks a random 32-hex-digit name under the system temp path and draws again while a file
        ' or folder already has that name. The folder is not created here.
        Dim retValue As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))

        Do While Directory.Exists(retValue) OrElse File.Exists(retValue)
            retValue = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Loop

        Return retValue
    End Function

#End Region

#End Region

End Class

End Namespace
