' Holds the client's per-user settings, grouped into classes for the view, security, start-up,
' task list, search engine and server messages. Most properties keep no value of their own: each
' getter and setter goes through the shared allSettings indexer with the class's DataTable and a
' string key. Some getters pass a third argument as the default for that key, and others pass
' none. ViewSetting also keeps in-memory hashtables for each window usage's open mode and preload
' flag, plus an array of tool-window layouts. DocumentReference identifies an opened document by
' type, firm, context and key, and reaches the document itself through a weak reference.
Imports Cnt02.Common.CmdProcessor
Imports System.Configuration

#Region " View "
''' <summary>
''' View and window settings. Its table-backed properties share the table passed to the constructor,
''' while its hashtables and tool-window array live only in this instance.
''' </summary>
Public Class ViewSetting

    ''' <summary>
    ''' Table handed to every allSettings call in this class; it stays Nothing when the
    ''' parameterless constructor is used.
    ''' </summary>
    Private _settingTable As DataTable
#Region " common "
    ''' <summary>
    ''' Both hashtables are created here, before anything else, because InitSettings calls Clear and
    ''' Add on them and would fail on Nothing.
    ''' </summary>
    Public Sub New()
        _windowOpenMode = New System.Collections.Hashtable
        _windowPreload = New System.Collections.Hashtable
    End Sub
    ''' <summary>
    ''' Chains to New() so the hashtables exist first, stores the table, then runs InitSettings.
    ''' Constructing with a table therefore writes TabMode and SeqMode into it, replacing whatever
    ''' values those keys held.
    ''' </summary>
    Public Sub New(ByRef settingTable As DataTable)
        Me.New()
        _settingTable = settingTable
        Me.InitSettings()
    End Sub
    ''' <summary>
    ''' Resets the view to fixed start values. Call it only after the hashtables exist, which both
    ''' constructors ensure.
    ''' </summary>
    Public Sub InitSettings()
        Me.TabMode = Crownwood.DotNetMagic.Controls.DisplayTabModes.ShowAll
        Me.SeqMode = enumSeqMode.GroupedByType
        ' Sets the private field only; the ViewStyle property reads and writes the table, not this
        ' field.
        _viewstyle = PaintStyle.OfficeXP
        ' Hashtable.Add throws on a key that is already present, so the table is cleared first to
        ' let InitSettings run more than once.
        _windowOpenMode.Clear()
        _windowOpenMode.Add("query", PatConstants.enumTargetMode.tmToolPanel)
        _windowOpenMode.Add("list", PatConstants.enumTargetMode.tmToolPanel)
        _windowOpenMode.Add("file", PatConstants.enumTargetMode.tmToolPanel)
        _windowOpenMode.Add("message", PatConstants.enumTargetMode.tmDocPanel)
        _windowOpenMode.Add("appendix", PatConstants.enumTargetMode.tmDocPanel)
        _windowOpenMode.Add("fieldInfoList", PatConstants.enumTargetMode.tmDocPanel)
        _windowOpenMode.Add("validation", PatConstants.enumTargetMode.tmDocPanel)

        ' "validation" gets an open mode above but no preload entry here, so
        ' UsagePreLoad("validation") falls through to its Select and returns True.
        Call Me._windowPreload.Clear()
        Call Me._windowPreload.Add("query", True)
        Call Me._windowPreload.Add("list", True)
        Call Me._windowPreload.Add("file", False)
        Call Me._windowPreload.Add("message", True)
        Call Me._windowPreload.Add("appendix", True)
        Call Me._windowPreload.Add("fieldInfoList", True)
    End Sub
    ''' <summary>
    ''' Hands the shared settings object to its own ApplySettings method. This instance is not
    ''' passed, so the call relies on allSettings already holding the changed values.
    ''' </summary>
    Public Sub SettingsChanged()
        allSettings.ApplySettings(allSettings)
    End Sub
#End Region

#Region " Window "
    Enum enumSeqMode
        FirstLeaf
        NewLeaf
        GroupedByType
    End Enum
    ''' <summary>
    ''' The getter returns whatever allSettings yields for the key. No default argument is supplied,
    ''' unlike ViewStyle or SkinName.
    ''' </summary>
    Public Property TabMode() As Crownwood.DotNetMagic.Controls.DisplayTabModes
        Get
            Return allSettings(_settingTable, "TabMode")
        End Get
        Set(ByVal Value As Crownwood.DotNetMagic.Controls.DisplayTabModes)
            allSettings(_settingTable, "TabMode") = Value
        End Set
    End Property
    Public Property SeqMode() As enumSeqMode
        Get
            Return allSettings(_settingTable, "SeqMode")
        End Get
        Set(ByVal Value As enumSeqMode)
            allSettings(_settingTable, "SeqMode") = Value
        End Set
    End Property
    Private _viewstyle As PaintStyle
    Public Property ViewStyle() As PaintStyle
        Get
            ' Supplies PaintStyle.Default as the default argument for the "ViewStyle" key.
            Return allSettings(_settingTable, "ViewStyle", PaintStyle.Default)
        End Get
        Set(ByVal Value As PaintStyle)
            allSettings(_settingTable, "ViewStyle") = Value
        End Set
    End Property
    Public Property SkinName() As String
        Get
            Return allSettings(_settingTable, "Skin", "Basic")
        End Get
        Set(ByVal Value As String)
            allSettings(_settingTable, "Skin") = Value
        End Set
    End Property

#End Region

#Region " Skin Effects "
    ''' <summary>
    ''' The hex literal has its top bit set, so as an Integer it is a negative number. It is passed
    ''' as the default for "FegruColor".
    ''' </summary>
    Public Property FegruColor() As Integer
        Get
            Return allSettings(_settingTable, "FegruColor", &HFF8E9FAD)
        End Get
        Set(ByVal Value As Integer)
            allSettings(_settingTable, "FegruColor") = Value
        End Set
    End Property
    Public Property RowBracketColor() As Integer
        Get
            Return allSettings(_settingTable, "ROWBRACKETCOLOR")
        End Get
        Set(ByVal Value As Integer)
            allSettings(_settingTable, "ROWBRACKETCOLOR") = Value
        End Set
    End Property
    Public Property AnimatedFegru() As Boolean
        Get
            Return allSettings(_settingTable, "ANIMATEDFEGRU")
        End Get
        Set(ByVal Value As Boolean)
            allSettings(_settingTable, "ANIMATEDFEGRU") = Value
        End Set
    End Property
    Public Property ShowFirmLogo() As Boolean
        Get
            Return allSettings(_settingTable, "SHOWFIRMLOGO")
        End Get
        Set(ByVal Value As Boolean)
            allSettings(_settingTable, "SHOWFIRMLOGO") = Value
        End Set
    End Property
    Public Property SHOWTASKLIST() As Boolean
        Get
            Return allSettings(_settingTable, "SHOWTASKLIST")
        End Get
        Set(ByVal Value As Boolean)
            allSettings(_settingTable, "SHOWTASKLIST") = Value
        End Set
    End Property
    Public Property SHOWQuickview() As Boolean
        Get
            Return allSettings(_settingTable, "SHOWQUVI")
        End Get
        Set(ByVal Value As Boolean)
            allSettings(_settingTable, "SHOWQUVI") = Value
        End Set
    End Property
    Public Property SHOWFileView() As Boolean
        Get
            Return allSettings(_settingTable, "SHOWFILEVIEW", True)
        End Get
        Set(ByVal Value As Boolean)
            allSettings(_settingTable, "SHOWFILEVIEW") = Value
        End Set
    End Property
    Public Property QERYIFLISTEMPTY() As Boolean
        Get
            Return allSettings(_settingTable, "QERYIFLISTEMPTY", True)
        End Get
        Set(ByVal Value As Boolean)
            allSettings(_settingTable, "QERYIFLISTEMPTY") = Value
        End Set
    End Property
    Public Property MaxOpenedDocs() As Integer
        Get
            Return allSettings(_settingTable, "MaxOpenedDocs", 0)
        End Get
        Set(ByVal Value As Integer)
            allSettings(_settingTable, "MaxOpenedDocs") = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns False whatever the table holds; only the setter touches the
    ''' "SimpleReadModeEnabled" key.
    ''' </summary>
    Public Property SimpleReadModeEnabled() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

            allSettings(_settingTable, "SimpleReadModeEnabled") = Value
        End Set
    End Property

    ''' <summary>
    ''' The default argument is the Integer 0, which becomes False when returned as Boolean.
    ''' ShowMenu below works the same way.
    ''' </summary>
    Public Property AutoRowControl() As Boolean
        Get
            Return allSettings(_settingTable, "AUTOROWCTRL", 0)
        End Get
        Set(ByVal Value As Boolean)
            allSettings(_settingTable, "AUTOROWCTRL") = Value
        End Set
    End Property
    Public Property ShowMenu() As Boolean
        Get
            Return allSettings(_settingTable, "SHOWMENU", 0)
        End Get
        Set(ByVal Value As Boolean)
            allSettings(_settingTable, "SHOWMENU") = Value
        End Set
    End Property

    Public Property MaxOpenedDocsContext() As Integer
        Get
            Return allSettings(_settingTable, "MaxOpenedDocsContext", 0)
        End Get
        Set(ByVal Value As Integer)
            allSettings(_settingTable, "MaxOpenedDocsContext") = Value
        End Set
    End Property

    ''' <summary>
    ''' Default of 3000 for the page-group timer interval when the key yields no stored value.
    ''' </summary>
    Public Property PageGroupTimerIntervall() As Integer
        Get
            Return allSettings(_settingTable, "PageGroupTimerIntervall", 3000)
        End Get
        Set(ByVal Value As Integer)
            allSettings(_settingTable, "PageGroupTimerIntervall") = Value
        End Set
    End Property

    ''' <summary>
    ''' Default caption length of 30 for the "MaxCaptionLength" key.
    ''' </summary>
    Public Property MaxCaptionLength() As Integer
        Get
            Return allSettings(_settingTable, "MaxCaptionLength", 30)
        End Get
        Set(ByVal Value As Integer)
            allSettings(_settingTable, "MaxCaptionLength") = Value
        End Set
    End Property

    ''' <summary>
    ''' Default of 100 for the zoom factor key.
    ''' </summary>
    Public Property WPFZoomFactor() As Integer
        Get
            Return allSettings(_settingTable, "WPFZoomFactor", 100)
        End Get
        Set(ByVal Value As Integer)
            allSettings(_settingTable, "WPFZoomFactor") = Value
        End Set
    End Property


    ''' <summary>
    ''' Set only by CheckForWinXPStyle. The WinXPStyle property reads the table, not this field.
    ''' </summary>
    Private _WinXPStyle As Boolean
    ''' <summary>
    ''' Read-only. No setter here writes the "WinXPStyle" key.
    ''' </summary>
    Public ReadOnly Property WinXPStyle() As Boolean
        Get
            Return allSettings(_settingTable, "WinXPStyle", False)
        End Get
    End Property
    ''' <summary>
    ''' Sets _WinXPStyle to True when the OS version has major &gt; 4 and minor &gt; 0 and a
    ''' "&lt;executable&gt;.manifest" file exists. It never sets the field back to False.
    ''' </summary>
    Public Sub CheckForWinXPStyle()
        ' Both version parts are tested separately. 5.1 passes, while 5.0 and 6.0 fail because
        ' their minor part is 0. "And" does not short-circuit, so File.Exists runs even when the
        ' version test fails.
        If (System.Environment.OSVersion.Version.Major > 4 And System.Environment.OSVersion.Version.Minor > 0) And (System.IO.File.Exists(allSettings.pathSettings.executablePath & ".manifest")) Then
            _WinXPStyle = True
        End If
    End Sub

