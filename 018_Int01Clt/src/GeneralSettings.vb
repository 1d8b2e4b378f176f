' Holds several settings areas of the client. LayoutSettings writes its list of ViewPanelLayout
' records to a Layout.xml file and reads it back with XmlSerializer; the file sits in the
' directory of allSettings.pathSettings.AppSettingsPath. NoteListSettings and EditSettings keep a
' shared DataTable and read and write named values through the allSettings indexer. ContextSetting
' and FirmsSetting are in-memory registries keyed by string, and FirmsSetting.ContextDescriptions
' resolves a firm's context ids through allSettings.ContextSettings. EditSettings must write its
' spelling dictionary file through getSpellingUserDictionaryFileName before saveSettings can read
' that file back.
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports PatConstants
Imports System.IO
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Collections.Specialized

#Region "SECTION: LayoutSettings"

<Serializable()> _
<XmlInclude(GetType(ViewPanelLayout))> _
Public Class LayoutSettings
    ''' <summary>
    ''' Stays Nothing until Initialize or LoadLayout assigns it. The XmlInclude on the class lets
    ''' the serializer write the ViewPanelLayout items held in this untyped list.
    ''' </summary>
    Public ViewPanelLayouts As ArrayList
    ''' <summary>
    ''' Left out of both binary and XML serialization. LoadLayout sets it to True only after a
    ''' successful deserialize.
    ''' </summary>
    <NonSerialized()> _
    <XmlIgnore()> _
    Public Layoutloaded As Boolean

    ''' <summary>
    ''' Needs ViewPanelLayouts to be set first, because For Each over Nothing throws. Usage is
    ''' compared exactly, and the first match wins.
    ''' </summary>
    Function ExistViewPanelLayout(ByVal usage As String) As Boolean
        For Each vp As ViewPanelLayout In ViewPanelLayouts
            If vp.Usage = usage Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Default property, so callers can write layouts("name"). It returns the first layout whose
    ''' Usage matches, or Nothing when none matches.
    ''' </summary>
    Default Public ReadOnly Property ViewPanelLayout(ByVal usage As String) As ViewPanelLayout
        Get
            For Each vp As ViewPanelLayout In Me.ViewPanelLayouts
                If vp.Usage = usage Then
                    Return vp
                End If
            Next
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Either path leaves ViewPanelLayouts non-null. LoadLayout also creates an empty list when it
    ''' cannot deserialize an existing file.
    ''' </summary>
    Public Sub Initialize()
        Dim fileToLoad As String = Path.Combine(Path.GetDirectoryName(allSettings.pathSettings.AppSettingsPath), "Layout.xml")
        If File.Exists(fileToLoad) Then
            Me.LoadLayout()
        Else
            ViewPanelLayouts = New ArrayList
            Layoutloaded = False
        End If
    End Sub

    'serialisiert die gesamten settings
    Public Sub SaveLayout(Optional ByVal ifilename As String = "")
        Dim stream As StreamWriter = Nothing
        Dim serializer As XmlSerializer = Nothing
        Dim filename As String
        ' An empty argument selects the default Layout.xml beside the application settings file.
        If ifilename = "" Then
            filename = Path.Combine(Path.GetDirectoryName(allSettings.pathSettings.AppSettingsPath), "Layout.xml")
        Else
            filename = ifilename
        End If
        Try
            serializer = New XmlSerializer(GetType(LayoutSettings))
            ' False makes the writer overwrite any existing file instead of appending to it.
            stream = New StreamWriter(filename, False) 'create file erzeugt das File Neu !
            serializer.Serialize(stream, Me)
        Catch exp As Exception
        Finally
            ' Closing in Finally releases the file handle even when Serialize throws part-way.
            If Not stream Is Nothing Then stream.Close()
        End Try
    End Sub
    'deserialisiert die gesamten settings
    Public Sub LoadLayout(Optional ByVal ifilename As String = "")
        Dim serializer As XmlSerializer = Nothing
        Dim filestream As FileStream = Nothing
        Dim filename As String
        Dim fileinfo As FileInfo
        If ifilename = "" Then
            filename = Path.Combine(Path.GetDirectoryName(allSettings.pathSettings.AppSettingsPath), "Layout.xml")
        Else
            filename = ifilename
        End If
        Try
            serializer = New XmlSerializer(GetType(LayoutSettings))
            fileinfo = New FileInfo(filename)
            If fileinfo.Exists Then
                'Open the file and read values from it.
                filestream = fileinfo.OpenRead()
                ' XmlSerializer always builds a new object, so values are taken from that object
                ' rather than loaded into Me directly.
                Dim newSettings As LayoutSettings = Nothing 'Me, " statt newSettings klappt nicht
                newSettings = CType(serializer.Deserialize(filestream), LayoutSettings)
                ' Only the list is taken over. Layoutloaded is set separately on the next line.
                CopyValuesFrom(newSettings)
                Layoutloaded = True
            Else
                Layoutloaded = False
            End If
        Catch exp As Exception
            ' A list loaded earlier survives a failed reload. Otherwise an empty list replaces
            ' Nothing, so lookups do not throw.
            If ViewPanelLayouts Is Nothing Then ViewPanelLayouts = New ArrayList
            Layoutloaded = False
        Finally
            If Not filestream Is Nothing Then filestream.Close()
        End Try
    End Sub
    ''' <summary>
    ''' The deserialized list object itself is assigned, not copied element by element.
    ''' </summary>
    Private Sub CopyValuesFrom(ByRef quelle As LayoutSettings)
        With quelle
            Me.ViewPanelLayouts = .ViewPanelLayouts
        End With
    End Sub
End Class

''' <summary>
''' Persisted docking state of one panel, found by Usage. XmlSerializer writes and reads each public
''' field, so renaming a field breaks existing Layout.xml files.
''' </summary>
<Serializable()> _
Public Class ViewPanelLayout
    Public Usage As String
    Public TargetMode As PatConstants.enumTargetMode
    Public Visible As Boolean
    Public Dockstate As Crownwood.DotNetMagic.Docking.State
    Public DockZoneIndex As Integer
    Public AutoHide As Boolean
    Public DefaultRestore As String
    Public AutoHideRestore As String
    Public DockingRestore As String
    Public FloatingRestore As String
    Public DisplaySize As Size
    Public FloatingSize As Size
    Public AutoHideSize As Size
    Public DisplayLocation As Point
End Class
#End Region

#Region "SECTION: NoteListSettings"
Public Class NoteListSettings
    Private _settingTable As DataTable

    ''' <summary>
    ''' The table is kept by reference, so each property reads and writes the shared settings table
    ''' directly.
    ''' </summary>
    Public Sub New(ByVal settingTable As DataTable)
        _settingTable = settingTable
    End Sub

    Public Property ShowNoteListAtStart() As Boolean
        Get
            ' The getter and setter must use the same key string, or a stored value is never read
            ' back.
            Return CType(allSettings(_settingTable, "ShowNoteListAtStart", False), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            allSettings(_settingTable, "ShowNoteListAtStart", Nothing) = Value
        End Set

    End Property
    Public Property SaveNotelistIntervall() As Integer
        Get
            Return CType(allSettings(_settingTable, "SaveNotelistIntervall", 0), Integer)
        End Get
        Set(ByVal Value As Integer)
            allSettings(_settingTable, "SaveNotelistIntervall", Nothing) = Value
        End Set

    End Property
End Class
#End Region

#Region "SECTION: ConfigurationSettings"
Public Class ContextSetting
    ''' <summary>
    ''' ListDictionary keeps insertion order and searches linearly, so it suits small lists.
    ''' </summary>
    Protected _contexts As New ListDictionary

    Sub Clear()
        _contexts.Clear()
    End Sub

    Public ReadOnly Property Count() As Integer
        Get
            Return _contexts.Count
        End Get
    End Property


    Public Sub Add(ByVal iContext As String, ByVal iDesc As String, ByVal iDescSingle As String, ByVal iRefGalbeto As String, ByVal contextType As enumContextType)
        ' Entries are keyed by the context id. ListDictionary.Add throws ArgumentException if that
        ' id is already present.
        _contexts.Add(iContext, New contextDesc(iContext, iDesc, iDescSingle, iRefGalbeto, contextType))
    End Sub

    ''' <summary>
    ''' A null key returns Nothing here, because ListDictionary would throw on it. An unknown key
    ''' also yields Nothing.
    ''' </summary>
    Default Public ReadOnly Property Context(ByVal galbeto As String) As contextDesc
        Get
            If Not galbeto Is Nothing Then
                Return CType(_contexts(galbeto), contextDesc)
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' An unregistered id comes back unchanged; for example "XY" returns "XY". A Nothing id returns
    ''' Nothing.
    ''' </summary>
    Public ReadOnly Property ContextDescription(ByVal iGalbeto As String) As String
        Get
            If Not iGalbeto Is Nothing Then
                If Not _contexts.Contains(iGalbeto) Then
                    Return iGalbeto
                Else
                    Return CType(_contexts(iGalbeto), contextDesc).Description
                End If
            Else
                Return Nothing
            End If

        End Get
    End Property

    ''' <summary>
    ''' A null or empty id gives the localized unknown-document text. An unregistered id is returned
    ''' as it is.
    ''' </summary>
    Public ReadOnly Property ContextDescriptionSingle(ByVal iGalbeto As String) As String
        Get
            If String.IsNullOrEmpty(iGalbeto) Then
                Return My.Resources.ContextSetting_.descUnknownDocument
            ElseIf Not _contexts.Contains(iGalbeto) Then
                Return iGalbeto
            Else
                Return CType(_contexts(iGalbeto), contextDesc).DescriptionSingle
            End If
        End Get
    End Property
    ''' <summary>
    ''' Has no null guard, so a Nothing id throws from the ListDictionary lookup. An unregistered id
    ''' is returned unchanged.
    ''' </summary>
    Public ReadOnly Property ReferenceContext(ByVal iGalbeto As String) As String
        Get

            If _contexts(iGalbeto) IsNot Nothing Then
                Dim RefGalbeto As String = CType(_contexts(iGalbeto), contextDesc).ReferenceContext
                ' In VB, comparing with "" is also true for Nothing, so an unset reference falls
                ' back to the entry's own Context. For example, "B" with reference "A" returns
                ' "A", and "B" with reference "" returns "B".
                If RefGalbeto = "" Then
                    RefGalbeto = CType(_contexts(iGalbeto), contextDesc).Context
                End If
                Return RefGalbeto
            Else
                Return iGalbeto
            End If

        End Get
    End Property

    ''' <summary>
    ''' The parameterless constructor allows creating an entry and filling its properties
    ''' afterwards. ToString returns Description, so lists show that text.
    ''' </summary>
    Public Class contextDesc
        Public Property Context() As String
        Public Property ReferenceContext() As String
        Public Property Description() As String
        Public Property DescriptionSingle() As String
        Public Property ContextType() As enumContextType

        Public Sub New()

        End Sub

        Public Sub New(ByVal iContext As String, ByVal iDesc As String, ByVal iDescSingle As String, ByVal iRefContext As String, ByVal iContextType As enumContextType)
            Me.Context = iContext
            Me.Description = iDesc
            Me.DescriptionSingle = iDescSingle
            Me.ReferenceContext = iRefContext
            Me.ContextType = iContextType
        End Sub

        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

