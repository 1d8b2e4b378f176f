' Describes a named group of command functions along with its bar layout and ribbon captions.
' Function names and their bar-item paint styles are kept in two parallel lists, filled pairwise
' from the group row's child rows, so a function's style sits at the same index as its name. Copy
' duplicates the settings but shares both lists with the original.
Imports Lib02

Public Class FunctionGroup

    ''' <summary>
    ''' Diese Collection enthält die Funktionsnamen
    ''' </summary>
    Protected _functions As System.Collections.Specialized.StringCollection
    ''' <summary>
    ''' Same length and order as _functions: index i holds the paint style of function name i.
    ''' </summary>
    Protected _barItemPaintStyles As List(Of BarItemPaintStyle)

    Public Property Name As String
    Public Property Active As Boolean
    ''' <summary>
    ''' Qualified with Int01Clt because, inside this class, BarDockStyle refers to the property
    ''' rather than the type.
    ''' </summary>
    Public Property BarDockStyle As BarDockStyle = Int01Clt.BarDockStyle.Top
    Public Property BarMoveable As Boolean = True
    Public Property BarUsesWholeRow As Boolean = False
    Public Property RibbonDisplayText As String = ""
    Public Property RibbonPageCaption As String = ""
    Public Property Icon As String

    Public Property SortIndex As Integer

    Public Sub New()
        ' Both lists start empty, so the other constructors, which call this one first, can add to
        ' them.
        _functions = New Specialized.StringCollection
        _barItemPaintStyles = New List(Of BarItemPaintStyle)()
    End Sub

    Public Sub New(ByVal rowFNBD As DataRow)
        Me.New()
        Dim childRows As DataRow()
        ' Child rows come through the FNBD_FNBDST01 relation; each one adds a name and a style at
        ' the same position, keeping the two lists aligned.
        childRows = rowFNBD.GetChildRows("FNBD_FNBDST01")
        For Each r As DataRow In childRows
            _functions.Add(CStr(DataFacade.ColValue(r, "COREFUNC", Nothing, DataRowVersion.Current)))
            _barItemPaintStyles.Add(CType(DataFacade.ColValue(r, "BARITEMPAINTSTYLE", Nothing, DataRowVersion.Current), BarItemPaintStyle))
        Next

        Me.Name = CStr(DataFacade.ColValue(rowFNBD, "PKEY", Nothing, DataRowVersion.Current))
        Me.BarDockStyle = CType(DataFacade.ColValue(rowFNBD, "BARDOCKSTYLE", Nothing, DataRowVersion.Current), BarDockStyle)
        ' Inverts the FIXED column: a fixed bar is not moveable.
        Me.BarMoveable = CBool(Not DataFacade.ColValue(rowFNBD, "FIXED", Nothing, DataRowVersion.Current))
        Me.BarUsesWholeRow = CBool(DataFacade.ColValue(rowFNBD, "USEWHOLEROW", Nothing, DataRowVersion.Current))
        Me.RibbonDisplayText = CStr(DataFacade.ColValue(rowFNBD, "RIBBONDISPLAYTEXT", Nothing, DataRowVersion.Current))
        ' Falls back to the caption Allgemein when the row has no value, while the other columns
        ' fall back to Nothing.
        Me.RibbonPageCaption = CStr(DataFacade.ColValue(rowFNBD, "RIBBONPAGECAPTION", "Allgemein", DataRowVersion.Current))
        Me.Icon = CStr(DataFacade.ColValue(rowFNBD, "ICON", Nothing, DataRowVersion.Current))
    End Sub

    Public Sub New(ByVal name As String, ByVal barDockStyle As BarDockStyle, ByVal barMoveabel As Boolean, ByVal barUsesWholeRow As Boolean, ByVal ribbonDisplayText As String, ByVal icon As String, ByVal ribbonPageCaption As String)
        Me.New()

        Me.Name = name
        Me.BarDockStyle = barDockStyle
        Me.BarMoveable = barMoveabel
        Me.BarUsesWholeRow = barUsesWholeRow
        Me.RibbonDisplayText = ribbonDisplayText
        Me.Icon = icon
        Me.RibbonPageCaption = ribbonPageCaption
    End Sub

    Public Function Copy() As FunctionGroup
        Dim newGroup As New FunctionGroup
        newGroup.Name = Me.Name
        newGroup.Active = Me.Active
        newGroup.BarDockStyle = Me.BarDockStyle
        newGroup.BarMoveable = Me.BarMoveable
        newGroup.BarUsesWholeRow = Me.BarUsesWholeRow
        ' Assigns the same collections, not copies, so adding a function to the copy also changes
        ' the original's lists.
        newGroup.Functions = Me.Functions
        newGroup.BarItemPaintStyles = Me.BarItemPaintStyles
        newGroup.Icon = Me.Icon
        newGroup.RibbonDisplayText = Me.RibbonDisplayText
        newGroup.SortIndex = Me.SortIndex
        newGroup.RibbonPageCaption = Me.RibbonPageCaption
        Copy = newGroup
    End Function

    Public Property Functions() As System.Collections.Specialized.StringCollection
        Get
            Return _functions
        End Get
        Set(value As System.Collections.Specialized.StringCollection)
            _functions = value
        End Set
    End Property

    Public Property BarItemPaintStyles() As List(Of BarItemPaintStyle)
        Get
            Return _barItemPaintStyles
        End Get
        Set(value As List(Of BarItemPaintStyle))
            _barItemPaintStyles = value
        End Set
    End Property

    Public Property BarItemPaintStyle(name As String) As BarItemPaintStyle
        Get
            ' Finds the name in _functions with StringCollection.IndexOf, which is case-sensitive,
            ' and reads the style at that index, relying on both lists having the same length.
            Dim idx As Integer = _functions.IndexOf(name)
            If idx >= 0 Then
                Return _barItemPaintStyles(idx)
            End If

            ' Qualified with Int01Clt because the property name hides the enum type; unknown names
            ' get Standard here, while the setter ignores them instead of adding an entry.
            Return Int01Clt.BarItemPaintStyle.Standard
        End Get
        Set(value As BarItemPaintStyle)
            Dim idx As Integer = _functions.IndexOf(name)
            If idx >= 0 Then
                _barItemPaintStyles(idx) = value
            End If
        End Set
    End Property

    Public Function FunctionNames() As String()
        ' An upper bound of Count - 1 gives an array of Count elements, so an empty group yields a
        ' zero-length array; the array is a separate copy of the names.
        Dim ThisCollection(_functions.Count - 1) As String
        _functions.CopyTo(ThisCollection, 0)
        FunctionNames = ThisCollection
    End Function

End Class
