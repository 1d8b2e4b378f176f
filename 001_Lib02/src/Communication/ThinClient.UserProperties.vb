' Adds user-related lookups and connection helpers to ThinClient. Most user properties ask
' UserPasswordInfo.Service.Singleton for data keyed by the current identity's firm and user, and
' each get calls the service again because nothing is stored here. UserPswdData works differently:
' it loads documents through GetDocument and merges a shared record into the user's own. Two
' private helpers build a ResourceInfo from a query listing and resolve the server connection,
' opening one when none is held.
Imports System.ServiceModel
Imports Lib02.Security
Imports Lib02.Communication.IO
Imports Lib02.Common.Generic

Namespace Communication
Partial Public Class ThinClient
    Implements IDisposable

    ''' <summary>
    ''' Builds the update command for this client with the given table and settings, then runs it
    ''' synchronously through Invoke. By default it syncs automatically, uses a commit count of 100
    ''' and refreshes the cache.
    ''' </summary>
    Public Function UpdateDoveVerbdatei(dove_ref As DataTable, Optional autoSync As Boolean = True, Optional commitCount As Integer = 100, Optional refreshCache As Boolean = True) As ServerResponse

        Dim cmd As Command = Command.UpdateDoveVerbdateiCommand(Me, dove_ref, autoSync, commitCount, refreshCache, Nothing)
        Return cmd.Invoke()

    End Function

    Public ReadOnly Property UserIsAdmin As Boolean
        Get
            ' This getter reads the _identity field directly, while the other user properties go
            ' through the Identity property.
            Return UserPasswordInfo.Service.Singleton.UserPasswordInfo(_identity.Firm, _identity.User).IsAdmin
        End Get
    End Property

    Public ReadOnly Property UserCredentials As List(Of UserPasswordInfo.LoginCredentials)
        Get
            Return UserPasswordInfo.Service.Singleton.GetLoginCredentials(Identity.Firm, Identity.User)
        End Get
    End Property

    Public ReadOnly Property UserVariables As List(Of UserPasswordInfo.UserVariable)
        Get
            Return UserPasswordInfo.Service.Singleton.GetUserVariables(Identity.Firm, Identity.User)
        End Get
    End Property

    Public ReadOnly Property UserEmailSettings As UserPasswordInfo.UserEmailSettings
        Get
            Return UserPasswordInfo.Service.Singleton.GetUserEmailSettings(Identity.Firm, Identity.User)
        End Get
    End Property

    Public ReadOnly Property UserRSSFeeds As List(Of String)
        Get
            Return UserPasswordInfo.Service.Singleton.GetRSSFeeds(Identity.Firm, Identity.User)
        End Get
    End Property

    Public ReadOnly Property UserWebsites As List(Of Tuple(Of String, String))
        Get
            Return UserPasswordInfo.Service.Singleton.GetWebsites(Identity.Firm, Identity.User)
        End Get
    End Property

    Public ReadOnly Property UserDesignation As String
        Get
            Return UserPasswordInfo.Service.Singleton.GetUserDesignation(Identity.Firm, Identity.User)
        End Get
    End Property

    Public ReadOnly Property UserPswdData As DataSet
        Get
            ' The user's own record is required; any return code other than OK throws with the
            ' code and the server's error message.
            Dim userResponse As ServerResponse = GetDocument("PS.USERPSWD", _identity.User, Nothing, False, ServerResponse.enumCardinality.single, True, False, True, Nothing)
            If userResponse.ServerErrorCode <> PatConstants.enumReturnCode.OK Then Throw New Exception("error in UserPswdData: Code " & userResponse.ServerErrorCode.ToString() & vbCrLf & userResponse.GetErrorMessage())
            Dim userData As DataSet = userResponse.GetFirstDataOf("PS.USERPSWD")
            ' The record keyed "~~~" is optional: a failed response or a missing DataSet is
            ' ignored. Otherwise Merge adds its rows to the user's DataSet, so a user with 3 rows
            ' and a shared record with 2 yields 5 rows unless primary keys match.
            Dim commonResponse As ServerResponse = GetDocument("PS.USERPSWD", "~~~", Nothing, False, ServerResponse.enumCardinality.single, True, False, True, Nothing)
            If commonResponse.ServerErrorCode = PatConstants.enumReturnCode.OK Then
                Dim commonData As DataSet = commonResponse.GetFirstDataOf("PS.USERPSWD")
                If commonData IsNot Nothing Then userData.Merge(commonData)
            End If
            Return userData
        End Get
    End Property

    Public Property Workstation As String
        Get
            Return _workstation
        End Get
        Set(value As String)
            Try
                ' Nothing or an empty string falls back to the machine name.
                _workstation = If(String.IsNullOrEmpty(value), Environment.MachineName, value)
            Catch ex As Exception
                ' If reading the machine name throws, the workstation is set to "~" instead of
                ' letting the setter fail.
                _workstation = "~"
            End Try
        End Set
    End Property

    Private ReadOnly Property ResourceInfoFor(currentFirm As String, currentObjectTypeId As ObjectTypeId.Resource, currentObjectId As String) As ResourceInfo
        Get
            ' Queries the listing for one resource and builds the ResourceInfo from its first row.
            Dim query As Lib04.Query.QueryDescriptor = ResourceInfo.CreateQueryDescriptor(currentFirm, currentObjectTypeId, currentObjectId)
            Dim queryResponse As ServerResponse = DoQuery(query, CType(Nothing, RequestToken))
            If queryResponse IsNot Nothing AndAlso queryResponse.ServerErrorCode = PatConstants.enumReturnCode.OK Then
                Dim document As ServerDocument = queryResponse.FirstDocument
                Dim data As DataSet = document?.Data
                Dim listing As DataTable = data?.Tables("LISTING")
                ' An empty or absent LISTING table still yields a ResourceInfo built with a
                ' Nothing row; only a missing or non-OK response returns Nothing.
                Dim row As DataRow = If(listing IsNot Nothing AndAlso listing.Rows.Count <> 0, listing.Rows(0), Nothing)
                Return New ResourceInfo(currentFirm, row)
            Else
                Return Nothing
            End If
        End Get
    End Property

    Private ReadOnly Property ConnectionResult As Response(Of ServerConnection)
        Get
            ' The If operator calls OpenConnectionCore only when _serverConnection is Nothing. The
            ' value returned afterwards is the _serverConnection field, not the result of
            ' OpenConnectionCore.
            If If(_serverConnection, OpenConnectionCore()) Is Nothing Then
                Return CType(_notConnectedException, Response(Of ServerConnection))
            Else
                Return CType(_serverConnection, Response(Of ServerConnection))
            End If
        End Get
    End Property

End Class
End Namespace
