' Defines the FNCO document, its main view, table, row and row view, with the document creating
' the view as its main row container and the view creating its own table. The table creates its
' child tables and makes FNCO rows, which the view wraps in row views. The row view adds display
' state: modifier-key flags, the last shortcut part, image list names, a lazily made image list,
' and two independent sets of mode checkboxes (enabled and visible). Each set keeps a list of
' enumEAMode values in step with five Boolean properties, filled on first read from a stored
' numeric column and adjusted by a check after every change. Params parses a stored XML text into
' key/value pairs.
Imports System.Windows.Threading
Imports PO7DataClassLibrary.BaseTypes.GS.FNCO
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces


Namespace GS.FNCO

	<ModelDocumentAttribute("GS.FNCO")> _
	Public Class FNCODocument
		Inherits PO7DataClassLibrary.BaseTypes.GS.FNCO.FNCODocument
		Implements IGUIDataEnvironment

		''' <summary>
		''' Captured from ModelDocument.GetDispatcher when the document is constructed and returned
		''' unchanged by the Dispatcher property.
		''' </summary>
		Private _Dispatcher As Dispatcher = ModelDocument.GetDispatcher

		''' <summary>
		''' Each call returns a new GUIMetadataEnvironment over this document.
		''' </summary>
		Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
			Return New ModelDocument.GUIMetadataEnvironment(Me)
		End Function

		''' <summary>
		''' The FNCOView document constructor creates a fresh FNCOTable for this document, so the
		''' main container owns its own table.
		''' </summary>
		Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
			Return New FNCOView(Me)
		End Function

		Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
			Get
				Return _Dispatcher
			End Get
		End Property

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property

	End Class


	Public Class FNCOView
		Inherits PO7DataClassLibrary.BaseTypes.GS.FNCO.FNCOView

		''' <summary>
		''' Each call builds a new table for the document and chains to the table constructor.
		''' </summary>
		Public Sub New(ByVal document As FNCODocument)
			Me.New(New FNCOView.FNCOTable(document))
		End Sub

        Public Sub New(ByVal mt As FNCOView.FNCOTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Child-view constructors; FNCOTable.CreateView does not use them, since it always builds
        ''' a root view.
        ''' </summary>
        Public Sub New(ByVal parentRow As FNCOView.FNCORowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As FNCOView.FNCOTable.FNCORow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property

#Region " GUI-Columns / RowView / Metadata "

        ''' <summary>
        ''' The cast throws if the inner row is not an FNCORow; the table's NewRow is what
        ''' guarantees that type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New FNCOView.FNCORowView(Me, CType(innerRow, FNCOView.FNCOTable.FNCORow))
		End Function

		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(FNCOView.FNCORowView)
			End Get
		End Property
#End Region

		Public Class FNCOTable
			Inherits PO7DataClassLibrary.BaseTypes.GS.FNCO.FNCOView.FNCOTable

#Region " Constructors, Cloning, CreateView "
			''' <summary>
			''' Empty instance used by Clone, which passes it to InitClone to be filled.
			''' </summary>
			Protected Sub New()
			End Sub

			Public Sub New(ByVal document As FNCODocument)
				MyBase.New(document)
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return MyBase.InitClone(New FNCOView.FNCOTable)
			End Function

#End Region

			''' <summary>
			''' Creates five child tables, each given this table as its parent. The locals are not
			''' read afterward, so each table takes effect only through what its constructor does
			''' with that parent.
			''' </summary>
			Protected Overrides Sub CreateChildTables()
				Dim oSUBITEMSIDBER_Table As New SUBITEMSIDBERView.SUBITEMSIDBERTable(Me)
				Dim oUSERDATAENIDBER_Table As New FNCOView.USERDATAENIDBERTable(Me)
				Dim oUSERDATZUIDBER_Table As New FNCOView.USERDATZUIDBERTable(Me)
				Dim ICONView As New PO7DataClassLibrary.BaseTypes.GS.FNCO.FNCOView.ICONTable(Me)
				Dim RIBBONPARENTFUNCView As New PO7DataClassLibrary.BaseTypes.GS.FNCO.FNCOView.RIBBONPARENTFUNCTable(Me)
			End Sub

			''' <summary>
			''' Ignores both arguments and returns a root view over this table, whatever the parent
			''' row.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				Return New FNCOView(Me)
			End Function

			''' <summary>
			''' Binds a new FNCORow to this table and runs it through InitRow.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return MyBase.InitRow(New FNCOView.FNCOTable.FNCORow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(FNCOView.FNCOTable.FNCORow)
				End Get
			End Property

			Public Class FNCORow
				Inherits PO7DataClassLibrary.BaseTypes.GS.FNCO.FNCOView.FNCOTable.FNCORow


				Public Sub New(ByVal table As FNCOView.FNCOTable)
					MyBase.New(table)
				End Sub

			End Class 'FNCORow


		End Class


		Public Class FNCORowView
			Inherits PO7DataClassLibrary.BaseTypes.GS.FNCO.FNCOView.FNCORowView

			Public Sub New(ByVal container As FNCOView, ByVal innerRow As FNCOView.FNCOTable.FNCORow)
				MyBase.New(container, innerRow)
			End Sub

			Private _strgPressed As Boolean = False
			''' <summary>
			''' The setter raises a change only when the value differs, so the old value can be
			''' passed as the negation of the new one. AltPressed and ShiftPressed follow the same
			''' pattern.
			''' </summary>
			Public Property StrgPressed As Boolean
				Get
					Return _strgPressed
				End Get
				Set(value As Boolean)
					If _strgPressed <> value Then
						_strgPressed = value
						MyBase.OnPropertyChanged(Of Boolean)("StrgPressed", Not _strgPressed, _strgPressed)
					End If
				End Set
			End Property
			Private _altPressed As Boolean = False
			Public Property AltPressed As Boolean
				Get
					Return _altPressed
				End Get
				Set(value As Boolean)
					If _altPressed <> value Then
						_altPressed = value
						MyBase.OnPropertyChanged(Of Boolean)("AltPressed", Not _altPressed, _altPressed)
					End If
				End Set
			End Property
			Private _shiftPressed As Boolean = False
			Public Property ShiftPressed As Boolean
				Get
					Return _shiftPressed
				End Get
				Set(value As Boolean)
					If _shiftPressed <> value Then
						_shiftPressed = value
						MyBase.OnPropertyChanged(Of Boolean)("ShiftPressed", Not _shiftPressed, _shiftPressed)
					End If
				End Set
			End Property
			Private _lastPartShortCut As String = Nothing
			''' <summary>
			''' Unlike the flags above, this raises a change on every assignment, even when the
			''' value is the same.
			''' </summary>
			Public Property LastPartShortCut As String
				Get
					Return _lastPartShortCut
				End Get
				Set(value As String)
					Dim Old As String = _lastPartShortCut
					_lastPartShortCut = value
					MyBase.OnPropertyChanged(Of String)("LastPartShortCut", Old, value)
				End Set
			End Property
			''' <summary>
			''' Names of every enumImageLists member, read once when the row view is built. The
			''' getter hands out this same list, so changing it changes what every later reader of
			''' this row view sees.
			''' </summary>
			Private _imageLists As List(Of String) = System.Enum.GetNames(GetType(PatConstants.Images.enumImageLists)).ToList
			Public ReadOnly Property ImageLists() As List(Of String)
				Get
					Return _imageLists
				End Get
			End Property
			''' <summary>
			''' Only replacing the whole list raises a notification. Adding to or removing from it
			''' in place does not.
			''' </summary>
			' Held as Object and made on first use, so that the row view's type loads and its rows are
			' made where there is no WPF (Mono).
			Private _images As Object
			Public Property Images As List(Of System.Windows.Media.ImageSource)
				Get
					If _images Is Nothing Then _images = New List(Of System.Windows.Media.ImageSource)
					Return CType(_images, List(Of System.Windows.Media.ImageSource))
				End Get
				Set(value As List(Of System.Windows.Media.ImageSource))
					' Reading through the property rather than the field means Old is never
					' Nothing. If nothing was set before, Old is a newly made empty list.
					Dim Old As List(Of System.Windows.Media.ImageSource) = Images
					_images = value
					MyBase.OnPropertyChanged(Of List(Of System.Windows.Media.ImageSource))("Images", Old, _images)
				End Set
			End Property

            ' Imagelist
            Private _showBigIcons As Boolean = True
            ''' <summary>
            ''' Starts True and raises a change only when the value differs.
            ''' </summary>
            Public Property ShowBigIcons As Boolean
                Get
                    Return _showBigIcons
                End Get
                Set(value As Boolean)
                    If value <> _showBigIcons Then
                        Dim Old As Boolean = _showBigIcons
                        _showBigIcons = value
                        MyBase.OnPropertyChanged(Of Boolean)(NameOf(ShowBigIcons), Old, _showBigIcons)
                    End If
                End Set
            End Property

            Private _eaModesEnabled_Data As Integer
            ''' <summary>
            ''' The stored FNCO_EAMODESENABLED column converted with CInt. Init_EnabledList decodes
            ''' this number into the enabled list.
            ''' </summary>
            Public ReadOnly Property EAModesEnabled_Data() As Integer
                Get
                    Return CInt(FNCO_EAMODESENABLED)
                End Get
            End Property
            Private _eAModesEnabled_List As List(Of PatConstants.enumEAMode)
            ''' <summary>
            ''' List behind the five enabled checkboxes. Assigning it raises a change but does not
            ''' touch the Booleans. The setters below change it with Add and Remove, which raise no
            ''' notification of their own.
            ''' </summary>
            Public Property EAModesEnabled_List As List(Of PatConstants.enumEAMode)
                Get
                    Return _eAModesEnabled_List
                End Get
                Set(ByVal value As List(Of PatConstants.enumEAMode))
                    Dim Old As List(Of PatConstants.enumEAMode) = _eAModesEnabled_List
                    _eAModesEnabled_List = value
                    MyBase.OnPropertyChanged(Of List(Of PatConstants.enumEAMode))("EAModesEnabled_List", Old, _eAModesEnabled_List)
                End Set
            End Property
            Private _eAModesEnabled_All As Boolean
            ''' <summary>
            ''' The getter fills the list from the stored value on first read. The setters use
            ''' EAModesEnabled_List directly, so the list must already exist, through a getter read
            ''' or an assignment. Setting True when All is absent forces Edit, Show and New on (each
            ''' adding itself), then adds All. Setting False removes only All. The field is set
            ''' before those nested setters run, so when their checks ask to turn All on, that
            ''' request sees no change and stops.
            ''' </summary>
            Public Property EAModesEnabled_All As Boolean
                Get
                    Init_EnabledList()
                    Return _eAModesEnabled_All
                End Get
                Set(ByVal value As Boolean)
                    If value <> _eAModesEnabled_All Then
                        Dim Old As Boolean = _eAModesEnabled_All
                        _eAModesEnabled_All = value
                        MyBase.OnPropertyChanged(Of Boolean)("EAModesEnabled_All", Old, _eAModesEnabled_All)
                        If (value = True) AndAlso (Not EAModesEnabled_List.Contains(PatConstants.enumEAMode.All)) Then
                            EAModesEnabled_Edit = True
                            EAModesEnabled_Show = True
                            EAModesEnabled_New = True
                            EAModesEnabled_List.Add(PatConstants.enumEAMode.All)
                        ElseIf value = False Then
                            EAModesEnabled_List.Remove(PatConstants.enumEAMode.All)
                        End If
                        CheckEnabledList()
                    End If
                End Set
            End Property
            Private _eAModesEnabled_Show As Boolean
            ''' <summary>
            ''' Adds or removes Show, then lets CheckEnabledList adjust All or None. New and Edit
            ''' below work the same way.
            ''' </summary>
            Public Property EAModesEnabled_Show As Boolean
                Get
                    Init_EnabledList()
                    Return _eAModesEnabled_Show
                End Get
                Set(ByVal value As Boolean)
                    If value <> _eAModesEnabled_Show Then
                        Dim Old As Boolean = _eAModesEnabled_Show
                        _eAModesEnabled_Show = value
                        MyBase.OnPropertyChanged(Of Boolean)("EAModesEnabled_Show", Old, _eAModesEnabled_Show)
                        If (value = True) AndAlso (Not EAModesEnabled_List.Contains(PatConstants.enumEAMode.Show)) Then
                            EAModesEnabled_List.Add(PatConstants.enumEAMode.Show)
                        ElseIf value = False Then
                            EAModesEnabled_List.Remove(PatConstants.enumEAMode.Show)
                        End If
                        CheckEnabledList()
                    End If
                End Set
            End Property
            Private _eAModesEnabled_New As Boolean
            Public Property EAModesEnabled_New As Boolean
                Get
                    Init_EnabledList()
                    Return _eAModesEnabled_New
                End Get
                Set(ByVal value As Boolean)
                    If value <> _eAModesEnabled_New Then
                        Dim Old As Boolean = _eAModesEnabled_New
                        _eAModesEnabled_New = value
                        MyBase.OnPropertyChanged(Of Boolean)("EAModesEnabled_New", Old, _eAModesEnabled_New)
                        If (value = True) AndAlso (Not EAModesEnabled_List.Contains(PatConstants.enumEAMode.[New])) Then
                            EAModesEnabled_List.Add(PatConstants.enumEAMode.[New])
                        ElseIf value = False Then
                            EAModesEnabled_List.Remove(PatConstants.enumEAMode.[New])
                        End If
                        CheckEnabledList()
                    End If
                End Set
            End Property
            Private _eAModesEnabled_Edit As Boolean
            Public Property EAModesEnabled_Edit As Boolean
                Get
                    Init_EnabledList()
                    Return _eAModesEnabled_Edit
                End Get
                Set(ByVal value As Boolean)
                    If value <> _eAModesEnabled_Edit Then
                        Dim Old As Boolean = _eAModesEnabled_Edit
                        _eAModesEnabled_Edit = value
                        MyBase.OnPropertyChanged(Of Boolean)("EAModesEnabled_Edit", Old, _eAModesEnabled_Edit)
                        If (value = True) AndAlso (Not EAModesEnabled_List.Contains(PatConstants.enumEAMode.Edit)) Then
                            EAModesEnabled_List.Add(PatConstants.enumEAMode.Edit)
                        ElseIf value = False Then
                            EAModesEnabled_List.Remove(PatConstants.enumEAMode.Edit)
                        End If
                        CheckEnabledList()
                    End If
                End Set
            End Property
            Private _eAModesEnabled_None As Boolean
            ''' <summary>
            ''' Setting True adds None, then clears Edit, Show and New, each removing its entry; All
            ''' is left untouched. Example with only Edit and Show on: clearing Edit leaves Show and
            ''' None, so the check turns None off again. Clearing Show then empties the list, so the
            ''' check turns None back on, ending with only None in the list.
            ''' </summary>
            Public Property EAModesEnabled_None As Boolean
                Get
                    Init_EnabledList()
                    Return _eAModesEnabled_None
                End Get
                Set(ByVal value As Boolean)
                    If value <> _eAModesEnabled_None Then
                        Dim Old As Boolean = _eAModesEnabled_None
                        _eAModesEnabled_None = value
                        MyBase.OnPropertyChanged(Of Boolean)("EAModesEnabled_None", Old, _eAModesEnabled_None)
                        If (value = True) AndAlso (Not EAModesEnabled_List.Contains(PatConstants.enumEAMode.None)) Then
                            EAModesEnabled_List.Add(PatConstants.enumEAMode.None)
                            EAModesEnabled_Edit = False
                            EAModesEnabled_Show = False
                            EAModesEnabled_New = False
                        ElseIf value = False Then
                            EAModesEnabled_List.Remove(PatConstants.enumEAMode.None)
                        End If
                        CheckEnabledList()
                    End If
                End Set
            End Property
            ''' <summary>
            ''' Runs only while the list is Nothing. A stored value equal to All gives every member
            ''' except None, All included. A value equal to None gives just None. Any other value
            ''' adds each member other than All whose bitwise And with the value is non-zero.
            ''' Because the list is assigned before InitAllEnabledCheckBoxes runs, the getters
            ''' reached from those setters do not fill it again.
            ''' </summary>
            Private Sub Init_EnabledList()
                If EAModesEnabled_List Is Nothing Then
                    EAModesEnabled_List = New List(Of PatConstants.enumEAMode)
                    If EAModesEnabled_Data = PatConstants.enumEAMode.All Then
                        EAModesEnabled_List = (From Item As PatConstants.enumEAMode In System.Enum.GetValues(GetType(PatConstants.enumEAMode)) Where DirectCast(Item, Integer) <> PatConstants.enumEAMode.None).ToList
                    ElseIf EAModesEnabled_Data = PatConstants.enumEAMode.None Then
                        EAModesEnabled_List.Add(PatConstants.enumEAMode.None)
                    Else
                        For Each Item As PatConstants.enumEAMode In System.Enum.GetValues(GetType(PatConstants.enumEAMode))
                            If (Item.Equals(PatConstants.enumEAMode.All)) AndAlso (EAModesEnabled_Data = PatConstants.enumEAMode.All) Then
                                EAModesEnabled_List.Add(Item)
                            ElseIf ((CType(Item, Integer) And EAModesEnabled_Data)) AndAlso (Not Item.Equals(PatConstants.enumEAMode.All)) Then
                                EAModesEnabled_List.Add(Item)
                            End If
                        Next
                    End If
                    InitAllEnabledCheckBoxes()
                End If
            End Sub
            ''' <summary>
            ''' Only turns flags on, never off, one for each member found in the list. For members
            ''' already present, the setters change just the Boolean and run the check. Setting All
            ''' here does not force Edit, Show and New, because the list already contains All.
            ''' </summary>
            Public Sub InitAllEnabledCheckBoxes()
                If EAModesEnabled_List.Contains(PatConstants.enumEAMode.None) Then EAModesEnabled_None = True
                If EAModesEnabled_List.Contains(PatConstants.enumEAMode.All) Then EAModesEnabled_All = True
                If EAModesEnabled_List.Contains(PatConstants.enumEAMode.Edit) Then EAModesEnabled_Edit = True
                If EAModesEnabled_List.Contains(PatConstants.enumEAMode.Show) Then EAModesEnabled_Show = True
                If EAModesEnabled_List.Contains(PatConstants.enumEAMode.None) Then EAModesEnabled_None = True
                If EAModesEnabled_List.Contains(PatConstants.enumEAMode.[New]) Then EAModesEnabled_New = True
            End Sub
            ''' <summary>
            ''' Acts on the first matching rule only. Five entries without All turns All on, which
            ''' adds All. Five entries including All turns All off, which removes it. An empty list
            ''' turns None on, which adds None. More than one entry including None turns None off.
            ''' Example: a list of Show and None has two entries with None, so None is set False,
            ''' leaving only Show.
            ''' </summary>
            Private Sub CheckEnabledList()
                If (EAModesEnabled_List.Count = 5) AndAlso (Not EAModesEnabled_List.Contains(PatConstants.enumEAMode.All)) Then
                    EAModesEnabled_All = True
                    Return
                End If
                If (EAModesEnabled_List.Count = 5) AndAlso (EAModesEnabled_List.Contains(PatConstants.enumEAMode.All)) Then
                    EAModesEnabled_All = False
                    Return
                End If
                If (EAModesEnabled_List.Count = 0) Then
                    EAModesEnabled_None = True
                    Return
                End If
                If (EAModesEnabled_List.Count > 1 AndAlso (EAModesEnabled_List.Contains(PatConstants.enumEAMode.None))) Then
                    EAModesEnabled_None = False
                    Return
                End If
            End Sub

            Private _eaModesVisible_Data As Integer
            ''' <summary>
            ''' The stored FNCO_EAMODESVISIBLE column, decoded by Init_VisibleList. The visible set
            ''' mirrors the enabled set, but the two share no fields or lists.
            ''' </summary>
            Public ReadOnly Property EAModesVisible_Data() As Integer
                Get
                    Return CInt(FNCO_EAMODESVISIBLE)
                End Get
            End Property
            Private _eAModesVisible_List As List(Of PatConstants.enumEAMode)
            ''' <summary>
            ''' Assigning raises a change but does not update the visible Booleans. Edits made by
            ''' the setters through Add and Remove raise nothing.
            ''' </summary>
            Public Property EAModesVisible_List As List(Of PatConstants.enumEAMode)
                Get
                    Return _eAModesVisible_List
                End Get
                Set(ByVal value As List(Of PatConstants.enumEAMode))
                    Dim Old As List(Of PatConstants.enumEAMode) = _eAModesVisible_List
                    _eAModesVisible_List = value
                    MyBase.OnPropertyChanged(Of List(Of PatConstants.enumEAMode))("EAModesVisible_List", Old, _eAModesVisible_List)
                End Set
            End Property
            Private _eAModesVisible_All As Boolean
            ''' <summary>
            ''' The setters use the list directly, so the list must exist first. Turning All on
            ''' forces Edit, Show and New on before adding All; turning it off removes only All.
            ''' </summary>
            Public Property EAModesVisible_All As Boolean
                Get
                    Init_VisibleList()
                    Return _eAModesVisible_All
                End Get
                Set(ByVal value As Boolean)
                    If value <> _eAModesVisible_All Then
                        Dim Old As Boolean = _eAModesVisible_All
                        _eAModesVisible_All = value
                        MyBase.OnPropertyChanged(Of Boolean)("EAModesVisible_All", Old, _eAModesVisible_All)
                        If (value = True) AndAlso (Not EAModesVisible_List.Contains(PatConstants.enumEAMode.All)) Then
                            EAModesVisible_Edit = True
                            EAModesVisible_Show = True
                            EAModesVisible_New = True
                            EAModesVisible_List.Add(PatConstants.enumEAMode.All)
                        ElseIf value = False Then
                            EAModesVisible_List.Remove(PatConstants.enumEAMode.All)
                        End If
                        CheckVisibleList()
                    End If
                End Set
            End Property
            Private _eAModesVisible_Show As Boolean
            Public Property EAModesVisible_Show As Boolean
                Get
                    Init_VisibleList()
                    Return _eAModesVisible_Show
                End Get
                Set(ByVal value As Boolean)
                    If value <> _eAModesVisible_Show Then
                        Dim Old As Boolean = _eAModesVisible_Show
                        _eAModesVisible_Show = value
                        MyBase.OnPropertyChanged(Of Boolean)("EAModesVisible_Show", Old, _eAModesVisible_Show)
                        ' Same step as the other mode setters: update the field, notify, then add
                        ' or remove the entry and run CheckVisibleList.
                        If (value = True) AndAlso Not (EAModesVisible_List.Contains(PatConstants.enumEAMode.Show)) Then
                            EAModesVisible_List.Add(PatConstants.enumEAMode.Show)
                        ElseIf value = False Then
                            EAModesVisible_List.Remove(PatConstants.enumEAMode.Show)
                        End If
                        CheckVisibleList()
                    End If
                End Set
            End Property
            Private _eAModesVisible_New As Boolean
            Public Property EAModesVisible_New As Boolean
                Get
                    Init_VisibleList()
                    Return _eAModesVisible_New
                End Get
                Set(ByVal value As Boolean)
                    If value <> _eAModesVisible_New Then
                        Dim Old As Boolean = _eAModesVisible_New
                        _eAModesVisible_New = value
                        MyBase.OnPropertyChanged(Of Boolean)("EAModesVisible_New", Old, _eAModesVisible_New)
                        If (value = True) AndAlso (Not EAModesVisible_List.Contains(PatConstants.enumEAMode.[New])) Then
                            EAModesVisible_List.Add(PatConstants.enumEAMode.[New])
                        ElseIf value = False Then
                            EAModesVisible_List.Remove(PatConstants.enumEAMode.[New])
                        End If
                        CheckVisibleList()
                    End If
                End Set
            End Property
            Private _eAModesVisible_Edit As Boolean
            Public Property EAModesVisible_Edit As Boolean
                Get
                    Init_VisibleList()
                    Return _eAModesVisible_Edit
                End Get
                Set(ByVal value As Boolean)
                    If value <> _eAModesVisible_Edit Then
                        Dim Old As Boolean = _eAModesVisible_Edit
                        _eAModesVisible_Edit = value
                        MyBase.OnPropertyChanged(Of Boolean)("EAModesVisible_Edit", Old, _eAModesVisible_Edit)
                        If (value = True) AndAlso (Not EAModesVisible_List.Contains(PatConstants.enumEAMode.Edit)) Then
                            EAModesVisible_List.Add(PatConstants.enumEAMode.Edit)
                        ElseIf value = False Then
                            EAModesVisible_List.Remove(PatConstants.enumEAMode.Edit)
                        End If
                        CheckVisibleList()
                    End If
                End Set
            End Property
            Private _eAModesVisible_None As Boolean
            ''' <summary>
            ''' Turning None on adds None, then clears Edit, Show and New. The checks these nested
            ''' setters trigger can switch None off and on again before this setter finishes.
            ''' </summary>
            Public Property EAModesVisible_None As Boolean
                Get
                    Init_VisibleList()
                    Return _eAModesVisible_None
                End Get
                Set(ByVal value As Boolean)
                    If value <> _eAModesVisible_None Then
                        Dim Old As Boolean = _eAModesVisible_None
                        _eAModesVisible_None = value
                        MyBase.OnPropertyChanged(Of Boolean)("EAModesVisible_None", Old, _eAModesVisible_None)
                        If (value = True) AndAlso (Not EAModesVisible_List.Contains(PatConstants.enumEAMode.None)) Then
                            EAModesVisible_List.Add(PatConstants.enumEAMode.None)
                            EAModesVisible_Edit = False
                            EAModesVisible_Show = False
                            EAModesVisible_New = False
                        ElseIf value = False Then
                            EAModesVisible_List.Remove(PatConstants.enumEAMode.None)
                        End If
                        CheckVisibleList()
                    End If
                End Set
            End Property
            ''' <summary>
            ''' Fills the visible list once, with the same three cases as Init_EnabledList, then
            ''' sets the visible Booleans from it.
            ''' </summary>
            Private Sub Init_VisibleList()
                If EAModesVisible_List Is Nothing Then
                    EAModesVisible_List = New List(Of PatConstants.enumEAMode)
                    If EAModesVisible_Data = PatConstants.enumEAMode.All Then
                        EAModesVisible_List = (From Item As PatConstants.enumEAMode In System.Enum.GetValues(GetType(PatConstants.enumEAMode)) Where DirectCast(Item, Integer) <> PatConstants.enumEAMode.None).ToList
                    ElseIf EAModesVisible_Data = PatConstants.enumEAMode.None Then
                        EAModesVisible_List.Add(PatConstants.enumEAMode.None)
                    Else
                        For Each Item As PatConstants.enumEAMode In System.Enum.GetValues(GetType(PatConstants.enumEAMode))
                            If (Item.Equals(PatConstants.enumEAMode.All)) AndAlso (EAModesVisible_Data = PatConstants.enumEAMode.All) Then
                                EAModesVisible_List.Add(Item)
                            ElseIf ((CType(Item, Integer) And EAModesVisible_Data)) AndAlso (Not Item.Equals(PatConstants.enumEAMode.All)) Then
                                EAModesVisible_List.Add(Item)
                            End If
                        Next
                    End If
                    InitAllVisibleCheckBoxes()
                End If
            End Sub
            ''' <summary>
            ''' Only sets flags to True, for each member present in the visible list.
            ''' </summary>
            Public Sub InitAllVisibleCheckBoxes()
                If EAModesVisible_List.Contains(PatConstants.enumEAMode.None) Then EAModesVisible_None = True
                If EAModesVisible_List.Contains(PatConstants.enumEAMode.All) Then EAModesVisible_All = True
                If EAModesVisible_List.Contains(PatConstants.enumEAMode.Edit) Then EAModesVisible_Edit = True
                If EAModesVisible_List.Contains(PatConstants.enumEAMode.Show) Then EAModesVisible_Show = True
                If EAModesVisible_List.Contains(PatConstants.enumEAMode.None) Then EAModesVisible_None = True
                If EAModesVisible_List.Contains(PatConstants.enumEAMode.[New]) Then EAModesVisible_New = True
            End Sub
            ''' <summary>
            ''' Same first-match rules as CheckEnabledList, applied to the visible list and its All
            ''' and None flags.
            ''' </summary>
            Private Sub CheckVisibleList()
                If (EAModesVisible_List.Count = 5) AndAlso (Not EAModesVisible_List.Contains(PatConstants.enumEAMode.All)) Then
                    EAModesVisible_All = True
                    Return
                End If
                If (EAModesVisible_List.Count = 5) AndAlso (EAModesVisible_List.Contains(PatConstants.enumEAMode.All)) Then
                    EAModesVisible_All = False
                    Return
                End If
                If (EAModesVisible_List.Count = 0) Then
                    EAModesVisible_None = True
                    Return
                End If
                If (EAModesVisible_List.Count > 1 AndAlso (EAModesVisible_List.Contains(PatConstants.enumEAMode.None))) Then
                    EAModesVisible_None = False
                    Return
                End If
            End Sub
            ''' <summary>
            ''' Builds a new Hashtable on each read from every PARAM element anywhere in
            ''' FNCO_PARAMS, using the text of its KEY and VALUE children. A repeated key keeps the
            ''' later value. Any failure, such as unparseable text or a PARAM without KEY or VALUE,
            ''' is swallowed. The result then holds only the pairs read before the failure, or
            ''' nothing.
            ''' </summary>
            Public Overloads ReadOnly Property Params() As Hashtable
                Get
                    Dim Ret As New Hashtable
                    Try
                        Dim Doc As New System.Xml.XmlDocument
                        Doc.LoadXml(FNCO_PARAMS)
                        For Each Item As System.Xml.XmlNode In Doc.SelectNodes("//PARAM")
                            Ret(Item.SelectSingleNode("KEY").InnerText) = Item.SelectSingleNode("VALUE").InnerText
                        Next

                    Catch ex As Exception

                    End Try
                    Return Ret
                End Get
            End Property

		End Class 'FNCORowView

	End Class 'FNCOView


End Namespace