#End Region

#Region " ToolWindows "

    ''' <summary>
    ''' Layouts of tool windows, one per Usage. The array grows one slot at a time in the ToolWindow
    ''' setter and may contain Nothing entries.
    ''' </summary>
    Private _toolWindows() As WindowItem
    ''' <summary>
    ''' Returns the array itself rather than a copy, so changes a caller makes to its elements show
    ''' up here. It is Nothing until something has been assigned.
    ''' </summary>
    Public Function GetToolWindows() As WindowItem()
        Return _toolWindows
    End Function
    ''' <summary>
    ''' The getter scans the array in order and returns the first non-Nothing item whose Usage
    ''' equals the key. It returns Nothing when the array is empty or no item matches.
    ''' </summary>
    Default Public Property ToolWindow(ByVal usage As String) As WindowItem
        Get
            If _toolWindows Is Nothing Then
                Return Nothing
            End If
            For i As Integer = 0 To _toolWindows.GetUpperBound(0)
                If Not _toolWindows(i) Is Nothing AndAlso _toolWindows(i).Usage = usage Then
                    Return _toolWindows(i)
                End If
            Next
            Return Nothing
        End Get
        Set(ByVal Value As WindowItem)
            ' The setter replaces the first item with the same Usage in place. Otherwise it
            ' appends the value, so each usage keeps at most one slot as long as items are only
            ' added through this setter.
            Dim w As Integer
            If _toolWindows Is Nothing Then
                w = 0
            Else
                For i As Integer = 0 To _toolWindows.GetUpperBound(0)
                    If Not _toolWindows(i) Is Nothing AndAlso _toolWindows(i).Usage = usage Then
                        _toolWindows(i) = Value
                        Return
                    End If
                Next
                ' With three items, indexes 0 to 2, and no match, w = 2 + 1 = 3. The ReDim below
                ' then makes indexes 0 to 3, and the value lands in slot 3.
                w = _toolWindows.GetUpperBound(0) + 1
            End If
            ' Preserve keeps the existing items. When the array was Nothing, w = 0 creates a
            ' single slot.
            ReDim Preserve _toolWindows(w)
            _toolWindows(_toolWindows.GetUpperBound(0)) = Value
        End Set
    End Property
