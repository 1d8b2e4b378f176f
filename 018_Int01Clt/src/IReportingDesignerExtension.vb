Imports Lib04.Collections.Generic
Imports System.Windows

''' <summary>
''' Returns the types offered by a reporting designer extension, as a UniqueList of Type.
''' </summary>
Public Interface IReportingDesignerExtension

    'the Type should be replaced by an enumeration 
    Function GetToolboxTypes() As UniqueList(Of Type)
End Interface
