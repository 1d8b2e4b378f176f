#Region " Imports "

Imports System.Data
Imports System.IO
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports Lib04.Common.CommonFunctions
Imports Lib04.Serialization
Imports PatConstants
Imports Lib04.Common.Enums.Enums

#End Region

Namespace EventBus
	''' <summary>
	''' Serializable event payload that carries action flags, the target firm or firms, primary
	''' keys, a request DataSet and a response dictionary. The fields are written and read by hand
	''' through ISerializable, and the class converts to and from a Base64 string with
	''' BinaryFormatter.
	''' </summary>
	<Serializable()>
	Public Class EventArgs
		Inherits System.EventArgs
		Implements ISerializable

#Region " Types "

		''' <summary>
		''' Walks the multi-firm array by writing each entry into the owning event's _firm field.
		''' While enumeration runs, the event's Firm property changes along with Current.
		''' </summary>
		Friend Class FirmEnumerator
			Implements IEnumerator

#Region "Fields"

			Private ReadOnly _e As EventArgs
			''' <summary>
			''' Stays at -1 before the first MoveNext, so the first call moves to index 0.
			''' </summary>
			Private _firmIndex As Integer = -1
			Private ReadOnly _firmsLength As Integer

#End Region

#Region "Constructors"

			Private Sub New(e As EventArgs, firmsLength As Integer)
				_e = e
				_firmsLength = firmsLength
			End Sub

#End Region

#Region "Operators"

			''' <summary>
			''' Returns Nothing when the event is Nothing or holds no firm array. Because the Firms
			''' setter keeps only arrays of two or more entries, a single-firm event also yields
			''' Nothing here, and callers must fall back to Firm.
			''' </summary>
			Public Shared Widening Operator CType(value As EventArgs) As FirmEnumerator
				Dim firms = If(value Is Nothing, Nothing, value._firms)
				If firms IsNot Nothing Then
					Dim length = firms.Length
					If length Then
						Return New FirmEnumerator(value, length)
					End If
				End If
				Return Nothing
			End Operator

#End Region

#Region "Properties and IEnumerator Implemention"

			Public ReadOnly Property Current As Object Implements IEnumerator.Current
				Get
					Return _e._firm
				End Get
			End Property

			''' <summary>
			''' After the last firm, _firm keeps the last value visited. Reset rewinds the index but
			''' does not restore the original firm.
			''' </summary>
			Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
				Me._firmIndex += 1
				If Me._firmIndex < Me._firmsLength Then
					Me._e._firm = Me._e._firms(Me._firmIndex)
					Return True
				End If
				Return False
			End Function

			Public Sub Reset() Implements IEnumerator.Reset
				Me._firmIndex = -1
			End Sub

#End Region

		End Class

#End Region

