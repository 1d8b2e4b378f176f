''' <summary>
''' Five image lists of 48-pixel icons, loaded from this class's resource file. Key names are
''' set by index in InitializeComponent.
''' </summary>
Public Class ResourceComponent48
    Inherits System.ComponentModel.Component

    ''' <summary>
    ''' Chains to the parameterless constructor first, so the image lists are loaded before
    ''' Container takes this component; a Nothing Container throws at Add.
    ''' </summary>
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()
    End Sub

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The image lists were created with components as their container, so disposing it
        ' releases all five.
        If disposing Then
            ' components is assigned only in InitializeComponent, so it is Nothing only if
            ' construction failed before that point.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whether or not disposing is True.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Many keys are empty or repeated, for example Box1.ico at indexes 22 to 31. Those images
    ''' can be reached only by index, because a lookup by a repeated key returns the first
    ''' match.
    ''' </summary>
    Friend WithEvents imgAll48 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' Keys repeat here too: sign_warning48.ico first appears at index 6, so a lookup by that key
    ''' never reaches 9, 11 or the later copies.
    ''' </summary>
    Friend WithEvents imgFormPnl48 As System.Windows.Forms.ImageList
    Friend WithEvents imgQueryPnl48 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' Every index but 7 is keyed warn48.png, so a lookup by that key always gives index 0.
    ''' </summary>
    Friend WithEvents imgFileViewerPnl48 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' gear.png sits at 9, 10 and 11, so a lookup by that key gives 9.
    ''' </summary>
    Friend WithEvents imgNamedIcons48 As System.Windows.Forms.ImageList

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ResourceComponent48))
        Me.imgAll48 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgNamedIcons48 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgFormPnl48 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgQueryPnl48 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgFileViewerPnl48 = New System.Windows.Forms.ImageList(Me.components)
        '
        'imgAll48
        '
        Me.imgAll48.ImageStream = CType(resources.GetObject("imgAll48.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgAll48.TransparentColor = System.Drawing.Color.Transparent
        Me.imgAll48.Images.SetKeyName(0, "48px.ico")
        Me.imgAll48.Images.SetKeyName(1, "")
        Me.imgAll48.Images.SetKeyName(2, "")
        Me.imgAll48.Images.SetKeyName(3, "")
        Me.imgAll48.Images.SetKeyName(4, "")
        Me.imgAll48.Images.SetKeyName(5, "")
        Me.imgAll48.Images.SetKeyName(6, "")
        Me.imgAll48.Images.SetKeyName(7, "")
        Me.imgAll48.Images.SetKeyName(8, "")
        Me.imgAll48.Images.SetKeyName(9, "download48.png")
        Me.imgAll48.Images.SetKeyName(10, "")
        Me.imgAll48.Images.SetKeyName(11, "PIN48.png")
        Me.imgAll48.Images.SetKeyName(12, "")
        Me.imgAll48.Images.SetKeyName(13, "")
        Me.imgAll48.Images.SetKeyName(14, "")
        Me.imgAll48.Images.SetKeyName(15, "")
        Me.imgAll48.Images.SetKeyName(16, "")
        Me.imgAll48.Images.SetKeyName(17, "")
        Me.imgAll48.Images.SetKeyName(18, "")
        Me.imgAll48.Images.SetKeyName(19, "")
        Me.imgAll48.Images.SetKeyName(20, "")
        Me.imgAll48.Images.SetKeyName(21, "")
        Me.imgAll48.Images.SetKeyName(22, "Box1.ico")
        Me.imgAll48.Images.SetKeyName(23, "Box1.ico")
        Me.imgAll48.Images.SetKeyName(24, "Box1.ico")
        Me.imgAll48.Images.SetKeyName(25, "Box1.ico")
        Me.imgAll48.Images.SetKeyName(26, "Box1.ico")
        Me.imgAll48.Images.SetKeyName(27, "Box1.ico")
        Me.imgAll48.Images.SetKeyName(28, "Box1.ico")
        Me.imgAll48.Images.SetKeyName(29, "Box1.ico")
        Me.imgAll48.Images.SetKeyName(30, "Box1.ico")
        Me.imgAll48.Images.SetKeyName(31, "Box1.ico")
        Me.imgAll48.Images.SetKeyName(32, "Add.ico")
        Me.imgAll48.Images.SetKeyName(33, "Del.ico")
        Me.imgAll48.Images.SetKeyName(34, "Balance.ico")
        Me.imgAll48.Images.SetKeyName(35, "timestamp48.ico")
        Me.imgAll48.Images.SetKeyName(36, "Database Run times.ico")
        Me.imgAll48.Images.SetKeyName(37, "Light_1.ico")
        Me.imgAll48.Images.SetKeyName(38, "Decision.ico")
        Me.imgAll48.Images.SetKeyName(39, "Increase.ico")
        Me.imgAll48.Images.SetKeyName(40, "RefreshCal48x48.ico")
        Me.imgAll48.Images.SetKeyName(41, "survey48x48.ico")
        Me.imgAll48.Images.SetKeyName(42, "Document.ico")
        Me.imgAll48.Images.SetKeyName(43, "CLIPBOARD.ico")
        Me.imgAll48.Images.SetKeyName(44, "NewOffe48.ico")
        Me.imgAll48.Images.SetKeyName(45, "OpenPoints48.png")
        Me.imgAll48.Images.SetKeyName(46, "SIP48.png")
        Me.imgAll48.Images.SetKeyName(47, "DigAkte48.png")
        Me.imgAll48.Images.SetKeyName(48, "camera48.png")
        Me.imgAll48.Images.SetKeyName(49, "paste48.png")
        Me.imgAll48.Images.SetKeyName(50, "copy48.png")
        Me.imgAll48.Images.SetKeyName(51, "download48.png")
        Me.imgAll48.Images.SetKeyName(52, "refresh48.png")
        Me.imgAll48.Images.SetKeyName(53, "businesspeople248.png")
        Me.imgAll48.Images.SetKeyName(54, "clipboard48.png")
        Me.imgAll48.Images.SetKeyName(55, "newhistory48.png")
        Me.imgAll48.Images.SetKeyName(56, "1328180237_kfm.png")
        Me.imgAll48.Images.SetKeyName(57, "lock_delete48.png")
        Me.imgAll48.Images.SetKeyName(58, "para48.png")
        Me.imgAll48.Images.SetKeyName(59, "list48.png")
        Me.imgAll48.Images.SetKeyName(60, "funnel48.png")
        Me.imgAll48.Images.SetKeyName(61, "Search48.png")
        '
        'imgNamedIcons48
        '
        Me.imgNamedIcons48.ImageStream = CType(resources.GetObject("imgNamedIcons48.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgNamedIcons48.TransparentColor = System.Drawing.Color.Transparent
        Me.imgNamedIcons48.Images.SetKeyName(0, "")
        Me.imgNamedIcons48.Images.SetKeyName(1, "")
        Me.imgNamedIcons48.Images.SetKeyName(2, "")
        Me.imgNamedIcons48.Images.SetKeyName(3, "earth_network.png")
        Me.imgNamedIcons48.Images.SetKeyName(4, "")
        Me.imgNamedIcons48.Images.SetKeyName(5, "")
        Me.imgNamedIcons48.Images.SetKeyName(6, "")
        Me.imgNamedIcons48.Images.SetKeyName(7, "")
        Me.imgNamedIcons48.Images.SetKeyName(8, "")
        Me.imgNamedIcons48.Images.SetKeyName(9, "gear.png")
        Me.imgNamedIcons48.Images.SetKeyName(10, "gear.png")
        Me.imgNamedIcons48.Images.SetKeyName(11, "gear.png")
        Me.imgNamedIcons48.Images.SetKeyName(12, "text_sum.png")
        Me.imgNamedIcons48.Images.SetKeyName(13, "symbol_sum.png")
        '
        'imgFormPnl48
        '
        Me.imgFormPnl48.ImageStream = CType(resources.GetObject("imgFormPnl48.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgFormPnl48.TransparentColor = System.Drawing.Color.Transparent
        Me.imgFormPnl48.Images.SetKeyName(0, "edit.png")
        Me.imgFormPnl48.Images.SetKeyName(1, "floppy_disk2.png")
        Me.imgFormPnl48.Images.SetKeyName(2, "ESC48.png")
        Me.imgFormPnl48.Images.SetKeyName(3, "document_plain_new.png")
        Me.imgFormPnl48.Images.SetKeyName(4, "documents_new.png")
        Me.imgFormPnl48.Images.SetKeyName(5, "delete.png")
        Me.imgFormPnl48.Images.SetKeyName(6, "sign_warning48.ico")
        Me.imgFormPnl48.Images.SetKeyName(7, "smail48.png")
        Me.imgFormPnl48.Images.SetKeyName(8, "check48.png")
        Me.imgFormPnl48.Images.SetKeyName(9, "sign_warning48.ico")
        Me.imgFormPnl48.Images.SetKeyName(10, "gear48.ico")
        Me.imgFormPnl48.Images.SetKeyName(11, "sign_warning48.ico")
        Me.imgFormPnl48.Images.SetKeyName(12, "sign_warning48.ico")
        Me.imgFormPnl48.Images.SetKeyName(13, "mail48.png")
        Me.imgFormPnl48.Images.SetKeyName(14, "sign_warning48.ico")
        Me.imgFormPnl48.Images.SetKeyName(15, "refresh48.ico")
        Me.imgFormPnl48.Images.SetKeyName(16, "sign_warning48.ico")
        Me.imgFormPnl48.Images.SetKeyName(17, "sign_warning48.ico")
        Me.imgFormPnl48.Images.SetKeyName(18, "sign_warning48.ico")
        Me.imgFormPnl48.Images.SetKeyName(19, "ok48.ico")
        Me.imgFormPnl48.Images.SetKeyName(20, "paperclip48.ico")
        Me.imgFormPnl48.Images.SetKeyName(21, "workflow48.ico")
        Me.imgFormPnl48.Images.SetKeyName(22, "sign_warning48.ico")
        Me.imgFormPnl48.Images.SetKeyName(23, "sign_warning48.ico")
        Me.imgFormPnl48.Images.SetKeyName(24, "users_family48.ico")
        Me.imgFormPnl48.Images.SetKeyName(25, "nav_down_green48.ico")
        Me.imgFormPnl48.Images.SetKeyName(26, "document_gear48.ico")
        Me.imgFormPnl48.Images.SetKeyName(27, "table_edit48.png")
        Me.imgFormPnl48.Images.SetKeyName(28, "Report48.png")
        '
        'imgQueryPnl48
        '
        Me.imgQueryPnl48.ImageStream = CType(resources.GetObject("imgQueryPnl48.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgQueryPnl48.TransparentColor = System.Drawing.Color.Transparent
        Me.imgQueryPnl48.Images.SetKeyName(0, "Filter48.ico")
        Me.imgQueryPnl48.Images.SetKeyName(1, "Add48.png")
        Me.imgQueryPnl48.Images.SetKeyName(2, "addFilter2_48.png")
        Me.imgQueryPnl48.Images.SetKeyName(3, "undo48.png")
        Me.imgQueryPnl48.Images.SetKeyName(4, "refresh48.png")
        Me.imgQueryPnl48.Images.SetKeyName(5, "filtempty48.png")
        Me.imgQueryPnl48.Images.SetKeyName(6, "Search48.png")
        Me.imgQueryPnl48.Images.SetKeyName(7, "graph.png")
        '
        'imgFileViewerPnl48
        '
        Me.imgFileViewerPnl48.ImageStream = CType(resources.GetObject("imgFileViewerPnl48.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgFileViewerPnl48.TransparentColor = System.Drawing.Color.Transparent
        Me.imgFileViewerPnl48.Images.SetKeyName(0, "warn48.png")
        Me.imgFileViewerPnl48.Images.SetKeyName(1, "warn48.png")
        Me.imgFileViewerPnl48.Images.SetKeyName(2, "warn48.png")
        Me.imgFileViewerPnl48.Images.SetKeyName(3, "warn48.png")
        Me.imgFileViewerPnl48.Images.SetKeyName(4, "warn48.png")
        Me.imgFileViewerPnl48.Images.SetKeyName(5, "warn48.png")
        Me.imgFileViewerPnl48.Images.SetKeyName(6, "warn48.png")
        Me.imgFileViewerPnl48.Images.SetKeyName(7, "open48.png")
        Me.imgFileViewerPnl48.Images.SetKeyName(8, "warn48.png")
        Me.imgFileViewerPnl48.Images.SetKeyName(9, "warn48.png")
        Me.imgFileViewerPnl48.Images.SetKeyName(10, "warn48.png")
        Me.imgFileViewerPnl48.Images.SetKeyName(11, "warn48.png")
        Me.imgFileViewerPnl48.Images.SetKeyName(12, "warn48.png")
        Me.imgFileViewerPnl48.Images.SetKeyName(13, "warn48.png")
        Me.imgFileViewerPnl48.Images.SetKeyName(14, "warn48.png")
        Me.imgFileViewerPnl48.Images.SetKeyName(15, "warn48.png")
        Me.imgFileViewerPnl48.Images.SetKeyName(16, "warn48.png")
        Me.imgFileViewerPnl48.Images.SetKeyName(17, "warn48.png")
    End Sub

End Class
