' Holds the client's settings from two sources and keeps them in step: file-based sections (path,
' security, general, layout) held in a System.Configuration file, and per-user database settings
' held in a DataSet of USERPSWDST tables. The constructor builds default section objects.
' LoadAppSettings or LoadPreConfigSettings then picks a config file and hands it to
' FinishConfiguration, which swaps in any sections the file already has. InitSettings or
' UpdateUserSettings wires in the user DataSet and rebuilds the table-backed settings objects.
' SaveAppSettings pushes in-memory values back into the sections and writes the file, and falls
' back to editing the XML directly if saving fails.
Imports Lib04.Common.CommonFunctions
Imports MELVANIA.IO.Interfaces
Imports System.Configuration
Imports Lib02.Security
Imports System.Xml
Imports PatConstants
Imports CytaRia.P6

''' <summary>
''' The root object exposes its settings as public fields. Several members read through the global
''' allSettings rather than Me, so they give consistent results only once allSettings has been set
''' up.
''' </summary>
Public Class ApplicationSettings
#Region "Classes"
#Region "ServerLogin"
    ''' <summary>
    ''' Holds one server access entry, read from a single USERPSWDST06 row plus its child protocol
    ''' row. Columns that NVL finds empty fall back to empty strings.
    ''' </summary>
    Public Class ServerLogin
        Public Sub New(ByVal row As DataRow)
            ' The first child row over the USERPSWDST06_PROTOCOL relation is used. If the row has
            ' no such child, FirstOrDefault passes Nothing to ServerProtocol.
            Protocol = New ServerProtocol(row.GetChildRows("USERPSWDST06_PROTOCOL").FirstOrDefault)
            Server = NVL(row, "SERVER", "")
            Path = NVL(row, "PATH", "")
            Username = NVL(row, "USERNAME", "")
            Password = NVL(row, "PASSWORD", "")
        End Sub

        ''' <summary>
        ''' Describes a protocol entry. Its id and text come from VALUEDB/VALUE, and the three
        ''' permission flags come from VALUE1..VALUE3, each defaulting to False.
        ''' </summary>
        Public Class ServerProtocol
            Public Sub New(ByVal row As DataRow)
                ID = NVL(row, "VALUEDB", "")
                Description = NVL(row, "VALUE", "")
                CanRead = NVL(row, "VALUE1", False)
                CanWrite = NVL(row, "VALUE2", False)
                CanExecute = NVL(row, "VALUE3", False)
            End Sub
            Public Property ID As String
            Public Property Description As String
            Public Property CanRead As Boolean
            Public Property CanWrite As Boolean
            Public Property CanExecute As Boolean
        End Class
        Public Property Protocol As ServerProtocol
        Public Property Server As String
        Public Property Path As String
        Public Property Username As String
        Public Property Password As String
    End Class
#End Region

#Region "ConfigurationSections"
#Region "Layout"
	''' <summary>
	''' Holds the window placement section. WindowLocation, WindowSize and WindowState return a
	''' default struct when the stored entry is Nothing. WindowZoom and SettingsTimestamp are
	''' converted without such a check.
	''' </summary>
	Public Class LayoutSetting
		Inherits ConfigurationSectionBase

		<ConfigurationProperty("WindowLocation", IsRequired:=True)> _
		Public Property WindowLocation() As Windows.Point
			Get
				If Me("WindowLocation") IsNot Nothing Then
					Return CType(Me("WindowLocation"), Windows.Point)
				Else
					Return New Windows.Point()
				End If
			End Get
			Set(ByVal value As Windows.Point)
				Me("WindowLocation") = value
			End Set
		End Property

		<ConfigurationProperty("WindowSize", IsRequired:=True)> _
		Public Property WindowSize() As Windows.Size
			Get
				If Me("WindowSize") IsNot Nothing Then
					Return (CType(Me("WindowSize"), Windows.Size))
				Else
					Return New Windows.Size()
				End If
			End Get
			Set(ByVal value As Windows.Size)
				Me("WindowSize") = value
			End Set
		End Property

		' FormWindowState carries the names and values of WPF's WindowState (not in Mono).
		<ConfigurationProperty("WindowState", IsRequired:=True)> _
		Public Property WindowState() As FormWindowState
			Get
				If Me("WindowState") IsNot Nothing Then
					Return CType(Me("WindowState"), FormWindowState)
				Else
					Return New FormWindowState()
				End If
			End Get
			Set(ByVal value As FormWindowState)
				Me("WindowState") = value
			End Set
		End Property

		<ConfigurationProperty("WindowZoom", IsRequired:=True)> _
		Public Property WindowZoom() As Double
			Get
				Return CDbl(Me("WindowZoom"))
			End Get
			Set(ByVal value As Double)
				Me("WindowZoom") = value
			End Set
		End Property

		''' <summary>
		''' Zeitpunkt der letzten Schreiboperation des Settings-Objektes
		''' (Dient zum Wiederherstellen der Anordnung von Fenstern in Großrechner-
		''' umgebungen).
		''' </summary>
		<ConfigurationProperty("SettingsTimestamp")> _
		Public Property SettingsTimestamp As Date
			Get
				Return CDate(Me("SettingsTimestamp"))
			End Get
			Set(ByVal value As Date)
				Me("SettingsTimestamp") = value
			End Set
		End Property
	End Class
#End Region

#Region "General"
	''' <summary>
	''' Holds the general section: form placement, logging, service endpoint, culture, login data
	''' and UI flags. Several getters fill in a default when the stored string is empty.
	''' </summary>
	Public Class GeneralSetting
		Inherits ConfigurationSectionBase

		<ConfigurationProperty("FormLocation", IsRequired:=True)> _
		Public Property FormLocation() As Drawing.Point
			Get
				Return CType(Me("FormLocation"), Drawing.Point)
			End Get
			Set(ByVal value As Drawing.Point)
				Me("FormLocation") = value
			End Set
		End Property

		<ConfigurationProperty("FormSize", IsRequired:=True)> _
		Public Property FormSize() As Drawing.Size
			Get
				Return CType(Me("FormSize"), Drawing.Size)
			End Get
			Set(ByVal value As Drawing.Size)
				' Enforces a minimum size before storing. For example, 250x600 is stored as
				' 300x600, and 120x90 is stored as 300x200.
				value.Width = Math.Max(value.Width, 300)
				value.Height = Math.Max(value.Height, 200)
				Me("FormSize") = value
			End Set
		End Property

		<ConfigurationProperty("FormWindowState", IsRequired:=True)> _
		Public Property FormWindowState() As Windows.Forms.FormWindowState
			Get
				Return CType(Me("FormWindowState"), Windows.Forms.FormWindowState)
			End Get
			Set(ByVal value As Windows.Forms.FormWindowState)
				' A minimized form is saved as Normal, so the next start does not restore it
				' minimized.
				If value = Windows.Forms.FormWindowState.Minimized Then
					value = Windows.Forms.FormWindowState.Normal
				End If
				Me("FormWindowState") = value
			End Set
		End Property

		<ConfigurationProperty("ENABLE_EXCEPTIONLOGGING", DefaultValue:=True)> _
		Public Property EnableExceptionLogging() As Boolean
			Get
				Return CBool(Me("ENABLE_EXCEPTIONLOGGING"))
			End Get
			Set(ByVal value As Boolean)
				Me("ENABLE_EXCEPTIONLOGGING") = value
			End Set
		End Property

		<ConfigurationProperty("EXCEPTIONLOGFILENAME")> _
		Public Property ExceptionLogFilename() As String
			Get
				' When no file name is stored, a default is built and written back into the
				' section, so it is saved with the config. It goes to Fehler.log in the configured
				' TMP folder if that folder exists, otherwise in the system temp folder.
				If CStr(Me("EXCEPTIONLOGFILENAME")) = "" Then
                    If System.IO.Directory.Exists(allSettings.pathSettings.PathAbsolute(PathSetting.enumPathID.TMP)) Then
                        Me("EXCEPTIONLOGFILENAME") = allSettings.pathSettings.PathAbsolute(PathSetting.enumPathID.TMP) & "\Fehler.log"
                    Else
                        Me("EXCEPTIONLOGFILENAME") = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, "Fehler.log")
                    End If
				End If
				Return CStr(Me("EXCEPTIONLOGFILENAME"))
			End Get
			Set(ByVal value As String)
				Me("EXCEPTIONLOGFILENAME") = value
			End Set
		End Property

        <ConfigurationProperty("VIA_WEBSERVICE", IsRequired:=True)> _
        Public Property VIA_WEBSERVICE() As String
            Get
                ' An empty value is replaced by the string "False" and stored, so the attribute is
                ' present in the next save.
                If CStr(Me("VIA_WEBSERVICE")) <> "" Then
                    Return CStr(Me("VIA_WEBSERVICE"))
                Else
                    Me("VIA_WEBSERVICE") = "False"
                    Return "False"
                End If
            End Get
            Set(ByVal value As String)
                Me("VIA_WEBSERVICE") = value
            End Set
        End Property

        ''' <summary>
        ''' Typed view over VIA_WEBSERVICE with no config attribute of its own. The comparison
        ''' ignores case, so "TRUE" or "true" give True, and any other text such as "yes" gives
        ''' False. The setter writes Boolean.ToString, that is "True" or "False".
        ''' </summary>
        Public Property ViaWebService() As Boolean
            Get
                Return (String.Compare(VIA_WEBSERVICE, "True", True) = 0)
            End Get
            Set(ByVal value As Boolean)
                VIA_WEBSERVICE = value.ToString
            End Set
        End Property

		<ConfigurationProperty("MaxSimultaneousWebRequests", DefaultValue:=2)> _
		Public Property MaxSimultaneousWebRequests() As Integer
			Get
				Return CInt(Me("MaxSimultaneousWebRequests"))
			End Get
			Set(ByVal value As Integer)
				Me("MaxSimultaneousWebRequests") = value
			End Set
		End Property

		<ConfigurationProperty("WCFSERVICE_URL", IsRequired:=True)> _
		Public Property WCFSERVICE_URL() As String
			Get
				' An empty entry is replaced by the built-in default endpoint, which is also
				' stored into the section.
				If CStr(Me("WCFSERVICE_URL")) <> "" Then
					Return CStr(Me("WCFSERVICE_URL"))
				Else
					Me("WCFSERVICE_URL") = "net.tcp://127.0.0.1:8085/PatWinService/PatWinServiceWCF"
					Return "net.tcp://127.0.0.1:8085/PatWinService/PatWinServiceWCF"
				End If
			End Get
			Set(ByVal value As String)
				Me("WCFSERVICE_URL") = value
			End Set
		End Property

		<ConfigurationProperty("cultureInfo", IsRequired:=True, DefaultValue:="de-DE")> _
		Public Property cultureInfo() As String
			Get
                ' The default only applies when the attribute is absent, so this branch runs when
                ' the file holds an explicitly empty value. Release builds take and store the
                ' current UI culture name. Debug builds throw instead, so the pre.config must
                ' carry the attribute.
                If CType(Me("cultureInfo"), String).Length = 0 Then