#Region "Fields"

		Public ReadOnly Property Action As enumEventBusAction

		Public ReadOnly Property ApplicationType As enumApplicationType

		Public Property Context As String

		Private _firm As String
		''' <summary>
		''' Setting a single firm drops any multi-firm array, so a later conversion to
		''' FirmEnumerator returns Nothing.
		''' </summary>
		Public Property Firm As String
			Get
				Return _firm
			End Get
			Set
				_firm = value
				_firms = Nothing
			End Set
		End Property

		Private _firms As String()
		''' <summary>
		''' For example, {"A","B"} keeps the array and sets _firm to "A". {"A"} sets _firm to "A"
		''' and drops the array. Nothing or an empty array drops the array but leaves _firm
		''' unchanged.
		''' </summary>
		Public WriteOnly Property Firms As String()
			Set
				Select Case If(value Is Nothing, 0, value.Length)
					Case 0
						_firms = Nothing
					Case 1
						Me._firm = value(0)
						Me._firms = Nothing
					Case Else
						Me._firms = value
						Me._firm = value(0)
				End Select
			End Set
		End Property

		Public ReadOnly Property Handled As Boolean

		Public ReadOnly Property HandledSupported As Boolean
			Get
				' The masked enum converts to True whenever the handledSupported bit is set.
				Return Action And enumEventBusAction.handledSupported
			End Get
		End Property

		''' <summary>
		''' Each new instance gets a fresh 32-hex-digit GUID. The deserialization constructor
		''' overwrites it with the stored one.
		''' </summary>
		Public Property Identifier As String = Guid.NewGuid().ToString("N")

		Public ReadOnly Property IsCommand As Boolean
			Get
				' The Or followed by Xor clears the handledSupported bit before the command bit is
				' tested, so that flag cannot affect the result.
				Return (((Action Or enumEventBusAction.handledSupported) Xor enumEventBusAction.handledSupported) And enumEventBusAction.command) <> 0
			End Get
		End Property

		Public ReadOnly Property IsEvent As Boolean
			Get
				Return (((Action Or enumEventBusAction.handledSupported) Xor enumEventBusAction.handledSupported) And enumEventBusAction.[event]) <> 0
			End Get
		End Property


		Public ReadOnly Property NamedAction As String

		''' <summary>
		''' Returns Me when the object is exactly this type. For derived types it rebuilds a base
		''' instance from the constructor arguments. Handled, Response, the firm array and
		''' Identifier are not carried over, and ApplicationType is taken again from Backbone.
		''' </summary>
		Public Overridable Function [Narrowing]() As EventArgs
			Return If(Me.GetType() Is GetType(EventArgs), Me, New EventArgs(Me._Action, Me._NamedAction, Me._firm, Me._Context, Me._PKey, Me._newPKey, Me._Request))
		End Function

		''' <summary>
		''' When deepCopy is set and a Request exists, a new instance is always built with
		''' DataSet.Copy, which copies schema and rows, even if the type is already EventArgs.
		''' </summary>
		Public Overridable Function [Narrowing](deepCopy As Boolean) As EventArgs
			Return If(
				deepCopy AndAlso _Request IsNot Nothing,
				New EventArgs(Me._Action, Me._NamedAction, Me._firm, Me._Context, Me._PKey, Me._newPKey, Me._Request.Copy()),
				[Narrowing]()
			)
		End Function

		Private _newPKey As String
		Public ReadOnly Property NewPKey As String
			Get
				' The constructor stores Nothing when the new key equals the old one, so this
				' falls back to PKey.
				Return If(Me._newPKey, Me._PKey)
			End Get
		End Property

		Public ReadOnly Property PKey As String


