Imports MELVANIA.Documents.Pdf.Actions
Imports System.ComponentModel

Namespace Pdf.Annotations

    ''' <summary>
    ''' Each trigger holds at most one IAction, so assigning a trigger replaces its earlier action.
    ''' DefaultValue(Nothing) marks an unset trigger for designers and serializers.
    ''' </summary>
    Public Interface IWidgetAnnotationActions

        <DefaultValue(Nothing)>
        Property OnEnter As IAction

        <DefaultValue(Nothing)>
        Property OnExit As IAction

        <DefaultValue(Nothing)>
        Property OnPressMouseButton As IAction

        <DefaultValue(Nothing)>
        Property OnReleaseMouseButton As IAction

        <DefaultValue(Nothing)>
        Property OnReceiveFocus As IAction

        <DefaultValue(Nothing)>
        Property OnLostFocus As IAction

        <DefaultValue(Nothing)>
        Property OnOpenPage As IAction

        <DefaultValue(Nothing)>
        Property OnClosePage As IAction

        <DefaultValue(Nothing)>
        Property OnShowPage As IAction

        <DefaultValue(Nothing)>
        Property OnHidePage As IAction

        <DefaultValue(Nothing)>
        Property OnModifyCharacter As IAction

        <DefaultValue(Nothing)>
        Property OnValidate As IAction

        <DefaultValue(Nothing)>
        Property OnFormat As IAction

        <DefaultValue(Nothing)>
        Property OnCalculate As IAction

    End Interface

End Namespace