#End Region

#Region "OpenMode"
    Public Property OpenModeNavigation() As PatConstants.enumTargetMode
        Get
            Return allSettings(_settingTable, "OpenModeNavigation", PatConstants.enumTargetMode.tmToolPanel)
        End Get
        Set(ByVal Value As PatConstants.enumTargetMode)
            allSettings(_settingTable, "OpenModeNavigation") = Value
        End Set
    End Property
    Public Property OpenModeList() As PatConstants.enumTargetMode
        Get
            Return allSettings(_settingTable, "OpenModeList", PatConstants.enumTargetMode.tmToolPanel)
        End Get
        Set(ByVal Value As PatConstants.enumTargetMode)
            allSettings(_settingTable, "OpenModeList") = Value
        End Set
    End Property
    Public Property OpenModeFile() As PatConstants.enumTargetMode
        Get
            Return allSettings(_settingTable, "OpenModeFile", PatConstants.enumTargetMode.tmToolPanel)
        End Get
        Set(ByVal Value As PatConstants.enumTargetMode)
            allSettings(_settingTable, "OpenModeFile") = Value
        End Set
    End Property
    Public Property OpenModeOutput() As PatConstants.enumTargetMode
        Get
            Return allSettings(_settingTable, "OpenModeOutput", PatConstants.enumTargetMode.tmToolPanel)
        End Get
        Set(ByVal Value As PatConstants.enumTargetMode)
            allSettings(_settingTable, "OpenModeOutput") = Value
        End Set
    End Property
    Public Property OpenModeAppendix() As PatConstants.enumTargetMode
        Get
            Return allSettings(_settingTable, "OpenModeAppendix", PatConstants.enumTargetMode.tmDocPanel)
        End Get
        Set(ByVal Value As PatConstants.enumTargetMode)
            allSettings(_settingTable, "OpenModeAppendix") = Value
        End Set
    End Property
    ''' <summary>
    ''' The getter reads from the table like the others and supplies tmDocPanel as the default. The
    ''' attribute's DefaultValue is not read anywhere in this code.
    ''' </summary>
    <ConfigurationProperty("OpenModeFieldInfo", IsRequired:=True, DefaultValue:="tmToolPanel")> _
    Public Property OpenModeFieldInfo() As PatConstants.enumTargetMode
        Get
            Return allSettings(_settingTable, "OpenModeFieldInfo", PatConstants.enumTargetMode.tmDocPanel)
        End Get
        Set(ByVal Value As PatConstants.enumTargetMode)
            allSettings(_settingTable, "OpenModeFieldInfo") = Value
        End Set
    End Property
    Public Property OpenModeTasklist() As PatConstants.enumTargetMode
        Get
            Return allSettings(_settingTable, "OpenModeTaskList", PatConstants.enumTargetMode.tmToolPanel)
        End Get
        Set(ByVal Value As PatConstants.enumTargetMode)
            allSettings(_settingTable, "OpenModeTaskList") = Value
        End Set
    End Property
    Public Property OpenModeValidation() As PatConstants.enumTargetMode
        Get
            Return allSettings(_settingTable, "OpenModeValidation", PatConstants.enumTargetMode.tmDocPanel)
        End Get
        Set(ByVal Value As PatConstants.enumTargetMode)
            allSettings(_settingTable, "OpenModeValidation") = Value
        End Set
    End Property
    Public Property OpenModePrint() As PatConstants.enumTargetMode
        Get
            Return allSettings(_settingTable, "OpenModePrint", PatConstants.enumTargetMode.tmDocPanel)
        End Get
        Set(ByVal Value As PatConstants.enumTargetMode)
            allSettings(_settingTable, "OpenModePrint") = Value
        End Set
    End Property
    Public Property OpenModeNotes() As PatConstants.enumTargetMode
        Get
            Return allSettings(_settingTable, "OpenModeNotes", PatConstants.enumTargetMode.tmDocPanel)
        End Get
        Set(ByVal Value As PatConstants.enumTargetMode)
            allSettings(_settingTable, "OpenModeNotes") = Value
        End Set
    End Property
    ''' <summary>
    ''' Open mode per usage name, filled by InitSettings and read and written only through
    ''' UsageOpenMode.
    ''' </summary>
    Private _windowOpenMode As Hashtable
    ''' <summary>
    ''' Returns the stored mode for known usages. For unknown ones it picks a mode by name, so
    ''' "document", which InitSettings never adds, gives tmToolPanel, and "notes" gives tmDocPanel.
    ''' </summary>
    Private Property UsageOpenMode(ByVal usage As String) As PatConstants.enumTargetMode
        Get
            If _windowOpenMode.ContainsKey(usage) Then
                Return _windowOpenMode(usage)
            Else
                Select Case usage
                    Case "query", "document", "file"
                        Return PatConstants.enumTargetMode.tmToolPanel
                    Case Else
                        Return PatConstants.enumTargetMode.tmDocPanel
                End Select
            End If
        End Get
        Set(ByVal Value As PatConstants.enumTargetMode)
            ' Overwrites an existing entry or adds a new one, which avoids the exception
            ' Hashtable.Add raises on a duplicate key.
            If _windowOpenMode.ContainsKey(usage) Then
                _windowOpenMode(usage) = Value
            Else
                _windowOpenMode.Add(usage, Value)
            End If
        End Set
    End Property
