Imports Lib02.Communication.IO
Imports Xunit

Public Class StorageChoiceTests

    Private Shared Function Table(name As String, columns As String(), ParamArray rows As Object()()) As DataTable
        Dim dt As New DataTable(name)
        For Each column In columns
            dt.Columns.Add(column)
        Next
        For Each row In rows
            dt.Rows.Add(row)
        Next
        Return dt
    End Function

    <Fact>
    Public Sub StorageInfoSplitsAPathIntoItsStorageItemAndTheRest()
        Dim firm = "F" & Guid.NewGuid().ToString("N")
        Dim stor = Table("STOR", {"PKEY", "BEZEICHNUNG", "LANDOCUMENTS"}, New Object() {"S1", "Archive", "INT"})
        Dim st01 = Table("STORST01", {"REFPKEY", "ID", "PROTOCOL", "SERVER", "DRIVE", "PATH"},
                         New Object() {"S1", "A1", "file", "srv", "D", "docs"},
                         New Object() {"S1", "B2", "aws", "s3.local", "bucket", Nothing})
        Dim s495 = Table("S495", {"PKEY", "BEZEICHNUNG"}, New Object() {"A1", "A1@web"})
        StorageInfo.Service.Singleton.UpdateStorageInfos(firm, stor, st01, s495)

        Dim info = StorageInfo.Service.Singleton.StorageInfo(firm, "S1")
        Assert.Equal("aws", info.Item("B2").Protocol)
        Assert.Equal("A1@web", info.Item("A1@web").LogicalRepositoryId)
        Assert.Equal("svrFile", info.Item("SETUP").Protocol)

        Dim split = info.SplitPath("srv", "D", "\docs\2024\a.pdf", Function(item) If(item.LogicalRepositoryId = "A1", 1, 0))
        Assert.Equal("A1", split.Item1.LogicalRepositoryId)
        Assert.Equal("2024\a.pdf", split.Item2)
        Assert.Null(info.SplitPath("other", "D", "\docs", Nothing))
    End Sub

    <Fact>
    Public Sub UserPathInfoChoosesTheDocumentStorageByUserAndLan()
        Dim firm = "F" & Guid.NewGuid().ToString("N")
        Dim userPath = Table("USERPATH", {"USERID", "LANCLIENT", "LANDOCUMENT", "WORKSTATION", "STORAGEID", "PO5DOCDIRECT", "PATHBER"},
                             New Object() {"jdoe", "INT", "INT", "~", "S1", "1", "001D:\Docs"},
                             New Object() {"~", "EXT", "INT", "~", "S1", "0", "001D:\Docs"})
        UserPathInfo.Service.Singleton.UpdateUserPathInfos(firm, userPath)

        Dim direct = UserPathInfo.Service.Singleton.UserPathInfo(firm, "jdoe", "INT", "INT", "WS1")
        Assert.Equal("file", direct("001", Nothing).Protocol)
        Assert.Equal("D:\", direct("001", Nothing).DriveOrRepositoryId)

        Dim viaServer = UserPathInfo.Service.Singleton.UserPathInfo(firm, "someone", "EXT", "INT", "WS2")
        Assert.Equal("svrFile", viaServer("001", Nothing).Protocol)
        Assert.Null(UserPathInfo.Service.Singleton.UserPathInfo(firm, "someone", "INT", "INT", "WS2"))
    End Sub

    <Fact>
    Public Sub UserPasswordInfoPassesAdministratorCredentialsOn()
        Dim firm = "F" & Guid.NewGuid().ToString("N")
        Dim ds As New DataSet()
        ds.Tables.Add(Table("USERPSWD", {"PKEY", "BEZEICHNUNG", "PASSWORDHASH", "CNSTPROFILEBER"},
                            New Object() {"~admin", "Administration", Nothing, "¤Admin¤"},
                            New Object() {"jdoe", "John Doe", Nothing, Nothing}))
        ds.Tables.Add(Table("USERPSWDST06", {"REFPKEY", "SERVER", "PROTOCOL", "PATH", "USERNAME", "PASSWORD"},
                            New Object() {"~admin", "s3.local", "aws", "bucket", "minio", "secret"},
                            New Object() {"jdoe", "wp.local", "wordPress", "wp-json", "john", "pw"}))
        UserPasswordInfo.Service.Singleton.UpdateUserPasswordInfos(firm, ds)
        ' Without a dataset there is nothing to take over; the users stay as they are.
        UserPasswordInfo.Service.Singleton.UpdateUserPasswordInfos(firm)

        Dim john = UserPasswordInfo.Service.Singleton.UserPasswordInfo(firm, "jdoe")
        Assert.Equal("John Doe", john.UserDesegnation)
        Assert.False(john.IsAdmin)
        Assert.Equal("john", john("wp.local", "wordPress", "wp-json").UserName)
        Dim inherited = john("s3.local", "aws", "bucket\sub")
        Assert.Equal("minio", inherited.UserName)
        Assert.Equal("secret", New String(inherited.ConvertPasswordToCharArray()))
        Assert.Null(john("other.local", "aws", "bucket"))
    End Sub

    <Fact>
    Public Sub InheritedMailSettingsStayTheUsersOwn()
        Dim firm = "F" & Guid.NewGuid().ToString("N")
        Dim st09Columns = {"REFPKEY", "AUTH", "AUTOZIP", "MAKEDOVE", "DOVEMASKOUT", "DOVEMASKIN", "SENDERNAME", "IMAPFILTER", "IMAPFOLDER", "MSR", "PROTOKOLL"}
        Dim ds As New DataSet()
        ds.Tables.Add(Table("USERPSWD", {"PKEY", "BEZEICHNUNG", "PASSWORDHASH", "CNSTPROFILEBER"},
                            New Object() {"~admin", "Administration", Nothing, "¤Admin¤"},
                            New Object() {"jdoe", "John Doe", Nothing, Nothing},
                            New Object() {"jane", "Jane Roe", Nothing, Nothing}))
        ds.Tables.Add(Table("USERPSWDST09", st09Columns, New Object() {"~admin", "0", "0", "0", "", "", "Office", "", "INBOX", "0", "imap"}))
        UserPasswordInfo.Service.Singleton.UpdateUserPasswordInfos(firm, ds)
        ' John gets mail settings of his own; the administrator and Jane keep the inherited ones.
        Dim update As New DataSet()
        update.Tables.Add(Table("USERPSWD", {"PKEY", "BEZEICHNUNG", "PASSWORDHASH", "CNSTPROFILEBER"},
                                New Object() {"jane", "Jane Roe", Nothing, Nothing},
                                New Object() {"jdoe", "John Doe", Nothing, Nothing}))
        update.Tables.Add(Table("USERPSWDST09", st09Columns, New Object() {"jdoe", "0", "0", "0", "", "", "John", "", "INBOX", "0", "imap"}))
        UserPasswordInfo.Service.Singleton.UpdateUserPasswordInfos(firm, update)

        Assert.Equal("John", UserPasswordInfo.Service.Singleton.GetUserEmailSettings(firm, "jdoe").SenderName)
        Assert.Equal("Office", UserPasswordInfo.Service.Singleton.GetUserEmailSettings(firm, "~admin").SenderName)
        Assert.Equal("Office", UserPasswordInfo.Service.Singleton.GetUserEmailSettings(firm, "jane").SenderName)
    End Sub

    <Fact>
    Public Sub VariableRowsWithAnEmptyKeyOrValueLeaveTheOthersReadable()
        Dim firm = "F" & Guid.NewGuid().ToString("N")
        Dim ds As New DataSet()
        ds.Tables.Add(Table("USERPSWD", {"PKEY", "BEZEICHNUNG", "PASSWORDHASH", "CNSTPROFILEBER"}, New Object() {"jdoe", "John Doe", Nothing, Nothing}))
        Dim st10 = Table("USERPSWDST10", {"REFPKEY", "VARID", "VARVALUE"})
        ' Untyped columns: an empty cell reads as Nothing, not as "".
        st10.Columns("VARID").DataType = GetType(Object)
        st10.Columns("VARVALUE").DataType = GetType(Object)
        st10.Rows.Add("jdoe", Nothing, "a")
        st10.Rows.Add("jdoe", "EMPTY", Nothing)
        st10.Rows.Add("jdoe", "EMPTY", "b")
        st10.Rows.Add("jdoe", "CITY", "Berlin")
        ds.Tables.Add(st10)
        UserPasswordInfo.Service.Singleton.UpdateUserPasswordInfos(firm, ds)

        ' The row without a key is not taken; the one without a value is.
        Dim john = UserPasswordInfo.Service.Singleton.UserPasswordInfo(firm, "jdoe")
        Assert.Equal(3, john.GetVariables().Count)
        Assert.Equal(2, john.Variables("EMPTY").Count)
        Assert.Equal("Berlin", Assert.Single(john.Variables("CITY")).Value)
    End Sub

    ''' <summary>Counts how often it is deserialized.</summary>
    <Serializable>
    Private Class Counted
        Implements Runtime.Serialization.IDeserializationCallback
        Public Shared Count As Integer
        Public Sub OnDeserialization(sender As Object) Implements Runtime.Serialization.IDeserializationCallback.OnDeserialization
            Count += 1
        End Sub
    End Class

    <Fact>
    Public Sub UserPathInfosComeBackFromTheirExportButNoForeignType()
        Dim firm = "F" & Guid.NewGuid().ToString("N")
        UserPathInfo.Service.Singleton.UpdateUserPathInfos(firm, Table("USERPATH", {"USERID", "LANCLIENT", "LANDOCUMENT", "WORKSTATION", "STORAGEID", "PO5DOCDIRECT", "PATHBER"},
                                                                       New Object() {"jdoe", "INT", "INT", "~", "S1", "1", "001D:\Docs"}))
        Dim exported = UserPathInfo.Service.Singleton.Export(firm, "jdoe", "INT", "WS1", Nothing)
        UserPathInfo.Service.Singleton.Remove(firm)
        UserPathInfo.Service.Singleton.Import(exported, Nothing)
        Assert.Equal("D:\", UserPathInfo.Service.Singleton.UserPathInfo(firm, "jdoe", "INT", "INT", "WS1")("001", Nothing).DriveOrRepositoryId)

        Using ms As New IO.MemoryStream()
            Call New Runtime.Serialization.Formatters.Binary.BinaryFormatter().Serialize(ms, New Counted())
            Counted.Count = 0
            UserPathInfo.Service.Singleton.Import(ms.ToArray(), Nothing)
        End Using
        Assert.Equal(0, Counted.Count)
    End Sub

End Class
