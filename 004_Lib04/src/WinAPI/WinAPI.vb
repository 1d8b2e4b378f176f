' Wraps Win32 user and GDI functions through P/Invoke, together with enums for the message, print
' flag, window relation, scroll bar and system metric codes they take. SetForegroundWindowEx is
' the only member with logic. It resolves a handle to its outermost Windows Forms control and,
' when another thread owns the foreground window, attaches the two threads' input around the
' foreground change.
Namespace WinAPI
	<HideModuleName()>
	Public Module WinAPI

#Region "Types"

		''' <summary>
		''' Message codes passed to SendMessage and PostMessage; the values are the Win32 WM_ and
		''' EM_ numbers, so they must not be renumbered.
		''' </summary>
		Public Enum enumMsg
			' Fields
			EM_GETMARGINS = &HD4
			EM_SETMARGINS = &HD3
			WM_CANCELMODE = &H1F
			WM_CAPTURECHANGED = &H215
			WM_CLOSE = &H10
			WM_DESTROY = &H2
			WM_ERASEBKGND = &H14
			WM_MOUSEMOVE = &H200
			WM_MOUSEWHEEL = &H20A
			WM_NCPAINT = &H85
			WM_PAINT = &HF
			WM_PRINT = &H317
			WM_PRINTCLIENT = &H318
			WM_QUIT = &H12
			WM_SETCURSOR = &H20
			WM_SIZE = &H5
			WM_USER = &H400
			WM_WINDOWPOSCHANGED = &H47
			WM_WINDOWPOSCHANGING = &H46
		End Enum

		''' <summary>
		''' PRF_ values are bits for WM_PRINT and WM_PRINTCLIENT and can be Or-combined; for
		''' example, PRF_CLIENT Or PRF_CHILDREN is &amp;H14.
		''' </summary>
		Public Enum enumPRF
			' Fields
			PRF_CHECKVISIBLE = 1
			PRF_NONCLIENT = 2
			PRF_CLIENT = 4
			PRF_ERASEBKGND = 8
			PRF_CHILDREN = &H10
			PRF_OWNED = &H20
		End Enum

		''' <summary>
		''' Relation codes for GetWindow; for example, GW_CHILD returns the first child window.
		''' </summary>
		Public Enum enumGW
			' Fields
			GW_HWNDFIRST = 0
			GW_HWNDLAST = 1
			GW_HWNDNEXT = 2
			GW_HWNDPREV = 3
			GW_OWNER = 4
			GW_CHILD = 5
		End Enum

		''' <summary>
		''' SB_HORZ 0 through SB_BOTH 3 are the Win32 scroll bar selectors.
		''' </summary>
		Public Enum enumSB As Short
			SB_HORZ
			SB_VERT
			SB_CTL
			SB_BOTH
		End Enum

		''' <summary>
		''' Indexes for GetSystemMetrics, with X and Y variants in pairs. Some names share a value;
		''' for example, SM_CXFRAME and SM_CXSIZEFRAME are both 32.
		''' </summary>
		Public Enum enumSystemMetrics As Short
			SM_ARRANGE = 56
			SM_CLEANBOOT = 67
			SM_CMONITORS = 80
			SM_CMOUSEBUTTONS = 43
			SM_CXBORDER = 5
			SM_CXCURSOR = 13
			SM_CXDLGFRAME = 7
			SM_CXDOUBLECLICK = 36
			SM_CXDRAG = 68
			SM_CXEDGE = 45
			SM_CXFIXEDFRAME = 7
			SM_CXFOCUSBORDER = 83
			SM_CXFRAME = 32
			SM_CXFULLSCREEN = 16
			SM_CXHSCROLL = 21
			SM_CXHTHUMB = 10
			SM_CXICON = 11
			SM_CXICONSPACING = 38
			SM_CXMAXIMIZED = 61
			SM_CXMAXTRACK = 59
			SM_CXMENUCHECK = 71
			SM_CXMENUSIZE = 54
			SM_CXMIN = 28
			SM_CXMINIMIZED = 57
			SM_CXMINSPACING = 47
			SM_CXMINTRACK = 34
			SM_CXSCREEN = 0
			SM_CXSIZE = 30
			SM_CXSIZEFRAME = 32
			SM_CXSMICON = 49
			SM_CXSMSIZE = 52
			SM_CXVIRTUALSCREEN = 78
			SM_CXVSCROLL = 2
			SM_CYBORDER = 6
			SM_CYCAPTION = 4
			SM_CYCURSOR = 14
			SM_CYDLGFRAME = 8
			SM_CYDOUBLECLK = 37
			SM_CYDRAG = 69
			SM_CYEDGE = 46
			SM_CYFIXEDFRAME = 8
			SM_CYFOCUSBORDER = 84
			SM_CYFRAME = 33
			SM_CYFULLSCREEN = 17
			SM_CYHSCROLL = 3
			SM_CYICON = 12
			SM_CYICONSPACING = 39
			SM_CYKANJIWINDOW = 18
			SM_CYMAXIMIZED = 62
			SM_CYMAXTRACK = 60
			SM_CYMENU = 15
			SM_CYMENUCHECK = 72
			SM_CYMENUSIZE = 55
			SM_CYMIN = 29
			SM_CYMINIMIZED = 58
			SM_CYMINSPACING = 48
			SM_CYMINTRACK = 35
			SM_CYSCREEN = 1
			SM_CYSIZEFRAME = 33
			SM_CYSMCAPTION = 51
			SM_CYSMICON = 50
			SM_CYSMSIZE = 53
			SM_CYVIRTUALSCREEN = 79
			SM_CYVSCROLL = 20
			SM_CYVTHUMB = 9
			SM_DBCSENABLED = 42
			SM_DEBUG = 22
			SM_IMMENABLED = 82
			SM_MEDIACENTER = 87
			SM_MENUDROPALIGNMENT = 40
			SM_BIDEASTENABLED = 74
			SM_MOUSEWHEELPRESENT = 75
			SM_NETWORK = 63
			SM_PENWINDOWS = 41
			SM_REMOTECONTROL = &H2001
			SM_REMOTESESSION = &H1000
			SM_SECURE = 44
			SM_SAMEDISPLAYFORMAT = 81
			SM_SHOWSOUNDS = 70
			SM_SHUTTINGDOWN = &H2000
			SM_SLOWMACHINE = 73
			SM_SWAPBUTTON = 23
			SM_TABLETPC = 86
			SM_XVIRTUALSCREEN = 76
			SM_YVIRTUALSCREEN = 77
		End Enum

		''' <summary>
		''' Sequential x and y Integers matching the Win32 POINT layout, filled by SetWindowOrgEx.
		''' </summary>
		Public Structure Point
			Public x As Integer
			Public y As Integer
		End Structure

#End Region

#Region "Constants"

		''' <summary>
		''' WS_VISIBLE is the visible style bit read through GetWindowLong(handle, GWL_STYLE); test
		''' for it with And.
		''' </summary>
		Public Const WS_VISIBLE As Integer = &H10000000
		''' <summary>
		''' The negative index -16 selects the window style rather than extra window memory.
		''' </summary>
		Public Const GWL_STYLE As Integer = (-16)