#End Region
#Region "PreLoad"
    Public Property PreloadNavigation() As Boolean
        Get
            Return allSettings(_settingTable, "PreloadNavigation", True)
        End Get
        Set(ByVal Value As Boolean)
            allSettings(_settingTable, "PreloadNavigation") = Value
        End Set
    End Property
    Public Property PreloadList() As Boolean
        Get
            Return allSettings(_settingTable, "PreloadList")
        End Get
        Set(ByVal Value As Boolean)
            allSettings(_settingTable, "PreloadList") = Value
        End Set
    End Property
    Public Property PreloadFile() As Boolean
        Get
            Return allSettings(_settingTable, "PreloadFile", False)
        End Get
        Set(ByVal Value As Boolean)
            allSettings(_settingTable, "PreloadFile") = Value
        End Set
    End Property
    Public Property PreloadOutput() As Boolean
        Get
            Return allSettings(_settingTable, "PreloadOutput", False)
        End Get
        Set(ByVal Value As Boolean)
            allSettings(_settingTable, "PreloadOutput") = Value
        End Set
    End Property
    Public Property PreloadAppendix() As Boolean
        Get
            Return allSettings(_settingTable, "PreloadAppendix")
        End Get
        Set(ByVal Value As Boolean)
            allSettings(_settingTable, "PreloadAppendix") = Value
        End Set
    End Property
    Public Property PreloadFieldInfo() As Boolean
        Get
            Return allSettings(_settingTable, "PreloadFieldInfo")
        End Get
        Set(ByVal Value As Boolean)
            allSettings(_settingTable, "PreloadFieldInfo") = Value
        End Set
    End Property
    Public Property PreloadTasklist() As Boolean
        Get
            Return allSettings(_settingTable, "PreloadTasklist")
        End Get
        Set(ByVal Value As Boolean)
            allSettings(_settingTable, "PreloadTasklist") = Value
        End Set
    End Property
    Public Property PreloadValidation() As Boolean
        Get
            Return allSettings(_settingTable, "PreloadValidation")
        End Get
        Set(ByVal Value As Boolean)
            allSettings(_settingTable, "PreloadValidation") = Value
        End Set
    End Property

    ''' <summary>
    ''' Preload flag per usage name, filled by InitSettings and read and written only through
    ''' UsagePreLoad.
    ''' </summary>
    Private _windowPreload As Hashtable
    ''' <summary>
    ''' Mirrors UsageOpenMode. A stored entry wins, and unknown "query", "document" or "file" give
    ''' False while any other unknown usage gives True.
    ''' </summary>
    Private Property UsagePreLoad(ByVal usage As String) As Boolean
        Get
            If _windowPreload.ContainsKey(usage) Then
                ' The stored values are Booleans. CInt(True) is -1 and CInt(False) is 0 in Visual
                ' Basic, so comparing with 0 turns the stored value back into the flag.
                Return CInt(_windowPreload(usage)) <> 0
            Else
                Select Case usage
                    Case "query", "document", "file"
                        Return False
                    Case Else
                        Return True
                End Select
            End If
        End Get
        Set(ByVal Value As Boolean)
            ' Same update-or-add rule as the open-mode setter, so each usage has one entry.
            If _windowPreload.ContainsKey(usage) Then
                _windowPreload(usage) = Value
            Else
                _windowPreload.Add(usage, Value)
            End If
        End Set
    End Property
    Private _preloadContexts As PreloadContextItems
    ''' <summary>
    ''' Created on first access, so the constructor of PreloadContextItems, and its lookup into the
    ''' shared data set, runs only when something asks for it.
    ''' </summary>
    Public ReadOnly Property preloadContexts() As PreloadContextItems
        Get
            If _preloadContexts Is Nothing Then
                _preloadContexts = New PreloadContextItems()
            End If
            Return _preloadContexts
        End Get
    End Property
    ''' <summary>
    ''' Looks up a preload number per context string. Each context is a child row (column VALUEDB)
    ''' in the relation "&lt;table&gt;_VIEWCONTEXT", and the number is in the parent row's
    ''' PRELOADNUM column.
    ''' </summary>
    Public Class PreloadContextItems
        Private _settingTable As DataTable
        Public Sub New()
            ' Always uses the USERPSWDST05 table of the shared user-settings data set, independent
            ' of the outer ViewSetting's table.
            _settingTable = allSettings.userSettingsDataSet.Tables("USERPSWDST05")
        End Sub
        ''' <summary>
        ''' Adds the parent row first, then a child row linked to it. The child's VALUEDB is set
        ''' only after the child row is already in its table.
        ''' </summary>
        Private Sub addPreloadContext(ByVal key As String, ByVal Value As Integer)
            Dim row As DataRow = _settingTable.NewRow()
            row("PRELOADNUM") = Value
            _settingTable.Rows.Add(row)
            Dim tblChild As DataTable = _settingTable.ChildRelations(_settingTable.TableName & "_VIEWCONTEXT").ChildTable
            If Not tblChild Is Nothing Then
                Dim contextRow As DataRow = tblChild.NewRow()
                ' Links the child to the new parent so that GetParentRow in PreloadNum can reach
                ' PRELOADNUM from the context row.
                contextRow.SetParentRow(row)
                tblChild.Rows.Add(contextRow)
                contextRow("VALUEDB") = key
            End If
        End Sub

        ''' <summary>
        ''' Returns True when at least one child row has VALUEDB equal to the context, and False
        ''' when there is no table.
        ''' </summary>
        Public Function contains(ByVal context As String) As Boolean
            If Not _settingTable Is Nothing Then
                ' Single quotes are doubled so the string stays one literal in the Select filter.
                ' For example, a'b becomes the filter VALUEDB='a''b'.
                Return _settingTable.ChildRelations(_settingTable.TableName & "_VIEWCONTEXT").ChildTable.Select("VALUEDB='" & Replace(context, "'", "''") & "'").Length > 0
            Else
                Return False
            End If
        End Function
        ''' <summary>
        ''' Returns 0 for an unknown context. Otherwise it runs the same filter again and reads
        ''' PRELOADNUM from the parent of the first matching row, so later duplicates are ignored.
        ''' </summary>
        Public Function PreloadNum(ByVal context As String) As Integer
            If contains(context) Then
                Dim contextRows As DataRow() = _settingTable.ChildRelations(_settingTable.TableName & "_VIEWCONTEXT").ChildTable.Select("VALUEDB='" & Replace(context, "'", "''") & "'")
                Return contextRows(0).GetParentRow(_settingTable.TableName & "_VIEWCONTEXT")("PRELOADNUM")
            Else
                Return 0
            End If
        End Function


    End Class
#End Region
End Class
''' <summary>
''' Plain data holder for one tool window's usage name, dock state, location and size. The
''' ToolWindow indexer matches items by Usage.
''' </summary>
Public Class WindowItem
    Public Usage As String
    Public DockState As Crownwood.DotNetMagic.Docking.State
    Public ActualLocation As Point
    Public ActualSize As Size
    Public Sub New()

    End Sub
    Public Sub New(ByVal iUsage As String, ByVal iDockState As Crownwood.DotNetMagic.Docking.State, ByVal iLocation As Point, ByVal iSize As Size)
        Usage = iUsage
        DockState = iDockState
        ActualLocation = iLocation
        ActualSize = iSize
    End Sub
End Class
''' <summary>
''' Identifies an opened document by type, firm, context, key, view-group index and transaction id.
''' It holds the document object only weakly.
''' </summary>
Public Class DocumentReference
    ''' <summary>
    ''' Private, so outside code must supply every field. Copy uses it to build an empty instance
    ''' and then fills it.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Sub New(ByVal docType As PatConstants.enumDocInfoType, _
                   ByVal firm As String, _
                   ByVal context As String, _
                   ByVal pkey As String, _
                   ByVal viewGroupIdx As Integer, _
                   ByVal transId As String, _
                   ByVal doc As CmdBase.Interfaces.IDocument)
        Me.docType = docType
        Me.firm = firm
        Me.context = context
        Me.pkey = pkey
        Me.viewGroupIdx = viewGroupIdx
        Me.transId = transId
        Me.reference.Target = doc
    End Sub

    Public docType As PatConstants.enumDocInfoType
    Public firm As String
    Public context As String
    Public pkey As String
    Public viewGroupIdx As Integer
    Public transId As String
    ''' <summary>
    ''' Each instance starts with its own empty weak-reference wrapper, which the public constructor
    ''' then points at the document.
    ''' </summary>
    Public reference As Lib04.Common.Generic.WeakReference(Of CmdBase.Interfaces.IDocument) = New Lib04.Common.Generic.WeakReference(Of CmdBase.Interfaces.IDocument)()
    Public Function referenceDoc() As CmdBase.Interfaces.IDocument
        Return Me.reference.Target
    End Function

    ''' <summary>
    ''' Overwrites every field of the target with this instance's values. It gives the target a new
    ''' wrapper around the same document, so the two objects do not share one wrapper.
    ''' </summary>
    Public Sub CopyTo(ByVal docRef As DocumentReference)
        docRef.docType = Me.docType
        docRef.firm = Me.firm
        docRef.context = Me.context
        docRef.pkey = Me.pkey
        docRef.viewGroupIdx = Me.viewGroupIdx
        docRef.transId = Me.transId
        docRef.reference = New Lib04.Common.Generic.WeakReference(Of CmdBase.Interfaces.IDocument)(Me.referenceDoc())
    End Sub
    ''' <summary>
    ''' Same field-by-field copy as CopyTo, but into a new instance built with the private
    ''' constructor.
    ''' </summary>
    Public Function Copy() As DocumentReference
        Dim docRef As DocumentReference = New DocumentReference()
        docRef.docType = Me.docType
        docRef.firm = Me.firm
        docRef.context = Me.context
        docRef.pkey = Me.pkey
        docRef.viewGroupIdx = Me.viewGroupIdx
        docRef.transId = Me.transId
        docRef.reference = New Lib04.Common.Generic.WeakReference(Of CmdBase.Interfaces.IDocument)(Me.referenceDoc())
        Return docRef
    End Function
    ''' <summary>
    ''' Delegates to the document's ToString while the reference yields a document. Otherwise it
    ''' falls back to Object.ToString, which gives the type name.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim doc As CmdBase.Interfaces.IDocument = referenceDoc()
        If doc Is Nothing Then
            Return MyBase.ToString()
        End If
        Return doc.ToString()
    End Function
End Class
#End Region

#Region " Security "
''' <summary>
''' Extends the library security settings with a link back to the owning ApplicationSettings.
''' </summary>
Public Class SecuritySetting
    Inherits Lib02.Security.SecuritySetting

    Private _parentSettings As ApplicationSettings
    ''' <summary>
    ''' Without an owner given, it creates its own ApplicationSettings instance rather than leaving
    ''' the link Nothing.
    ''' </summary>
    Public Sub New()
        Me._parentSettings = New ApplicationSettings
    End Sub
    Public Sub New(ByRef parentSettings As ApplicationSettings)
        Me._parentSettings = parentSettings
    End Sub

    Friend Property ParentSettings() As ApplicationSettings
        Get
            Return _parentSettings
        End Get
        Set(ByVal Value As ApplicationSettings)
            _parentSettings = Value
        End Set
    End Property

    ''' <summary>
    ''' Ignores Nothing. Otherwise it copies the base-class values first and then the two values
    ''' this type adds, so a reconnect setting taken from the source ends up on this instance.
    ''' </summary>
    Friend Overloads Sub CopyValuesFrom(ByVal quelle As Int01Clt.SecuritySetting)
        If Not quelle Is Nothing Then
            MyBase.CopyValuesFrom(quelle)
            AutoReconnect = quelle.AutoReconnect
            AuthenticatedServerRequired = quelle.AuthenticatedServerRequired
        End If
    End Sub

