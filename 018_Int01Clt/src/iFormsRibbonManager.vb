Public Interface IFormsRibbonManager
    Inherits IToolManager

    ''' <summary>
    ''' Uses IToolManager.CommandBarHandler as its delegate type, so handlers share that signature.
    ''' </summary>
    Event DropDown_Opened As IToolManager.CommandBarHandler
    ''' <summary>
    ''' Returns Object, so callers cast to the concrete group type of the ribbon in use.
    ''' </summary>
    Function GetOrCreateToolGroup(ByVal name As String, Optional ByVal caption As String = "", Optional ByVal Img As System.Drawing.Image = Nothing) As Object
	Function GetToolGroup(ByVal name As String) As Object
	''' <summary>
	''' imageIndex and DisableImageIndex default to -1. images and LargeImages are ByRef, so the
	''' call may replace the caller's ImageList. With this many optional parameters, pass them by
	''' name.
	''' </summary>
	Function AddBarButton(ByVal name As String, ByVal text As String, Optional ByVal imageIndex As Integer = -1, Optional ByVal style As BarButtonStyle = BarButtonStyle.PushButton, Optional ByVal Category As String = "", Optional ByVal tag As Object = Nothing, Optional ByVal shortCut As ShortCut = Nothing, Optional ByVal paintStyle As BarItemPaintStyle = BarItemPaintStyle.Standard, Optional ByVal caption As String = Nothing, Optional ByRef images As System.Windows.Forms.ImageList = Nothing, Optional ByRef LargeImages As System.Windows.Forms.ImageList = Nothing, Optional ByVal ParentButtonName As String = Nothing, Optional DisableImageIndex As Integer = -1) As Object

	''' <summary>
	''' Ruft das Ribbon auf, parst die ItemLinks des Ribbons nach SubItemLinks und hängt den Button ein
	''' </summary>
	''' <param name="ParentFunc">Der übergeordnete Button in Ribbon, welcher erweitert werden soll</param>
	''' <param name="btn">Zu erweiternder Button vom Typ SubItemLinks</param>
	''' <remarks>Zum Verständnis folgenden Link anschauen:
	'''http://www.devexpress.com/Support/Center/Example/Details/a2396
	'''</remarks>
	Sub AddBarButton2SubMenue(ByVal ParentFunc As String, ByVal btn As Object)

End Interface