#Region " Reply "

		''' <summary>
		''' A Nothing key is ignored, and so is any call once Handled is set. An existing key is
		''' overwritten. Handled only becomes True if the action allows it.
		''' </summary>
		Public Sub Reply(key As String, value As Object, handled As Boolean)
			If key Is Nothing OrElse Me._Handled Then Return

			If Me._Response Is Nothing Then Me._Response = New Dictionary(Of String, Object)

			If Me._Response.ContainsKey(key) Then
				Me._Response.Item(key) = value
			Else
				Me._Response.Add(key, value)
			End If
			Me._Handled = handled AndAlso Me.HandledSupported
		End Sub

		''' <summary>
		''' Passes result through so a handler can reply and return in one expression.
		''' </summary>
		Public Function Reply(key As String, value As Object, handled As Boolean, result As Object) As Object
			Me.Reply(key, value, handled)
			Return result
		End Function

		''' <summary>
		''' Each entry is added with handled False so that the loop cannot stop itself partway. The
		''' handled flag is applied once, after all entries are in.
		''' </summary>
		Public Sub Reply(response As IDictionary(Of String, Object), handled As Boolean)
			If Not Me._Handled AndAlso response IsNot Nothing Then
				For Each kv As KeyValuePair(Of String, Object) In response
					Me.Reply(kv.Key, kv.Value, False)
				Next
				Me._Handled = handled AndAlso Me.HandledSupported
			End If
		End Sub

		Public Function Reply(response As IDictionary(Of String, Object), handled As Boolean, result As Object) As Object
			Me.Reply(response, handled)
			Return result
		End Function

#End Region

#Region " Remote Reply "

		''' <summary>
		''' Collects references under uid in a List(Of Object), appending on each call. Nothing or
		''' "" for uid is ignored. Unlike the keyed Reply, this is not blocked by Handled. The
		''' DirectCast throws if the key already holds a value that is not such a list.
		''' </summary>
		Public Sub Reply(uid As String, reference As Object)
			If uid = "" OrElse reference Is Nothing Then Return
			If Me._Response Is Nothing Then Me._Response = New Dictionary(Of String, Object)

			Dim remoteReferences As List(Of Object)
			If Me._Response.ContainsKey(uid) Then
				remoteReferences = DirectCast(Me._Response.Item(uid), List(Of Object))
			Else
				remoteReferences = New List(Of Object)()
				Me._Response.Add(uid, remoteReferences)
			End If
			remoteReferences.Add(reference)
		End Sub

		Public Function Reply(uid As String, reference As Object, result As Object) As Object
			Me.Reply(uid, reference)
			Return result
		End Function

		''' <summary>
		''' The setter clears the bit only when it is set, because Xor on an unset bit would set it.
		''' </summary>
		Public Property Remote As Boolean
			Get
				Return (Me._Action And enumEventBusAction.remote) = enumEventBusAction.remote
			End Get
			Set
				If value Then
					Me._Action = (Me._Action Or enumEventBusAction.remote)
				ElseIf Me.Remote Then
					Me._Action = (Me._Action Xor enumEventBusAction.remote)
				End If
			End Set
		End Property

#End Region

		Public ReadOnly Property Request As DataSet


		Public ReadOnly Property Response As Dictionary(Of String, Object)


		Public ReadOnly Property this As EventArgs
			Get
				Return Me
			End Get
		End Property

#End Region

#Region " Proxy Reference "


#End Region

#Region " Constructor "

		''' <summary>
		''' Same as the full constructor with no separate new key.
		''' </summary>
		Public Sub New(action As enumEventBusAction, namedAction As String, firm As String, context As String, pKey As String, request As DataSet)
			Me.New(action, namedAction, firm, context, pKey, Nothing, request)
		End Sub

		Public Sub New(action As enumEventBusAction, namedAction As String, firm As String, context As String, pKey As String, newPKey As String, request As DataSet)
			' A preview action always gets the remote bit added. For example, preview alone
			' becomes preview Or remote.
			Me._Action = action Or (If((action And enumEventBusAction.preview) <> 0, enumEventBusAction.remote, 0))
			' Stamped from the current process at construction, so any rebuilt copy carries the
			' local application type.
			Me._ApplicationType = Backbone.ApplicationType
			Me._NamedAction = namedAction
			Me._firm = firm
			Me._Context = context
			Me._newPKey = If(newPKey = pKey, Nothing, newPKey)
			Me._PKey = pKey
			Me._Request = request
		End Sub

		''' <summary>
		''' Reads the same names that GetObjectData writes; any rename must be made in both places.
		''' Derived serializable types need their own constructor of this shape.
		''' </summary>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			Dim infoHelper = New SerializationInfoHelper(info)
			Me._Action = CType(infoHelper.GetInt32("_action"), enumEventBusAction)
			Me._ApplicationType = CType(infoHelper.GetInt32("_applicationType"), enumApplicationType)
			Me._Context = infoHelper.GetString("_context")
			Me._firm = infoHelper.GetString("_firm")
			Me._Handled = infoHelper.GetBoolean("_handled")
			Me._Identifier = infoHelper.GetString("_identifier")
			Me._NamedAction = infoHelper.GetString("_namedAction")
			Me._newPKey = infoHelper.GetString("_newPKey")
			Me._PKey = infoHelper.GetString("_pKey")
			Me._Request = DirectCast(infoHelper.GetValue("_request", GetType(DataSet)), DataSet)
			Me._Response = DirectCast(infoHelper.GetValue("_response", GetType(Dictionary(Of String, Object))), Dictionary(Of String, Object))
			infoHelper = Nothing
		End Sub

		''' <summary>
		''' Overridable so derived types can add their own values; overrides should call this base
		''' to keep the stored names complete. _newPKey is written only when it holds a value.
		''' </summary>
		Protected Overridable Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			info.AddValue("_action", CType(Me._Action, Integer))
			info.AddValue("_applicationType", CType(Me._ApplicationType, Integer))
			info.AddValue("_context", Me._Context)
			info.AddValue("_firm", Me._firm)
			info.AddValue("_handled", Me._Handled)
			info.AddValue("_identifier", Me._Identifier)
			info.AddValue("_namedAction", Me._NamedAction)
			If Me._newPKey IsNot Nothing Then info.AddValue("_newPKey", Me._newPKey)
			info.AddValue("_pKey", Me._PKey)
			info.AddValue("_request", Me._Request, GetType(DataSet))
			info.AddValue("_response", Me._Response, GetType(Dictionary(Of String, Object)))
		End Sub

		''' <summary>
		''' The interface is implemented privately and forwards here, so overrides in derived
		''' classes still take effect when the formatter calls through ISerializable.
		''' </summary>
		Private Sub GetObjectData_Interface(info As SerializationInfo, context As StreamingContext) Implements ISerializable.GetObjectData
			Me.GetObjectData(info, context)
		End Sub