End Class

#End Region

#Region " Start "
''' <summary>
''' Start-up settings read from the table passed in. RestoreLastSession is the exception and reads
''' the shared user-settings data set instead.
''' </summary>
Public Class StartSetting
    Enum enumStartSetting
        UseLastSetting
        UsefirmSetting
        UseDashBoard
    End Enum
    Public Property CleanStart() As Boolean = False
    ''' <summary>
    ''' Reads SAVELASTTABS from the first row of USERPSWDST04 through NVL, with False as the
    ''' fallback. That table must have at least one row, or Rows(0) throws.
    ''' </summary>
    Public ReadOnly Property RestoreLastSession() As Boolean
        Get
            Return Lib04.Common.CommonFunctions.CommonFunctions.NVL(allSettings.userSettingsDataSet.Tables("USERPSWDST04").Rows(0), "SAVELASTTABS", False)
        End Get
    End Property
#Region " common "
    Private _settingTable As DataTable
    Public Sub New(ByVal settingTable As DataTable)
        _settingTable = settingTable
    End Sub

#End Region

#Region " Start "
    ''' <summary>
    ''' Start mode. The default argument is UseLastSetting for the "StartSetting" key.
    ''' </summary>
    Public Property sg() As enumStartSetting
        Get
            Return allSettings(_settingTable, "StartSetting", enumStartSetting.UseLastSetting)
        End Get
        Set(ByVal Value As enumStartSetting)
            allSettings(_settingTable, "StartSetting") = Value
        End Set
    End Property
    Public Property Context() As String
        Get
            Return allSettings(_settingTable, "Context", "")
        End Get
        Set(ByVal Value As String)
            allSettings(_settingTable, "Context") = Value
        End Set
    End Property
    Public Property ContextSpecific() As String
        Get
            Return allSettings(_settingTable, "ContextSpecific", "")
        End Get
        Set(ByVal Value As String)
            allSettings(_settingTable, "ContextSpecific") = Value
        End Set
    End Property

    Public Property QeryPkey() As String
        Get
            Return allSettings(_settingTable, "QeryPkey", "")
        End Get
        Set(ByVal Value As String)
            allSettings(_settingTable, "QeryPkey") = Value
        End Set
    End Property

    Public Property ContextGroup() As String
        Get
            Return allSettings(_settingTable, "ContextGroup", "")
        End Get
        Set(ByVal Value As String)
            allSettings(_settingTable, "ContextGroup") = Value
        End Set
    End Property

    Public Property LastAcitveMenuItem() As String
        Get
            Return allSettings(_settingTable, "LastAcitveMenuItem", "")
        End Get
        Set(ByVal Value As String)
            allSettings(_settingTable, "LastAcitveMenuItem") = Value
        End Set
    End Property
    ''' <summary>
    ''' Default menu width of 300 for the upper-case key "LASTMENUWIDTH".
    ''' </summary>
    Public Property LastMenuWidth() As Integer
        Get
            Return allSettings(_settingTable, "LASTMENUWIDTH", 300)
        End Get
        Set(ByVal Value As Integer)
            allSettings(_settingTable, "LASTMENUWIDTH") = Value
        End Set
    End Property

