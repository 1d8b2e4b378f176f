Imports System.Collections.ObjectModel
Imports Aspose.Cells
Imports Aspose.Cells.Drawing
Imports MELVANIA.Documents
Imports MELVANIA.Documents.Loading
Imports MELVANIA.Documents.Saving
Imports MELVANIA.Security.Cryptography
Imports MELVANIA.Documents.Tools
Imports DalteVik.Exceptions
Imports DalteVik.Cells.Loading
Imports DalteVik.Cells.Saving
Imports MELVANIA

Namespace Cells
	''' <summary>
	'''     Класс, представляющий объект работы с книгами Excel
	''' </summary>
	Public NotInheritable Class Document
		Inherits DocumentBase(Of Workbook, Aspose.Cells.LoadOptions, LoadOptions)

		''' <summary> Суффикс для имён таблиц, содержащих ссылки на картинки</summary>
		Private Shared CustomDataSuffix As String = "_60F8DE8D-9A2F-4E07-BDEA-77D5F309DDD9"
		''' <summary> Суффикс для таблиц, содержащих картинки </summary>
		Public Shared ReadOnly PicturesDataSuffix As String = $"_Pictures{CustomDataSuffix}"

		''' <summary> Установка лицензии при первом обращении к классу <see cref="Document" /> </summary>
		Shared Sub New()
			' The shared constructor runs once, before the first use of Document, so the license
			' is set before any workbook call.
			License.SetLicense(License.LicenseType.Cells)
		End Sub

		''' <summary>
		''' Создание пустого объекта Cells Document
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Создание объекта Cells Document
		''' Загрузка данных из DataSet
		''' </summary>
		''' <param name="ds"></param>
		Public Sub New(ds As DataSet)
			Me.New()

			Import(ds)
		End Sub

		''' <summary>
		''' Создание и загрузка документа.
		''' </summary>
		''' <param name="path">Путь к файлу.</param>
		Public Sub New(path As String)
			Me.New()

			Load(path)
		End Sub

		''' <summary>
		''' Создание и загрузка документа из потока.
		''' </summary>
		''' <param name="stream">Поток с данными.</param>
		Public Sub New(stream As System.IO.Stream)
			Me.New()

			LoadStream(stream)
		End Sub

		''' <summary>
		''' Создание и загрузка документа из потока.
		''' </summary>
		''' <param name="stream">Поток с данными.</param>
		''' <param name="format">Формат файла в потоке.</param>
		Public Sub New(stream As System.IO.Stream, format As LoadFormat)
			Me.New()

			LoadStream(stream, format)
		End Sub

		''' <exclude />
		<Obsolete("28.08.2020 dev: Use CurrentMimeType instead!")>
		Public ReadOnly Property MimeType As String
			Get
				Return MyBase.CurrentMimeType
			End Get
		End Property

		''' <exclude />
		<Obsolete("28.08.2020 dev: Use Close() instead!")>
		Public Sub CloseFile()
			Close()
		End Sub

		''' <summary>
		''' Создание Document по DataSet
		''' </summary>
		''' <param name="dataSet"></param>
		Public Sub Import(dataSet As DataSet)
			If dataSet IsNot Nothing Then
				SetDocument(New Workbook())
				' The sheets are cleared first, so the workbook holds exactly one sheet per table,
				' in table order.
				MyBase.Document.Worksheets.Clear()
				For Each sDataTable As DataTable In dataSet.Tables
					Dim oWorksheet As Worksheet = MyBase.Document.Worksheets.Add(sDataTable.TableName)

					Dim optTable As New ImportTableOptions()
					' Headers go to row 0 and data starts at row 1. This matches the default
					' exportColumnName of True used by Export and ExportPictures.
					optTable.IsFieldNameShown = True

					oWorksheet.Cells.ImportData(sDataTable, 0, 0, optTable)
				Next
			End If
		End Sub

		''' <summary>
		''' Список листов
		''' </summary>
		Public Function Sheets() As IEnumerable(Of String)
			' Returns Nothing, not an empty sequence, when no workbook is loaded.
			Return MyBase.Document?.Worksheets.Cast(Of Worksheet).Select(Function(w) w.Name)
		End Function

		Public Overrides Function GetContent() As String
			Using ms As New System.IO.MemoryStream()
				Save(ms, Saving.TextSaveOptions.BlankTextSaveOptions)
				' Rewind after saving, otherwise the reader starts at the end and returns an empty
				' string.
				ms.Position = 0
				Using stRead As New System.IO.StreamReader(ms)
					Return stRead.ReadToEnd()
				End Using
			End Using
		End Function

		''' <summary>
		''' The range is ignored and the whole workbook text is returned.
		''' </summary>
		Public Overrides Function GetContent(range As MELVANIA.IRange) As String
			Return GetContent()
		End Function

		''' <summary>
		''' Получение оригинальных таблиц (в которые добавлены таблицы с путями к картинкам)
		''' </summary>
		Public Shared Function GetOriginalDataTables(ds As DataSet) As IEnumerable(Of DataTable)
			Return If(ds Is Nothing, Nothing, GetOriginalDataTables(ds.Tables.Cast(Of DataTable)))
		End Function

		''' <summary>
		''' Получение оригинальных таблиц (в которые добавлены таблицы с путями к картинкам)
		''' </summary>
		Public Shared Function GetOriginalDataTables(dataTables As IEnumerable(Of DataTable)) As IEnumerable(Of DataTable)
			Dim patterns As New List(Of String)

			patterns.Add(PicturesDataSuffix)

			' A table is an original when its name does not end with any pattern, compared
			' case-insensitively.
			Return dataTables.Where(Function(dt) Not patterns.Exists(Function(pattern) dt.TableName.EndsWith(pattern, StringComparison.OrdinalIgnoreCase)))
		End Function

		''' <summary>
		''' Получение таблицы данных по основной, содержащей пути к картинкам
		''' </summary>
		Public Shared Function GetPictureDataTable(ds As DataSet, dt As DataTable) As DataTable
			' Unlike the other overloads, ds and dt must not be Nothing here.
			Return GetPictureDataTable(ds.Tables.Cast(Of DataTable), dt.TableName)
		End Function

		''' <summary>
		''' Получение таблицы данных по основной, содержащей пути к картинкам
		''' </summary>
		Public Shared Function GetPictureDataTable(dataTables As IEnumerable(Of DataTable), dt As DataTable) As DataTable
			Return GetPictureDataTable(dataTables, dt.TableName)
		End Function

		''' <summary>
		''' Получение таблицы данных по основной, содержащей пути к картинкам
		''' </summary>
		Public Shared Function GetPictureDataTable(dataTables As IEnumerable(Of DataTable), dtName As String) As DataTable
			' This is an exact case-insensitive match on dtName plus PicturesDataSuffix. If
			' several tables match, the first one wins.
			Return dataTables _
				.Where(Function(dt) String.Compare(dt.TableName, $"{dtName}{PicturesDataSuffix}", StringComparison.OrdinalIgnoreCase) = 0) _
				.Select(Function(dt) dt).FirstOrDefault()
		End Function

		''' <summary>
		''' Получение таблиц, содержащих ссылки на картинки
		''' </summary>
		Public Shared Function GetPicturesDataTables(ds As DataSet) As IEnumerable(Of DataTable)
			' A Nothing data set gives Nothing, not an empty sequence.
			Return If(ds Is Nothing, Nothing, GetPicturesDataTables(ds.Tables.Cast(Of DataTable)))
		End Function

		''' <summary>
		''' Получение таблиц, содержащих ссылки на картинки
		''' </summary>
		Public Shared Function GetPicturesDataTables(dataTables As IEnumerable(Of DataTable)) As IEnumerable(Of DataTable)
			Dim patterns As New List(Of String)

			patterns.Add(PicturesDataSuffix)

			Return GetFilteredDataTable(dataTables, patterns)
		End Function

		''' <summary>
		''' Получение отфильтрованных таблиц по суффиксам
		''' </summary>
		Private Shared Function GetFilteredDataTable(dataTables As IEnumerable(Of DataTable), patterns As List(Of String)) As IEnumerable(Of DataTable)
			Return dataTables.Where(Function(dt) patterns.Exists(Function(pattern) dt.TableName.EndsWith(pattern, StringComparison.OrdinalIgnoreCase)))
		End Function

		''' <summary>
		''' Экспорт в DataSet
		''' </summary>
		''' <param name="sheets">Список листов для экспорта</param>
		''' <param name="exportColumnName">Наименование колонок в DataSet (используются заголовки листов Excel)</param>
		Public Function Export(Optional sheets As List(Of String) = Nothing, Optional exportColumnName As Boolean = True) As DataSet
			If MyBase.Document Is Nothing Then
				Return Nothing
			End If

			Dim exportOptions As New ExportOptions()
			exportOptions.TableNames = sheets
			exportOptions.ExportColumnName = exportColumnName
			' This overload always includes hidden sheets.
			exportOptions.ExportHiddenTables = True

			Return Export(exportOptions)
		End Function

		''' <summary>
		''' Экспорт в DataSet
		''' </summary>
		''' <param name="options">Параметры экспорта</param>
		Public Function Export(options As ExportOptions) As DataSet
			If MyBase.Document Is Nothing Then
				Return Nothing
			End If

			If options Is Nothing Then
				Return Nothing
			End If

			Return ExportCore(options)
		End Function

		''' <summary>
		''' Сам экспорт
		''' </summary>
		Private Function ExportCore(options As ExportOptions) As DataSet
			Dim ds As New DataSet()

			Dim dt As DataTable = Nothing
			Dim expOpts As ExportTableOptions = options.Convert()

			For Each ws As Worksheet In MyBase.Document.Worksheets
				If ws.IsVisible OrElse options.ExportHiddenTables Then
					' When TableNames is Nothing, every sheet is exported. Otherwise the sheet
					' name must be contained in the list.
					If If(options.TableNames?.Contains(ws.Name), True) Then
						dt = ExportDataTable(ws, expOpts)
						If dt IsNot Nothing Then
							' The data table is added before its picture table, so each picture
							' table follows its original in ds.Tables.
							ds.Tables.Add(dt)

							dt = ExportPictures(ws, dt, options.ExportColumnName)

							If dt IsNot Nothing Then
								ds.Tables.Add(dt)
							End If
						End If
					End If
				End If
			Next

			Return ds
		End Function

		''' <summary>
		'''     Возвращает таблицу из Excel
		''' </summary>
		''' <param name="worksheet">Таблица документа Excel.</param>
		''' <param name="options">Параметры экспорта.</param>
		''' <returns>Таблица в формате DataTable.</returns>
		Private Function ExportDataTable(worksheet As Worksheet, options As ExportOptions) As DataTable
			Return ExportDataTable(worksheet, options.Convert())
		End Function

		''' <summary>
		'''     Возвращает таблицу из Excel
		''' </summary>
		''' <param name="worksheet">Таблица документа Excel.</param>
		''' <param name="options">Параметры экспорта.</param>
		''' <returns>Таблица в формате DataTable.</returns>
		Private Function ExportDataTable(worksheet As Worksheet, options As ExportTableOptions) As DataTable
			Dim resultTable As DataTable = Nothing

			If worksheet Is Nothing Then
				Return Nothing
			End If

			Try
				' An empty sheet gives an empty table with no sheet name.
				If If(worksheet.Cells.Rows?.Count, 0) = 0 OrElse If(worksheet.Cells.LastCell?.Column, 0) < 0 Then
					Return New DataTable()
				End If

				' The export starts at A1 and covers the row and column counts of MaxDisplayRange.
				resultTable = worksheet.Cells.ExportDataTable(0, 0, worksheet.Cells.MaxDisplayRange.RowCount,
															  worksheet.Cells.MaxDisplayRange.ColumnCount, options)

				resultTable.TableName = worksheet.Name
			Catch systemException As SystemException
				Throw

			Catch applicationException As ApplicationException
				Throw

			Catch ex As Exception
				Throw New AsposeException(ex)
			End Try

			Return resultTable
		End Function

		''' <summary>
		''' Экспорт картинок в указанную папку
		''' </summary>
		''' <param name="exportPath">Путь к папке куда экспортировать картинки</param>
		''' <param name="exportColumnName">Наименование колонок в наименование таблицы, в котрую будут экспортироваться картинки (используются заголовки листов Excel)</param>
		''' <param name="filePrefix">Префикс файла</param>
		''' <param name="columnPictureSuffix">Суффикс колок для таблиц, в которые будут экспортироваться картинки</param>
		Public Sub ExportPictures(exportPath As String,
		                          Optional exportColumnName As Boolean = True,
		                          Optional filePrefix As String = Nothing,
		                          Optional columnPictureSuffix As String = Nothing)
			If MyBase.Document Is Nothing Then
				Return
			End If

			If String.IsNullOrEmpty(filePrefix) Then
				filePrefix = "TALDENOCellsExport"
			End If

			If String.IsNullOrEmpty(columnPictureSuffix) Then
				columnPictureSuffix = PicturesDataSuffix
			End If

			Dim picturesNeededNumerationSpace As Integer = 0
			MyBase.Document.Worksheets _
				.Cast(Of Worksheet) _
				.ToList() _
				.ForEach(Sub(sheet) picturesNeededNumerationSpace += sheet.Pictures.Count)
			' The numbering width is the digit count of all pictures in the workbook. For example,
			' 120 pictures give width 3, so names run from prefix001 to prefix120. Duplicates are
			' counted too, so the width can exceed what is written.
			picturesNeededNumerationSpace = picturesNeededNumerationSpace.ToString().Length

			' The folder is created when missing.
			Dim folder As New System.IO.DirectoryInfo(exportPath)
			If Not folder.Exists Then
				folder.Create()
			End If

			' Numbering starts at 1 and carries across sheets. It advances only by files actually
			' written, so cached duplicates and failed saves take no number.
			Dim no = 1
			' The cache is shared by all sheets, so byte-identical pictures on different sheets
			' point to one file.
			Dim cache As New Dictionary(Of String, String)()

			For Each ws As Worksheet In MyBase.Document.Worksheets
				If Not ws Is Nothing _
					AndAlso Not ws.Pictures Is Nothing _
					AndAlso ws.Pictures.Count > 0 Then

					' Each sheet's call returns only the number of files it wrote.
					no += ExportPictures(ws,
					                     exportPath,
					                     exportColumnName,
					                     filePrefix,
					                     columnPictureSuffix,
					                     no,
					                     picturesNeededNumerationSpace,
					                     cache)
				End If
			Next 'ws
		End Sub

		''' <summary>
		''' Экспорт картинок из таблицы по указанному пути
		''' </summary>
		''' <param name="worksheet">Таблица</param>
		''' <param name="exportPath">Путь экспорта картинок</param>
		''' <param name="exportColumnName">Наименование колонок в наименование таблицы, в котрую будут экспортироваться картинки (используются заголовки листов Excel)</param>
		''' <param name="filePrefix">Префикс файла</param>
		''' <param name="columnPictureSuffix">Суффикс колок для таблиц, в которые будут экспортироваться картинки</param>
		''' <param name="picturesCounter">Счётчик картинок</param>
		''' <param name="picturesNeededNumerationSpace">Количество разрядов подсчёта картинок (например нужно пять - 00001)</param>
		''' <param name="picturesCache">Словарь загруженных ранее картинок</param>
		''' <returns>Количество экспортированных картинок</returns>
		Private Function ExportPictures(worksheet As Worksheet,
		                                exportPath As String,
		                                exportColumnName As Boolean,
		                                filePrefix As String,
		                                columnPictureSuffix As String,
		                                picturesCounter As Integer,
		                                picturesNeededNumerationSpace As Integer,
		                                picturesCache As Dictionary(Of String, String)) As Integer

			' Maps each picture's source column to its appended path column.
			Dim columns As New Dictionary(Of Integer, Integer)()
			Dim exportCounter = 0

			' создаём пустые колонки для таблицы и запоминаем их
			For Each cp As Picture In worksheet.Pictures
				' Any failure on one picture skips only that picture. The rest of the sheet is
				' still processed.
				Try

					If cp Is Nothing Then
						Continue For
					End If

					Dim currRowIndex As Integer = cp.UpperLeftRow

					' With a header row, a picture anchored in row 0 is skipped because that row
					' holds the headers.
					If exportColumnName AndAlso currRowIndex <= 0 Then
						Continue For
					End If

					Dim currColIndex As Integer = cp.UpperLeftColumn
					Dim fp As String

					If Not columns.ContainsKey(currColIndex) Then
						' This overload changes the workbook in place: a path column is appended
						' for each source column that has pictures, and it is reused for later
						' pictures in that column.
						Dim newColIndex As Integer = System.Math.Max(worksheet.Cells.MaxDataColumn, If(columns.Count > 0, columns.Values.Max(), -1)) + 1
						worksheet.Cells.InsertColumn(newColIndex)

						If exportColumnName Then
							' The header of the new column is the source column's header plus the
							' suffix. When exportColumnName is True, this matches the names
							' produced by MergeDataTablesWithOriginals.
							worksheet.Cells.Rows(0)(newColIndex).Value = worksheet.Cells.Rows(0)(currColIndex).StringValue +
																		 columnPictureSuffix
						End If

						columns.Add(currColIndex, newColIndex)
					End If

					' The hash of the picture bytes is the cache key. A picture whose save failed
					' is not cached, so an identical later picture tries again.
					Dim hash As String = MD5.ComputeHash(cp.Data)

					' проверяем кеширование, чтобы не сохранять два раза одну и ту же картинку
					If picturesCache.ContainsKey(hash) Then
						fp = picturesCache(hash)
					Else
						' сохраняем файл
						fp = System.IO.Path.Combine(exportPath, $"{filePrefix}{picturesCounter.ToString().PadLeft(picturesNeededNumerationSpace, "0"c)}")

						' SavePicture appends the extension to fp by reference, so the cache and
						' the cell both get the full file name with extension.
						If SavePicture(cp, fp) Then
							picturesCache.Add(hash, fp)
							picturesCounter += 1
							exportCounter += 1
						Else
							' A failed save leaves the cell unchanged.
							fp = String.Empty
						End If
					End If

					' записываем имя файла в таблицу
					If Not String.IsNullOrEmpty(fp) Then
						' The path goes to the picture's anchor row, in the column recorded for
						' its source column.
						worksheet.Cells.Rows(currRowIndex)(columns(currColIndex)).Value = fp
					End If

				Catch ex As Exception

				End Try

			Next 'cp

			Return exportCounter
		End Function

		''' <summary>
		''' Сохранение картинки на диск
		''' </summary>
		''' <param name="picture">Картинка из таблицы</param>
		''' <param name="fp"></param>
		''' <returns></returns>
		Private Shared Function SavePicture(picture As Picture, ByRef fp As String) As Boolean
			Try

				' An unknown image type adds no extension, so the file is written without one.
				fp += GetExtension(picture.ImageType)
				' An existing file with the same name is overwritten.
				System.IO.File.WriteAllBytes(fp, picture.Data)
				Return True

			Catch ex As Exception

			End Try

			Return False
		End Function

		''' <summary>
		'''     Добавление объектов DataTable в DataSet -- картинки, указанные в таблице (1 загрузка)
		''' </summary>
		''' <param name="worksheet">Таблица документа Excel.</param>
		''' <param name="worksheetDataTable">Таблица, полученная из документа Excel.</param>
		''' <param name="exportColumnName">Выгружать название столбца или нет</param>
		''' <returns>Таблица в формате DataTable.</returns>
		Private Function ExportPictures(worksheet As Worksheet, worksheetDataTable As DataTable,
		                                exportColumnName As Boolean) As DataTable

			Dim pictureSheet As DataTable

			If worksheet IsNot Nothing AndAlso worksheet.Pictures IsNot Nothing AndAlso worksheet.Pictures.Count > 0 Then
				' The name is the sheet name plus PicturesDataSuffix, which is what
				' GetPictureDataTable and GetOriginalDataTables match on.
				pictureSheet = New DataTable(worksheet.Name & PicturesDataSuffix)

				' The picture table mirrors the data table's shape: one byte-array column per data
				' column under the same name, and one all-DBNull row per data row.
				worksheetDataTable.Columns.Cast(Of DataColumn).ToList().ForEach(Sub(c) pictureSheet.Columns.Add(c.ColumnName, GetType(Byte())))
				worksheetDataTable.Rows.Cast(Of DataRow).ToList().ForEach(Sub(r) pictureSheet.Rows.Add())

				For Each cp As Picture In worksheet.Pictures
					ExtractTableColumnPicture(worksheetDataTable, pictureSheet, cp, exportColumnName)
				Next 'cp
			Else
				pictureSheet = Nothing
			End If

			Return pictureSheet
		End Function

		''' <summary>
		''' Добавление объектов DataTable в DataSet -- картинки, указанные в таблице (1 загрузка)
		''' </summary>
		''' <param name="worksheetDataTable">Таблица, полученная из документа Excel</param>
		''' <param name="pictureSheet">Объект добавляемой таблицы к DataSet</param>
		''' <param name="cp">Картинка, взятая из таблицы Excel</param>
		''' <param name="exportColumnName">Выгружать название столбца или нет</param>
		Private Sub ExtractTableColumnPicture(worksheetDataTable As DataTable, pictureSheet As DataTable, cp As Picture,
		                                      exportColumnName As Boolean)
			If cp IsNot Nothing Then
				Dim currColIndex As Integer = cp.UpperLeftColumn

				' Anchors past the last data column are dropped. An index equal to the count
				' reaches the Try below and is dropped there.
				If currColIndex > worksheetDataTable.Columns.Count Then
					Return
				End If

				' With a header row, sheet row 1 becomes table row 0. For example, an anchor at
				' row 5 lands in table row 4. A picture in the header row is clamped to row 0.
				Dim currRowIndex As Integer = cp.UpperLeftRow - If(exportColumnName, 1, 0)

				If currRowIndex < 0 Then
					currRowIndex = 0
				End If

				' As with columns, a row index equal to the row count is dropped inside the Try
				' below.
				If currRowIndex > worksheetDataTable.Rows.Count Then
					Return
				End If

				Try
					' A later picture with the same anchor cell overwrites the earlier one.
					pictureSheet.Rows(currRowIndex)(currColIndex) = cp.Data

				Catch ex As Exception

				End Try
			End If
		End Sub

		''' <summary>
		''' Объединение таблиц текст и картинка, в одну таблицу с добавлением колонок с картинкам
		''' </summary>
		''' <param name="ds">Набор данных</param>
		''' <param name="columnPictureSuffix">Суффикс колок для таблиц, в которые будут экспортироваться картинки</param>
		Public Shared Sub MergeDataTablesWithOriginals(ds As DataSet, Optional columnPictureSuffix As String = Nothing)
			If ds Is Nothing Then
				Return
			End If

			If String.IsNullOrEmpty(columnPictureSuffix) Then
				columnPictureSuffix = PicturesDataSuffix
			End If

			' Picture tables are only collected here and removed after the loop.
			' GetOriginalDataTables enumerates ds.Tables lazily, so removing tables inside the
			' loop would change the collection being enumerated.
			Dim sheetsForRemove As New Collection(Of DataTable)()
			For Each dt As DataTable In GetOriginalDataTables(ds)
				Dim pictureTable As DataTable = GetPictureDataTable(ds, dt)

				If pictureTable IsNot Nothing Then
					sheetsForRemove.Add(pictureTable)

					' находим колонки, в которых есть ссылки на картинки
					Dim columns As New Collection(Of Tuple(Of Integer, Integer))() 'item1 - PictureColumn, item2 - PictureColumnDestination

					For i = 0 To pictureTable.Columns.Count - 1
						' A destination column is added only for picture-table columns that hold
						' at least one value.
						If pictureTable.AsEnumerable().FirstOrDefault(Function(r) r(i) IsNot DBNull.Value) IsNot Nothing Then
							' The destination column keeps the picture column's type. That is a
							' byte array after Export and a string after ExportPictures(ds).
							dt.Columns.Add($"{dt.Columns(i).ColumnName}{columnPictureSuffix}", pictureTable.Columns(i).DataType)
							columns.Add(New Tuple(Of Integer, Integer)(i, dt.Columns.Count - 1))
						End If
					Next

					' Rows are matched by index, so the original table needs at least as many rows
					' as its picture table.
					For i = 0 To pictureTable.Rows.Count - 1
						For Each t In columns
							If pictureTable.AsEnumerable().ElementAtOrDefault(i)(t.Item1) IsNot DBNull.Value Then
								dt.Rows(i)(t.Item2) = pictureTable.AsEnumerable().ElementAtOrDefault(i)(t.Item1)
							End If
						Next

					Next

				End If
			Next

			For Each st In sheetsForRemove
				ds.Tables.Remove(st)
			Next
		End Sub

		''' <summary>
		''' Экспорт всех картинок
		''' </summary>
		''' <param name="ds">Набор данных</param>
		''' <param name="folderPath">Папка выгрузки картинок</param>
		''' <param name="fileNamePrefix">Имя файла картинок</param>
		Public Shared Sub ExportPictures(ds As DataSet, folderPath As String, Optional fileNamePrefix As String = Nothing)
			If ds Is Nothing Then
				Return
			End If

			If String.IsNullOrEmpty(fileNamePrefix) Then
				fileNamePrefix = "TALDENOCellsExport"
			End If

			Dim folder As New System.IO.DirectoryInfo(folderPath)
			If Not folder.Exists Then
				folder.Create()
			End If

			' The numbering width comes from the count of non-null cells in all picture tables.
			' For example, 9 cells give width 1.
			Dim picturesNeededNumerationSpace As Integer = GetPicturesCount(ds).ToString().Length
			Dim no = 1

			' This loop walks a copy because ExportPicturesDataSet removes and re-adds tables in
			' ds. Only the copy's table names are used, and the picture table is still looked up
			' in the live ds.
			For Each dt As DataTable In GetOriginalDataTables(ds.Copy())
				Dim pictureTable As DataTable = GetPictureDataTable(ds, dt)

				If pictureTable IsNot Nothing Then
					' Numbering continues across tables and advances only by files actually
					' written.
					no += ExportPicturesDataSet(ds, pictureTable, folderPath, fileNamePrefix, no, picturesNeededNumerationSpace)
				End If
			Next

		End Sub

		''' <summary>
		''' Экспорт картинок из DataSet
		''' </summary>
		''' <param name="ds">DataSet, над которым проводится перечисление картинок</param>
		''' <param name="dtPictures">Таблица, хранящая в себе картинки для выгрузки</param>
		''' <param name="folderPath">Путь к папке сохранения картинок</param>
		''' <param name="fileNamePrefix">Префикс имени файла картинки</param>
		''' <param name="picturesIterator">Итератор картинок</param>
		''' <param name="picturesNeededNumerationSpace">Количество разрядов подсчёта картинок (например нужно пять - 00001)</param>
		''' <returns>Количество экспортированных картинок</returns>
		Private Shared Function ExportPicturesDataSet(ds As DataSet, dtPictures As DataTable,
		                                              folderPath As String, fileNamePrefix As String,
		                                              picturesIterator As Integer,
		                                              picturesNeededNumerationSpace As Integer) As Integer
			Dim exportCounter As Integer = 0
			' The string table gets the same name, so after the swap GetPictureDataTable still
			' finds it.
			Dim dt As New DataTable(dtPictures.TableName)
			dtPictures.Columns.Cast(Of DataColumn).ToList().ForEach(Sub(c) dt.Columns.Add(c.ColumnName, GetType(String)))
			dtPictures.Rows.Cast(Of DataRow).ToList().ForEach(Sub(r) dt.Rows.Add())
			Dim hasPictures As Boolean = False

			For i = 0 To dtPictures.Rows.Count - 1
				For j = 0 To dtPictures.Columns.Count - 1

					Dim curPictureBytes As Object = dtPictures.Rows(i)(j)
					If curPictureBytes IsNot DBNull.Value Then

						' Values that are not byte arrays are left out and their cells stay empty.
						Dim bts As Byte() = TryCast(curPictureBytes, Byte())
						If bts IsNot Nothing Then
							' сохраняем файл
							Dim fp As String =
								    System.IO.Path.Combine(
									    folderPath,
									    $"{fileNamePrefix}{picturesIterator.ToString().PadLeft(picturesNeededNumerationSpace, "0"c)}")

							If SavePicture(bts, fp) Then
								dt.Rows(i)(j) = fp
								exportCounter += 1
								picturesIterator += 1

								If Not hasPictures Then
									hasPictures = True
								End If
							End If

						End If

					End If

				Next 'j: col
			Next 'i: rows

			' The byte table is replaced only when at least one file was written. Remove then Add
			' moves the table to the end of ds.Tables.
			If hasPictures Then
				ds.Tables.Remove(dtPictures)
				ds.Tables.Add(dt)
			End If

			Return exportCounter
		End Function

		''' <summary>
		''' Получение количества картинок в наборе данных
		''' </summary>
		''' <param name="ds"></param>
		''' <returns></returns>
		Private Shared Function GetPicturesCount(ds As DataSet) As Integer
			If ds Is Nothing Then
				Return 0
			End If

			Dim counter As Integer = 0

			For Each dt As DataTable In GetPicturesDataTables(ds)
				For i = 0 To dt.Rows.Count - 1
					For j = 0 To dt.Columns.Count - 1
						' Every non-null cell is counted, whatever its type.
						If dt.Rows(i)(j) IsNot DBNull.Value Then
							counter += 1
						End If
					Next
				Next
			Next

			Return counter
		End Function

		''' <summary>
		''' Сохранение картинки на диск
		''' </summary>
		''' <param name="bytes">Массив байтов</param>
		''' <param name="fp"></param>
		''' <returns></returns>
		Private Shared Function SavePicture(bytes() As Byte, ByRef fp As String) As Boolean
			Try
				Using ms As New System.IO.MemoryStream(bytes)
					Using imgs = System.Drawing.Image.FromStream(ms)

						' The extension comes from the decoded format, not a stored type. JPEG
						' gives ".jpeg" here but ".jpg" in the ImageType overload.
						fp += GetExtension(imgs.RawFormat)
						System.IO.File.WriteAllBytes(fp, bytes)
						Return True

					End Using
				End Using
			Catch ex As Exception

			End Try

			Return False
		End Function

		''' <summary>
		''' Получение расширения файла
		''' </summary>
		''' <param name="imageType"></param>
		''' <returns></returns>
		Private Shared Function GetExtension(imageType As ImageType) As String
			Select Case imageType
				Case Aspose.Cells.Drawing.ImageType.Bmp
					Return ".bmp"

				Case Aspose.Cells.Drawing.ImageType.Png
					Return ".png"

				Case Aspose.Cells.Drawing.ImageType.Jpeg
					Return ".jpg"

				Case Aspose.Cells.Drawing.ImageType.Svg
					Return ".svg"

				Case Aspose.Cells.Drawing.ImageType.Gif
					Return ".gif"

				Case Aspose.Cells.Drawing.ImageType.Tiff
					Return ".tiff"

				Case Aspose.Cells.Drawing.ImageType.Wmf
					Return ".wmf"

				Case Aspose.Cells.Drawing.ImageType.Emf
					Return ".emf"

				Case Aspose.Cells.Drawing.ImageType.Pict
					Return ".pict"

				Case Aspose.Cells.Drawing.ImageType.Svm
					Return ".svm"

				Case Aspose.Cells.Drawing.ImageType.Gltf
					Return ".gltf"

				Case Else
					Return String.Empty
			End Select
		End Function

		''' <summary>
		''' Получение расширения файла
		''' </summary>
		''' <param name="imageFormat"></param>
		''' <returns></returns>
		Private Shared Function GetExtension(imageFormat As System.Drawing.Imaging.ImageFormat) As String
			If imageFormat Is Nothing Then
				Return String.Empty
			End If

			' Formats are matched by Guid rather than by instance.
			Dim idf As Guid = imageFormat.Guid
			If System.Drawing.Imaging.ImageFormat.Png.Guid = idf Then
				Return ".png"

			ElseIf System.Drawing.Imaging.ImageFormat.Jpeg.Guid = idf Then
				Return ".jpeg"

			ElseIf System.Drawing.Imaging.ImageFormat.Bmp.Guid = idf Then
				Return ".bmp"

			ElseIf System.Drawing.Imaging.ImageFormat.MemoryBmp.Guid = idf Then
				Return ".bmp"

			ElseIf System.Drawing.Imaging.ImageFormat.Gif.Guid = idf Then
				Return ".gif"

			ElseIf System.Drawing.Imaging.ImageFormat.Exif.Guid = idf Then
				Return ".exif"

			ElseIf System.Drawing.Imaging.ImageFormat.Icon.Guid = idf Then
				Return ".icon"

			ElseIf System.Drawing.Imaging.ImageFormat.Tiff.Guid = idf Then
				Return ".tiff"

			ElseIf System.Drawing.Imaging.ImageFormat.Emf.Guid = idf Then
				Return ".emf"

			ElseIf System.Drawing.Imaging.ImageFormat.Wmf.Guid = idf Then
				Return ".wmf"

			Else
				Return String.Empty
			End If
		End Function

		''' <summary>
		''' Создание загрузчика документа.
		''' </summary>
		''' <returns>Загрузчик.</returns>
		Protected Overrides Function CreateDocumentLoader() As MELVANIA.Documents.Loading.IDocumentLoader(Of Aspose.Cells.LoadOptions, Aspose.Cells.Workbook)
			Return New CellsDocumentLoader()
		End Function

		''' <summary>
		''' Установка публичных CurrentDocument и CurrentMimeType.
		''' </summary>
		''' <param name="document">Загруженный документ.</param>
		Protected Overrides Sub SetDocument(document As Workbook)
			MyBase.SetDocument(document)

			' Metadata is set only when a workbook is present.
			If document IsNot Nothing Then
				SetMetadata(New DocumentMetadata(document))
			End If
		End Sub

		''' <summary>
		''' Проверка и предобработка параметров загрузки.
		''' </summary>
		''' <param name="loadOptions">Исходные параметры загрузки.</param>
		''' <returns>Верифицированные параметры.</returns>
		Protected Overrides Function VerifyLoadOptions(loadOptions As MELVANIA.Documents.Loading.ILoadOptions) As MELVANIA.Documents.Loading.ILoadOptions
			' When the base returns Nothing, the caller's options are wrapped in Cells load
			' options.
			Dim result = MyBase.VerifyLoadOptions(loadOptions)
			If result Is Nothing Then
				result = New LoadOptions(loadOptions)
			End If

			Return result
		End Function

		''' <summary>
		''' Создание параметров загрузки по MIME-типу.
		''' </summary>
		''' <param name="mimeType">MIME-тип.</param>
		''' <returns>Параметры загрузки.</returns>
		Protected Overrides Function CreateLoadOptionsByMimeType(mimeType As String) As MELVANIA.Documents.Loading.ILoadOptions
			Dim format = LoadFormatConverter.ConvertFromMimeType(mimeType)
			Return New LoadOptions(mimeType, format)
		End Function

		''' <summary>
		''' Создание параметров загрузки по формату.
		''' </summary>
		''' <param name="loadFormat">Формат загрузки.</param>
		''' <returns>Параметры загрузки.</returns>
		Private Function CreateLoadOptions(loadFormat As LoadFormat) As MELVANIA.Documents.Loading.ILoadOptions
			Dim mimeType = LoadFormatConverter.ConvertToMimeType(loadFormat)
			Return New LoadOptions(mimeType, loadFormat)
		End Function

		''' <summary>
		''' Создание параметров загрузки по пути к файлу.
		''' </summary>
		''' <param name="path">Путь к файлу.</param>
		''' <returns>Параметры загрузки.</returns>
		Protected Overrides Function CreateLoadOptionsByPath(path As String) As MELVANIA.Documents.Loading.ILoadOptions
			Dim format = LoadFormatConverter.ConvertFromPath(path)
			Return CreateLoadOptions(format)
		End Function

		''' <summary>
		''' Создание параметров загрузки по потоку.
		''' </summary>
		''' <param name="stream">Поток.</param>
		''' <returns>Параметры загрузки.</returns>
		Protected Overrides Function CreateLoadOptionsByStream(stream As System.IO.Stream) As MELVANIA.Documents.Loading.ILoadOptions
			Dim format = LoadFormatConverter.ConvertFromStream(stream)
			Return CreateLoadOptions(format)
		End Function

		''' <summary>
		''' Загрузка документа из файла.
		''' </summary>
		''' <param name="path">Путь к файлу.</param>
		''' <param name="mimeType">MimeType содержимого файла.</param>
		Public Sub LoadFile(path As String, mimeType As String)
			Load(path, mimeType)
		End Sub

		''' <summary>
		''' Загрузка документа из файла.
		''' </summary>
		''' <param name="path">Путь к файлу.</param>
		''' <param name="loadFormat">Формат файла.</param>
		Public Sub LoadFile(path As String, loadFormat As LoadFormat)
			' The options are disposed once the load returns.
			Using loadOptions = New LoadOptions(loadFormat)
				Load(path, loadOptions)
			End Using
		End Sub

		''' <summary>
		''' Загрузка документа из файла.
		''' </summary>
		''' <param name="path">Путь к файлу.</param>
		''' <param name="loadOptions">Параметры загрузки.</param>
		Public Sub LoadFile(path As String, loadOptions As LoadOptions)
			Load(path, loadOptions)
		End Sub

		''' <summary>
		''' Загрузка документа из потока.
		''' </summary>
		''' <param name="stream">Поток с данными.</param>
		Public Overloads Sub LoadStream(stream As System.IO.Stream)
			MyBase.Load(stream)
		End Sub

		''' <summary>
		''' Загрузка документа из потока.
		''' </summary>
		''' <param name="stream">Поток с данными.</param>
		''' <param name="loadFormat">Формат файла в потоке.</param>
		Public Overloads Sub LoadStream(stream As System.IO.Stream, loadFormat As LoadFormat)
			' The options are verified before the load and disposed after it.
			Using loadOptions As LoadOptions = VerifyLoadOptions(New LoadOptions(loadFormat))
				Load(stream, loadOptions)
			End Using
		End Sub

		''' <summary>
		''' Загрузка документа из потока.
		''' </summary>
		''' <param name="stream">Поток с данными.</param>
		''' <param name="loadOptions">Параметры загрузки.</param>
		Public Overloads Sub LoadStream(stream As System.IO.Stream, loadOptions As LoadOptions)
			Load(stream, loadOptions)
		End Sub

		''' <summary>
		''' Сохранение документа в файл.
		''' </summary>
		''' <param name="path">Полный путь к файлу.</param>
		''' <param name="saveOptions">Параметры сохранения.</param>
		Public Overrides Sub Save(path As String, saveOptions As MELVANIA.Documents.Saving.ISaveOptions)
			' The base Save hands over the verified options. The callback converts them to Aspose
			' options, saves, and then runs PostSave on the same target.
			MyBase.Save(saveOptions,
			            Sub(x)
				            Me.Document.Save(path, CType(x.ConvertSaveOptions(), Aspose.Cells.SaveOptions))
				            x.PostSave(path)
			            End Sub)
		End Sub

		''' <summary>
		''' Сохранение документа в поток.
		''' </summary>
		''' <param name="out">Поток.</param>
		''' <param name="saveOptions">Параметры сохранения.</param>
		Public Overrides Sub Save(out As System.IO.Stream, saveOptions As MELVANIA.Documents.Saving.ISaveOptions)
			MyBase.Save(saveOptions,
			            Sub(x)
				            Me.Document.Save(out, CType(x.ConvertSaveOptions(), Aspose.Cells.SaveOptions))
				            x.PostSave(out)
			            End Sub)
		End Sub

		''' <summary>
		''' Проверка и предобработка параметров сохранения.
		''' </summary>
		''' <param name="saveOptions">Исходные параметры.</param>
		''' <returns>Верифицированные параметры.</returns>
		Protected Overrides Function VerifySaveOptions(saveOptions As MELVANIA.Documents.Saving.ISaveOptions) As MELVANIA.Documents.Saving.ISaveOptions
			Dim result = MyBase.VerifySaveOptions(saveOptions)
			' With a zero SaveFormat, options that are not Cells save options become
			' OriginalSaveOptions for this document. With any other format they are converted
			' instead.
			If result.SaveFormat = 0 Then
				If Not TypeOf result Is Saving.SaveOptions Then
					result = New Saving.OriginalSaveOptions(Me)
				End If
			Else
				If Not TypeOf result Is Saving.SaveOptions Then
					' converting old save options to the new one
					result = Saving.SaveOptionsConverter.ToCellsSaveOptions(result)
				End If
			End If

			Return result
		End Function

		''' <summary>
		''' Создание параметров сохранения по MimeType.
		''' </summary>
		''' <param name="mimeType">Выходной MimeType.</param>
		''' <returns>Параметры сохранения.</returns>
		Protected Overrides Function CreateSaveOptionsByMimeType(mimeType As String) As MELVANIA.Documents.Saving.ISaveOptions
			' The base result is used first, and the factory only when the base returns Nothing.
			Return If(MyBase.CreateSaveOptionsByMimeType(mimeType),
			          Saving.SaveOptionsFactory.CreateByMimeType(mimeType))
		End Function
	End Class
End Namespace
