''' <summary>
''' This class provides some constants for general usage concernig the treeview
''' </summary>
Public Class TreeViewConstants
    ''' <summary>
    ''' Contains the identificator (prefix) that will be checked to identyfy the specific ItemData in any Treenode
    ''' </summary>
    ''' <remarks>
    ''' This value is primarly used in Searchentry. 
    ''' The use otherwise is dependent on the respective implementetation of the SearchEntry.cs-Consumer
    ''' </remarks>
    Public Const csPrefixTreeViewItem As String = "¤IdentTreeViewItem¤"


End Class