#End Region

End Class
#End Region

#Region " Tasklist "
''' <summary>
''' Task-list settings stored in the table passed to the constructor.
''' </summary>
Public Class TasklistSettings
    Private _settingTable As DataTable
    Public Sub New(ByVal settingTable As DataTable)
        _settingTable = settingTable
    End Sub

    Public Property ShowTasklistAtStart() As Boolean
        Get
            Return allSettings(_settingTable, "ShowTasklistAtStart", False)
        End Get
        Set(ByVal Value As Boolean)
            allSettings(_settingTable, "ShowTasklistAtStart") = Value
        End Set
    End Property
    ''' <summary>
    ''' Default of 0 for the refresh interval key.
    ''' </summary>
    Public Property RefreshTasklistIntervall() As Integer
        Get
            Return allSettings(_settingTable, "RefreshTasklistIntervall", 0)
        End Get
        Set(ByVal Value As Integer)
            allSettings(_settingTable, "RefreshTasklistIntervall") = Value
        End Set
    End Property

End Class
#End Region

#Region " Search Engine "
''' <summary>
''' Search-engine settings. None of its getters supply a default argument, so each returns what
''' allSettings yields for the bare key.
''' </summary>
Public Class SearchEngineSettings
    Private _settingTable As DataTable
    Public Sub New(ByVal settingTable As DataTable)
        _settingTable = settingTable
    End Sub

    Public Property EnableSearchEngine() As Boolean
        Get
            Return allSettings(_settingTable, "EnableSearchEngine")
        End Get
        Set(ByVal Value As Boolean)
            allSettings(_settingTable, "EnableSearchEngine") = Value
        End Set
    End Property
    Public Property ShowResultCountOnly() As Boolean
        Get
            Return allSettings(_settingTable, "ShowResultCountOnly")
        End Get
        Set(ByVal Value As Boolean)
            allSettings(_settingTable, "ShowResultCountOnly") = Value
        End Set
    End Property

    ''' <summary>
    ''' Converted to Integer on return. The caller gets whatever allSettings produces for a missing
    ''' key.
    ''' </summary>
    Public Property MaxResultCount() As Integer
        Get
            Return allSettings(_settingTable, "MaxResultCount")
        End Get
        Set(ByVal Value As Integer)
            allSettings(_settingTable, "MaxResultCount") = Value
        End Set
    End Property
End Class
#End Region

#Region " Serverseitige Nachrichtensteuerung "
''' <summary>
''' Per-user switches for error, warning and output messages. All three getters supply True as their
''' default.
''' </summary>
Public Class ServerMsgSetting
    Private _settingTable As DataTable
    Public Sub New(ByVal settingTable As DataTable)
        _settingTable = settingTable
    End Sub
    Public Property ErrorMsg() As Boolean
        Get
            Return allSettings(_settingTable, "ErrorMsg", True)
        End Get
        Set(ByVal Value As Boolean)
            allSettings(_settingTable, "ErrorMsg") = Value
        End Set
    End Property
    Public Property WarningMsg() As Boolean
        Get
            Return allSettings(_settingTable, "WarningMsg", True)
        End Get
        Set(ByVal Value As Boolean)
            allSettings(_settingTable, "WarningMsg") = Value
        End Set
    End Property
    Public Property OutputMsg() As Boolean
        Get
            Return allSettings(_settingTable, "OutputMsg", True)
        End Get
        Set(ByVal Value As Boolean)
            allSettings(_settingTable, "OutputMsg") = Value
        End Set
    End Property
End Class
#End Region