#If CONFIG <> "Debug" Then
                    Me("cultureInfo") = Globalization.CultureInfo.CurrentUICulture.Name
#Else
                    Throw New PatException("Bitte cultureInfo-Attribut in 'pre.config' eintragen.", "")
#End If
                End If
                Return CType(Me("cultureInfo"), String)
            End Get
			Set(ByVal value As String)
				Me("cultureInfo") = value
			End Set
		End Property

		<ConfigurationProperty("Firm", IsRequired:=True)> _
		Public Property Firm() As String
			Get
				' Unlike the endpoint getter, the fallback firm name is returned but not written
				' into the section.
				If CStr(Me("Firm")) <> "" Then
					Return CStr(Me("Firm"))
				Else
					Return "MELRIDOR"
				End If
			End Get
			Set(ByVal value As String)
				Me("Firm") = value
			End Set
		End Property

		<ConfigurationProperty("LastUser", DefaultValue:="guest")> _
		Public Property LastUser() As String
			Get
				If CStr(Me("LastUser")) <> "" Then
					Return CStr(Me("LastUser"))
				Else
					Return "guest"
				End If
			End Get
			Set(ByVal value As String)
				Me("LastUser") = value
			End Set
		End Property

		<ConfigurationProperty("Password", IsDefaultCollection:=False)> _
		Public Property Password(ByVal Username As String) As String
			Get
                If (Not String.IsNullOrEmpty(Username)) AndAlso (Not String.IsNullOrEmpty(CStr(Me("Password")))) Then
                    Dim sSigKey As String = BaseSecuritySetting.SignatureKey(Username, "Password", System.Security.Cryptography.CspProviderFlags.UseDefaultKeyContainer)
                    Dim Provider As BaseCryptoProvider
                    Dim decrypted As String = ""
                    Provider = BaseCryptoProvider.CryptoProviderFactory(enumCryptoMode.AES, sSigKey)
                    Provider.DecryptString(CStr(Me("Password")), decrypted)
                    Return decrypted
                Else
                    Return ""
                End If
            End Get
			Set(ByVal value As String)
                If (Not String.IsNullOrEmpty(Username)) AndAlso (Not String.IsNullOrEmpty(value)) Then
                    Dim sSigKey As String = BaseSecuritySetting.SignatureKey(Username, "Password", System.Security.Cryptography.CspProviderFlags.UseDefaultKeyContainer)
                    Dim Provider As BaseCryptoProvider
                    Dim encrypted As String = ""
                    Provider = BaseCryptoProvider.CryptoProviderFactory(enumCryptoMode.AES, sSigKey)
                    Provider.EncryptString(value, encrypted)
                    Me("Password") = encrypted
                Else
                    Me("Password") = ""
                End If
            End Set
		End Property

        <ConfigurationProperty("AutoLogin", DefaultValue:=False)> _
        Public Property AutoLogin() As Boolean
            Get
                Return CBool(Me("AutoLogin"))
            End Get
            Set(ByVal value As Boolean)
                Me("AutoLogin") = value
            End Set
        End Property

        <ConfigurationProperty("SavePassword", DefaultValue:=False)> _
        Public Property SavePassword() As Boolean
            Get
                Return CBool(Me("SavePassword"))
            End Get
            Set(ByVal value As Boolean)
                Me("SavePassword") = value
            End Set
        End Property

		<ConfigurationProperty("ShowBuddyList", DefaultValue:=True)> _
		Public Property ShowBuddyList() As Boolean
			Get
				Return CBool(Me("ShowBuddyList"))
			End Get
			Set(ByVal value As Boolean)
				Me("ShowBuddyList") = value
			End Set
		End Property

		''' <summary>
		''' Zeitpunkt der letzten Schreiboperation des Settings-Objektes
		''' (Dient zum Wiederherstellen der Anordnung von Fenstern in Großrechner-
		''' umgebungen).
		''' </summary>
		<ConfigurationProperty("SettingsTimestamp")> _
		Public Property SettingsTimestamp As Date
			Get
				Return CDate(Me("SettingsTimestamp"))
			End Get
			Set(ByVal value As Date)
				Me("SettingsTimestamp") = value
			End Set
		End Property

		<ConfigurationProperty("DisableMenuSearch", DefaultValue:=False)> _
		Public Property DisableMenuSearch() As Boolean
			Get
				Return CBool(Me("DisableMenuSearch"))
			End Get
			Set(ByVal value As Boolean)
				Me("DisableMenuSearch") = value
			End Set
		End Property

		<ConfigurationProperty("UpdateWebside")> _
		Public Property UpdateWebside() As String
			Get
				' The getter returns a fixed address and does not read the stored attribute, so
				' values written through the setter are not read back here.
				Return "http://www.software-updates.example"
			End Get
			Set(ByVal value As String)
				Me("UpdateWebside") = value
			End Set
		End Property
	End Class
#End Region
#End Region

    ''' <summary>
    ''' Resource source for localized messages of this class, for example the errSaveSettings text
    ''' shown when saving fails.
    ''' </summary>
    Friend Shared locRM As New System.Resources.ResourceManager("Int01Clt.ApplicationSettings_", GetType(ApplicationSettings).Assembly)

    ''' <summary>
    ''' Holds the per-user settings loaded from the database. It is replaced by InitSettings and
    ''' UpdateUserSettings.
    ''' </summary>
    Private _userSettingsDataSet As New DataSet
    Public Property userSettingsDataSet() As DataSet
        Get
            Return _userSettingsDataSet
        End Get
        Set(ByVal value As DataSet)
            _userSettingsDataSet = value
        End Set
    End Property
    Public Property usrPswdDoc As IModelDocumentProvider
    <System.Xml.Serialization.XmlIgnore>
    Public Property LastError As String
    Private _serverLogins As List(Of ServerLogin)
    ''' <summary>
    ''' Built lazily from the USERPSWDST06 rows on first access and cached. UpdateUserSettings
    ''' clears the cache so the list is rebuilt from the new DataSet.
    ''' </summary>
    Public ReadOnly Property ServerLogins As List(Of ServerLogin)
        Get
            If _serverLogins Is Nothing Then
                _serverLogins = New List(Of ServerLogin)
                For Each row As DataRow In userSettingsDataSet.Tables("USERPSWDST06").Rows
                    _serverLogins.Add(New ServerLogin(row))
                Next
            End If
            Return _serverLogins
        End Get
    End Property
    ''' <summary>
    ''' Default indexer that reads or writes one setting of the first row of settingTable. The value
    ''' is a plain column if the table has one. Otherwise it is the VALUEDB cell of the first child
    ''' row over the relation named "&lt;TableName&gt;_&lt;colName&gt;", held in the table named
    ''' colName. Missing rows are created, so reading also modifies the DataSet.
    ''' </summary>
    Default Public Property SettingsValue(ByVal settingTable As DataTable, ByVal colName As String, Optional ByVal defaultValue As Object = Nothing) As Object
        Get
            ' A missing table yields the default without creating anything.
            If settingTable Is Nothing Then
                Return defaultValue
            End If
            Dim userSetting As DataRow
            ' An empty table gets a new row with a fresh GUID key. If the first parent relation's
            ' table has rows, the new row is linked to that table's first row, so relation lookups
            ' work.
            If settingTable.Rows.Count = 0 Then
                userSetting = settingTable.NewRow()
                userSetting("PKEY") = Guid.NewGuid.ToString("N")
                If settingTable.ParentRelations.Count > 0 AndAlso settingTable.ParentRelations(0).ParentTable.Rows.Count > 0 Then
                    userSetting.SetParentRow(settingTable.ParentRelations(0).ParentTable.Rows(0))
                End If
                settingTable.Rows.Add(userSetting)
            Else
                userSetting = settingTable.Rows(0)
            End If
            If settingTable.Columns.Contains(colName) Then
                ' A plain column that NVL reports as empty is filled with the default, so it
                ' becomes persisted. For example, reading AutoCmdDelay with default 500 from an
                ' empty cell stores 500 and returns 500.
                If NVL(settingTable.Rows(0), colName, Nothing) Is Nothing AndAlso defaultValue IsNot Nothing Then
                    settingTable.Rows(0)(colName) = defaultValue
                End If
                Return NVL(settingTable.Rows(0), colName, Nothing)
            End If
            'DataTable->Remoterelation
            If settingTable.ChildRelations.Contains(settingTable.TableName & "_" & colName) AndAlso userSetting.GetChildRows(settingTable.TableName & "_" & colName).Length > 0 Then
                ' The relation case behaves the same way: an empty VALUEDB is filled with the
                ' default before it is returned.
                If IsDBNull(userSetting.GetChildRows(settingTable.TableName & "_" & colName)(0)("VALUEDB")) Then
                    userSetting.GetChildRows(settingTable.TableName & "_" & colName)(0)("VALUEDB") = defaultValue
                End If
                Return userSetting.GetChildRows(settingTable.TableName & "_" & colName)(0)("VALUEDB")
            ElseIf settingTable.ChildRelations.Contains(settingTable.TableName & "_" & colName) Then
                ' The relation exists but has no child yet, so a child row is created. Its PKEY is
                ' a GUID when the table has that column, and its VALUEDB holds the default. The
                ' default is then returned.
                Dim rtTable As DataTable = settingTable.DataSet.Tables(colName)
                Dim rtRow As DataRow = rtTable.NewRow
                If rtRow.Table.Columns.Contains("PKEY") Then
                    If NVL(rtRow, "PKEY", Nothing) = Nothing Then rtRow("PKEY") = Guid.NewGuid.ToString("N")
                End If
                rtRow.SetParentRow(userSetting)
                rtTable.Rows.Add(rtRow)
                rtRow("VALUEDB") = defaultValue
            End If
            Return defaultValue
        End Get
        Set(ByVal value As Object)
            ' Row creation mirrors the getter. This path has no Nothing check for settingTable.
            Dim userSetting As DataRow
            If settingTable.Rows.Count = 0 Then
                userSetting = settingTable.NewRow
                userSetting("PKEY") = Guid.NewGuid.ToString("N")
                If settingTable.ParentRelations.Count > 0 AndAlso settingTable.ParentRelations(0).ParentTable.Rows.Count > 0 Then
                    userSetting.SetParentRow(settingTable.ParentRelations(0).ParentTable.Rows(0))
                End If
                settingTable.Rows.Add(userSetting)
            Else
                userSetting = settingTable.Rows(0)
            End If
            If settingTable.Columns.Contains(colName) Then
                userSetting(colName) = value
            Else
                ' When colName is neither a column nor a known relation, the value is not stored
                ' anywhere.
                If settingTable.ChildRelations.Contains(settingTable.TableName & "_" & colName) Then
                    If userSetting.GetChildRows(settingTable.TableName & "_" & colName).Length > 0 Then
                        userSetting.GetChildRows(settingTable.TableName & "_" & colName)(0)("VALUEDB") = value
                    Else
                        Dim rtTable As DataTable = settingTable.DataSet.Tables(colName)
                        Dim rtRow As DataRow = rtTable.NewRow
                        If rtRow.Table.Columns.Contains("PKEY") Then
                            If NVL(rtRow, "PKEY", Nothing) = Nothing Then rtRow("PKEY") = Guid.NewGuid.ToString("N")
                        End If
                        rtRow.SetParentRow(userSetting)
                        rtTable.Rows.Add(rtRow)
                        rtRow("VALUEDB") = value
                    End If
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' A Nothing DataSet is ignored. Otherwise the server login cache is dropped and all
    ''' table-backed settings objects are rebuilt from the new data.
    ''' </summary>
    Public Sub UpdateUserSettings(ByVal UserDs As DataSet)
        If UserDs IsNot Nothing Then
            userSettingsDataSet = UserDs
            _serverLogins = Nothing
            InitSettingsFromDatabase()
        End If
    End Sub
    Public Event ApplicationSettingsChanged(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' This constructor leaves the global BaseSecuritySetting.AppSecuritySetting untouched and does
    ''' not monitor the search path. Copy uses it for throwaway instances.
    ''' </summary>
    Public Sub New()
        InitSettingsFromFile(False, False)
    End Sub
    ''' <summary>
    ''' The appName given here is later used to build config file names in SetConfigFilePath and
    ''' restorePreConfig.
    ''' </summary>
    Public Sub New(ByVal appName As String, ByVal monitorSearchPath As Boolean)
        _appName = appName
        InitSettingsFromFile(monitorSearchPath)
    End Sub

    ''' <summary>
    ''' Resets the override fields and creates the section objects with their defaults. These
    ''' objects are what FinishConfiguration adds to a config that lacks the sections. The empty
    ''' Options DataSet makes InternContextSpecific decode the stored options on first access.
    ''' </summary>
    Private Sub InitSettingsFromFile(ByVal monitorSearchPath As Boolean, Optional ByVal setAppSecuritySetting As Boolean = True)
        _cultureInfoString = Application.CurrentCulture.ToString
        _firm = ""
        _userAdrsId = ""
        _p6Environment = Nothing

        ' The path and security sections are constructed with Me. The other sections take no
        ' reference to this object.
        pathSettings = New PathSetting(Me, monitorSearchPath)
        securitySettings = New SecuritySetting(Me)
        firmsSettings = New FirmsSetting
        ContextSettings = New ContextSetting
        generalSettings = New GeneralSetting
        layoutSettings = New LayoutSetting
        If setAppSecuritySetting Then
            BaseSecuritySetting.AppSecuritySetting = Me.securitySettings
        End If
        SetAssemblyVersion()
        _contextSpecific = New DataSet("Options")
        Me.Menugroups = New Hashtable
        MenugroupsContextlist = New Hashtable
    End Sub


    ''' <summary>
    ''' Takes the user's document data as the settings DataSet and adds two local tables if the data
    ''' lacks them. UserPswdLocal gets one row of file-based values, and Paths is added from the
    ''' path section. Afterwards all database settings objects are rebuilt.
    ''' </summary>
    Public Sub InitSettings(ByVal userDoc As IDataDocument)
        usrPswdDoc = userDoc
        Dim ds As DataSet = usrPswdDoc.Data.ToDataSet
        If Not ds.Tables.Contains("UserPswdLocal") Then
            Dim dt As New DataTable("UserPswdLocal")
            ds.Tables.Add(dt)
            dt.Columns.Add("AutoReconnect")
            dt.Columns.Add("BasePath")
            dt.Columns.Add("BasePathId")
            Dim row As DataRow = dt.NewRow
            dt.Rows.Add(row)
            row("AutoReconnect") = securitySettings.AutoReconnect
            row("BasePath") = pathSettings.BasePath
            ' Stores the enum's integer value; for an Integer-based enum, GetHashCode returns that
            ' value. changedSettings casts it back to enumBasePath.
            row("BasePathId") = pathSettings.BasePathId.GetHashCode
        End If
        If Not ds.Tables.Contains("Paths") Then
            ' The path section's own DataTable instance is added to the DataSet. SaveAppSettings
            ' and changedSettings assign the Paths table back to the section.
            Dim dt As DataTable = pathSettings.Paths.itemTable
            ds.Tables.Add(dt)
        End If
        userSettingsDataSet = ds
        InitSettingsFromDatabase()
    End Sub

    ''' <summary>
    ''' Several settings objects share USERPSWDST01. The others each read their own table, 02 to 04.
    ''' </summary>
    Public Sub InitSettingsFromDatabase()
        searchEngineSettings = New SearchEngineSettings(userSettingsDataSet.Tables("USERPSWDST01"))
        viewSettings = New ViewSetting(userSettingsDataSet.Tables("USERPSWDST04"))
        startSettings = New StartSetting(userSettingsDataSet.Tables("USERPSWDST03"))
        serverMsgSettings = New ServerMsgSetting(userSettingsDataSet.Tables("USERPSWDST02"))
        tasklistSettings = New TasklistSettings(userSettingsDataSet.Tables("USERPSWDST01"))
        noteListSettings = New NoteListSettings(userSettingsDataSet.Tables("USERPSWDST01"))
        editSettings = New EditSettings(userSettingsDataSet.Tables("USERPSWDST01"))

        ' Reads the view style through allSettings, so it reflects the newly built viewSettings
        ' only when this instance is allSettings.
        colorHelper.Style = PaintStyle2VisualStyle(allSettings.viewSettings.ViewStyle, allSettings.viewSettings.SkinName)

        ' Options are used from a copy. They go back into startSettings only when
        ' InternContextSpecific is assigned, as SaveAppSettings does. Emptied first, so that for
        ' allSettings being Me the getter decodes them anew from these start settings.
        _contextSpecific = New DataSet("Options")
        _contextSpecific = allSettings.InternContextSpecific.Copy

        ' Listeners are notified after all database-backed settings have been replaced.
        RaiseEvent ApplicationSettingsChanged(Me, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Version is only set when an assembly named FormsClient or SmartClient is loaded in the
    ''' current domain. Otherwise it keeps its previous value.
    ''' </summary>
    Private Sub SetAssemblyVersion()
        Dim i As Integer
        Dim assemblies() As System.Reflection.Assembly = System.Threading.Thread.GetDomain().GetAssemblies
        Dim forms As System.Reflection.Assembly = Nothing

        For i = 0 To assemblies.Length - 1
            If {"FormsClient", "SmartClient"}.Contains(assemblies(i).GetName().Name) Then
                forms = assemblies(i)
                Exit For
            End If
        Next i

        If forms IsNot Nothing Then
            Version = "1.0.0.0"
        End If
    End Sub

    ''' <summary>
    ''' Delegates to the general section. The setter writes only when the value differs, which
    ''' avoids marking the section as changed for no reason.
    ''' </summary>
    Public Property cultureInfo() As String
        Get
            Return generalSettings.cultureInfo
        End Get
        Set(ByVal value As String)
            If value <> generalSettings.cultureInfo Then
                generalSettings.cultureInfo = value
            End If
        End Set
    End Property
#Region "Subs/Functions"
#Region "Private Member"
    ''' <summary>
    ''' Holds the culture name copied in by CopyValuesFrom.
    ''' </summary>
    Private _cultureInfoString As String
    ''' <summary>
    ''' Firm, context, context group and query key overrides for the session. Empty means "fall back
    ''' to the stored setting" in the matching properties.
    ''' </summary>
    Private _firm As String
    Private _context As String
    Private _qeryPkey As String
    Private _userAdrsId As String
    Private _appName As String
    Private _p6Environment As CytaRia.P6.P6Environment
    ''' <summary>
    ''' Set by the override setters whenever a value actually changes.
    ''' </summary>
    Private _appSettingsChanged As Boolean
    Private _contextSpecific As System.Data.DataSet

#End Region

    ''' <summary>
    ''' Holds the options DataSet, persisted in startSettings.ContextSpecific as Base64 of its XML
    ''' text in the system ANSI code page. It is decoded only while the cached DataSet has no
    ''' tables. Once any table exists, the stored string is not read again.
    ''' </summary>
    Public Property InternContextSpecific() As System.Data.DataSet
        Get
            If _contextSpecific.Tables.Count = 0 Then
                Dim xmlText As String = ""
                xmlText = System.Text.Encoding.Default.GetString(System.Convert.FromBase64String(startSettings.ContextSpecific))

                If xmlText <> "" Then
                    Dim parsedXml As New System.Xml.XmlDocument()
                    ' The text is parsed as an XmlDocument before ReadXml, so malformed XML throws
                    ' here rather than partially filling the DataSet.
                    parsedXml.LoadXml(xmlText)

                    _contextSpecific.ReadXml(New System.IO.StringReader(parsedXml.OuterXml))
                End If
            End If
            Return _contextSpecific
        End Get
        Set(ByVal value As System.Data.DataSet)
            ' Without startSettings, nothing is stored, and the cached DataSet is not replaced
            ' either.
            If Not startSettings Is Nothing Then

                _contextSpecific = value
                ' The XML is encoded with the same system ANSI code page the getter reads it with.
                Dim xmlEnc As System.Text.Encoding = System.Text.Encoding.Default
                startSettings.ContextSpecific = System.Convert.ToBase64String(xmlEnc.GetBytes(value.GetXml))
            End If
        End Set
    End Property

    Public Property P6Environment As P6Environment
        Get
            Return _p6Environment
        End Get
        Set(value As P6Environment)
            _p6Environment = value
        End Set
    End Property

    Public Property UserAdressId() As String
        Get
            Return _userAdrsId
        End Get
        Set(ByVal Value As String)
            _userAdrsId = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the session override when one is set, otherwise the firm stored in the general
    ''' section.
    ''' </summary>
    Public Property Firm() As String
        Get
            If _firm <> "" Then
                Return _firm
            Else
                Return generalSettings.Firm
            End If
        End Get
        Set(ByVal Value As String)
            If Value <> _firm Then
                _firm = Value
                _appSettingsChanged = True
            End If
        End Set
    End Property
    Private _contextgroup As String

    ''' <summary>
    ''' The fallback comes from allSettings.startSettings, not from this instance.
    ''' </summary>
    Public Property ContextGroup() As String
        Get
            If _contextgroup <> "" Then
                Return _contextgroup
            Else
                Return allSettings.startSettings.ContextGroup
            End If
        End Get
        Set(ByVal Value As String)
            If Value <> _contextgroup Then
                _contextgroup = Value
                _appSettingsChanged = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' An empty override reads as Nothing rather than "".
    ''' </summary>
    Public Property qerypkey() As String
        Get
            If _qeryPkey <> "" Then
                Return _qeryPkey
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As String)
            If Value <> _qeryPkey Then
                _qeryPkey = Value
                _appSettingsChanged = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' An override is returned unless it is "PS.AUTOMAIL". That value, or an empty override, falls
    ''' back to the first of the firm's contexts that ContextSettings knows and whose type is ROOT.
    ''' If the firm has no contexts or none is ROOT, the result is Nothing.
    ''' </summary>
    Public Property Context() As String
        Get
            If _context <> "" Then
                If _context <> "PS.AUTOMAIL" Then
                    Return _context
                End If
            End If

            Dim firmContexts As String() = allSettings.firmsSettings.Contexts(Firm)
            If Not firmContexts Is Nothing AndAlso firmContexts.Length > 0 Then
                For Each contextName As String In firmContexts
                    If Not allSettings.ContextSettings.context(contextName) Is Nothing AndAlso allSettings.ContextSettings.context(contextName).ContextType = enumContextType.ROOT Then
                        Return contextName
                    End If
                Next
                Return Nothing
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As String)
            If Value <> _context Then
                _context = Value
                _appSettingsChanged = True
            End If
        End Set
    End Property


    Private _devZone As Boolean = False
    Public Property DevZone() As Boolean
        Get
            Return _devZone
        End Get
        Set(ByVal value As Boolean)
            _devZone = value
        End Set
    End Property

    ''' <summary>
    ''' Stored in USERPSWDST01 through the default indexer of allSettings, with 500 as the default
    ''' that a read writes into an empty cell.
    ''' </summary>
    Public Property AutoCmdDelay As Integer
        Get
            Return allSettings.SettingsValue(userSettingsDataSet.Tables("USERPSWDST01"), "AutoCmdDelay", 500)
        End Get
        Set(value As Integer)
            allSettings.SettingsValue(userSettingsDataSet.Tables("USERPSWDST01"), "AutoCmdDelay") = value
        End Set
    End Property

    ''' <summary>
    ''' When False, SaveAppSettings does nothing. restorePreConfig and deleteUserConfig clear it so
    ''' that a later save cannot recreate the deleted file.
    ''' </summary>
    Public SaveConfig As Boolean = True
    ''' <summary>
    ''' Copies in-memory state into the sections and writes the config. The firm override, last user
    ''' and start context go into their settings, and the options go into startSettings. If the
    ''' write throws and retry is True, each general and layout property is written straight into
    ''' the XML via UpdateConfigKey. If that fails, or retry is False, the user is asked and may
    ''' retry once with retry False. After any failed write, the process exits with code 1 unless
    ''' notClose is True.
    ''' </summary>
    Public Function SaveAppSettings(Optional ByVal configFileName As String = "", Optional ByVal retry As Boolean = True, Optional ByVal notClose As Boolean = False) As Boolean
        If Me.SaveConfig Then
            If Not editSettings Is Nothing Then
                editSettings.saveSettings()
            End If
            If _firm IsNot Nothing AndAlso _firm.Length > 0 Then
                generalSettings.Firm = _firm
                ' The last user is the identity's alias when it has one, otherwise its user name.
                ' Nothing changes if no identity exists for the firm.
                If AlgCls.Identity(_firm) IsNot Nothing AndAlso Not String.IsNullOrEmpty(AlgCls.Identity(_firm).UserAlias) Then
                    generalSettings.LastUser = AlgCls.Identity(_firm).UserAlias
                ElseIf AlgCls.Identity(_firm) IsNot Nothing Then
                    generalSettings.LastUser = AlgCls.Identity(_firm).User
                End If

                ' The current context, group and query key are only recorded when the start
                ' setting says to reuse the last session.
                If startSettings IsNot Nothing AndAlso startSettings.sg = StartSetting.enumStartSetting.UseLastSetting Then
                    startSettings.Context = Context
                    startSettings.ContextGroup = _contextgroup
                    startSettings.QeryPkey = _qeryPkey
                End If
            End If

            ' Assigning the property runs its setter, which re-encodes the options into
            ' startSettings before the file is written.
            InternContextSpecific = _contextSpecific
            If userSettingsDataSet.Tables("Paths") IsNot Nothing Then
                pathSettings.Paths.itemTable = userSettingsDataSet.Tables("Paths")
            End If

            ' Forces these sections to be written even when Minimal mode sees no change in them.
            pathSettings.SectionInformation.ForceSave = True
            securitySettings.SectionInformation.ForceSave = True
            layoutSettings.SectionInformation.ForceSave = True

            Try
                ' An empty name, or the name of the open file, saves in place. Any other name
                ' writes a copy there.
                If _config.FilePath = configFileName OrElse String.IsNullOrEmpty(configFileName) Then
                    _config.Save(ConfigurationSaveMode.Minimal, True)
                Else
                    _config.SaveAs(configFileName, ConfigurationSaveMode.Minimal, True)
                End If

                'restore of one vs2017 [version].vshost error
                If _config.FilePath.Contains("vshost.") Then
                    Dim exeConfigPath As String = _config.FilePath.Replace("vshost.", "")
                    If Not IO.File.Exists(exeConfigPath) Then
                        _config.SaveAs(exeConfigPath, ConfigurationSaveMode.Minimal)
                    End If
                End If
            Catch ex As Exception
                Try
                    If retry Then
                        For Each x As System.Configuration.PropertyInformation In generalSettings.ElementInformation.Properties
                            UpdateConfigKey("GeneralSettings", x.Name, x.Value)
                        Next
                        For Each x As System.Configuration.PropertyInformation In layoutSettings.ElementInformation.Properties
                            UpdateConfigKey("LayoutSettings", x.Name, x.Value)
                        Next
                    Else
                        Throw ex
                    End If
                Catch ex1 As Exception
                    ' Choosing Retry calls this method again with retry False. If that save also
                    ' fails, it shows the dialog again instead of taking the XML fallback.
                    If MsgBox(locStr(locRM, "errSaveSettings") & ex1.Message & Environment.NewLine & "Config Pfad: " & _config.FilePath, MsgBoxStyle.RetryCancel Or MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, "TelteRia") = MsgBoxResult.Retry Then
                        SaveAppSettings(configFileName, False)
                    End If
                Finally
                    ' This block runs after any failed save, even when the XML fallback succeeded.
                    ' The process then ends unless the caller passed notClose.
                    If Not notClose Then
                        Environment.[Exit](1)
                    End If
                End Try
            End Try
        End If
    End Function


    ''' <summary>
    ''' Shared state for UpdateConfigKey and ConfigKeyExists. fpath must be set before
    ''' ConfigKeyExists loads it, and both methods reload xmlDoc from that file.
    ''' </summary>
    Dim fpath As [String] = ""
    Dim xmlDoc As New XmlDocument()

    ' Zum Update der "pre.config" anstatt direkt der app.config
    Sub UpdateConfigKey(ByVal group As String, ByVal strKey As [String], ByVal newValue As [Object])
        ' The sequence matters: ConfigKeyExists reloads xmlDoc and adds any missing element or
        ' attribute in memory. The node selected afterwards comes from that same document, so the
        ' added attribute exists before its value is set.
        Me.fpath = _config.FilePath
        xmlDoc.Load(Me.fpath)
        Me.ConfigKeyExists(group, strKey)
        Dim xmlNode As XmlNode = xmlDoc.SelectSingleNode("configuration/" & group)

        Dim valueType As Type = newValue.GetType()


        ' Points and sizes are written as "X,Y" or "Width,Height". For example, a Drawing.Point of
        ' (10,20) becomes "10,20". Every other value uses ToString.
        If TypeOf newValue Is Windows.Point Then

            xmlNode.Attributes(strKey).Value = (CType(newValue, Windows.Point)).X & "," & CType(newValue, Windows.Point).Y

        ElseIf TypeOf newValue Is Drawing.Point Then

            xmlNode.Attributes(strKey).Value = CType(newValue, Drawing.Point).X & "," & CType(newValue, Drawing.Point).Y

        ElseIf TypeOf newValue Is Windows.Size Then

            xmlNode.Attributes(strKey).Value = (CType(newValue, Windows.Size)).Width & "," & CType(newValue, Windows.Size).Height

        ElseIf TypeOf newValue Is Drawing.Size Then

            xmlNode.Attributes(strKey).Value = CType(newValue, Drawing.Size).Width & "," & CType(newValue, Drawing.Size).Height

        Else
            xmlNode.Attributes(strKey).Value = newValue.ToString()
        End If

        ' The document is written both to the open config file and to the application domain's
        ' configuration file.
        xmlDoc.Save(fpath)
        xmlDoc.Save(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile)

    End Sub

    ' Sicherstellen, dass ein Attribut (strKey) vorhanden ist.
    ' Wenn Nicht, dann wird dieses in XML-Datei erzeugt.
    Public Sub ConfigKeyExists(ByVal group As String, ByVal strKey As [String])
        ' A missing group element is created under the document root, and a missing attribute is
        ' added with an empty value. Changes stay in xmlDoc until UpdateConfigKey saves it.
        xmlDoc.Load(fpath)
        Dim xmlNode As XmlNode = xmlDoc.SelectSingleNode("configuration/" & group)
        If xmlNode Is Nothing Then
            xmlNode = xmlDoc.CreateElement(group)
            xmlDoc.DocumentElement.AppendChild(xmlNode)
        End If

        Dim KeyFound As Boolean = False
        Dim xmlAttrib As XmlAttribute
        For Each xmlAttrib In xmlNode.Attributes
            If xmlAttrib.Name = strKey Then
                KeyFound = True
                Exit For
            End If
        Next

        If KeyFound = False Then
            Dim xmlAddKey As XmlAttribute
            xmlAddKey = xmlDoc.CreateAttribute(strKey)
            xmlNode.Attributes.Append(xmlAddKey)
        End If
    End Sub


