''' <summary>
''' View panel that can additionally be shown as a dialog.
''' </summary>
Public Interface IDialogPnl
    Inherits IViewPanel

    Sub ShowDialog()


End Interface