End Class

Public Class FirmsSetting
    Private _firms As New ListDictionary

    ''' <summary>
    ''' Values 1 to 9 run down the left, middle and right columns in turn, each from top to bottom.
    ''' NONE is 0.
    ''' </summary>
    Public Enum Alignment
        NONE = 0
        TOPLEFT = 1
        MIDDLELEFT = 2
        BOTTOMLEFT = 3
        TOPMIDDLE = 4
        CENTER = 5
        BOTTOMMIDDLE = 6
        TOPRIGHT = 7
        MIDDLERIGHT = 8
        BOTTOMRIGHT = 9
    End Enum

    Public Enum ImageLayout
        NONE = 0
        LEFT = 1
        CENTER = 2
        ZOOM = 3
    End Enum
    Sub Clear()
        _firms.Clear()
    End Sub
    Public ReadOnly Property Count() As Integer
        Get
            Return _firms.Count
        End Get
    End Property
    Public Sub Add(ByVal iFirm As String, ByVal iSchemaDesc As String, ByVal iGalbetoArr() As String, ByVal iImageStream As Object, ByVal iTextAlign As Alignment, ByVal iImageAlign As ImageLayout)
        Dim img As Image = Nothing
        ' Only an array payload becomes an image, and it is expected to be a byte array. Nothing
        ' or any other object leaves img as Nothing.
        If TypeOf iImageStream Is Array Then
            img = Images.ImageFromByteArray(CType(iImageStream, Byte()))
        End If
        ' A duplicate firm id throws ArgumentException from ListDictionary.Add.
        _firms.Add(iFirm, New firmDesc(iFirm, iSchemaDesc, iGalbetoArr, img, iTextAlign, iImageAlign))
    End Sub
    Public ReadOnly Property Firms() As firmDesc()
        Get
            ' The upper bound is Count - 1, so an empty registry gives a zero-length array rather
            ' than Nothing. The order follows insertion.
            Dim firma(_firms.Count - 1) As firmDesc
            _firms.Values.CopyTo(firma, 0)
            Return firma
        End Get
    End Property
    ''' <summary>
    ''' Returns the first firm that was added, or Nothing when none is registered.
    ''' </summary>
    Public Function FirstFirm() As firmDesc
        Dim firma() As firmDesc = Me.Firms
        If Not firma Is Nothing AndAlso firma.Length > 0 Then
            Return firma(0)
        Else
            Return Nothing
        End If
    End Function
    Public Function ExistsFirm(ByVal firm As String) As Boolean
        Return _firms.Contains(firm)
    End Function
    ''' <summary>
    ''' Returns False when the firm is unknown or has no context array, because the function reaches
    ''' its end with the default Boolean. A match must be exact.
    ''' </summary>
    Public Function ExistsContext(ByVal firm As String, ByVal galbeto As String) As Boolean
        Dim firma As firmDesc = CType(_firms(firm), firmDesc)
        If Not firma Is Nothing AndAlso firma.Contexts IsNot Nothing Then
            Return Array.IndexOf(firma.Contexts, galbeto) >= 0
        End If

    End Function

    ''' <summary>
    ''' Default indexer. The getter returns Nothing for an unknown firm, while the setter expects
    ''' the firm to be registered already.
    ''' </summary>
    Default Public Property Contexts(ByVal firma As String) As String()
        Get
            If Not _firms(firma) Is Nothing Then
                Return CType(_firms(firma), firmDesc).Contexts
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As String())
            CType(_firms(firma), firmDesc).Contexts = Value
        End Set
    End Property
    ReadOnly Property Item(ByVal firmId As String) As firmDesc
        Get
            Return CType(_firms(firmId), firmDesc)
        End Get
    End Property
    ''' <summary>
    ''' Builds descriptors in the same order as the firm's context ids, and gives an empty array for
    ''' an unknown firm. For example, contexts {"A","Z"} with only "A" registered give A's
    ''' descriptor plus a placeholder Z/Z/Z with an empty reference and type 0.
    ''' </summary>
    ReadOnly Property ContextDescriptions(ByVal firma As String) As ContextSetting.contextDesc()
        Get
            Dim i As Integer
            Dim cntAr() As String = Me(firma)
            If cntAr Is Nothing Then Return New ContextSetting.contextDesc() {}
            Dim galbetoDescAr(cntAr.GetLength(0) - 1) As ContextSetting.contextDesc
            For i = 0 To cntAr.GetLength(0) - 1
                galbetoDescAr(i) = allSettings.ContextSettings(cntAr(i))
                If galbetoDescAr(i) Is Nothing Then
                    galbetoDescAr(i) = New ContextSetting.contextDesc(cntAr(i), cntAr(i), cntAr(i), "", 0)
                End If
            Next
            ' Assigning to the property name sets the Get's return value.
            ContextDescriptions = galbetoDescAr
        End Get
    End Property

    ''' <summary>
    ''' The full constructor leaves Menuitems and PWRI unset, so other code has to fill them.
    ''' </summary>
    Public Class firmDesc
        Public Property Firm() As String
        Public Property Description() As String
        Public Property Contexts() As String()
        Public Property Img() As Image
        Public Property textAlignment() As Alignment
        Public Property imgAlignment() As ImageLayout
        Public Property Menuitems As DataTable
        Public Property PWRI() As String
        Public Sub New()

        End Sub

        Public Sub New(ByVal iFirm As String,
                       ByVal iDescription As String,
                       ByVal iGalbetoArr() As String,
                       ByVal iImage As Image,
                       ByVal iTextAlign As Alignment,
                       ByVal iImageAlign As ImageLayout)
            Me.Firm = iFirm
            Me.Description = iDescription
            Me.Contexts = iGalbetoArr
            Me.Img = iImage
            Me.textAlignment = iTextAlign
            Me.imgAlignment = iImageAlign
        End Sub
        ''' <summary>
        ''' For example, firm "01" with description "Main" shows as "01 - Main".
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Firm & " - " & Description
        End Function
    End Class
End Class

''' <summary>
''' Stores the spelling user dictionary as bytes in the settings table. It writes that data to a
''' temp file for use and reads it back on save.
''' </summary>
Public Class EditSettings
    Private _settingTable As DataTable
    Private _DictFileName As String = ""

    Public Sub New(ByVal settingTable As DataTable)
        _settingTable = settingTable
    End Sub

    ''' <summary>
    ''' Does nothing until getSpellingUserDictionaryFileName has set _DictFileName. An empty file
    ''' keeps the stored value, and any read error is caught and dropped.
    ''' </summary>
    Public Sub saveSettings()
        If _DictFileName <> "" Then
            Try
                Dim FStr As New FileStream(_DictFileName, FileMode.Open)
                'prüfen ob File da ist
                If FStr.Length > 0 Then
                    ' New Byte(n - 1) {} allocates n bytes, so the buffer matches the file length
                    ' exactly.
                    SpellingUserDictionary = New [Byte](CInt(FStr.Length - 1)) {}
                    FStr.Read(CType(SpellingUserDictionary, Byte()), 0, CInt(FStr.Length))
                End If
                FStr.Close()
            Catch exp As Exception

            End Try
        End If
    End Sub
    Public Property SpellingUserDictionary() As Object
        Get
            Return allSettings(_settingTable, "SpellingUserDictionary", Nothing)
        End Get
        Set(ByVal Value As Object)
            allSettings(_settingTable, "SpellingUserDictionary", Nothing) = Value
        End Set
    End Property

    ''' <summary>
    ''' On the first call, ensures the TMP directory exists and recreates SpellingDic.lex from the
    ''' stored bytes. The path is then cached, so later calls return it without rewriting the file.
    ''' </summary>
    ReadOnly Property getSpellingUserDictionaryFileName() As String
        Get
            If _DictFileName = "" Then
                Dim dirname As String = String.Empty
                Dim FStr As FileStream
                Try
                    dirname = allSettings.pathSettings.PathAbsolute(PathSetting.enumPathID.TMP)
                    If Not Directory.Exists(dirname) Then Directory.CreateDirectory(dirname)
                Catch exp As Exception
                    MsgBox("Verzeichnis " & dirname & " konnte nicht erstellt werden: " & exp.Message)
                    ' Returning here leaves _DictFileName empty, so the next call tries again.
                    Return Nothing
                End Try

                _DictFileName = Path.Combine(dirname, "SpellingDic.lex")
                FStr = File.Create(Path.Combine(dirname, "SpellingDic.lex"))

                'Erzeugt das File
                If SpellingUserDictionary IsNot Nothing Then
                    ' Expects the stored value to be a byte array, whose full length is written.
                    FStr.Write(SpellingUserDictionary, 0, CType(SpellingUserDictionary, Byte()).length)
                End If
                FStr.Close()
            End If
            Return _DictFileName

        End Get
    End Property

End Class

#End Region
