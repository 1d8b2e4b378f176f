Imports MELVANIA.Documents.Pdf.Actions
Imports System.ComponentModel

Namespace Pdf.Annotations

    ''' <summary>
    ''' Each trigger holds at most one IAction, so assigning a trigger replaces its earlier action.
    ''' DefaultValue(Nothing) marks an unset trigger for designers and serializers.
    ''' </summary>
    Public Interface IWidgetAnnotationActions

        <DefaultValue(CType(Nothing, Object))>
        Property OnEnter As IAction

        <DefaultValue(CType(Nothing, Object))>
        Property OnExit As IAction

        <DefaultValue(CType(Nothing, Object))>
        Property OnPressMouseButton As IAction

        <DefaultValue(CType(Nothing, Object))>
        Property OnReleaseMouseButton As IAction

        <DefaultValue(CType(Nothing, Object))>
        Property OnReceiveFocus As IAction

        <DefaultValue(CType(Nothing, Object))>
        Property OnLostFocus As IAction

        <DefaultValue(CType(Nothing, Object))>
        Property OnOpenPage As IAction

        <DefaultValue(CType(Nothing, Object))>
        Property OnClosePage As IAction

        <DefaultValue(CType(Nothing, Object))>
        Property OnShowPage As IAction

        <DefaultValue(CType(Nothing, Object))>
        Property OnHidePage As IAction

        <DefaultValue(CType(Nothing, Object))>
        Property OnModifyCharacter As IAction

        <DefaultValue(CType(Nothing, Object))>
        Property OnValidate As IAction

        <DefaultValue(CType(Nothing, Object))>
        Property OnFormat As IAction

        <DefaultValue(CType(Nothing, Object))>
        Property OnCalculate As IAction

    End Interface

End Namespace