#End Region

#Region " FromTable/ToTable "

		''' <summary>
		''' Reads the column from the first row only; the row count is used as a Boolean, so an
		''' empty table passes Nothing. The text is decoded through the String-to-EventArgs
		''' operator, which returns Nothing on bad input.
		''' </summary>
		Public Shared Function FromTable(dt As DataTable, columnName As String) As EventArgs
			Return CType(CStr(NVL(If(dt IsNot Nothing AndAlso dt.Rows.Count, dt.Rows(0), Nothing), columnName, Nothing)), EventArgs)
		End Function

		''' <summary>
		''' Builds a one-row, one-column table holding the Base64 form of this event. LoadDataRow
		''' with True accepts the row, so its state is Unchanged.
		''' </summary>
		Public Function ToTable(tableName As String, columnName As String) As DataTable
			Dim result = New DataTable(tableName)
			result.Columns.Add(columnName, GetType(String))
			result.LoadDataRow({CType(Me, String)}, True)
			Return result
		End Function

		''' <summary>
		''' Same as above, plus an Integer runAt column stored in the same row.
		''' </summary>
		Public Function ToTable(tableName As String, columnName As String, runAt As enumEventBusRunAt) As DataTable
			Dim result = New DataTable(tableName)
			result.Columns.Add(columnName, GetType(String))
			result.Columns.Add("runAt", GetType(Integer))
			result.LoadDataRow({CType(Me, String), CInt(runAt)}, True)
			Return result
		End Function

#End Region

#Region " Expl. Operators "

		''' <summary>
		''' Serializes the whole object graph, including Request and Response, with BinaryFormatter
		''' and encodes the bytes as Base64. This is the counterpart of the String-to-EventArgs
		''' operator below.
		''' </summary>
		Public Shared Widening Operator CType(value As EventArgs) As String
			If value Is Nothing Then Return Nothing
			Dim binaryFormatter = New BinaryFormatter()
			Dim memoryStream = New MemoryStream()
			binaryFormatter.Serialize(memoryStream, value)
			memoryStream.Position = 0
			Return Global.System.Convert.ToBase64String(memoryStream.ToArray())
		End Operator

		''' <summary>
		''' Deserialization is limited by KnownTypesBinder to the listed types. Any failure, whether
		''' bad Base64, a type that is not allowed or a wrong cast, returns Nothing, just as "" or
		''' Nothing input does.
		''' </summary>
		Public Shared Widening Operator CType(value As String) As EventArgs
			If value = "" Then Return Nothing
			Try
				Dim binaryFormatter = New BinaryFormatter() With {.Binder = New KnownTypesBinder(GetType(EventArgs), GetType(Dictionary(Of String, Object)), GetType(KeyValuePair(Of String, Object)), GetType(List(Of Object)), GetType(List(Of EventArgs)))}
				Dim memoryStream = New MemoryStream(Global.System.Convert.FromBase64String(value))
				Return DirectCast(binaryFormatter.Deserialize(memoryStream), EventArgs)
			Catch
				Return Nothing
			End Try
		End Operator

#End Region

	End Class
End Namespace
