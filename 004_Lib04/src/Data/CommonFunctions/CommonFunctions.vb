Imports Lib04
Imports ch = Evrenex.Common
Imports PatConstants

Namespace Data.CommonFunctions

<HideModuleName()>
Public Module CommonFunctions
    ''' <summary>
    ''' Check the contraints from the DataTable
    ''' </summary>
    ''' <returns>True if access denied</returns>
    Public Function AccessDenied(ByVal view As DataView, ByVal recordIndex As Integer, ByVal columnName As String, ByVal concernedConstraints As enumConstraints) As Boolean
        Dim retValue As Boolean = False
        Dim generalConstraint As enumConstraints = 0

        If view IsNot Nothing Then
            Dim table As DataTable = view.Table
            Dim row As DataRow = If(recordIndex >= 0 AndAlso recordIndex < view.Count, view.Item(recordIndex).Row, Nothing)

            If table.ExtendedProperties.ContainsKey("¶") Then generalConstraint = GetConstraint(table.ExtendedProperties("¶"))      ' Allgemeine Konstrain für alle Zeilen

            If row IsNot Nothing Then
                If table.Columns.Contains("¶") Then generalConstraint = generalConstraint Or ch.CommonFunctions.NVL(row, "¶", enumConstraints.csNone)          ' Allgemeine Konstrain von einer Zeile

                If columnName <> "" Then
                    columnName = "¶" & columnName

                    If table.Columns.Contains(columnName) Then generalConstraint = generalConstraint Or ch.CommonFunctions.NVL(row, columnName, enumConstraints.csNone) ' Nur von einer Spalte
                End If
            End If

            retValue = ((concernedConstraints And generalConstraint) = concernedConstraints)
        End If

        Return retValue
    End Function

#Region "Private Methods"

    Private Function GetConstraint(ByVal value As String) As enumConstraints
        Try
            Return CType([Enum].Parse(GetType(enumConstraints), value), enumConstraints)
        Catch
            Return enumConstraints.csNone
        End Try
    End Function

#End Region

End Module

End Namespace
