' Describes one command function, either read from a configuration row or filled field by field,
' and answers whether it is enabled or visible in a given edit mode. The DataRow constructor reads
' each column through DataFacade.ColValue with Nothing or False as the fallback and marks the
' function as core. Copy duplicates every field but shares the same FunctionGroup object.
' EnabledInEAMode and VisibleInEAMode test the stored mode flags bitwise against the mode asked
' for.
Imports CKG = PatConstants
Imports Lib02

Public Class FunctionDescription

    Public [Function] As String
    Public Bezeichnung As String
    Public Tooltip As String
    Public Description As String
    Public CallFunction As String
    Public Params As String
    Public Icon As String
    Public EAModesEnabled As CKG.enumEAMode
    Public EAModesVisible As CKG.enumEAMode
    Public IsCoreFunction As Boolean
    Public ShortCut As String
    Public Active As Boolean
    ''' <summary>
    ''' The only property here; the DataRow constructor does not read it, so it stays Nothing until
    ''' set.
    ''' </summary>
    Public Property Group As FunctionGroup
    Public SubItems As String
    ''' <summary>
    ''' Not read from the row either, so row-built descriptions keep False unless changed later.
    ''' </summary>
    Public SubItemsAsStaticChilds As Boolean = False
    Public ParentFunc As String
    Public SmallIcon As Boolean
    Public LargeIcon As Boolean
    Public ShowCaption As Boolean
    Public IsContainer As Boolean
    Public IsMultiContainer As Boolean
    Public OpenContainerFunction As String
    Public ButtonType As CKG.enumButtonType

    Public Sub New()
    End Sub

    Public Sub New(ByVal rowFNCO As DataRow)
        Me.[Function] = CStr(DataFacade.ColValue(rowFNCO, "PKEY", Nothing, DataRowVersion.Current))
        Me.Bezeichnung = CStr(DataFacade.ColValue(rowFNCO, "BEZEICHNUNG", Nothing, DataRowVersion.Current))
        Me.Tooltip = CStr(DataFacade.ColValue(rowFNCO, "TOOLTIP", Nothing, DataRowVersion.Current))
        Me.Description = CStr(DataFacade.ColValue(rowFNCO, "DESCRIPTION", Nothing, DataRowVersion.Current))
        Me.CallFunction = CStr(DataFacade.ColValue(rowFNCO, "CALLFUNCTION", Nothing, DataRowVersion.Current))
        Me.Params = CStr(DataFacade.ColValue(rowFNCO, "PARAMS", Nothing, DataRowVersion.Current))
        Me.Icon = CStr(DataFacade.ColValue(rowFNCO, "ICON", Nothing, DataRowVersion.Current))
        Me.EAModesEnabled = CType(DataFacade.ColValue(rowFNCO, "EAMODESENABLED", Nothing, DataRowVersion.Current), CKG.enumEAMode)
        Me.EAModesVisible = CType(DataFacade.ColValue(rowFNCO, "EAMODESVISIBLE", Nothing, DataRowVersion.Current), CKG.enumEAMode)
        ' Every row-built description is flagged as core, while the parameterless constructor
        ' leaves this False.
        Me.IsCoreFunction = True
        Me.ShortCut = CStr(DataFacade.ColValue(rowFNCO, "SHORTCUT", Nothing, DataRowVersion.Current))
        Me.SubItems = CStr(DataFacade.ColValue(rowFNCO, "SUBITEMSIDBER", Nothing, DataRowVersion.Current))
        Me.ParentFunc = CStr(DataFacade.ColValue(rowFNCO, "RIBBONPARENTFUNC", Nothing, DataRowVersion.Current))
        ' The Boolean columns pass False as the ColValue fallback, so CBool gets False rather than
        ' Nothing for an empty column.
        Me.SmallIcon = CBool(DataFacade.ColValue(rowFNCO, "SMALLICON", False, DataRowVersion.Current))
        Me.LargeIcon = CBool(DataFacade.ColValue(rowFNCO, "LARGEICON", False, DataRowVersion.Current))
        Me.ShowCaption = CBool(DataFacade.ColValue(rowFNCO, "SHOWCAPTION", False, DataRowVersion.Current))
        Me.IsContainer = CBool(DataFacade.ColValue(rowFNCO, "ISCONTAINER", False, DataRowVersion.Current))
        Me.IsMultiContainer = CBool(DataFacade.ColValue(rowFNCO, "ISMULTICONTAINER", False, DataRowVersion.Current))
        Me.OpenContainerFunction = CStr(DataFacade.ColValue(rowFNCO, "OPENCONTAINERFUNCTION", Nothing, DataRowVersion.Current))
        Me.ButtonType = CType(DataFacade.ColValue(rowFNCO, "BUTTONTYPE", Nothing, DataRowVersion.Current), CKG.enumButtonType)
    End Sub

    Public Function Copy() As FunctionDescription
        Dim newFNCO As New FunctionDescription

        newFNCO.[Function] = Me.[Function]
        newFNCO.Bezeichnung = Me.Bezeichnung
        newFNCO.Tooltip = Me.Tooltip
        newFNCO.Description = Me.Description
        newFNCO.CallFunction = Me.CallFunction
        newFNCO.Params = Me.Params
        newFNCO.Icon = Me.Icon
        newFNCO.EAModesEnabled = Me.EAModesEnabled
        newFNCO.EAModesVisible = Me.EAModesVisible
        newFNCO.IsCoreFunction = Me.IsCoreFunction
        newFNCO.ShortCut = Me.ShortCut
        newFNCO.Active = Me.Active
        newFNCO.SubItems = Me.SubItems
        newFNCO.ParentFunc = Me.ParentFunc
        newFNCO.SmallIcon = Me.SmallIcon
        newFNCO.LargeIcon = Me.LargeIcon
        newFNCO.ShowCaption = Me.ShowCaption
        newFNCO.IsContainer = Me.IsContainer
        newFNCO.IsMultiContainer = Me.IsMultiContainer
        newFNCO.OpenContainerFunction = Me.OpenContainerFunction
        newFNCO.ButtonType = Me.ButtonType
        newFNCO.SubItemsAsStaticChilds = Me.SubItemsAsStaticChilds
        ' Group is copied by reference, so the copy and the original share one FunctionGroup; the
        ' strings and enum values need no deeper copy.
        newFNCO.Group = Me.Group

        Copy = newFNCO
    End Function

    Public Function EnabledInEAMode(ByVal eaMode As CKG.enumEAMode) As Boolean
        ' Any overlap of the flags means enabled; e.g. EAModesEnabled = Insert Or Change asked
        ' with Change leaves Change, a positive value, so the result is True, and otherwise the
        ' function returns its default False.
        If CInt(Me.EAModesEnabled And eaMode) > 0 Then
            EnabledInEAMode = True
        End If
    End Function

    Public Function VisibleInEAMode(ByVal eaMode As CKG.enumEAMode) As Boolean
        ' Same bitwise test, against EAModesVisible.
        If CInt(Me.EAModesVisible And eaMode) > 0 Then
            VisibleInEAMode = True
        End If
    End Function

    Public Overrides Function ToString() As String
        Dim Res As String

        ' Gives "Function (Bezeichnung)", only one of the two when the other is empty, or the type
        ' name when both are empty; e.g. Function "A1" with Bezeichnung "Text" gives "A1 (Text)".
        Res = Me.[Function]
        If String.IsNullOrEmpty(Res) Then
            Res = Me.Bezeichnung
        Else
            Res &= If(Not String.IsNullOrEmpty(Me.Bezeichnung), " (" & Me.Bezeichnung & ")", "")
        End If

        If String.IsNullOrEmpty(Res) Then
            Res = MyBase.ToString
        End If

        Return Res
    End Function

End Class
