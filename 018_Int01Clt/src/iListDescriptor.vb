Imports System.Windows
Imports System.Xml

Public Interface IListDescriptor

    ''' <summary>
    ''' Antwortet hier ein Optionspanel? (Liste setzt dieses dann auch auf invisible!)
    ''' </summary>
    Function GetCurrentOrderByInfo() As XmlNode
    ''' <summary>
    ''' Antwortet ein Document? (nur beim Eintritt)
    ''' </summary>
    Function GetUnderlyingOrderByInfo(dtList As DataTable) As String
    ''' <summary>
    ''' Refresh is an index argument of the property, so both getter and setter receive it.
    ''' </summary>
    Property ActiveContextView(ByVal Refresh As Boolean) As Object

    ''' <summary>
    ''' FrameworkContentElement is a WPF type.
    ''' </summary>
    ReadOnly Property GetCustomColumns() As FrameworkContentElement()

End Interface
