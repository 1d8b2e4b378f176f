Namespace Communication.IO
	Partial Friend Class WordPressClient

		''' <summary>
		''' A client of the site whose REST root server names (e.g. "https://host/site/wp-json/");
		''' the items are found by their telteria id meta value.
		''' </summary>
		Private Sub New(server As String, path As String, loginCredentials As UserPasswordInfo.LoginCredentials, key As String)
			MyBase.New(server, path)
			_defaultPath = path
			_key = key
			_loginCredentials = loginCredentials
			_sessionIds = New HashSet(Of String)
			_syncObject = New System.Threading.Semaphore(1, 1)
			_syncObjectWaitOne = Function() _syncObject.WaitOne()
			_wpUri = _wpUriRegex.Replace(server, String.Empty)
			_wpAdminUri = _wpUri & "wp-admin/"
			Dim metaQuery As String = "?meta_key=" & csTelteRiaId & "&meta_value="
			_queryPrefixMedia = path & "media" & metaQuery
			_queryPrefixPost = path & Lib04.WordPress.WordPressEntities.Post.GetPostTypeString(Lib04.WordPress.WordPressEntities.enumPostType.Post) & metaQuery
			_queryPrefixClientPost = path & Lib04.WordPress.WordPressEntities.Post.GetPostTypeString(Lib04.WordPress.WordPressEntities.enumPostType.ClientPost) & metaQuery
			_queryPrefixClientFormPost = path & Lib04.WordPress.WordPressEntities.Post.GetPostTypeString(Lib04.WordPress.WordPressEntities.enumPostType.ClientFormPost) & metaQuery
		End Sub

		''' <summary>
		''' The value stored under key in the metadata of a media or post item (a dictionary, or
		''' the JSON object it was read back as), converted to TResult; defaultValue where it is missing.
		''' </summary>
		Private Shared Function GetTelteRiaMetadata(Of TResult)(metadata As Object, key As String, defaultValue As TResult) As TResult
			Dim value As Object = Nothing
			Dim dictionary = TryCast(metadata, IDictionary(Of String, Object))
			Dim json = TryCast(metadata, Newtonsoft.Json.Linq.JObject)
			If dictionary IsNot Nothing Then
				If Not dictionary.TryGetValue(key, value) Then Return defaultValue
			ElseIf json IsNot Nothing Then
				Dim token As Newtonsoft.Json.Linq.JToken = json(key)
				If token Is Nothing OrElse token.Type = Newtonsoft.Json.Linq.JTokenType.Null Then Return defaultValue
				Return token.ToObject(Of TResult)()
			Else
				Return defaultValue
			End If
			If value Is Nothing Then Return defaultValue
			Return CType(Convert.ChangeType(value, GetType(TResult), Globalization.CultureInfo.InvariantCulture), TResult)
		End Function

	End Class
End Namespace
