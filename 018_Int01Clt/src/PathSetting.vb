' Holds the client's path and connection settings as a .NET configuration section. It keeps a
' keyed collection of named folder paths, auto-update and web service values, a workstation name,
' and a most-recently-used list of LAN server paths. Folder paths stored as relative ".\Name"
' values are made absolute by combining them with a startup path, which the host must first supply
' through SetPaths. Web proxy settings live in private fields: WebServiceProxy loads them lazily
' from a WebServiceProxyInfo.config file beside the application, and CreateProxyInfoFile writes
' that file back with the password encrypted using the user name. Several members read the shared
' instance AlgCls.allSettings.pathSettings instead of Me, so the two must agree.
Imports System.Configuration
Imports System.Reflection
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Net
Imports Lib02.Security
Imports code = PatConstants

Public Class PathSetting
    Inherits ConfigurationSection

    ''' <summary>
    ''' Reference to the owning settings object, set only by the two-argument constructor.
    ''' </summary>
    Dim _parentSettings As ApplicationSettings

    ''' <summary>
    ''' Plain public field, not a configuration property, so it is not saved with the section.
    ''' </summary>
    Public AppSettingsPath As String = ""
    ' ------------------------------------------------------------------------
    ' Startup information
    ' ------------------------------------------------------------------------

    '_____________
    Private _webServiceProxy As IWebProxy

    ''' <summary>
    ''' Proxy values are held only in memory; they come from the proxy info file or from the setters
    ''' below and are never written into the configuration section itself.
    ''' </summary>
    Private _webServiceProxyNo As Boolean = False
    Private _webServiceProxyURL As String = ""
    Private _webServiceProxyUser As String = ""
    Private _webServiceProxyPassword As String = ""

    Private _alMRULan As New ArrayList


    ''' <summary>
    ''' Parameterless constructor needed by the configuration system to create the section; it
    ''' presets BasePathId to ExecutablePath so the required attribute has a value even before
    ''' loading.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        MyBase.Item("BasePathId") = ApplicationSettings.enumBasePath.ExecutablePath
    End Sub
    ''' <summary>
    ''' Setting MonitorSearchPath here writes straight through to the Paths collection.
    ''' </summary>
    Public Sub New(ByRef ParentSettings As ApplicationSettings, ByVal monitorSearchPath As Boolean)
        MyBase.New()
        _parentSettings = ParentSettings
        Me.MonitorSearchPath = monitorSearchPath
    End Sub
    ''' <summary>
    ''' Initialize the path settings with default values
    ''' </summary>
    Public Sub InitSettings()
        Dim enumID As enumPathID

        ' Each of the five enumPathID values is either created with its default relative path or,
        ' if it already exists, reset to it, so calling this discards any customized paths for
        ' those keys.
        For Each enumID In [Enum].GetValues(GetType(enumPathID))
            Paths.CreateDefaultPathItem(enumID)
        Next
    End Sub

    ''' <summary>
    ''' Stores the base directories as plain fields. PathAbsolute (for TPL),
    ''' CreateWebServiceInfoFile and WebServiceInfoURL combine paths with this instance's
    ''' startupPath, so this must be called first, because Path.Combine throws while startupPath is
    ''' still Nothing.
    ''' </summary>
    Public Sub SetPaths(iExecutablePath As String, iStartupPath As String, iUserAppDataPath As String, iLocalUserAppDataPath As String, iCommonAppDataPath As String)
        executablePath = iExecutablePath
        startupPath = iStartupPath
        userAppDataPath = iUserAppDataPath
        localUserAppDataPath = iLocalUserAppDataPath
        commonAppDataPath = iCommonAppDataPath
    End Sub

    ''' <summary>
    ''' IsRequired means a section loaded from a configuration file without this attribute fails to
    ''' load; the same applies to the other required properties below.
    ''' </summary>
    <ConfigurationProperty("AutoUpdateProgram", IsRequired:=True)>
    Public Property AutoUpdateProgram() As String
        Get
            Return MyBase.Item("AutoUpdateProgram")
        End Get
        Set(ByVal value As String)
            MyBase.Item("AutoUpdateProgram") = value
        End Set
    End Property
    <ConfigurationProperty("AutoUpdateSourceURL", IsRequired:=True)>
    Public Property AutoUpdateSourceURL() As String
        Get
            Return MyBase.Item("AutoUpdateSourceURL")
        End Get
        Set(ByVal value As String)
            MyBase.Item("AutoUpdateSourceURL") = value
        End Set
    End Property
    <ConfigurationProperty("AutoUpdateTargetPath", IsRequired:=True)>
    Public Property AutoUpdateTargetPath() As String
        Get
            Return MyBase.Item("AutoUpdateTargetPath")
        End Get
        Set(ByVal value As String)
            MyBase.Item("AutoUpdateTargetPath") = value
        End Set
    End Property
    <ConfigurationProperty("AutoUpdateParams", IsRequired:=True)>
    Public Property AutoUpdateParams() As String
        Get
            Return MyBase.Item("AutoUpdateParams")
        End Get
        Set(ByVal value As String)
            MyBase.Item("AutoUpdateParams") = value
        End Set
    End Property
    <ConfigurationProperty("LogIndexSearch", IsRequired:=True)>
    Public Property LogIndexSearch() As Boolean
        ' ------ LogIndexSearch -----------------------------------------------------------------------
        Get
            Return MyBase.Item("LogIndexSearch")
        End Get
        Set(ByVal value As Boolean)
            MyBase.Item("LogIndexSearch") = value
        End Set
    End Property
    ' ------------------------------------------------------------------------
    ' Base Path and base path ID
    ' ------------------------------------------------------------------------
    <ConfigurationProperty("BasePathId", IsRequired:=True)>
    Public Property BasePathId() As ApplicationSettings.enumBasePath
        ' ------ BasePathId -----------------------------------------------------------------------
        Get
            Return MyBase.Item("BasePathId")
        End Get
        Set(ByVal value As ApplicationSettings.enumBasePath)
            MyBase.Item("BasePathId") = value
        End Set
    End Property

    ''' <summary>
    ''' The getter ignores the stored BasePath attribute and returns the startupPath of the shared
    ''' instance AlgCls.allSettings.pathSettings, so on any other instance it reflects that object's
    ''' startup path. The setter still writes the attribute.
    ''' </summary>
    <ConfigurationProperty("BasePath")>
    Public Property BasePath() As String
        ' ------ BasePath -----------------------------------------------------------------------
        Get
            Return AlgCls.allSettings.pathSettings.startupPath
        End Get
        Set(ByVal Value As String)
            MyBase.Item("BasePath") = Value
        End Set
    End Property

    ''' <summary>
    ''' Filled by SetPaths; none of these fields is persisted in the section.
    ''' </summary>
    Public startupPath As String
    Public userAppDataPath As String
    Public localUserAppDataPath As String
    Public commonAppDataPath As String
    Public executablePath As String


    '  _____________________________________________________________________________
    ' ------------------------------------------------------------------------
    ' Paths are in a collection (Path)
    ' ------------------------------------------------------------------------

    Public Property MonitorSearchPath() As Boolean
        Get
            ' Kept as a plain field on the Paths collection, so it is not saved with the section
            ' either.
            Return Paths.MonitorSearchPath
        End Get
        Set(ByVal value As Boolean)
            Paths.MonitorSearchPath = value
        End Set
    End Property

    ''' <summary>
    ''' One named folder entry: Key is its collection key, and Path holds either an absolute path or
    ''' a relative one beginning with ".\".
    ''' </summary>
    Public Class PathItem
        Inherits ConfigurationElement
        Implements ICloneable

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal elementName As String)
            MyBase.New()
            Me.Key = elementName
        End Sub

        Public Sub New(ByVal tkey As String, ByVal tpath As String)
            Me.New()
            Me.Key = tkey
            Me.Path = tpath
        End Sub

        <ConfigurationProperty("Key", IsRequired:=True, IsKey:=True)>
        Public Property Key() As String
            Get
                Return Me("Key")
            End Get
            Set(ByVal value As String)
                Me("Key") = value
            End Set
        End Property

        <ConfigurationProperty("Path", IsRequired:=True)>
        Public Property Path() As String
            Get
                Return Me("Path")
            End Get
            Set(ByVal value As String)
                Me("Path") = value
            End Set
        End Property

        ''' <summary>
        ''' Builds a fresh element from Key and Path only, so the copy is detached from any
        ''' collection.
        ''' </summary>
        Public Function Clone() As Object Implements System.ICloneable.Clone
            Return New PathItem(Me.Key, Me.Path)
        End Function
    End Class
    ''' <summary>
    ''' Keyed collection of PathItem elements. Lookups by name go through GetElementKey, which
    ''' returns the item's Key, so names such as "TMP" match the enumPathID member names used by
    ''' CreateDefaultPathItem.
    ''' </summary>
    Public Class PathItems
        Inherits ConfigurationElementCollection
        ''' <summary>
        ''' Plain field, read and written through the outer MonitorSearchPath property.
        ''' </summary>
        Public MonitorSearchPath As Boolean = False

        Public Function CreateDefaultPathItem(ByVal pi As enumPathID) As PathItem
            Dim item As PathItem = Nothing

            ' Looks up the existing item by the enum member name, e.g. enumPathID.LAY gives key
            ' "LAY"; Nothing means no such item exists yet.
            item = Me([Enum].GetName(pi.GetType(), pi))

            ' Each branch either adds a new item with the default relative path or overwrites the
            ' existing item's path; for example, a stored TMP path of "D:\Work" becomes ".\Temp"
            ' again.
            Select Case pi

                Case enumPathID.TPL
                    If item Is Nothing Then
                        item = DirectCast(CreateNewElement([Enum].GetName(pi.GetType(), pi), ".\Templates"), PathItem)
                        Me.Add(item)
                    Else
                        item.Path = ".\Templates"
                    End If
                Case enumPathID.TMP
                    If item Is Nothing Then
                        item = DirectCast(CreateNewElement([Enum].GetName(pi.GetType(), pi), ".\Temp"), PathItem)
                        Me.Add(item)
                    Else
                        item.Path = ".\Temp"
                    End If
                Case enumPathID.LAY
                    If item Is Nothing Then
                        item = DirectCast(CreateNewElement([Enum].GetName(pi.GetType(), pi), ".\Layout"), PathItem)
                        Me.Add(item)
                    Else
                        item.Path = ".\Layout"
                    End If
                Case enumPathID.XSL
                    If item Is Nothing Then
                        item = DirectCast(CreateNewElement([Enum].GetName(pi.GetType(), pi), ".\XSL"), PathItem)
                        Me.Add(item)
                    Else
                        item.Path = ".\XSL"
                    End If
                Case enumPathID.DOC
                    If item Is Nothing Then
                        item = DirectCast(CreateNewElement([Enum].GetName(pi.GetType(), pi), ".\DOC"), PathItem)
                        Me.Add(item)
                    Else
                        item.Path = ".\DOC"
                    End If

            End Select

            ' Returns the added or updated item; a value outside the five listed members returns
            ' whatever the lookup found, unchanged.
            Return item
        End Function

        Public Sub SetSearchPaths()
            Dim bIsChanged As Boolean = False

            ' PathSeparator is the character between entries of a search path list (';' on
            ' Windows), so the current RelativeSearchPath is split into its directories.
            Dim sep As Char = System.IO.Path.PathSeparator
            Dim asearchPaths() As String = Split(AppDomain.CurrentDomain.RelativeSearchPath, sep)
            ' GetFields on the enum type returns its members as fields, so the SearchPath
            ' attribute on each member can be read.
            Dim fis() As FieldInfo = GetType(enumPathID).GetFields()

            Dim fi As FieldInfo
            For Each fi In fis
                Dim attributes() As SearchPathAttribute = CType(fi.GetCustomAttributes(GetType(SearchPathAttribute), False), SearchPathAttribute())
                Dim attribute As SearchPathAttribute
                For Each attribute In attributes
                    ' Only members marked SearchPath(True) add their path. As declared below, TPL
                    ' and XSL carry False and the others carry no attribute, so nothing is added
                    ' and the private path is left as it was.
                    If attribute.IsSearchPath Then
                        ' ReDim Preserve with the old length as the upper bound grows the array by
                        ' one, e.g. from 2 to 3 entries; the new last slot then receives the
                        ' item's path.
                        ReDim Preserve asearchPaths(asearchPaths.Length)
                        asearchPaths(asearchPaths.Length - 1) = Me(fi.Name).Path
                        bIsChanged = True
                    End If
                Next
            Next
            ' The private path is rebuilt only when at least one entry was appended. It is cleared
            ' first, then every original and added directory is appended again in order.
            If bIsChanged Then
                AppDomain.CurrentDomain.ClearPrivatePath()
                Dim isearch As Integer
                For isearch = 0 To asearchPaths.Length - 1
                    AppDomain.CurrentDomain.AppendPrivatePath(asearchPaths(isearch))
                Next
            End If
        End Sub
        Public Property itemTable() As DataTable
            Get
                ' The getter builds a new two-column table with one row per item in collection
                ' order, so edits to the returned table do not affect the collection until it is
                ' assigned back.
                Dim dt As New DataTable("Paths")
                dt.Columns.Add("Key")
                dt.Columns.Add("Path")
                Dim idx As Integer
                For idx = 0 To Me.Count - 1
                    Dim dr As DataRow = dt.NewRow
                    dr("Key") = Me(idx).Key
                    dr("Path") = Me(idx).Path
                    dt.Rows.Add(dr)
                Next
                Return dt
            End Get
            Set(ByVal dt As DataTable)

                ' The setter merges rows by Key: unknown keys are added, and existing items get
                ' the new path only when it differs. Items whose key is missing from the table are
                ' kept, not removed.
                Dim dr As DataRow
                For Each dr In dt.Rows
                    Dim itm As PathItem = Nothing
                    itm = Me.Item(dr("Key"))
                    If itm Is Nothing Then
                        itm = DirectCast(CreateNewElement(dr("Key"), dr("Path")), PathItem)
                        Me.Add(itm)
                    Else
                        If itm.Path <> CStr(dr("Path")) Then
                            itm.Path = dr("Path")
                        End If
                    End If
                Next

            End Set
        End Property

        ''' <summary>
        ''' AddRemoveClearMap lets the configuration file use add, remove and clear child elements
        ''' for this collection.
        ''' </summary>
        Public Overrides ReadOnly Property CollectionType() As System.Configuration.ConfigurationElementCollectionType
            Get
                Return ConfigurationElementCollectionType.AddRemoveClearMap
            End Get
        End Property

