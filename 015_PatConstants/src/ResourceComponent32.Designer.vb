<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Class ResourceComponent32
    Inherits System.ComponentModel.Component

    'Darstellung wird vom Komponenten-Designer benötigt.
    'Kann mit dem Komponenten-Designer bearbeitet werden.  
    'Nicht mit dem Code-Editor bearbeiten. 
    <System.Diagnostics.DebuggerNonUserCode()> _
Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()

        'Erforderlich für die Unterstützung des Windows.Forms-Komponenten-Designers
        Container.Add(Me)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

    End Sub

    'Die Komponente überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Komponenten-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Komponenten-Designer erforderlich.
    'Das Bearbeiten ist mit dem Komponenten-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ResourceComponent32))
        Me.imgAll32 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgFormPnl32 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgAppendixPnl32 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgFIPnl32 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgListPnl32 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgQueryPnl32 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgNamedIcons32 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgFileViewerPnl32 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgCommandsPnl32 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgHistoryPnl32 = New System.Windows.Forms.ImageList(Me.components)
        '
        'imgAll32
        '
        Me.imgAll32.ImageStream = CType(resources.GetObject("imgAll32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgAll32.TransparentColor = System.Drawing.Color.Transparent
        Me.imgAll32.Images.SetKeyName(0, "32px.png")
        Me.imgAll32.Images.SetKeyName(1, "folder_document.png")
        Me.imgAll32.Images.SetKeyName(2, "printer.png")
        Me.imgAll32.Images.SetKeyName(3, "briefcase.png")
        Me.imgAll32.Images.SetKeyName(4, "users.png")
        Me.imgAll32.Images.SetKeyName(5, "")
        Me.imgAll32.Images.SetKeyName(6, "")
        Me.imgAll32.Images.SetKeyName(7, "earth_network.png")
        Me.imgAll32.Images.SetKeyName(8, "")
        Me.imgAll32.Images.SetKeyName(9, "download.png")
        Me.imgAll32.Images.SetKeyName(10, "signpost2.png")
        Me.imgAll32.Images.SetKeyName(11, "pin2.png")
        Me.imgAll32.Images.SetKeyName(12, "document_empty_view.png")
        Me.imgAll32.Images.SetKeyName(13, "")
        Me.imgAll32.Images.SetKeyName(14, "information.png")
        Me.imgAll32.Images.SetKeyName(15, "information.png")
        Me.imgAll32.Images.SetKeyName(16, "close.png")
        Me.imgAll32.Images.SetKeyName(17, "messages.png")
        Me.imgAll32.Images.SetKeyName(18, "")
        Me.imgAll32.Images.SetKeyName(19, "message.png")
        Me.imgAll32.Images.SetKeyName(20, "folders2.png")
        Me.imgAll32.Images.SetKeyName(21, "book2.png")
        Me.imgAll32.Images.SetKeyName(22, "")
        Me.imgAll32.Images.SetKeyName(23, "")
        Me.imgAll32.Images.SetKeyName(24, "")
        Me.imgAll32.Images.SetKeyName(25, "")
        Me.imgAll32.Images.SetKeyName(26, "")
        Me.imgAll32.Images.SetKeyName(27, "")
        Me.imgAll32.Images.SetKeyName(28, "")
        Me.imgAll32.Images.SetKeyName(29, "")
        Me.imgAll32.Images.SetKeyName(30, "")
        Me.imgAll32.Images.SetKeyName(31, "")
        Me.imgAll32.Images.SetKeyName(32, "plus.png")
        Me.imgAll32.Images.SetKeyName(33, "minus.png")
        Me.imgAll32.Images.SetKeyName(34, "")
        Me.imgAll32.Images.SetKeyName(35, "calendar_clock.png")
        Me.imgAll32.Images.SetKeyName(36, "data_clock.png")
        Me.imgAll32.Images.SetKeyName(37, "lightbulb_on.png")
        Me.imgAll32.Images.SetKeyName(38, "arrow_fork2.png")
        Me.imgAll32.Images.SetKeyName(39, "sort_up_plus.png")
        Me.imgAll32.Images.SetKeyName(40, "calculator_refresh.png")
        Me.imgAll32.Images.SetKeyName(41, "edit.png")
        Me.imgAll32.Images.SetKeyName(42, "document_text.png")
        Me.imgAll32.Images.SetKeyName(43, "clipboard_empty.png")
        Me.imgAll32.Images.SetKeyName(44, "document_empty_check_new.png")
        Me.imgAll32.Images.SetKeyName(45, "document_empty_check.png")
        Me.imgAll32.Images.SetKeyName(46, "SIP32.png")
        Me.imgAll32.Images.SetKeyName(47, "server_document.png")
        Me.imgAll32.Images.SetKeyName(48, "camera.png")
        Me.imgAll32.Images.SetKeyName(49, "clipboard_paste.png")
        Me.imgAll32.Images.SetKeyName(50, "copy.png")
        Me.imgAll32.Images.SetKeyName(51, "earth2_view.png")
        Me.imgAll32.Images.SetKeyName(52, "refresh.png")
        Me.imgAll32.Images.SetKeyName(53, "businessperson.png")
        Me.imgAll32.Images.SetKeyName(54, "history2.png")
        Me.imgAll32.Images.SetKeyName(55, "clipboard_left.png")
        Me.imgAll32.Images.SetKeyName(56, "shelf_full.png")
        Me.imgAll32.Images.SetKeyName(57, "lock_delete.png")
        Me.imgAll32.Images.SetKeyName(58, "para32.png")
        Me.imgAll32.Images.SetKeyName(59, "list_style_numbered.png")
        Me.imgAll32.Images.SetKeyName(60, "filter.png")
        Me.imgAll32.Images.SetKeyName(61, "magnifying_glass.png")
        Me.imgAll32.Images.SetKeyName(62, "")
        Me.imgAll32.Images.SetKeyName(63, "add.png")
        Me.imgAll32.Images.SetKeyName(64, "folder_fav.png")
        Me.imgAll32.Images.SetKeyName(65, "star.png")
        '
        'imgFormPnl32
        '
        Me.imgFormPnl32.ImageStream = CType(resources.GetObject("imgFormPnl32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgFormPnl32.TransparentColor = System.Drawing.Color.Transparent
        Me.imgFormPnl32.Images.SetKeyName(0, "pencil.png")
        Me.imgFormPnl32.Images.SetKeyName(1, "floppy_disk.png")
        Me.imgFormPnl32.Images.SetKeyName(2, "sign_forbidden.png")
        Me.imgFormPnl32.Images.SetKeyName(3, "document_empty_new.png")
        Me.imgFormPnl32.Images.SetKeyName(4, "documents_empty_new.png")
        Me.imgFormPnl32.Images.SetKeyName(5, "delete.png")
        Me.imgFormPnl32.Images.SetKeyName(6, "sign_warning.png")
        Me.imgFormPnl32.Images.SetKeyName(7, "mail_reply_all.png")
        Me.imgFormPnl32.Images.SetKeyName(8, "check.png")
        Me.imgFormPnl32.Images.SetKeyName(9, "sign_warning.png")
        Me.imgFormPnl32.Images.SetKeyName(10, "gearwheels.png")
        Me.imgFormPnl32.Images.SetKeyName(11, "sign_warning.png")
        Me.imgFormPnl32.Images.SetKeyName(12, "sign_warning.png")
        Me.imgFormPnl32.Images.SetKeyName(13, "mail.png")
        Me.imgFormPnl32.Images.SetKeyName(14, "sign_warning.png")
        Me.imgFormPnl32.Images.SetKeyName(15, "refresh.png")
        Me.imgFormPnl32.Images.SetKeyName(16, "sign_warning.png")
        Me.imgFormPnl32.Images.SetKeyName(17, "sign_warning.png")
        Me.imgFormPnl32.Images.SetKeyName(18, "sign_warning.png")
        Me.imgFormPnl32.Images.SetKeyName(19, "navigate_check.png")
        Me.imgFormPnl32.Images.SetKeyName(20, "paperclip.png")
        Me.imgFormPnl32.Images.SetKeyName(21, "window_dialog_play.png")
        Me.imgFormPnl32.Images.SetKeyName(22, "sign_warning.png")
        Me.imgFormPnl32.Images.SetKeyName(23, "sign_warning.png")
        Me.imgFormPnl32.Images.SetKeyName(24, "users_family.png")
        Me.imgFormPnl32.Images.SetKeyName(25, "navigate_down.png")
        Me.imgFormPnl32.Images.SetKeyName(26, "document_empty_gearwheel.png")
        Me.imgFormPnl32.Images.SetKeyName(27, "table_edit.png")
        Me.imgFormPnl32.Images.SetKeyName(28, "document_text_print.png")
        Me.imgFormPnl32.Images.SetKeyName(29, "workflow32.ico")
        Me.imgFormPnl32.Images.SetKeyName(30, "pencil_refresh.png")
        '
        'imgAppendixPnl32
        '
        Me.imgAppendixPnl32.ImageStream = CType(resources.GetObject("imgAppendixPnl32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgAppendixPnl32.TransparentColor = System.Drawing.Color.Transparent
        Me.imgAppendixPnl32.Images.SetKeyName(0, "document_attachment.png")
        '
        'imgFIPnl32
        '
        Me.imgFIPnl32.ImageStream = CType(resources.GetObject("imgFIPnl32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgFIPnl32.TransparentColor = System.Drawing.Color.Transparent
        Me.imgFIPnl32.Images.SetKeyName(0, "sign_warning.png")
        Me.imgFIPnl32.Images.SetKeyName(1, "FI-Insert32.png")
        Me.imgFIPnl32.Images.SetKeyName(2, "sign_warning.png")
        Me.imgFIPnl32.Images.SetKeyName(3, "sign_warning.png")
        Me.imgFIPnl32.Images.SetKeyName(4, "sign_warning.png")
        Me.imgFIPnl32.Images.SetKeyName(5, "sign_warning.png")
        '
        'imgListPnl32
        '
        Me.imgListPnl32.ImageStream = CType(resources.GetObject("imgListPnl32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgListPnl32.TransparentColor = System.Drawing.Color.Transparent
        Me.imgListPnl32.Images.SetKeyName(0, "sign_warning.png")
        Me.imgListPnl32.Images.SetKeyName(1, "sign_warning.png")
        Me.imgListPnl32.Images.SetKeyName(2, "sign_warning.png")
        Me.imgListPnl32.Images.SetKeyName(3, "sign_warning.png")
        Me.imgListPnl32.Images.SetKeyName(4, "sign_warning.png")
        Me.imgListPnl32.Images.SetKeyName(5, "sign_warning.png")
        Me.imgListPnl32.Images.SetKeyName(6, "sign_warning.png")
        Me.imgListPnl32.Images.SetKeyName(7, "sign_warning.png")
        Me.imgListPnl32.Images.SetKeyName(8, "navigate_right.png")
        Me.imgListPnl32.Images.SetKeyName(9, "navigate_left.png")
        Me.imgListPnl32.Images.SetKeyName(10, "sign_warning.png")
        Me.imgListPnl32.Images.SetKeyName(11, "sign_warning.png")
        Me.imgListPnl32.Images.SetKeyName(12, "sign_warning.png")
        Me.imgListPnl32.Images.SetKeyName(13, "sign_warning.png")
        Me.imgListPnl32.Images.SetKeyName(14, "sign_warning.png")
        Me.imgListPnl32.Images.SetKeyName(15, "sign_warning.png")
        Me.imgListPnl32.Images.SetKeyName(16, "sign_warning.png")
        Me.imgListPnl32.Images.SetKeyName(17, "sign_warning.png")
        Me.imgListPnl32.Images.SetKeyName(18, "sign_warning.png")
        Me.imgListPnl32.Images.SetKeyName(19, "sign_warning.png")
        Me.imgListPnl32.Images.SetKeyName(20, "sign_warning.png")
        Me.imgListPnl32.Images.SetKeyName(21, "sign_warning.png")
        Me.imgListPnl32.Images.SetKeyName(22, "sign_warning.png")
        Me.imgListPnl32.Images.SetKeyName(23, "sign_warning.png")
        Me.imgListPnl32.Images.SetKeyName(24, "sign_warning.png")
        Me.imgListPnl32.Images.SetKeyName(25, "document_text_view.png")
        Me.imgListPnl32.Images.SetKeyName(26, "history2.png")
        Me.imgListPnl32.Images.SetKeyName(27, "nav_left_right.png")
        Me.imgListPnl32.Images.SetKeyName(28, "delete.png")
        Me.imgListPnl32.Images.SetKeyName(29, "plus_plus.png")
        Me.imgListPnl32.Images.SetKeyName(30, "navigate_plus.png")
        Me.imgListPnl32.Images.SetKeyName(31, "history2.png")
        Me.imgListPnl32.Images.SetKeyName(32, "screwdriver.png")
        Me.imgListPnl32.Images.SetKeyName(33, "printer.png")
        Me.imgListPnl32.Images.SetKeyName(34, "windows.png")
        Me.imgListPnl32.Images.SetKeyName(35, "list_style_bullets.png")
        Me.imgListPnl32.Images.SetKeyName(36, "sort_up_down2.png")
        Me.imgListPnl32.Images.SetKeyName(37, "refresh.png")
        Me.imgListPnl32.Images.SetKeyName(38, "document_text_find.png")
        Me.imgListPnl32.Images.SetKeyName(39, "document_text.png")
        Me.imgListPnl32.Images.SetKeyName(40, "check.png")
        Me.imgListPnl32.Images.SetKeyName(41, "nav_left.png")
        Me.imgListPnl32.Images.SetKeyName(42, "sign_warning.png")
        Me.imgListPnl32.Images.SetKeyName(43, "arrow_up.png")
        Me.imgListPnl32.Images.SetKeyName(44, "arrow_down.png")
        Me.imgListPnl32.Images.SetKeyName(45, "arrow_barrier.png")
        Me.imgListPnl32.Images.SetKeyName(46, "arrow_barrier_down.png")
        Me.imgListPnl32.Images.SetKeyName(47, "sign_forbidden.png")
        Me.imgListPnl32.Images.SetKeyName(48, "sign_forbidden.png")
        Me.imgListPnl32.Images.SetKeyName(49, "elements_tree.png")
        '
        'imgQueryPnl32
        '
        Me.imgQueryPnl32.ImageStream = CType(resources.GetObject("imgQueryPnl32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgQueryPnl32.TransparentColor = System.Drawing.Color.Transparent
        Me.imgQueryPnl32.Images.SetKeyName(0, "funnel.png")
        Me.imgQueryPnl32.Images.SetKeyName(1, "plus.png")
        Me.imgQueryPnl32.Images.SetKeyName(2, "addFilter2_32.png")
        Me.imgQueryPnl32.Images.SetKeyName(3, "undo.png")
        Me.imgQueryPnl32.Images.SetKeyName(4, "refresh.png")
        Me.imgQueryPnl32.Images.SetKeyName(5, "text_field.png")
        Me.imgQueryPnl32.Images.SetKeyName(6, "magnifying_glass.png")
        Me.imgQueryPnl32.Images.SetKeyName(7, "graph.png")
        '
        'imgNamedIcons32
        '
        Me.imgNamedIcons32.ImageStream = CType(resources.GetObject("imgNamedIcons32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgNamedIcons32.TransparentColor = System.Drawing.Color.Transparent
        Me.imgNamedIcons32.Images.SetKeyName(0, "")
        Me.imgNamedIcons32.Images.SetKeyName(1, "")
        Me.imgNamedIcons32.Images.SetKeyName(2, "")
        Me.imgNamedIcons32.Images.SetKeyName(3, "")
        Me.imgNamedIcons32.Images.SetKeyName(4, "")
        Me.imgNamedIcons32.Images.SetKeyName(5, "")
        Me.imgNamedIcons32.Images.SetKeyName(6, "")
        Me.imgNamedIcons32.Images.SetKeyName(7, "")
        Me.imgNamedIcons32.Images.SetKeyName(8, "")
        Me.imgNamedIcons32.Images.SetKeyName(9, "gear.png")
        Me.imgNamedIcons32.Images.SetKeyName(10, "gear.png")
        Me.imgNamedIcons32.Images.SetKeyName(11, "gear.png")
        Me.imgNamedIcons32.Images.SetKeyName(12, "text_sum.png")
        Me.imgNamedIcons32.Images.SetKeyName(13, "symbol_sum.png")
        '
        'imgFileViewerPnl32
        '
        Me.imgFileViewerPnl32.ImageStream = CType(resources.GetObject("imgFileViewerPnl32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgFileViewerPnl32.TransparentColor = System.Drawing.Color.Transparent
        Me.imgFileViewerPnl32.Images.SetKeyName(0, "warn32.png")
        Me.imgFileViewerPnl32.Images.SetKeyName(1, "warn32.png")
        Me.imgFileViewerPnl32.Images.SetKeyName(2, "warn32.png")
        Me.imgFileViewerPnl32.Images.SetKeyName(3, "warn32.png")
        Me.imgFileViewerPnl32.Images.SetKeyName(4, "warn32.png")
        Me.imgFileViewerPnl32.Images.SetKeyName(5, "warn32.png")
        Me.imgFileViewerPnl32.Images.SetKeyName(6, "warn32.png")
        Me.imgFileViewerPnl32.Images.SetKeyName(7, "open32.png")
        Me.imgFileViewerPnl32.Images.SetKeyName(8, "warn32.png")
        Me.imgFileViewerPnl32.Images.SetKeyName(9, "warn32.png")
        Me.imgFileViewerPnl32.Images.SetKeyName(10, "warn32.png")
        Me.imgFileViewerPnl32.Images.SetKeyName(11, "warn32.png")
        Me.imgFileViewerPnl32.Images.SetKeyName(12, "warn32.png")
        Me.imgFileViewerPnl32.Images.SetKeyName(13, "warn32.png")
        Me.imgFileViewerPnl32.Images.SetKeyName(14, "warn32.png")
        Me.imgFileViewerPnl32.Images.SetKeyName(15, "warn32.png")
        Me.imgFileViewerPnl32.Images.SetKeyName(16, "warn32.png")
        Me.imgFileViewerPnl32.Images.SetKeyName(17, "warn32.png")
        '
        'imgCommandsPnl32
        '
        Me.imgCommandsPnl32.ImageStream = CType(resources.GetObject("imgCommandsPnl32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgCommandsPnl32.TransparentColor = System.Drawing.Color.Transparent
        Me.imgCommandsPnl32.Images.SetKeyName(0, "PROCESSING.ico")
        Me.imgCommandsPnl32.Images.SetKeyName(1, "P.png")
        '
        'imgHistoryPnl32
        '
        Me.imgHistoryPnl32.ImageStream = CType(resources.GetObject("imgHistoryPnl32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgHistoryPnl32.TransparentColor = System.Drawing.Color.Transparent
        Me.imgHistoryPnl32.Images.SetKeyName(0, "sign_warning.png")
        Me.imgHistoryPnl32.Images.SetKeyName(1, "sign_warning.png")
        Me.imgHistoryPnl32.Images.SetKeyName(2, "clock_back.png")

    End Sub
    Friend WithEvents imgAll32 As System.Windows.Forms.ImageList
    Friend WithEvents imgFormPnl32 As System.Windows.Forms.ImageList
    Friend WithEvents imgAppendixPnl32 As System.Windows.Forms.ImageList
    Friend WithEvents imgFIPnl32 As System.Windows.Forms.ImageList
    Friend WithEvents imgListPnl32 As System.Windows.Forms.ImageList
    Friend WithEvents imgQueryPnl32 As System.Windows.Forms.ImageList
    Friend WithEvents imgNamedIcons32 As System.Windows.Forms.ImageList
    Friend WithEvents imgFileViewerPnl32 As System.Windows.Forms.ImageList
    Friend WithEvents imgCommandsPnl32 As System.Windows.Forms.ImageList
    Friend WithEvents imgHistoryPnl32 As System.Windows.Forms.ImageList
End Class