#Region "Re-Config"
    Private Function PrevVerPath(ByVal curVerPath As String) As String
        Dim dis As IO.DirectoryInfo() = Nothing, di As IO.DirectoryInfo
        Dim curVerFolder, prevVerFolder As String
        Dim curVer As Version = Nothing, verThisFolder As Version
        Dim prevVer As Version = Nothing

        curVerFolder = IO.Path.GetFileName(curVerPath)

        'Previous version folder
        curVer = New Version(curVerFolder)
        Dim parentDir As New IO.DirectoryInfo(IO.Path.Combine(curVerPath, ".."))
        If parentDir.Exists Then
            dis = parentDir.GetDirectories()
        End If

        prevVerFolder = ""
        If dis IsNot Nothing Then
            For Each di In dis
                verThisFolder = New Version(di.Name)
                If verThisFolder.CompareTo(curVer) < 0 Then
                    If (prevVer Is Nothing OrElse prevVer.CompareTo(verThisFolder) < 0) Then
                        prevVer = verThisFolder
                        prevVerFolder = di.Name
                    End If
                End If
            Next
        End If

        If prevVerFolder <> "" Then
            Return IO.Path.Combine(parentDir.FullName, prevVerFolder)
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' If the previous version folder holds a file with the same name, it is copied to curpath.
    ''' File.Copy does not overwrite, so it throws if curpath exists. The per-user config is then
    ''' opened again, so it picks up the copied file.
    ''' </summary>
    Private Function getPrevConfigVersion(ByVal curpath As String) As System.Configuration.Configuration
        Dim prevVerPath = Me.PrevVerPath(IO.Path.GetDirectoryName(curpath))
        Dim fi As IO.FileInfo
        'Previous version folder
        If prevVerPath <> "" Then
            fi = New IO.FileInfo(IO.Path.Combine(prevVerPath, IO.Path.GetFileName(curpath)))
            If fi.Exists Then
                Dim di As IO.FileInfo = New IO.FileInfo(IO.Path.GetDirectoryName(curpath))
                If di.Exists Then
                    ' copy previous config to current config:
                    IO.File.Copy(fi.FullName, curpath, False)
                Else
                    IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(curpath))
                    IO.File.Copy(fi.FullName, curpath, False)
                End If
            End If
        End If
        Return ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal)
    End Function
#End Region


    ''' <summary>
    ''' The string "False" is treated like no file name. Without a name, it tries the per-user
    ''' config, then a copy from the previous version folder, then the exe-level config. With a
    ''' name, a path ending in "exe" opens that executable's config, and any other path is opened as
    ''' a mapped file. Any exception, or finding no file, returns False.
    ''' </summary>
    Public Function LoadAppSettings(Optional ByVal filename As String = "") As Boolean
        If filename = "False" Then
            filename = ""
        End If
        Dim config As System.Configuration.Configuration = Nothing
        Try
            If filename = "" Then
                ' NOT DEBUG -> To prevent aberrant behaviors,
                ' open config by ConfigurationUserLevel.PerUserRoamingAndLocal
                Dim er As Boolean = False
                ' could throw ConfigurationErrorsException because of XmlException from XmlTextReader ?:
                Try
                    config = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal)
                Catch
                    er = True
                End Try
                If er OrElse Not config.HasFile Then
                    ' da der "neue" config nicht geöffnet werden konnte, nachsehen ob es für die 
                    ' Vorgängerversion ein config gab, und dieses dann in den neuen Config-pfad als 
                    ' Ausgangsbasis kopieren.
                    er = False
                    Try
                        config = getPrevConfigVersion(config.FilePath)
                    Catch
                        er = True
                    End Try
                    If er OrElse Not config.HasFile Then
                        config = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal)
                    End If

                    ' Beim Upgrade von R1 -> V4.6 Eintrag in PerUserRoamingAndLocal nicht vorhanden...
                    Try
                        ' Stamping and saving the sections writes a fresh timestamp into the newly
                        ' obtained file.
                        If config.Sections("GeneralSettings") IsNot Nothing Then
                            CType(config.Sections("GeneralSettings"), GeneralSetting).SettingsTimestamp = Now
                            config.Save(ConfigurationSaveMode.Minimal)
                        End If
                        If config.Sections("LayoutSettings") IsNot Nothing Then
                            CType(config.Sections("LayoutSettings"), LayoutSetting).SettingsTimestamp = Now
                            config.Save(ConfigurationSaveMode.Minimal)
                        End If
                    Catch ex As Exception
                        MsgBox("Error at reading config-file: " & vbNewLine & vbNewLine & ex.Message)
                    End Try
                End If
                ' Sections found here are taken over before FinishConfiguration, which then finds
                ' them in the config and keeps them.
                If config.HasFile AndAlso Not config.Sections("GeneralSettings") Is Nothing Then
                    generalSettings = CType(config.Sections("GeneralSettings"), GeneralSetting)
                End If
                If config.HasFile AndAlso Not config.Sections("LayoutSettings") Is Nothing Then
                    layoutSettings = CType(config.Sections("LayoutSettings"), LayoutSetting)
                End If
                If config.HasFile Then
                    Return FinishConfiguration(config)
                End If

                'zu entfallen, wenn neuer config-Pfad(siehe Zeile 549 [config = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal)]) 
                'verwendet werden kann.
                'Die Lösung hilft beim Up- bzw. Downgrade von V4.10 auf V4.11

                config = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
                If config.HasFile Then
                    Return FinishConfiguration(config)
                End If
            Else
                If filename.EndsWith("exe", StringComparison.OrdinalIgnoreCase) Then
                    config = ConfigurationManager.OpenExeConfiguration(filename)
                Else
                    config = ConfigurationManager.OpenMappedMachineConfiguration(New System.Configuration.ConfigurationFileMap(filename))
                End If
                If config.HasFile Then
                    Return FinishConfiguration(config)
                End If
            End If
        Catch ex As Exception
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Pushes the UserPswdLocal row and the Paths table from the user DataSet back into the path
    ''' and security sections, which InitSettings filled in the other direction.
    ''' </summary>
    Public Sub changedSettings()
        If _userSettingsDataSet.Tables.Contains("UserPswdLocal") AndAlso _userSettingsDataSet.Tables("UserPswdLocal").Rows.Count > 0 Then
            securitySettings.AutoReconnect = CBool(_userSettingsDataSet.Tables("UserPswdLocal").Rows(0)("AutoReconnect"))
            pathSettings.BasePathId = CType(_userSettingsDataSet.Tables("UserPswdLocal").Rows(0)("BasePathId"), ApplicationSettings.enumBasePath)
            pathSettings.BasePath = CStr(_userSettingsDataSet.Tables("UserPswdLocal").Rows(0)("BasePath"))
        End If
        If _userSettingsDataSet.Tables.Contains("Paths") Then
            pathSettings.Paths.itemTable = _userSettingsDataSet.Tables("Paths")
        End If
    End Sub

    ''' <summary>
    ''' The exe-level config is used here. If it is missing, pre.config from the startup folder is
    ''' copied to the path the exe config is looked for at, and opened. An exception yields the
    ''' default False.
    ''' </summary>
    Public Function LoadPreConfigSettings(Optional ByVal filename As String = "") As Boolean
        ' If pre.config is absent, the exe config is finished without a file. The final call and
        ' the Catch return False in the other cases.
        Dim config As System.Configuration.Configuration = Nothing
        Try
            If filename = "" Then
                'beim Upgrade von R1 -> V4.6 Eintrag in PerUserRoamingAndLocal nicht vorhanden
                config = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
                If Not config.HasFile Then
                    If IO.File.Exists(IO.Path.Combine(allSettings.pathSettings.startupPath, "pre.config")) Then

                        IO.File.Copy(IO.Path.Combine(allSettings.pathSettings.startupPath, "pre.config"), _
                        config.FilePath)
                        config = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
                    Else
                        Return FinishConfiguration(config)
                    End If
                End If
                Return FinishConfiguration(config)
            Else
                If filename.EndsWith(".exe", StringComparison.OrdinalIgnoreCase) Then
                    config = ConfigurationManager.OpenExeConfiguration(filename)
                Else
                    config = ConfigurationManager.OpenMappedMachineConfiguration(New System.Configuration.ConfigurationFileMap(filename))
                End If
                If config.HasFile Then
                    Return FinishConfiguration(config)
                ElseIf IO.File.Exists(IO.Path.Combine(allSettings.pathSettings.startupPath, "pre.config")) Then
                    ' For "C:\App\Client.exe" the copy is "C:\App\Client.exe.config", for any other name
                    ' the file itself. File.Copy throws if that file exists.
                    IO.File.Copy(IO.Path.Combine(allSettings.pathSettings.startupPath, "pre.config"), config.FilePath)
                    config = If(filename.EndsWith(".exe", StringComparison.OrdinalIgnoreCase), ConfigurationManager.OpenExeConfiguration(filename), ConfigurationManager.OpenMappedMachineConfiguration(New System.Configuration.ConfigurationFileMap(filename)))
                    Return FinishConfiguration(config)
                End If
            End If
            Return FinishConfiguration(config)
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Makes config the active configuration. Each of the four sections is taken from the file if
    ''' present. Otherwise the current default object is added with MachineToLocalUser, so
    ''' user-level files may hold it. The result is False if the file had no PathSettings section or
    ''' an error occurred; the message then goes to LastError.
    ''' </summary>
    Public Function FinishConfiguration(ByVal config As System.Configuration.Configuration) As Boolean
        Dim Kz As Boolean = True
        Try
            ' The previous configuration's sections are cleared before switching to the new one.
            If _config IsNot Nothing Then _config.Sections.Clear()
            _config = config

            If _config.Sections("PathSettings") Is Nothing Then
                pathSettings.InitSettings()
                pathSettings.SectionInformation.AllowExeDefinition = ConfigurationAllowExeDefinition.MachineToLocalUser
                _config.Sections.Add("PathSettings", pathSettings)
                Kz = False
            Else
                ' The startup path is carried over because the section read from the file replaces
                ' the object that held it.
                Dim startupPath As String = pathSettings.startupPath
                pathSettings = CType(_config.Sections("PathSettings"), PathSetting)
                pathSettings.startupPath = startupPath
            End If
            pathSettings.Paths.SetSearchPaths()
            pathSettings.AppSettingsPath = _config.FilePath
            pathSettings.WebServiceProxy()

            If _config.Sections("SecuritySettings") Is Nothing Then
                securitySettings.SectionInformation.AllowExeDefinition = ConfigurationAllowExeDefinition.MachineToLocalUser
                _config.Sections.Add("SecuritySettings", securitySettings)
            Else
                securitySettings = CType(_config.Sections("SecuritySettings"), SecuritySetting)
            End If

            If _config.Sections("GeneralSettings") Is Nothing Then
                generalSettings.SectionInformation.AllowExeDefinition = ConfigurationAllowExeDefinition.MachineToLocalUser
                _config.Sections.Add("GeneralSettings", generalSettings)
            Else
                generalSettings = CType(_config.Sections("GeneralSettings"), GeneralSetting)
            End If

            If _config.Sections("LayoutSettings") Is Nothing Then
                layoutSettings.SectionInformation.AllowExeDefinition = ConfigurationAllowExeDefinition.MachineToLocalUser
                _config.Sections.Add("LayoutSettings", layoutSettings)
            Else
                layoutSettings = CType(_config.Sections("LayoutSettings"), LayoutSetting)
            End If

            ' Copying from Me re-applies values to the current sections, including those just
            ' taken from the file, and raises ApplicationSettingsChanged.
            CopyValuesFrom(Me)

            ' When the base path is elsewhere, template, temp, layout, XSL and document folders
            ' are seeded from the program folder.
            If pathSettings.BasePath <> Application.StartupPath Then
                CopyFiles(PathSetting.enumPathID.TPL)
                CopyFiles(PathSetting.enumPathID.TMP)
                CopyFiles(PathSetting.enumPathID.LAY)
                CopyFiles(PathSetting.enumPathID.XSL)
                CopyFiles(PathSetting.enumPathID.DOC)
            End If

        Catch ex As Exception
            Kz = False
            LastError = ex.Message
        End Try
        Return Kz
    End Function