#Region "Element Creation"
        Protected Overrides Function CreateNewElement() As ConfigurationElement
            Return New PathItem()
        End Function

        ''' <summary>
        ''' Overload used internally to create an item that already carries its key and path.
        ''' </summary>
        Protected Overloads Function CreateNewElement(ByVal elementKey As String _
            , ByVal elementValue As String) As ConfigurationElement
            Return New PathItem(elementKey, elementValue)
        End Function

        Protected Overrides Function GetElementKey(ByVal element As ConfigurationElement) As Object
            Return CType(element, PathItem).Key
        End Function
#End Region

        ''' <summary>
        ''' These overloads expose the base class's protected element-name properties publicly.
        ''' </summary>
        Public Overloads Property AddElementName() As String
            Get
                Return MyBase.AddElementName
            End Get
            Set(ByVal value As String)
                MyBase.AddElementName = value
            End Set
        End Property

        Public Overloads Property ClearElementName() As String
            Get
                Return MyBase.ClearElementName
            End Get
            Set(ByVal value As String)
                MyBase.ClearElementName = value
            End Set
        End Property

        Public Overloads ReadOnly Property RemoveElementName() As String
            Get
                Return MyBase.RemoveElementName
            End Get
        End Property

        Public Overloads ReadOnly Property Count() As Integer
            Get
                Return MyBase.Count
            End Get
        End Property