#End Region

#Region "Api"

		''' <summary>
		''' attach is an Integer: nonzero joins the two threads' input processing and zero separates
		''' them, which SetForegroundWindowEx does with -1 and 0.
		''' </summary>
		<Global.System.Runtime.InteropServices.DllImport("User32.dll", CharSet:=Global.System.Runtime.InteropServices.CharSet.Auto)> _
		Public Function AttachThreadInput(ByVal threadIdAttach As Integer, ByVal threadIdAttachTo As Integer, ByVal attach As Integer) As Integer
		End Function

		''' <summary>
		''' The returned bitmap handle must be freed with DeleteObject once it is no longer selected
		''' into any DC.
		''' </summary>
		<Global.System.Runtime.InteropServices.DllImport("GDI32.dll", CharSet:=Global.System.Runtime.InteropServices.CharSet.Auto)> _
		Public Function CreateCompatibleBitmap(ByVal hDC As IntPtr, ByVal nWidth As Integer, ByVal nHeight As Integer) As IntPtr
		End Function

		''' <summary>
		''' A memory DC from here is freed with DeleteDC, not ReleaseDC.
		''' </summary>
		<Global.System.Runtime.InteropServices.DllImport("GDI32.dll", CharSet:=Global.System.Runtime.InteropServices.CharSet.Auto)> _
		Public Function CreateCompatibleDC(ByVal hDC As IntPtr) As IntPtr
		End Function

		<Global.System.Runtime.InteropServices.DllImport("GDI32.dll", CharSet:=Global.System.Runtime.InteropServices.CharSet.Auto)> _
		Public Function CreateRectRgn(ByVal nLeftRect As Integer, ByVal nTopRect As Integer, ByVal nRightRect As Integer, ByVal nBottomRect As Integer) As IntPtr
		End Function

		<Global.System.Runtime.InteropServices.DllImport("GDI32.dll", CharSet:=Global.System.Runtime.InteropServices.CharSet.Auto)> _
		Public Function DeleteDC(ByVal hDC As IntPtr) As Boolean
		End Function

		<Global.System.Runtime.InteropServices.DllImport("GDI32.dll", CharSet:=Global.System.Runtime.InteropServices.CharSet.Auto)> _
		Public Function DeleteObject(ByVal hObj As IntPtr) As Boolean
		End Function

		<Global.System.Runtime.InteropServices.DllImport("User32.dll", CharSet:=Global.System.Runtime.InteropServices.CharSet.Auto)> _
		Public Function DestroyIcon(ByVal hIcon As IntPtr) As <Global.System.Runtime.InteropServices.MarshalAs(Global.System.Runtime.InteropServices.UnmanagedType.Bool)> Boolean
		End Function

		''' <summary>
		''' The high bit of the Short result is set while the key is down, so a negative value means
		''' the key is pressed.
		''' </summary>
		<Global.System.Runtime.InteropServices.DllImport("User32.Dll", CharSet:=Global.System.Runtime.InteropServices.CharSet.Auto)> _
		Public Function GetAsyncKeyState(ByVal vKey As Global.System.Windows.Forms.Keys) As Short
		End Function

		''' <summary>
		''' Each DC from GetDC must be returned with ReleaseDC on the same window handle.
		''' </summary>
		<Global.System.Runtime.InteropServices.DllImport("User32.dll", CharSet:=Global.System.Runtime.InteropServices.CharSet.Auto)> _
		Public Function GetDC(ByVal hWnd As IntPtr) As IntPtr
		End Function

		<Global.System.Runtime.InteropServices.DllImport("User32.dll", CharSet:=Global.System.Runtime.InteropServices.CharSet.Auto)> _
		Public Function GetFocus() As IntPtr
		End Function

		<Global.System.Runtime.InteropServices.DllImport("User32.dll", CharSet:=Global.System.Runtime.InteropServices.CharSet.Auto)> _
		Public Function GetForegroundWindow() As Integer
		End Function

		<Global.System.Runtime.InteropServices.DllImport("User32.dll", CharSet:=Global.System.Runtime.InteropServices.CharSet.Auto)> _
		Public Function GetParent(ByVal handle As IntPtr) As IntPtr
		End Function

		<Global.System.Runtime.InteropServices.DllImport("User32.dll", CharSet:=Global.System.Runtime.InteropServices.CharSet.Auto)> _
		Public Function GetScrollPos(ByVal handle As IntPtr, ByVal nBar As enumSB) As Integer
		End Function

		<Global.System.Runtime.InteropServices.DllImport("User32.dll", CharSet:=Global.System.Runtime.InteropServices.CharSet.Auto)> _
		Public Function GetSystemMetrics(ByVal nIndex As enumSystemMetrics) As Short
		End Function

		<Global.System.Runtime.InteropServices.DllImport("User32.dll", CharSet:=Global.System.Runtime.InteropServices.CharSet.Auto)> _
		Public Function GetWindow(ByVal hWnd As IntPtr, ByVal Cmd As enumGW) As IntPtr
		End Function

		''' <summary>
		''' With GWL_STYLE this reads the window style bits, for example to test WS_VISIBLE.
		''' </summary>
		<Global.System.Runtime.InteropServices.DllImport("User32.dll", CharSet:=Global.System.Runtime.InteropServices.CharSet.Auto)> _
		Public Function GetWindowLong(ByVal handle As IntPtr, ByVal index As Integer) As Integer
		End Function

		<Global.System.Runtime.InteropServices.DllImport("User32.dll", CharSet:=Global.System.Runtime.InteropServices.CharSet.Auto)> _
		Public Function GetWindowThreadProcessId(ByVal hWnd As Integer, ByRef processId As Integer) As Integer
		End Function

		''' <summary>
		''' PostMessage queues the message and returns at once, while SendMessage below waits until
		''' the window procedure has handled it.
		''' </summary>
		<Global.System.Runtime.InteropServices.DllImport("User32.dll", CharSet:=Global.System.Runtime.InteropServices.CharSet.Auto)> _
		Public Function PostMessage(ByVal hWnd As IntPtr, ByVal Msg As enumMsg, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
		End Function

		<Global.System.Runtime.InteropServices.DllImport("User32.dll", CharSet:=Global.System.Runtime.InteropServices.CharSet.Auto)> _
		Public Function ReleaseDC(ByVal hWnd As IntPtr, ByVal hDC As IntPtr) As Integer
		End Function

		<Global.System.Runtime.InteropServices.DllImport("GDI32.dll", CharSet:=Global.System.Runtime.InteropServices.CharSet.Auto)> _
		Public Function SelectClipRgn(ByVal hDC As IntPtr, ByVal hRgn As IntPtr) As Integer
		End Function

		<Global.System.Runtime.InteropServices.DllImport("GDI32.dll", CharSet:=Global.System.Runtime.InteropServices.CharSet.Auto)> _
		Public Function SelectObject(ByVal hDC As IntPtr, ByVal hObj As IntPtr) As IntPtr
		End Function

		<Global.System.Runtime.InteropServices.DllImport("User32.dll", CharSet:=Global.System.Runtime.InteropServices.CharSet.Auto)> _
		Public Function SendMessage(ByVal hWnd As IntPtr, ByVal Msg As enumMsg, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
		End Function

		<Global.System.Runtime.InteropServices.DllImport("User32.dll", CharSet:=Global.System.Runtime.InteropServices.CharSet.Auto)> _
		Public Function SetScrollPos(ByVal hWnd As IntPtr, ByVal nBar As enumSB, ByVal nPos As Short, ByVal bRedraw As Boolean) As Short
		End Function

		<Global.System.Runtime.InteropServices.DllImport("User32.dll", CharSet:=Global.System.Runtime.InteropServices.CharSet.Auto)> _
		Public Function SetForegroundWindow(ByVal hWnd As Integer) As Integer
		End Function

		''' <summary>
		''' Brings a window to the foreground, first replacing the handle of a Windows Forms control
		''' with that of its outermost parent control. When the foreground window belongs to another
		''' thread, the two threads' input is attached around SetForegroundWindow and detached
		''' afterwards. Returns True when SetForegroundWindow reports success.
		''' </summary>
		Public Function SetForegroundWindowEx(ByVal handle As System.IntPtr) As Boolean

			' Control.FromHandle returns Nothing for a handle that no Windows Forms control owns,
			' and then the handle is used unchanged. An exception leaves the handle unchanged too,
			' because it is only reassigned after the walk completes.
			Try
				Dim c As Control = Control.FromHandle(handle)
				If Not c Is Nothing Then
					' Walks up the Parent links; for example, a button in a panel on a form ends
					' at the form, and the form's handle is then used.
					While Not c.Parent Is Nothing
						c = c.Parent
					End While
					handle = c.Handle
				End If
			Catch
				' Probleme mit der gemischten Control/Component-Unterstützung hier
			End Try

			Dim fgWindow As Integer = GetForegroundWindow()
			' The process id written into dummy is not needed; only the thread ids are compared.
			Dim dummy As Integer = 0
			Dim foreTID As Integer = GetWindowThreadProcessId(fgWindow, dummy)
			Dim appTID As Integer = GetWindowThreadProcessId(handle.ToInt32(), dummy)
			' When both windows share a thread, no input attachment is needed and
			' SetForegroundWindow is called directly.
			If foreTID = appTID Then
				Return (SetForegroundWindow(handle.ToInt32) <> 0)
			Else
				' -1 is nonzero, so this call attaches the input. The matching call with 0 after
				' SetForegroundWindow detaches it, and the two must stay paired so the threads are
				' not left attached.
				AttachThreadInput(foreTID, appTID, -1)
				Dim result As Boolean = (SetForegroundWindow(handle.ToInt32) <> 0)
				AttachThreadInput(foreTID, appTID, 0)
				Return result
			End If
		End Function

		''' <summary>
		''' Moves the DC's window origin to X, Y and writes the previous origin into lpPoint, which
		''' is why Point is passed ByRef.
		''' </summary>
		<Global.System.Runtime.InteropServices.DllImport("GDI32.dll", CharSet:=Global.System.Runtime.InteropServices.CharSet.Auto)> _
		Public Function SetWindowOrgEx(ByVal hDC As IntPtr, ByVal X As Integer, ByVal Y As Integer, ByRef lpPoint As Point) As <Global.System.Runtime.InteropServices.MarshalAs(Global.System.Runtime.InteropServices.UnmanagedType.Bool)> Boolean
		End Function

#End Region

	End Module
End Namespace
