' Declares the ribbon manager: ModelView access to ribbon pages and function conditions, the raw
' ModelDocument, a nested function collection built on IDictionary, and methods that add, update
' and reset rows and functions. Events report loading, function property changes and whole-ribbon
' updates, and the nested interfaces define the collection and the two custom event payloads.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

''' <summary>
''' DefaultMemberAttribute records RibbonPagesView as the type's default member, which
''' Type.GetDefaultMembers reports and which languages honouring the attribute use for indexer-style
''' access.
''' </summary>
<System.Reflection.DefaultMember("RibbonPagesView")>
Public Interface IRibbonManager

    ReadOnly Property RibbonPagesView(Optional ByVal subKeys As String() = Nothing) As ObroFen.Data.ModelView
    ReadOnly Property FunctionConditionsView(Optional ByVal galbeto As String = Nothing) As ObroFen.Data.ModelView

    Event RibbonLoaded As EventHandler

    ReadOnly Property RawData() As ModelDocument
    ReadOnly Property RibbonIsLoaded() As Boolean
    ReadOnly Property Functions() As IFunctionCollection

    ''' <summary>
    ''' Copy returns another IRibbonManager, which is the type that
    ''' IRibbonUpdateEventArgs.NewRibbonManager carries.
    ''' </summary>
    Function Copy() As IRibbonManager

    ReadOnly Property Initializing() As Boolean

    Sub UpdateFunctions(ByVal mbarDS As DataSet)
    Sub AddRow(ByVal row As ModelRow)
    Sub UpdateRow(ByVal row As ModelRow)
    Sub ResetRibbon()

    Event FunctionPropertyChanged(ByVal sender As Object, ByVal e As IFunctionPropertyChangedEventArgs)
    Event RibbonUpdated(ByVal sender As Object, ByVal e As IRibbonUpdateEventArgs)

    ''' <summary>
    ''' Inherits the non-generic IDictionary, so keys and values come back as Object and need
    ''' casting.
    ''' </summary>
    Interface IFunctionCollection
        Inherits IDictionary

        ReadOnly Property Shortcuts() As String()

        Sub UpdateShortcut(ByVal mbarRow As ModelRow, Optional ByVal cancel As Boolean = False)
        Function GetRowsByFunction(ByVal fncoPkey As String) As IEnumerable(Of ModelRow)
        Function GetRowsByShortcut(ByVal shortcut As String, Optional ByVal targetKeys As String() = Nothing) As IEnumerable(Of ModelRow)
        Function GetRowsByShortcutAndMode(ByVal shortcut As String, ByVal mode As enumEAMode, Optional ByVal targetKeys As String() = Nothing) As IEnumerable(Of ModelRow)
        ''' <summary>
        ''' targetKeys defaults to Nothing, as it does for the other shortcut queries in this
        ''' collection.
        ''' </summary>
        Function IsFunctionAllowed(ByVal func As String, ByVal mode As enumEAMode, Optional ByVal targetKeys As String() = Nothing) As Boolean
        Function GetFunctionDescription(ByVal fncoPkey As String) As FunctionDescription
        Function GetDoubleAssignedShortcuts(Optional ByVal targetKeys As String() = Nothing) As IEnumerable(Of ModelRow)
    End Interface

    Interface IFunctionPropertyChangedEventArgs
        Property Column() As ModelColumn
        Property OldValue() As Object
        Property NewValue() As Object
        Property NewIsOriginalValue() As Boolean
    End Interface

    ''' <summary>
    ''' The update payload carries both the new DataSet and a new manager, so a handler can switch
    ''' to the new manager instead of reapplying the data.
    ''' </summary>
    Interface IRibbonUpdateEventArgs
        Property NewData() As DataSet
        Property NewRibbonManager() As IRibbonManager
    End Interface

End Interface