#Region "Array Element Operations"
        ''' <summary>
        ''' The setter replaces the element at the index: the existing one is removed first and the
        ''' new one is inserted at the same position.
        ''' </summary>
        Default Public Overloads Property Item(ByVal index As Integer) As PathItem

            Get
                Return DirectCast(MyBase.BaseGet(index), PathItem)
            End Get
            Set(ByVal Value As PathItem)
                If Not (MyBase.BaseGet(index) Is Nothing) Then
                    MyBase.BaseRemoveAt(index)
                End If
                MyBase.BaseAdd(index, Value)
            End Set
        End Property
#End Region

#Region "Associative Element Operations"
        ''' <summary>
        ''' Returns Nothing when no item has this key.
        ''' </summary>
        Default Public Overloads ReadOnly Property Item(ByVal Name As String) As PathItem

            Get
                Return DirectCast(MyBase.BaseGet(Name), PathItem)
            End Get
        End Property

        Public Overloads Function IndexOf(ByVal pItem As PathItem) As Integer
            Return MyBase.BaseIndexOf(pItem)
        End Function

        Public Overloads Sub Add(ByVal pItem As PathItem)
            Me.BaseAdd(pItem)
        End Sub

        ''' <summary>
        ''' Every add passes throwIfExists False, so adding a key that is already present does not
        ''' throw.
        ''' </summary>
        Protected Overrides Sub BaseAdd(ByVal element As System.Configuration.ConfigurationElement)
            MyBase.BaseAdd(element, False)
        End Sub

        Public Overloads Sub Remove(ByVal pItem As PathItem)

            ' Only an item found in the collection is removed, and removal is by its Key; an item
            ' that is not in the collection is ignored.
            If Not (MyBase.BaseIndexOf(pItem) < 0) Then
                MyBase.BaseRemove(pItem.Key)
            End If
        End Sub

        Public Overloads Sub RemoveAt(ByVal index As Integer)
            MyBase.BaseRemoveAt(index)
        End Sub

        Public Overloads Sub Remove(ByVal name As String)
            MyBase.BaseRemove(name)
        End Sub

        Public Overloads Sub Clear()
            MyBase.BaseClear()
        End Sub
#End Region
    End Class

    ''' <summary>
    ''' Marks enumPathID members whose folder SetSearchPaths should add to the application domain's
    ''' private search path.
    ''' </summary>
    <AttributeUsage(AttributeTargets.Field)>
    Public Class SearchPathAttribute
        Inherits Attribute
        Public IsSearchPath As Boolean
        Public Sub New(ByVal isSearchPath As Boolean)
            MyBase.New()
            Me.IsSearchPath = isSearchPath
        End Sub
    End Class
    ''' <summary>
    ''' Member names double as the Keys of the PathItems entries.
    ''' </summary>
    Public Enum enumPathID
        <SearchPath(False)>
        TPL 'Templates
        TMP 'Temp
        LAY 'Layout
        <SearchPath(False)>
        XSL 'XSL Scripts that convert Params-XML to Operation-XML
        DOC 'Documentation
    End Enum

    ''' <summary>
    ''' IsDefaultCollection lets path items appear directly inside the section element without a
    ''' wrapping element.
    ''' </summary>
    <ConfigurationProperty("Paths", IsDefaultCollection:=True)>
    Public Property Paths() As PathItems
        Get
            Return DirectCast(MyBase.Item("Paths"), PathItems)
        End Get
        Set(ByVal value As PathItems)
            MyBase.Item("Paths") = value
        End Set
    End Property
    Default Public Overloads Property Path(ByVal id As String) As String
        Get
            ' An empty or Nothing id, or an unknown key, yields Nothing rather than throwing.
            Dim item As PathItem = If(String.IsNullOrEmpty(id), Nothing, Paths(id))
            Return If(item Is Nothing, Nothing, item.Path)
        End Get
        Set(ByVal value As String)
            ' Only an existing item is updated; an id with no matching key is ignored and no item
            ' is added.
            Dim pathChanged As Boolean = True

            Dim itm As PathItem = Nothing
            For Each itm In Paths
                If itm.Key = id Then
                    pathChanged = (itm.Path <> value)
                    itm.Path = value
                    Exit For
                End If
            Next
            If pathChanged Then
            End If

        End Set
    End Property

    Default Public Overloads Property Path(ByVal id As enumPathID) As String
        Get
            ' ToString gives the member name, e.g. enumPathID.XSL becomes "XSL".
            Return Me.Path(id.ToString())
        End Get
        Set(ByVal value As String)
            Me.Path(id.ToString()) = value
        End Set
    End Property

    Public ReadOnly Property PathAbsolute(ByVal id As String) As String
        Get
            Dim sPath As String

            ' A missing key throws with a localized message, a path starting with ".\" is made
            ' absolute, and any other path is returned unchanged.
            sPath = Me.Path(id)
            If sPath Is Nothing Then
                Throw New Exception(AlgCls.locStr(ApplicationSettings.locRM, "errPathForID", {id}))
            End If
            If sPath.StartsWith(".\") Then
                Dim enumId As enumPathID

                ' Wenn es ein relativer Pfad ist: Base Path davorhängen
                ' Only relative paths reach this parse, so an id that is not an enumPathID
                ' name throws here only when its stored path starts with ".\"; absolute paths
                ' are returned as they are for any key.
                enumId = DirectCast([Enum].Parse(GetType(enumPathID), id), enumPathID)
                ' Templates resolve against this instance's startupPath; all other ids resolve
                ' against BasePath, which as shown returns the shared instance's startupPath.
                If enumId = enumPathID.TPL Then
                    sPath = System.IO.Path.Combine(Me.startupPath, sPath)
                Else
                    sPath = System.IO.Path.Combine(Me.BasePath, sPath)
                End If
                ' Combine keeps the leading dot segment, so the duplicate is removed: e.g.
                ' "C:\App" and ".\Temp" give "C:\App\.\Temp", which is returned as "C:\App\Temp".
                Return sPath.Replace("\.\", "\")
            Else
                Return sPath
            End If
        End Get
    End Property

    Public ReadOnly Property PathAbsolute(ByVal id As enumPathID) As String
        Get
            Return PathAbsolute(id.ToString())
        End Get
    End Property

    ''' <summary>
    ''' The proxy properties only touch the private fields. Assigning a new URL does not rebuild a
    ''' proxy that already exists; ResetProxyInfos clears it first.
    ''' </summary>
    Public Property WebServiceProxyNo() As Boolean
        Get
            Return _webServiceProxyNo
        End Get
        Set(ByVal value As Boolean)
            _webServiceProxyNo = value
        End Set
    End Property

    Public Property WebServiceProxyURL() As String
        Get
            Return _webServiceProxyURL
        End Get
        Set(ByVal value As String)
            _webServiceProxyURL = value
        End Set
    End Property
    Public Property WebServiceProxyUser() As String
        Get
            Return _webServiceProxyUser
        End Get
        Set(ByVal value As String)
            _webServiceProxyUser = value
        End Set
    End Property
    Public Property WebServiceProxyPassword() As String
        Get
            Return _webServiceProxyPassword
        End Get
        Set(ByVal value As String)
            _webServiceProxyPassword = value
        End Set
    End Property


    ''' <summary>
    ''' Returns the cached proxy, creating it on first use from a URL already set in memory, or
    ''' otherwise from WebServiceProxyInfo.config in the application directory. Nothing is returned
    ''' when neither yields a URL.
    ''' </summary>
    Public Function WebServiceProxy() As IWebProxy

        Dim proxyString As String
        Dim proxyInfoFile As IO.FileInfo = Nothing

        ' A URL set through the properties takes precedence, and the file is read only while no
        ' proxy exists yet.
        If _webServiceProxyURL <> "" AndAlso _webServiceProxy Is Nothing Then
            CreateProxy()
        End If

        If _webServiceProxy Is Nothing Then
            proxyString = My.Application.Info.DirectoryPath

            ' Get Proxy Information
            If proxyString <> "" Then
                proxyInfoFile = New System.IO.FileInfo(System.IO.Path.Combine(proxyString, "WebServiceProxyInfo.config"))
            End If

            ' A missing file leaves the fields as they were, so the URL check below decides
            ' whether a proxy is created.
            If proxyInfoFile IsNot Nothing AndAlso proxyInfoFile.Exists Then

                Dim sourceInfo As Xml.XmlDocument = New Xml.XmlDocument

                Try
                    Dim nd As Xml.XmlNode
                    Dim ndu As Xml.XmlNode
                    Dim np As Xml.XmlNode
                    sourceInfo.Load(proxyInfoFile.FullName)

                    ' Get the proxy URL
                    nd = sourceInfo.SelectSingleNode("configuration/WebServiceProxy")
                    ' If the WebServiceProxy element is missing, nd is Nothing, and the resulting
                    ' exception is wrapped like any other read error.
                    _webServiceProxyURL = nd.InnerText

                    ' Get the Proxy Credentials
                    ndu = sourceInfo.SelectSingleNode("configuration/Credentials/User")
                    np = sourceInfo.SelectSingleNode("configuration/Credentials/Password")

                    If ndu IsNot Nothing Then
                        _webServiceProxyUser = ndu.InnerText
                    Else
                        _webServiceProxyUser = ""
                    End If

                    If np IsNot Nothing Then
                        If np.InnerText <> "" Then
                            ' The stored password is decrypted with the user name just read,
                            ' matching how CreateProxyInfoFile encrypts it, so it only decrypts
                            ' correctly under the same user name.
                            _webServiceProxyPassword = decrypt(np.InnerText, _webServiceProxyUser)
                        Else
                            _webServiceProxyPassword = ""
                        End If
                    Else
                        _webServiceProxyPassword = ""
                    End If
                Catch ex As Exception
                    ' Load and decryption errors are rethrown with a localized prefix and the
                    ' original exception as the inner exception.
                    Throw New Exception(AlgCls.locStr(ApplicationSettings.locRM, "errWebServiceProxy") & vbNewLine & ex.Message, ex)
                End Try


            End If

            If _webServiceProxyURL <> "" Then
                CreateProxy()
            End If

        End If

        Return _webServiceProxy
    End Function
    ''' <summary>
    ''' Clears the cached proxy and its values so the next WebServiceProxy call reads the settings
    ''' again.
    ''' </summary>
    Public Sub ResetProxyInfos()
        _webServiceProxy = Nothing
        _webServiceProxyURL = ""
        _webServiceProxyUser = ""
        _webServiceProxyPassword = ""
    End Sub
    Protected Sub CreateProxy()

        Dim backSlash As Integer
        Dim proxyuser As String = ""
        Dim proxydomain As String = ""
        Dim proxyCred As NetworkCredential

        ' The second argument True bypasses the proxy for local addresses.
        _webServiceProxy = New WebProxy(_webServiceProxyURL, True)

        ' Without a user name no credentials are attached.
        If _webServiceProxyUser <> "" Then
            backSlash = _webServiceProxyUser.IndexOfAny({"\"c, "/"c})
            If backSlash >= 0 Then
                proxydomain = _webServiceProxyUser.Substring(0, backSlash)
                If _webServiceProxyUser.Length > backSlash Then
                    proxyuser = _webServiceProxyUser.Substring(backSlash + 1)
                End If
            Else
                proxyuser = _webServiceProxyUser
            End If

            If proxydomain <> "" Then
                proxyCred = New NetworkCredential(proxyuser, _webServiceProxyPassword, proxydomain)
            Else
                proxyCred = New NetworkCredential(proxyuser, _webServiceProxyPassword)
            End If

            _webServiceProxy.Credentials = proxyCred
        End If
    End Sub
    ''' <summary>
    ''' Writes WebServiceInfo.xml with a single WebServiceURL element into startupPath and returns
    ''' the file's path, or an empty string if creating or saving fails; WebServiceInfoURL falls
    ''' back to this file when no URL is configured.
    ''' </summary>
    Public Function CreateWebServiceInfoFile(URL As String) As String

        Dim xmlDoc As New System.Xml.XmlDocument

        Dim xmlConfigNode As System.Xml.XmlNode
        Dim xmlNode As System.Xml.XmlNode

        Dim infoFile As String = System.IO.Path.Combine(startupPath, "WebServiceInfo.xml")


        Try
            Dim xmlProcessinstruction As System.Xml.XmlProcessingInstruction = xmlDoc.CreateProcessingInstruction("xml", "version='1.0' encoding='utf-8'")
            xmlDoc.AppendChild(xmlProcessinstruction)

            Dim nodComment As System.Xml.XmlComment = xmlDoc.CreateComment(" PatWeb info file about where to search the webservice ")
            xmlDoc.AppendChild(nodComment)

            xmlConfigNode = xmlDoc.CreateElement("configuration")

            xmlNode = xmlDoc.CreateElement("WebServiceURL")
            ' The URL is assigned as text, so characters such as "&" in it are escaped when
            ' the file is saved.
            xmlNode.InnerText = URL
            xmlConfigNode.AppendChild(xmlNode)

            xmlDoc.AppendChild(xmlConfigNode)

            xmlDoc.Save(infoFile)
        Catch ex As Exception

            infoFile = ""
        End Try

        Return infoFile

    End Function

    ''' <summary>
    ''' Writes the proxy values of the shared instance AlgCls.allSettings.pathSettings, not of Me.
    ''' The target is WebServiceProxyInfo.config in the application directory or, when a file name
    ''' is given, in that file's directory; the name itself is not used.
    ''' </summary>
    Public Sub CreateProxyInfoFile(Optional filename As String = "")

        Dim proxyString As String
        Dim proxyInfoFileName As String = Nothing
        Dim proxyInfoFile As IO.FileInfo = Nothing
        Dim proxyInfoFileBak As IO.FileInfo = Nothing


        If filename = "" Then
            proxyString = My.Application.Info.DirectoryPath

            ' Get Proxy Information

            If proxyString <> "" Then
                proxyInfoFile = New System.IO.FileInfo(System.IO.Path.Combine(proxyString, "WebServiceProxyInfo.config"))
                proxyInfoFileName = proxyInfoFile.FullName
            End If

        Else
            proxyString = filename

            If proxyString <> "" Then
                proxyString = System.IO.Path.GetDirectoryName(proxyString)
                proxyInfoFileName = System.IO.Path.Combine(proxyString, "WebServiceProxyInfo.config")
                proxyInfoFile = New System.IO.FileInfo(proxyInfoFileName)
            End If

        End If


        ' An existing file is kept as a .bak copy: an older backup is deleted and the current file
        ' renamed. Failures in either step are ignored so that writing still goes ahead.
        If proxyInfoFile IsNot Nothing Then
            proxyInfoFileBak = New System.IO.FileInfo(proxyInfoFile.FullName & ".bak")

            If proxyInfoFile.Exists Then
                If proxyInfoFileBak.Exists Then
                    Try
                        proxyInfoFileBak.Delete()
                    Catch
                    End Try
                End If
                Try
                    proxyInfoFile.MoveTo(proxyInfoFileBak.FullName)
                Catch
                End Try
            End If
        End If

        ' The writer creates or overwrites the target using the layout WebServiceProxy reads back:
        ' configuration/WebServiceProxy, plus configuration/Credentials/User and Password.
        Dim tx As New Xml.XmlTextWriter(proxyInfoFileName, System.Text.Encoding.UTF8)

        tx.WriteStartDocument()
        tx.WriteStartElement("configuration")
        tx.WriteElementString("WebServiceProxy", AlgCls.allSettings.pathSettings.WebServiceProxyURL)
        tx.WriteStartElement("Credentials")
        tx.WriteElementString("User", AlgCls.allSettings.pathSettings.WebServiceProxyUser)
        Dim encryptedPassword As String = ""
        ' An empty password is written as an empty element, which the reader turns back into an
        ' empty password without decrypting.
        If AlgCls.allSettings.pathSettings.WebServiceProxyPassword <> "" Then
            encryptedPassword = encrypt(AlgCls.allSettings.pathSettings.WebServiceProxyPassword, AlgCls.allSettings.pathSettings.WebServiceProxyUser)
        End If
        tx.WriteElementString("Password", encryptedPassword)
        tx.WriteEndElement()
        tx.WriteEndElement()
        tx.WriteEndDocument()

        tx.Close()

    End Sub

    <ConfigurationProperty("WebServiceInfoURL", IsRequired:=True)>
    Public Property WebServiceInfoURL() As String
        Get

            If CStr(MyBase.Item("WebServiceInfoURL")) = "" Then
                Dim infoFile As String = System.IO.Path.Combine(startupPath, "WebServiceInfo.xml")
                If IO.File.Exists(infoFile) Then
                    Return "file://" & infoFile
                Else
                    Return ""
                End If
            Else
                Return MyBase.Item("WebServiceInfoURL")
            End If
        End Get
        Set(ByVal Value As String)
            ' The attribute is written only on a real change.
            If Value <> MyBase.Item("WebServiceInfoURL") Then
                MyBase.Item("WebServiceInfoURL") = Value
            End If
        End Set
    End Property
    ' WebService-Timeout
    <ConfigurationProperty("WebServiceTimeout", IsRequired:=False)>
    Public Property WebServiceTimeout() As Integer
        Get

            Dim _webServiceTimeout As Integer

            Try
                _webServiceTimeout = MyBase.Item("WebServiceTimeout")
                ' Nothing for an Integer is 0, so a stored or missing zero is replaced by 20 * 60
                ' * 1000 = 1,200,000 milliseconds (twenty minutes), which is also stored; setting
                ' 0 therefore reads back as that default.
                If _webServiceTimeout = Nothing Then
                    _webServiceTimeout = 20 * 60 * 1000
                    MyBase.Item("WebServiceTimeout") = _webServiceTimeout
                End If

                Return _webServiceTimeout
            Catch ex As Exception
                ' Any failure reading or converting the stored value also resets it to the same
                ' default.
                MyBase.Item("WebServiceTimeout") = 20 * 60 * 1000
                Return 20 * 60 * 1000
            End Try

        End Get
        Set(ByVal value As Integer)
            MyBase.Item("WebServiceTimeout") = value
        End Set
    End Property
    ''' <summary>
    ''' Copies the persisted values from another instance. Proxy fields, WorkStation,
    ''' WebServiceInfoURL, WebServiceTimeout and the SetPaths fields are not part of the copy.
    ''' </summary>
    Friend Sub CopyValuesFrom(ByVal quelle As PathSetting)

        Me.BasePathId = quelle.BasePathId


        ' quelle.BasePath returns the shared instance's startupPath, so that value, not quelle's
        ' stored attribute, ends up in this instance's BasePath attribute.
        Me.BasePath = quelle.BasePath

        Me.Paths = quelle.Paths
        ' LAN is assigned before LanMRU: the LAN setter first reorders this instance's list, and
        ' the next line then replaces the list with the source's.
        Me.LAN = quelle.LAN
        Me.LanMRU = quelle.LanMRU

        Me.AutoUpdateProgram = quelle.AutoUpdateProgram
        Me.AutoUpdateSourceURL = quelle.AutoUpdateSourceURL
        Me.AutoUpdateTargetPath = quelle.AutoUpdateTargetPath
        Me.AutoUpdateParams = quelle.AutoUpdateParams


        Me.LogIndexSearch = quelle.LogIndexSearch

    End Sub
    Public Sub Clear()

    End Sub

    ' WorkStation Number
    Private _workstation As String

    <ConfigurationProperty("WorkStation", IsRequired:=True, DefaultValue:="")>
    Public Property WorkStation() As String
        Get
            ' An empty stored value reads as the machine name without being stored, so the default
            ' follows the computer the settings run on.
            If CStr(MyBase.Item("WorkStation")) = "" Then
                Return Environment.MachineName
            End If
            Return MyBase.Item("WorkStation")
        End Get
        Set(ByVal Value As String)
            If MyBase.Item("WorkStation") <> Value Then
                MyBase.Item("WorkStation") = Value
            End If
        End Set
    End Property
    ' LAN-Server-Path
    Private _LAN As String = ""
    ''' <summary>
    ''' Current LAN server path, held in a plain field that is not saved; when none is set in
    ''' memory, it defaults to the first, most recent entry of the MRU list.
    ''' </summary>
    Public Property LAN() As String
        Get
            If _LAN = "" AndAlso Me.LanMRU.Length > 0 Then
                _LAN = Me.LanMRU(0)
            End If
            Return _LAN
        End Get
        Set(ByVal Value As String)
            ' Setting a new value moves it to the front of the MRU list, keeping at most five
            ' entries: list A,B,C,D,E with value C gives C,A,B,D,E, while value F drops E and
            ' gives F,A,B,C,D.
            If _LAN <> Value Then

                Dim alNewLan As New ArrayList
                Dim anewlangrp As String
                For Each anewlangrp In Me.LanMRU
                    alNewLan.Add(anewlangrp)
                Next

                Dim ilan As Integer
                ' Only the first match is removed; the list is rebuilt from a copy and written
                ' back through LanMRU, which replaces the stored collection.
                For ilan = 0 To alNewLan.Count - 1
                    If alNewLan(ilan) = Value Then
                        alNewLan.RemoveAt(ilan)
                        Exit For
                    End If
                Next
                _LAN = Value
                While alNewLan.Count > 4
                    alNewLan.RemoveAt(4)
                End While
                alNewLan.Insert(0, Value)
                Me.LanMRU = DirectCast(alNewLan.ToArray(GetType(String)), String())
            End If
        End Set
    End Property

    ' MRU for Lan
    <ConfigurationProperty("LanMRUS", IsDefaultCollection:=False)>
    Public Property LanMRUS() As LanMruCollection
        Get
            Return DirectCast(MyBase.Item("LanMRUS"), LanMruCollection)

        End Get
        Set(ByVal Value As LanMruCollection)
            MyBase.Item("LanMRUS") = Value
        End Set
    End Property
    ''' <summary>
    ''' Converts the element collection to a string array in stored order, and back again; the
    ''' setter clears the collection and adds one element per string.
    ''' </summary>
    Public Property LanMRU() As String()
        ' ------ MRU -----------------------------------------------------------------------
        Get
            Dim tal As New ArrayList()
            Dim ilm As lanMruElement
            For Each ilm In Me.LanMRUS
                tal.Add(ilm.strValue)
            Next
            Return DirectCast(tal.ToArray(GetType(String)), String())
        End Get
        Set(ByVal value As String())
            Me.LanMRUS.Clear()
            Dim src As String
            For Each src In value
                Me.LanMRUS.Add(New lanMruElement(src))
            Next
        End Set
    End Property

    ''' <summary>
    ''' One MRU entry; its string value is also its collection key.
    ''' </summary>
    Public Class lanMruElement
        Inherits ConfigurationElement

        Public Sub New(ByVal tVal As String)
            Me.strValue = tVal
        End Sub
        Public Sub New()
            MyBase.New()
        End Sub

        <ConfigurationProperty("strValue", IsKey:=True)>
        Public Property strValue() As String
            Get
                Return Me("strValue")
            End Get
            Set(ByVal value As String)
                Me("strValue") = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Collection of MRU entries keyed by value; adds pass throwIfExists False, so repeating a
    ''' value does not throw.
    ''' </summary>
    Public Class LanMruCollection
        Inherits ConfigurationElementCollection
        Public Sub New()
            MyBase.New()

        End Sub

        Protected Overrides Function CreateNewElement() As ConfigurationElement
            Return New lanMruElement
        End Function

        Public Overloads Sub Add(ByVal lanMruElem As lanMruElement)
            MyBase.BaseAdd(lanMruElem, False)

        End Sub

        Protected Overrides Sub BaseAdd(ByVal element As System.Configuration.ConfigurationElement)
            MyBase.BaseAdd(element, False)
        End Sub

        ''' <summary>
        ''' The element name passed in becomes the entry's value.
        ''' </summary>
        Protected Overrides Function CreateNewElement(ByVal elementName As String) As ConfigurationElement
            Return New lanMruElement(elementName)
        End Function

        ' Gets or sets the add element's name.

        Public Overloads Property AddElementName() As String
            Get
                Return MyBase.AddElementName
            End Get
            Set(ByVal value As String)
                MyBase.AddElementName = value
            End Set
        End Property

        ' Gets or sets the clear element's name.

        Public Overloads Property ClearElementName() As String
            Get
                Return MyBase.ClearElementName
            End Get
            Set(ByVal value As String)
                MyBase.ClearElementName = value
            End Set
        End Property


        Public Overloads Sub Clear()
            MyBase.BaseClear()
        End Sub


        Protected Overrides Function GetElementKey(ByVal element As System.Configuration.ConfigurationElement) As Object

            Return DirectCast(element, lanMruElement).strValue
        End Function
    End Class
#Region "constants"
    Public Class DocPathID
        Public Const windowtypes As String = "windowtypes"
        Public Const packages As String = "packages"
        Public Const context As String = "context"
        Public Const controls As String = "controls"
        Public Const misc As String = "misc"
    End Class
#End Region

#Region "‹bungen"

    ''' <summary>
    ''' Encrypts with a provider created for the user-hash mode and the given user name, so decrypt
    ''' must receive the same user name; the result comes back through the provider's output
    ''' parameter.
    ''' </summary>
    Public Shared Function encrypt(ByVal password As String, ByVal user As String) As String
        Dim encryptedPassword As String = Nothing

        Dim cryptoProvider As BaseCryptoProvider
        cryptoProvider = BaseCryptoProvider.CryptoProviderFactory(code.enumCryptoMode.UserHash, user)
        cryptoProvider.EncryptString(password, encryptedPassword)

        Return encryptedPassword
    End Function

    ''' <summary>
    ''' Counterpart of encrypt, with the provider built the same way from the user name.
    ''' </summary>
    Public Shared Function decrypt(ByVal encryptedPassword As String, ByVal user As String) As String
        Dim decryptedPassword As String = Nothing

        Dim cryptoProvider As BaseCryptoProvider
        cryptoProvider = BaseCryptoProvider.CryptoProviderFactory(code.enumCryptoMode.UserHash, user)
        cryptoProvider.DecryptString(encryptedPassword, decryptedPassword)

        Return decryptedPassword
    End Function

    ''' <summary>
    ''' Both asserts resolve the folder through PathAbsolute, so an unknown key throws before any
    ''' directory check.
    ''' </summary>
    Public Sub AssertTempPathExists()
        AssertPathExists(PathAbsolute(enumPathID.TMP))
    End Sub

    Public Sub AssertTemplatePathExists()
        AssertPathExists(PathAbsolute(enumPathID.TPL))
    End Sub

    Private Sub AssertPathExists(ByVal path As String)
        ' Creates the folder only when it lies under BasePath (compared case-insensitively as a
        ' prefix) and does not yet exist; folders configured elsewhere are never created here.
        If path.StartsWith(BasePath, StringComparison.CurrentCultureIgnoreCase) AndAlso Not IO.Directory.Exists(path) Then
            IO.Directory.CreateDirectory(path)
        End If
    End Sub

#End Region

End Class
