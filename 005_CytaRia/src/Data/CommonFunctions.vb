' Builds one list query for a context, with one item per requested field, and hands it to a
' caller-supplied reader that returns the rows.
Imports Lib04.Query
Imports PatConstants.ContextSpecific.List

Namespace Data
Public Module CommonFunctions

#Region "List Helper"
    Friend Function GetList(firm As String, context As String, fieldNames As List(Of String), precondition As String, listReaderCallBack As Func(Of QueryDescriptor, DataTable)) As DataTable
        Dim returnValue As DataTable = Nothing

        ' Returns Nothing without calling the reader when firm or precondition is null or empty.
        ' When both are set, fieldNames must not be Nothing, or the loop throws.
        If Not String.IsNullOrEmpty(firm) AndAlso Not String.IsNullOrEmpty(precondition) Then

            Dim listItems = New List(Of ListItemDescriptor)()

            ' Each field name yields its own item, parameterized with the context token and the
            ' field name. For example, two names give two items in one query.
            For Each fieldName In fieldNames
                Dim paramFields As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
                    {"TS0", "{A:" & context & "}"},
                    {"FieldName", fieldName}
                    }

                Dim listParameters = GenericListFields.CreateLfldParams(paramFields)

                listItems.Add(New ListItemDescriptor("37a72c2f1bbe45eca9668ebc86bac52a", listParameters, fieldName))
            Next

            Dim listQuery As New QueryDescriptor(firm, context, Nothing, Nothing, True, listItems, "{T:" & context & "}", precondition, Nothing, False)

            ' The callback decides how the query runs, and its DataTable is returned unchanged.
            returnValue = listReaderCallBack(listQuery)

        End If

        Return returnValue

    End Function

#End Region

End Module
End Namespace
