''' <summary>
''' Registry of function descriptions and function groups, returned as Hashtables and addressed by
''' name. Members add, look up, test and switch both kinds active, and SetActive toggles sets of
''' functions and groups at once. Enabled and visible checks take an EA mode, GroupFunctions lists a
''' group's functions, Copy duplicates the manager, and appendix lists are DataRows, whole or by
''' pkey.
''' </summary>
Public Interface IFunctionManager
    Function Copy() As IFunctionManager

    Sub SetActive(ByVal functions() As String, ByVal groups() As String, ByVal bActive As Boolean)

    Sub AddFunction(ByVal fd As FunctionDescription)
    Function Functions() As Hashtable
    Function ContainsFunction(ByVal name As String) As Boolean
    Function FunctionEnabled(ByVal name As String, ByVal eaMode As PatConstants.enumEAMode) As Boolean
    Property FunctionItem(ByVal name As String) As FunctionDescription
    Function FunctionVisible(ByVal name As String, ByVal eaMode As PatConstants.enumEAMode) As Boolean
    Property FunctionActive(ByVal name As String) As Boolean


    Function Groups() As Hashtable
    Sub AddGroup(ByVal grp As FunctionGroup)
    Function ContainsGroup(ByVal name As String) As Boolean
    Property GroupItem(ByVal name As String) As FunctionGroup
    Property GroupActive(ByVal name As String, ByVal sortindex As Integer) As Boolean
    Function GroupFunctions(ByVal name As String) As Hashtable

    ReadOnly Property AppendixLists() As DataRowCollection
    ReadOnly Property AppendixLists(ByVal pkey As String) As DataRow

    Function GetAllContainer() As List(Of FunctionDescription)

End Interface
