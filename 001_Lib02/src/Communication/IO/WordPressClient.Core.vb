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
		''' The value stored under key in the metadata dictionary of a media or post item, converted
		''' to TResult; defaultValue where it is missing (or, for a non-string, empty: the REST API
		''' answers every registered meta key, "" where the item has none).
		''' </summary>
		Private Shared Function GetTelteRiaMetadata(Of TResult)(metadata As Object, key As String, defaultValue As TResult) As TResult
			Dim value As Object = Nothing
			Dim dictionary = TryCast(metadata, IDictionary(Of String, Object))
			If dictionary Is Nothing OrElse Not dictionary.TryGetValue(key, value) OrElse value Is Nothing Then Return defaultValue
			If GetType(TResult) IsNot GetType(String) AndAlso "".Equals(value) Then Return defaultValue
			Return CType(Convert.ChangeType(value, GetType(TResult), Globalization.CultureInfo.InvariantCulture), TResult)
		End Function

	End Class
End Namespace
