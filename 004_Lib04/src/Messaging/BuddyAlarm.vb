Imports Lib04.EventBus
Imports Lib04.Common.Enums.Enums
Imports PatConstants

Namespace Messaging
	''' <summary>
	''' Builds BUDDYACTION request DataSets and dispatches them as buddyAlarm events; the getters
	''' read the same table and column names back.
	''' </summary>
	Public Class BuddyAlarm

#Region "User Logged In/Out"

		Public Shared Sub UserLoggedIn(user As String, firm As String)
			DoEvent(CreateUserAction(user, buddyAction.userLoggedIn), firm)
		End Sub

		Public Shared Sub UserLoggedOut(user As String, firm As String)
			DoEvent(CreateUserAction(user, buddyAction.userLoggedOut), firm)
		End Sub

		Public Shared Sub NeedCurrentUser(firm As String)
			' A fixed "~~~" user fills the USER column, which the request always carries.
			DoEvent(CreateUserAction("~~~", buddyAction.needCurrentUser), firm)
		End Sub

#End Region

#Region "CurrentUser Event"

		''' <summary>
		''' Dispatched internally with no firm. Both tables must not already belong to another
		''' DataSet, or Tables.Add throws.
		''' </summary>
		Public Shared Sub CurrentUser(allUsersTable As DataTable, currentUsersOnline As DataTable)
			Dim ds = New DataSet()
			ds.Tables.Add(allUsersTable)
			ds.Tables.Add(currentUsersOnline)
			Backbone.Singleton.DispatchEvent(New EventArgs(enumEventBusAction.currentUsers, Nothing, Nothing, "", "", ds), enumEventBusRunAt.intern)
		End Sub

#End Region

#Region "Send Message"

		Public Shared Sub SendMessage(user As String, sendTo As String, msg As String, firm As String)
			' The message travels as a second table next to BUDDYACTION.
			Dim ds As DataSet = CreateUserAction(user, buddyAction.sendMessage)
			Dim dt = New DataTable("BUDDYMESSAGE")
			dt.Columns.Add("SENDTO")
			dt.Columns.Add("MESSAGE")
			dt.Rows.Add(sendTo, msg)
			ds.Tables.Add(dt)
			DoEvent(ds, firm)
		End Sub

#End Region

#Region "Do Event"

		''' <summary>
		''' Columns default to String, so the enum is stored as text; GetBuddyAction converts it
		''' back with Enum.Parse.
		''' </summary>
		Private Shared Function CreateUserAction(user As String, action As buddyAction) As DataSet
			Dim ds As DataSet = New DataSet
			ds.Tables.Add(New DataTable("BUDDYACTION"))
			ds.Tables("BUDDYACTION").Columns.Add("ACTION")
			ds.Tables("BUDDYACTION").Columns.Add("USER")
			ds.Tables("BUDDYACTION").Rows.Add(action, user)
			Return ds
		End Function

		Private Shared Sub DoEvent(buddyDs As DataSet, firm As String)
			' Dispatched externally with no named action and empty context and key.
			Backbone.Singleton.DispatchEvent(New EventArgs(enumEventBusAction.buddyAlarm, Nothing, firm, "", "", buddyDs), enumEventBusRunAt.extern)
		End Sub

#End Region

#Region "Getter"

		Public Shared Function GetBuddyAction(e As EventArgs) As buddyAction
			Return GetBuddyAction(e.Request)
		End Function

		Public Shared Function GetBuddyAction(ds As DataSet) As buddyAction
			' Expects the BUDDYACTION table with at least one row, and throws otherwise.
			Return CType([Enum].Parse(GetType(buddyAction), ds.Tables("BUDDYACTION").Rows(0)("ACTION")), buddyAction)
		End Function

		Public Shared Function GetBuddyUser(e As EventArgs) As String
			Return GetBuddyUser(e.Request)
		End Function

		Public Shared Function GetBuddyUser(ds As DataSet) As String
			Return ds.Tables("BUDDYACTION").Rows(0)("USER")
		End Function

		Public Shared Function GetBuddySendTo(e As EventArgs) As String
			Return GetBuddySendTo(e.Request)
		End Function

		Public Shared Function GetBuddySendTo(ds As DataSet) As String
			' Only sendMessage requests carry BUDDYMESSAGE; for the others this returns Nothing.
			If ds.Tables.Contains("BUDDYMESSAGE") Then
				Return ds.Tables("BUDDYMESSAGE").Rows(0)("SENDTO")
			Else
				Return Nothing
			End If
		End Function

		Public Shared Function GetBuddyMessage(e As EventArgs) As String
			Return GetBuddyMessage(e.Request)
		End Function

		Public Shared Function GetBuddyMessage(ds As DataSet) As String
			If ds.Tables.Contains("BUDDYMESSAGE") Then
				Return ds.Tables("BUDDYMESSAGE").Rows(0)("MESSAGE")
			Else
				Return Nothing
			End If
		End Function

#End Region

	End Class
End Namespace