#Region "Create Directories and Copy Files"

    ''' <summary>
    ''' Seeds a working folder from the program folder only when the target is missing or has no
    ''' files directly in it. A leading ".\" is dropped so the path combines under the startup
    ''' folder. A rooted path replaces the startup folder in Path.Combine. Errors are shown in a
    ''' message box and not rethrown.
    ''' </summary>
    Private Sub CopyFiles(ByVal pathid As PathSetting.enumPathID)
        Dim sPath As String = pathSettings.PathAbsolute(pathid)
        If sPath.StartsWith(".\") Then
            sPath = sPath.Substring(2)
        End If
        If Not IO.Directory.Exists(pathSettings.PathAbsolute(pathid)) OrElse IO.Directory.GetFiles(pathSettings.PathAbsolute(pathid)).Length = 0 Then
            Try
                If IO.Directory.Exists(IO.Path.Combine(Application.StartupPath, sPath)) AndAlso IO.Directory.GetFiles(IO.Path.Combine(Application.StartupPath, sPath)).Length > 0 Then
                    CopyFolder(IO.Path.Combine(Application.StartupPath, sPath), pathSettings.PathAbsolute(pathid))
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Copies the files of sSrcPath, and recursively its subfolders, into sDestPath, creating
    ''' folders as needed. With bOverWrite False, existing files are skipped.
    ''' </summary>
    Public Sub CopyFolder( _
    ByVal sSrcPath As String, _
    ByVal sDestPath As String, _
    Optional ByVal bSubFolder As Boolean = True, _
    Optional ByVal bOverWrite As Boolean = True)
        If Not System.IO.Directory.Exists(sDestPath) Then _
            System.IO.Directory.CreateDirectory(sDestPath)
        Dim sFiles As String() = System.IO.Directory.GetFiles(sSrcPath)
        Dim sDirs As String() = System.IO.Directory.GetDirectories(sSrcPath)
        Dim sFile As String
        Dim sDir As String
        For Each sFile In sFiles
            sFile = sFile.Substring(sFile.LastIndexOf("\") + 1)
            If (bOverWrite Or Not System.IO.File.Exists(sDestPath & "\" & sFile)) Then
                System.IO.File.Copy(sSrcPath & "\" & sFile, sDestPath & "\" & sFile, True)
            End If
        Next
        If bSubFolder Then
            For Each sDir In sDirs
                ' A subfolder that is itself the destination is skipped, so copying into a folder
                ' inside the source does not recurse into its own output.
                If sDir <> sDestPath Then
                    sDir = sDir.Substring(sDir.LastIndexOf("\") + 1)
                    CopyFolder(sSrcPath & "\" & sDir, sDestPath & "\" & sDir, True, bOverWrite)
                End If
            Next
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Takes culture, address id, P6 environment, and path and security values from quelle, then
    ''' raises ApplicationSettingsChanged. Reading quelle.cultureInfo goes through the general
    ''' section getter, which can throw in Debug builds when the value is empty.
    ''' </summary>
    Private Sub CopyValuesFrom(ByRef quelle As ApplicationSettings)
        _cultureInfoString = quelle.cultureInfo
        _userAdrsId = quelle.UserAdressId
        _p6Environment = quelle._p6Environment
        pathSettings.CopyValuesFrom(quelle.pathSettings)
        securitySettings.CopyValuesFrom(quelle.securitySettings)
        RaiseEvent ApplicationSettingsChanged(Me, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Copies this object's values into appSettings, the opposite direction from Copy's use of
    ''' CopyValuesFrom.
    ''' </summary>
    Public Sub ApplySettings(ByRef appSettings As ApplicationSettings)
        appSettings.CopyValuesFrom(Me)
        Exit Sub
    End Sub
    ''' <summary>
    ''' The new instance comes from the parameterless constructor, so the global security setting
    ''' stays on the current object.
    ''' </summary>
    Public Function Copy() As ApplicationSettings
        Dim neueSettings As New ApplicationSettings
        neueSettings.CopyValuesFrom(Me)
        Return neueSettings
    End Function
    ''' <summary>
    ''' Builds "&lt;appName&gt;.config" in the given folder. _appName is only set by the
    ''' two-argument constructor.
    ''' </summary>
    Public Sub SetConfigFilePath(ByVal Path As String)
        pathSettings.AppSettingsPath = IO.Path.Combine(Path, _appName & ".config")
        Exit Sub
    End Sub
    ''' <summary>
    ''' A config file outside the startup folder counts as a user config.
    ''' </summary>
    Public Function isUserConfig() As Boolean
        If pathSettings.AppSettingsPath.StartsWith(pathSettings.startupPath) Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Disables saving, deletes the active, exe, vshost and per-user config files, and restores
    ''' "&lt;appName&gt;.exe.config" from pre.config when one exists in the startup folder.
    ''' </summary>
    Public Sub restorePreConfig()
        Me.SaveConfig = False
        IO.File.Delete(_config.FilePath)
        ' falls vs2017 [version].vshost error
        If IO.File.Exists(IO.Path.Combine(allSettings.pathSettings.startupPath, _appName & ".exe.config")) Then
            IO.File.Delete(IO.Path.Combine(allSettings.pathSettings.startupPath, _appName & ".exe.config"))
        End If
        If IO.File.Exists(IO.Path.Combine(allSettings.pathSettings.startupPath, _appName & ".vshost.exe.config")) Then
            IO.File.Delete(IO.Path.Combine(allSettings.pathSettings.startupPath, _appName & ".vshost.exe.config"))
        End If
        If IO.File.Exists(ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal).FilePath) Then
            IO.File.Delete(ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal).FilePath)
        End If
        If IO.File.Exists(IO.Path.Combine(allSettings.pathSettings.startupPath, "pre.config")) Then
            IO.File.Copy(IO.Path.Combine(allSettings.pathSettings.startupPath, "pre.config"), IO.Path.Combine(allSettings.pathSettings.startupPath, _appName & ".exe.config"))
        End If
        Exit Sub
    End Sub
    ''' <summary>
    ''' Returns True only after deleting the active config when it is a user config. Otherwise it
    ''' deletes the per-user config file and returns False.
    ''' </summary>
    Public Function deleteUserConfig() As Boolean
        deleteUserConfig = False
        If isUserConfig() Then
            IO.File.Delete(_config.FilePath)
            Me.SaveConfig = False
            Return True
        Else
            IO.File.Delete(ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal).FilePath)
        End If
        Exit Function
    End Function
    ''' <summary>
    ''' Each pass deletes the nearest older version folder and then searches again. The loop ends
    ''' when no older folder is left, so all of them are removed, newest first.
    ''' </summary>
    Public Sub deleteOldUserConfig()
        Dim path As String = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal).FilePath
        Dim prePath As String = PrevVerPath(IO.Path.GetDirectoryName(path))

        Do Until prePath = ""
            IO.Directory.Delete(prePath, True)
            prePath = PrevVerPath(IO.Path.GetDirectoryName(path))
        Loop

        Exit Sub
    End Sub

#Region "Central Settings"
    'Declare global settings
    Public Version As String
	Public searchEngineSettings As SearchEngineSettings
	Public viewSettings As ViewSetting
	Public startSettings As StartSetting
	Public securitySettings As SecuritySetting
	Public tasklistSettings As TasklistSettings
	Public noteListSettings As NoteListSettings
	Public editSettings As EditSettings
	Public pathSettings As PathSetting
	Public firmsSettings As FirmsSetting
	Public serverMsgSettings As ServerMsgSetting
	Public generalSettings As GeneralSetting
	Public layoutSettings As LayoutSetting
	Public ContextSettings As ContextSetting
	''' <summary>
	''' Hashtables created empty by InitSettingsFromFile.
	''' </summary>
	Public Menugroups As Hashtable
	Public MenugroupsContextlist As Hashtable

#End Region
#End Region
#End Region

    ''' <summary>
    ''' Integer values for the base path mode, stored as numbers in UserPswdLocal.BasePathId.
    ''' </summary>
    Public Enum enumBasePath As Integer
        UserDefined = 0
        ExecutablePath = 1
        UserContext = 2
    End Enum

#Region "Public member"
    ''' <summary>
    ''' The configuration most recently set by FinishConfiguration. Saving, deleting and XML updates
    ''' work on its file.
    ''' </summary>
    Public _config As System.Configuration.Configuration
#End Region
End Class
