Imports System.ComponentModel

Partial Class ResourceComponent
    Inherits System.ComponentModel.Component

    'Component overrides dispose to clean up component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    ' Component konstruieren
    Public Sub New(Container As IContainer)
        MyClass.New()
        Container.Add(Me)
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Friend WithEvents imgAll16 As System.Windows.Forms.ImageList
    Friend WithEvents imgQueryPnl16 As System.Windows.Forms.ImageList
    Friend WithEvents imgHistoryPnl16 As System.Windows.Forms.ImageList
    Friend WithEvents imgFormPnl16 As System.Windows.Forms.ImageList
    Friend WithEvents imgListPnl16 As System.Windows.Forms.ImageList
    Friend WithEvents imgFIPnl16 As System.Windows.Forms.ImageList
    Friend WithEvents imgTaskPnl16 As System.Windows.Forms.ImageList
    Friend WithEvents imgTextPnl16 As System.Windows.Forms.ImageList
    Friend WithEvents imgWebPnl16 As System.Windows.Forms.ImageList
    Friend WithEvents imgMainFrmMenu16 As System.Windows.Forms.ImageList
    Friend WithEvents imgAppendixPnl16 As System.Windows.Forms.ImageList
    Friend WithEvents imgNamedIcons16 As System.Windows.Forms.ImageList
    Friend WithEvents imgFileViewerPnl16 As System.Windows.Forms.ImageList
    Friend WithEvents imgCommandsPnl16 As System.Windows.Forms.ImageList
    Friend WithEvents imgPrintPnl16 As System.Windows.Forms.ImageList
    Friend WithEvents imgRelations16 As System.Windows.Forms.ImageList
    Friend WithEvents imgConstraint16 As System.Windows.Forms.ImageList
    Friend WithEvents imgNotesPnl16 As ImageList
    Friend WithEvents imgQuViPnl16 As ImageList
    Friend WithEvents imgValidationPnl16 As ImageList

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources = New System.ComponentModel.ComponentResourceManager(GetType(ResourceComponent))
        Me.imgAll16 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgQueryPnl16 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgHistoryPnl16 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgFormPnl16 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgListPnl16 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgFIPnl16 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgTaskPnl16 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgTextPnl16 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgValidationPnl16 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgWebPnl16 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgMainFrmMenu16 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgAppendixPnl16 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgNamedIcons16 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgFileViewerPnl16 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgCommandsPnl16 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgPrintPnl16 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgRelations16 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgConstraint16 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgNotesPnl16 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgQuViPnl16 = New System.Windows.Forms.ImageList(Me.components)
        '
        'imgAll16
        '
        Me.imgAll16.ImageStream = CType(resources.GetObject("imgAll16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgAll16.TransparentColor = System.Drawing.Color.Transparent
        Me.imgAll16.Images.SetKeyName(0, "16px.ico")
        Me.imgAll16.Images.SetKeyName(1, "folder_document.png")
        Me.imgAll16.Images.SetKeyName(2, "printer.png")
        Me.imgAll16.Images.SetKeyName(3, "briefcase.png")
        Me.imgAll16.Images.SetKeyName(4, "users_family.png")
        Me.imgAll16.Images.SetKeyName(5, "document_ms_word.png")
        Me.imgAll16.Images.SetKeyName(6, "document_pdf.png")
        Me.imgAll16.Images.SetKeyName(7, "earth_network.png")
        Me.imgAll16.Images.SetKeyName(8, "pens.png")
        Me.imgAll16.Images.SetKeyName(9, "download.png")
        Me.imgAll16.Images.SetKeyName(10, "signpost2.png")
        Me.imgAll16.Images.SetKeyName(11, "pin2.png")
        Me.imgAll16.Images.SetKeyName(12, "question.png")
        Me.imgAll16.Images.SetKeyName(13, "")
        Me.imgAll16.Images.SetKeyName(14, "information.png")
        Me.imgAll16.Images.SetKeyName(15, "information.png")
        Me.imgAll16.Images.SetKeyName(16, "close.png")
        Me.imgAll16.Images.SetKeyName(17, "messages.png")
        Me.imgAll16.Images.SetKeyName(18, "")
        Me.imgAll16.Images.SetKeyName(19, "message.png")
        Me.imgAll16.Images.SetKeyName(20, "folders2.png")
        Me.imgAll16.Images.SetKeyName(21, "book2.png")
        Me.imgAll16.Images.SetKeyName(22, "PropertiesHS.png")
        Me.imgAll16.Images.SetKeyName(23, "")
        Me.imgAll16.Images.SetKeyName(24, "graphics_tablet.png")
        Me.imgAll16.Images.SetKeyName(25, "graphics_tablet_add.png")
        Me.imgAll16.Images.SetKeyName(26, "Portfolio.ico")
        Me.imgAll16.Images.SetKeyName(27, "chart_line_percent.png")
        Me.imgAll16.Images.SetKeyName(28, "elements_tree.png")
        Me.imgAll16.Images.SetKeyName(29, "windows.png")
        Me.imgAll16.Images.SetKeyName(30, "earth2.png")
        Me.imgAll16.Images.SetKeyName(31, "weight.png")
        Me.imgAll16.Images.SetKeyName(32, "plus.png")
        Me.imgAll16.Images.SetKeyName(33, "minus.png")
        Me.imgAll16.Images.SetKeyName(34, "scales.png")
        Me.imgAll16.Images.SetKeyName(35, "calendar_clock.png")
        Me.imgAll16.Images.SetKeyName(36, "data_clock.png")
        Me.imgAll16.Images.SetKeyName(37, "lightbulb_on.png")
        Me.imgAll16.Images.SetKeyName(38, "arrow_fork2.png")
        Me.imgAll16.Images.SetKeyName(39, "sort_up_plus.png")
        Me.imgAll16.Images.SetKeyName(40, "refresh.png")
        Me.imgAll16.Images.SetKeyName(41, "edit.png")
        Me.imgAll16.Images.SetKeyName(42, "document_text.png")
        Me.imgAll16.Images.SetKeyName(43, "clipboard_empty.png")
        Me.imgAll16.Images.SetKeyName(44, "document_empty_new.png")
        Me.imgAll16.Images.SetKeyName(45, "document_empty_check.png")
        Me.imgAll16.Images.SetKeyName(46, "open_sip.png")
        Me.imgAll16.Images.SetKeyName(47, "server_document.png")
        Me.imgAll16.Images.SetKeyName(48, "camera.png")
        Me.imgAll16.Images.SetKeyName(49, "clipboard_paste.png")
        Me.imgAll16.Images.SetKeyName(50, "copy.png")
        Me.imgAll16.Images.SetKeyName(51, "earth2_view.png")
        Me.imgAll16.Images.SetKeyName(52, "refresh.png")
        Me.imgAll16.Images.SetKeyName(53, "businessperson.png")
        Me.imgAll16.Images.SetKeyName(54, "history2.png")
        Me.imgAll16.Images.SetKeyName(55, "clipboard_left.png")
        Me.imgAll16.Images.SetKeyName(56, "shelf_full.png")
        Me.imgAll16.Images.SetKeyName(57, "lock_delete.png")
        Me.imgAll16.Images.SetKeyName(58, "symbol_paragraph.png")
        Me.imgAll16.Images.SetKeyName(59, "table.png")
        Me.imgAll16.Images.SetKeyName(60, "funnel.png")
        Me.imgAll16.Images.SetKeyName(61, "magnifying_glass.png")
        Me.imgAll16.Images.SetKeyName(62, "")
        Me.imgAll16.Images.SetKeyName(63, "add.png")
        Me.imgAll16.Images.SetKeyName(64, "folder_star2.png")
        Me.imgAll16.Images.SetKeyName(65, "star.png")
        '
        'imgQueryPnl16
        '
        Me.imgQueryPnl16.ImageStream = CType(resources.GetObject("imgQueryPnl16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgQueryPnl16.TransparentColor = System.Drawing.Color.Transparent
        Me.imgQueryPnl16.Images.SetKeyName(0, "funnel.png")
        Me.imgQueryPnl16.Images.SetKeyName(1, "plus.png")
        Me.imgQueryPnl16.Images.SetKeyName(2, "funnel_add.png")
        Me.imgQueryPnl16.Images.SetKeyName(3, "undo.png")
        Me.imgQueryPnl16.Images.SetKeyName(4, "refresh.png")
        Me.imgQueryPnl16.Images.SetKeyName(5, "text_field.png")
        Me.imgQueryPnl16.Images.SetKeyName(6, "magnifying_glass.png")
        Me.imgQueryPnl16.Images.SetKeyName(7, "graph.png")
        '
        'imgHistoryPnl16
        '
        Me.imgHistoryPnl16.ImageStream = CType(resources.GetObject("imgHistoryPnl16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgHistoryPnl16.TransparentColor = System.Drawing.Color.Transparent
        Me.imgHistoryPnl16.Images.SetKeyName(0, "history2.png")
        Me.imgHistoryPnl16.Images.SetKeyName(1, "document_ms_word.png")
        Me.imgHistoryPnl16.Images.SetKeyName(2, "clock_back.png")
        '
        'imgFormPnl16
        '
        Me.imgFormPnl16.ImageStream = CType(resources.GetObject("imgFormPnl16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgFormPnl16.TransparentColor = System.Drawing.Color.Transparent
        Me.imgFormPnl16.Images.SetKeyName(0, "pencil.png")
        Me.imgFormPnl16.Images.SetKeyName(1, "floppy_disk.png")
        Me.imgFormPnl16.Images.SetKeyName(2, "sign_forbidden.png")
        Me.imgFormPnl16.Images.SetKeyName(3, "document_empty_new.png")
        Me.imgFormPnl16.Images.SetKeyName(4, "documents_empty_new.png")
        Me.imgFormPnl16.Images.SetKeyName(5, "delete.png")
        Me.imgFormPnl16.Images.SetKeyName(6, "users.png")
        Me.imgFormPnl16.Images.SetKeyName(7, "mail_reply_all.png")
        Me.imgFormPnl16.Images.SetKeyName(8, "check.png")
        Me.imgFormPnl16.Images.SetKeyName(9, "Espacenet.ico")
        Me.imgFormPnl16.Images.SetKeyName(10, "gearwheels.png")
        Me.imgFormPnl16.Images.SetKeyName(11, "message_left.png")
        Me.imgFormPnl16.Images.SetKeyName(12, "messages_left.png")
        Me.imgFormPnl16.Images.SetKeyName(13, "mail.png")
        Me.imgFormPnl16.Images.SetKeyName(14, "messages.png")
        Me.imgFormPnl16.Images.SetKeyName(15, "refresh.png")
        Me.imgFormPnl16.Images.SetKeyName(16, "espacenet_add.ico")
        Me.imgFormPnl16.Images.SetKeyName(17, "espacenet_add_download.ico")
        Me.imgFormPnl16.Images.SetKeyName(18, "espacenet_download.ico")
        Me.imgFormPnl16.Images.SetKeyName(19, "navigate_check.png")
        Me.imgFormPnl16.Images.SetKeyName(20, "paperclip.png")
        Me.imgFormPnl16.Images.SetKeyName(21, "window_dialog_play.png")
        Me.imgFormPnl16.Images.SetKeyName(22, "uspto.png")
        Me.imgFormPnl16.Images.SetKeyName(23, "calculator_refresh.png")
        Me.imgFormPnl16.Images.SetKeyName(24, "users_family.png")
        Me.imgFormPnl16.Images.SetKeyName(25, "navigate_down.png")
        Me.imgFormPnl16.Images.SetKeyName(26, "document_empty_gearwheel.png")
        Me.imgFormPnl16.Images.SetKeyName(27, "table_edit.png")
        Me.imgFormPnl16.Images.SetKeyName(28, "document_text_printer.png")
        Me.imgFormPnl16.Images.SetKeyName(29, "elements_hierarchy.ico")
        Me.imgFormPnl16.Images.SetKeyName(30, "pencil_refresh.png")
        '
        'imgListPnl16
        '
        Me.imgListPnl16.ImageStream = CType(resources.GetObject("imgListPnl16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgListPnl16.TransparentColor = System.Drawing.Color.Transparent
        Me.imgListPnl16.Images.SetKeyName(0, "table.png")
        Me.imgListPnl16.Images.SetKeyName(1, "floppy_disk.png")
        Me.imgListPnl16.Images.SetKeyName(2, "group_list.png")
        Me.imgListPnl16.Images.SetKeyName(3, "spreadsheet_sum.png")
        Me.imgListPnl16.Images.SetKeyName(4, "")
        Me.imgListPnl16.Images.SetKeyName(5, "")
        Me.imgListPnl16.Images.SetKeyName(6, "")
        Me.imgListPnl16.Images.SetKeyName(7, "")
        Me.imgListPnl16.Images.SetKeyName(8, "navigate_right.png")
        Me.imgListPnl16.Images.SetKeyName(9, "navigate_left.png")
        Me.imgListPnl16.Images.SetKeyName(10, "funnel.png")
        Me.imgListPnl16.Images.SetKeyName(11, "arrow_right.png")
        Me.imgListPnl16.Images.SetKeyName(12, "arrow_barrier_right.png")
        Me.imgListPnl16.Images.SetKeyName(13, "question.png")
        Me.imgListPnl16.Images.SetKeyName(14, "copy.png")
        Me.imgListPnl16.Images.SetKeyName(15, "indent_increase.png")
        Me.imgListPnl16.Images.SetKeyName(16, "printer.png")
        Me.imgListPnl16.Images.SetKeyName(17, "sort_up_down2.png")
        Me.imgListPnl16.Images.SetKeyName(18, "export_xls.png")
        Me.imgListPnl16.Images.SetKeyName(19, "export_rtf.png")
        Me.imgListPnl16.Images.SetKeyName(20, "export_pdf.png")
        Me.imgListPnl16.Images.SetKeyName(21, "export_html.png")
        Me.imgListPnl16.Images.SetKeyName(22, "export_csv.png")
        Me.imgListPnl16.Images.SetKeyName(23, "export_txt.png")
        Me.imgListPnl16.Images.SetKeyName(24, "export_xml.png")
        Me.imgListPnl16.Images.SetKeyName(25, "eye.png")
        Me.imgListPnl16.Images.SetKeyName(26, "history2.png")
        Me.imgListPnl16.Images.SetKeyName(27, "navigate_left_right.png")
        Me.imgListPnl16.Images.SetKeyName(28, "delete.png")
        Me.imgListPnl16.Images.SetKeyName(29, "plus_plus.png")
        Me.imgListPnl16.Images.SetKeyName(30, "navigate_plus.png")
        Me.imgListPnl16.Images.SetKeyName(31, "history2.png")
        Me.imgListPnl16.Images.SetKeyName(32, "screwdriver.png")
        Me.imgListPnl16.Images.SetKeyName(33, "printer.png")
        Me.imgListPnl16.Images.SetKeyName(34, "windows.png")
        Me.imgListPnl16.Images.SetKeyName(35, "list_style_bullets.png")
        Me.imgListPnl16.Images.SetKeyName(36, "sort_up_down2.png")
        Me.imgListPnl16.Images.SetKeyName(37, "refresh.png")
        Me.imgListPnl16.Images.SetKeyName(38, "document_text_find.png")
        Me.imgListPnl16.Images.SetKeyName(39, "text.png")
        Me.imgListPnl16.Images.SetKeyName(40, "check.png")
        Me.imgListPnl16.Images.SetKeyName(41, "nav_left.png")
        Me.imgListPnl16.Images.SetKeyName(42, "fit_to_width.png")
        Me.imgListPnl16.Images.SetKeyName(43, "arrow_up.png")
        Me.imgListPnl16.Images.SetKeyName(44, "arrow_down.png")
        Me.imgListPnl16.Images.SetKeyName(45, "arrow_barrier.png")
        Me.imgListPnl16.Images.SetKeyName(46, "arrow_barrier_down.png")
        Me.imgListPnl16.Images.SetKeyName(47, "table_merge.png")
        Me.imgListPnl16.Images.SetKeyName(48, "table_selection_block.png")
        Me.imgListPnl16.Images.SetKeyName(49, "elements_tree.png")
        '
        'imgFIPnl16
        '
        Me.imgFIPnl16.ImageStream = CType(resources.GetObject("imgFIPnl16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgFIPnl16.TransparentColor = System.Drawing.Color.Transparent
        Me.imgFIPnl16.Images.SetKeyName(0, "information_filled.png")
        Me.imgFIPnl16.Images.SetKeyName(1, "go_to.png")
        Me.imgFIPnl16.Images.SetKeyName(2, "go_to_delete.ico")
        Me.imgFIPnl16.Images.SetKeyName(3, "information_filled_open.ico")
        Me.imgFIPnl16.Images.SetKeyName(4, "information_filled_add.ico")
        Me.imgFIPnl16.Images.SetKeyName(5, "information_filled_check.ico")
        Me.imgFIPnl16.Images.SetKeyName(6, "information_filled_question.ico")
        '
        'imgTaskPnl16
        '
        Me.imgTaskPnl16.ImageStream = CType(resources.GetObject("imgTaskPnl16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgTaskPnl16.TransparentColor = System.Drawing.Color.Transparent
        Me.imgTaskPnl16.Images.SetKeyName(0, "clipboard_checks.png")
        Me.imgTaskPnl16.Images.SetKeyName(1, "drop_down_list.png")
        Me.imgTaskPnl16.Images.SetKeyName(2, "plus_line_minus.png")
        '
        'imgTextPnl16
        '
        Me.imgTextPnl16.ImageStream = CType(resources.GetObject("imgTextPnl16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgTextPnl16.TransparentColor = System.Drawing.Color.Transparent
        Me.imgTextPnl16.Images.SetKeyName(0, "")
        Me.imgTextPnl16.Images.SetKeyName(1, "")
        Me.imgTextPnl16.Images.SetKeyName(2, "delete.png")
        '
        'imgValidationPnl16
        '
        Me.imgValidationPnl16.ImageStream = CType(resources.GetObject("imgValidationPnl16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgValidationPnl16.TransparentColor = System.Drawing.Color.Transparent
        Me.imgValidationPnl16.Images.SetKeyName(0, "clipboard_checks.png")
        Me.imgValidationPnl16.Images.SetKeyName(1, "clipboard.png")
        Me.imgValidationPnl16.Images.SetKeyName(2, "delete.png")
        Me.imgValidationPnl16.Images.SetKeyName(3, "sign_warning.png")
        '
        'imgWebPnl16
        '
        Me.imgWebPnl16.ImageStream = CType(resources.GetObject("imgWebPnl16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgWebPnl16.TransparentColor = System.Drawing.Color.Transparent
        Me.imgWebPnl16.Images.SetKeyName(0, "home.png")
        Me.imgWebPnl16.Images.SetKeyName(1, "")
        Me.imgWebPnl16.Images.SetKeyName(2, "refresh.png")
        Me.imgWebPnl16.Images.SetKeyName(3, "sign_warning.png")
        Me.imgWebPnl16.Images.SetKeyName(4, "printer.png")
        Me.imgWebPnl16.Images.SetKeyName(5, "floppy_disk.png")
        '
        'imgMainFrmMenu16
        '
        Me.imgMainFrmMenu16.ImageStream = CType(resources.GetObject("imgMainFrmMenu16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMainFrmMenu16.TransparentColor = System.Drawing.Color.Transparent
        Me.imgMainFrmMenu16.Images.SetKeyName(0, "")
        Me.imgMainFrmMenu16.Images.SetKeyName(1, "flag_germany.png")
        Me.imgMainFrmMenu16.Images.SetKeyName(2, "flag_united_kingdom.png")
        Me.imgMainFrmMenu16.Images.SetKeyName(3, "undo.png")
        Me.imgMainFrmMenu16.Images.SetKeyName(4, "redo.png")
        Me.imgMainFrmMenu16.Images.SetKeyName(5, "information.png")
        Me.imgMainFrmMenu16.Images.SetKeyName(6, "printer.png")
        Me.imgMainFrmMenu16.Images.SetKeyName(7, "earth_network.png")
        Me.imgMainFrmMenu16.Images.SetKeyName(8, "power.png")
        Me.imgMainFrmMenu16.Images.SetKeyName(9, "")
        Me.imgMainFrmMenu16.Images.SetKeyName(10, "floppy_drive.png")
        Me.imgMainFrmMenu16.Images.SetKeyName(11, "folder_open.png")
        Me.imgMainFrmMenu16.Images.SetKeyName(12, "")
        Me.imgMainFrmMenu16.Images.SetKeyName(13, "")
        Me.imgMainFrmMenu16.Images.SetKeyName(14, "wax_seal.png")
        Me.imgMainFrmMenu16.Images.SetKeyName(15, "")
        Me.imgMainFrmMenu16.Images.SetKeyName(16, "")
        Me.imgMainFrmMenu16.Images.SetKeyName(17, "book_question.png")
        Me.imgMainFrmMenu16.Images.SetKeyName(18, "lock.gif")
        Me.imgMainFrmMenu16.Images.SetKeyName(19, "Garbage.ico")
        Me.imgMainFrmMenu16.Images.SetKeyName(20, "paperclip.png")
        Me.imgMainFrmMenu16.Images.SetKeyName(21, "gearwheels.ico")
        Me.imgMainFrmMenu16.Images.SetKeyName(22, "wrench.png")
        '
        'imgAppendixPnl16
        '
        Me.imgAppendixPnl16.ImageStream = CType(resources.GetObject("imgAppendixPnl16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgAppendixPnl16.TransparentColor = System.Drawing.Color.Transparent
        Me.imgAppendixPnl16.Images.SetKeyName(0, "document_attachment.png")
        Me.imgAppendixPnl16.Images.SetKeyName(1, "document_ms_word.png")
        Me.imgAppendixPnl16.Images.SetKeyName(2, "drop_down_list.png")
        Me.imgAppendixPnl16.Images.SetKeyName(3, "plus_line_minus.png")
        Me.imgAppendixPnl16.Images.SetKeyName(4, "target.png")
        Me.imgAppendixPnl16.Images.SetKeyName(5, "gearwheels.png")
        Me.imgAppendixPnl16.Images.SetKeyName(6, "magnifying_glass.png")
        Me.imgAppendixPnl16.Images.SetKeyName(7, "delete.png")
        '
        'imgNamedIcons16
        '
        Me.imgNamedIcons16.ImageStream = CType(resources.GetObject("imgNamedIcons16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgNamedIcons16.TransparentColor = System.Drawing.Color.Transparent
        Me.imgNamedIcons16.Images.SetKeyName(0, "sign_forbidden.png")
        Me.imgNamedIcons16.Images.SetKeyName(1, "sign_warning.png")
        Me.imgNamedIcons16.Images.SetKeyName(2, "gearwheel.png")
        Me.imgNamedIcons16.Images.SetKeyName(3, "earth2_plug.png")
        Me.imgNamedIcons16.Images.SetKeyName(4, "")
        Me.imgNamedIcons16.Images.SetKeyName(5, "check.png")
        Me.imgNamedIcons16.Images.SetKeyName(6, "delete.png")
        Me.imgNamedIcons16.Images.SetKeyName(7, "information.png")
        Me.imgNamedIcons16.Images.SetKeyName(8, "question.png")
        Me.imgNamedIcons16.Images.SetKeyName(9, "bling_green.png")
        Me.imgNamedIcons16.Images.SetKeyName(10, "bling_gray.png")
        Me.imgNamedIcons16.Images.SetKeyName(11, "bling_red.png")
        Me.imgNamedIcons16.Images.SetKeyName(12, "sum.png")
        Me.imgNamedIcons16.Images.SetKeyName(13, "sum.png")
        '
        'imgFileViewerPnl16
        '
        Me.imgFileViewerPnl16.ImageStream = CType(resources.GetObject("imgFileViewerPnl16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgFileViewerPnl16.TransparentColor = System.Drawing.Color.Transparent
        Me.imgFileViewerPnl16.Images.SetKeyName(0, "home_network.png")
        Me.imgFileViewerPnl16.Images.SetKeyName(1, "earth2.png")
        Me.imgFileViewerPnl16.Images.SetKeyName(2, "refresh.png")
        Me.imgFileViewerPnl16.Images.SetKeyName(3, "sign_warning.png")
        Me.imgFileViewerPnl16.Images.SetKeyName(4, "printer.png")
        Me.imgFileViewerPnl16.Images.SetKeyName(5, "book2.png")
        Me.imgFileViewerPnl16.Images.SetKeyName(6, "window_split_hor.png")
        Me.imgFileViewerPnl16.Images.SetKeyName(7, "folder_open.png")
        Me.imgFileViewerPnl16.Images.SetKeyName(8, "plus.png")
        Me.imgFileViewerPnl16.Images.SetKeyName(9, "minus.png")
        Me.imgFileViewerPnl16.Images.SetKeyName(10, "document_text.png")
        Me.imgFileViewerPnl16.Images.SetKeyName(11, "print_layout_continous.png")
        Me.imgFileViewerPnl16.Images.SetKeyName(12, "hand_spread.png")
        Me.imgFileViewerPnl16.Images.SetKeyName(13, "zoom_in.png")
        Me.imgFileViewerPnl16.Images.SetKeyName(14, "zoom_out.png")
        Me.imgFileViewerPnl16.Images.SetKeyName(15, "selection_zoom_in.png")
        Me.imgFileViewerPnl16.Images.SetKeyName(16, "text_select.png")
        Me.imgFileViewerPnl16.Images.SetKeyName(17, "OCR.ico")
        Me.imgFileViewerPnl16.Images.SetKeyName(18, "nav_left.png")
        Me.imgFileViewerPnl16.Images.SetKeyName(19, "nav_right.png")
        Me.imgFileViewerPnl16.Images.SetKeyName(20, "fit_to_size.png")
        Me.imgFileViewerPnl16.Images.SetKeyName(21, "fit_1_1.png")
        Me.imgFileViewerPnl16.Images.SetKeyName(22, "fit_to_height.png")
        Me.imgFileViewerPnl16.Images.SetKeyName(23, "fit_to_width.png")
        Me.imgFileViewerPnl16.Images.SetKeyName(24, "page_mosaic.png")
        Me.imgFileViewerPnl16.Images.SetKeyName(25, "print_layout_continous.png")
        '
        'imgCommandsPnl16
        '
        Me.imgCommandsPnl16.ImageStream = CType(resources.GetObject("imgCommandsPnl16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgCommandsPnl16.TransparentColor = System.Drawing.Color.Transparent
        Me.imgCommandsPnl16.Images.SetKeyName(0, "progress_bar.png")
        Me.imgCommandsPnl16.Images.SetKeyName(1, "P0.png")
        '
        'imgPrintPnl16
        '
        Me.imgPrintPnl16.ImageStream = CType(resources.GetObject("imgPrintPnl16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgPrintPnl16.TransparentColor = System.Drawing.Color.Transparent
        Me.imgPrintPnl16.Images.SetKeyName(0, "document_text_refresh.png")
        '
        'imgRelations16
        '
        Me.imgRelations16.ImageStream = CType(resources.GetObject("imgRelations16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgRelations16.TransparentColor = System.Drawing.Color.Transparent
        Me.imgRelations16.Images.SetKeyName(0, "relation_to.png")
        Me.imgRelations16.Images.SetKeyName(1, "related_to.png")
        Me.imgRelations16.Images.SetKeyName(2, "fortress_tower.png")
        Me.imgRelations16.Images.SetKeyName(3, "home.png")
        Me.imgRelations16.Images.SetKeyName(4, "EARPHONE1.ico")
        '
        'imgConstraint16
        '
        Me.imgConstraint16.ImageStream = CType(resources.GetObject("imgConstraint16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgConstraint16.TransparentColor = System.Drawing.Color.Transparent
        Me.imgConstraint16.Images.SetKeyName(0, "user_lock.png")
        '
        'imgNotesPnl16
        '
        Me.imgNotesPnl16.ImageStream = CType(resources.GetObject("imgNotesPnl16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgNotesPnl16.TransparentColor = System.Drawing.Color.Transparent
        Me.imgNotesPnl16.Images.SetKeyName(0, "notebook.png")
        '
        'imgQuViPnl16
        '
        Me.imgQuViPnl16.ImageStream = CType(resources.GetObject("imgQuViPnl16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgQuViPnl16.TransparentColor = System.Drawing.Color.Transparent
        Me.imgQuViPnl16.Images.SetKeyName(0, "refresh.ico")
    End Sub

End Class
