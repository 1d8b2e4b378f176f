Imports System.Data
Imports PatConstants
Imports Xunit

Public Class DocumentRuleTests

    Private Shared Function UserDataSet() As DataSet
        Dim ds As New DataSet("PS.USERPSWD")
        Dim user = ds.Tables.Add("USERPSWD")
        user.Columns.Add("PKEY", GetType(String))
        user.Columns.Add("BEZEICHNUNG", GetType(String))
        Dim change = ds.Tables.Add("CHANGEPASSWORD")
        change.Columns.Add("REFPKEY", GetType(String))
        change.Columns.Add("PASSWORD1", GetType(Char()))
        ds.Relations.Add("USERPSWD_CHANGEPASSWORD", user.Columns("PKEY"), change.Columns("REFPKEY")).Nested = True
        user.Rows.Add("MUSTER", "Max Muster")
        change.Rows.Add("MUSTER", "alt".ToCharArray())
        ds.AcceptChanges()
        Return ds
    End Function

    <Fact>
    Public Sub USERPSWD_ConfirmPasswords_FlagsDifferingConfirmation()
        Dim doc As New PO7DataClassLibrary.PS.USERPSWD.USERPSWDDocument()
        doc.Load(UserDataSet())
        doc.WaitUntilLoaded()
        Dim row = DirectCast(doc.MainView.MainRow, PO7DataClassLibrary.PS.USERPSWD.USERPSWDView.USERPSWDRowView)

        row.CHANGEPASSWORD_PASSWORD1 = "geheim".ToCharArray()
        row.CHANGEPASSWORD_CONFIRMPASSWORD = "geheim"
        Assert.DoesNotContain(doc.Validate(), Function(r) r.MessageType = enumMessageType.Error)

        row.CHANGEPASSWORD_CONFIRMPASSWORD = "anders"
        Dim result = Assert.Single(doc.Validate(), Function(r) r.MessageType = enumMessageType.Error)
        Assert.Equal("Die Passwörter stimmen nicht überein", result.Message)
    End Sub

End Class
