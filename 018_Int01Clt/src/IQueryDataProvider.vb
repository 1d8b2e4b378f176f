Imports PatConstants

''' <summary>
'''   To provide "ListingData"(Selected rows with all columns) or "SelectionData"
'''   (Selected row with all columns).
''' </summary>
''' <remarks></remarks>
Public Interface IQueryDataProvider

    ''' <summary>
    ''' Gets data for selected dataR rows or them selected become a Selection
    ''' depending on the selection mode passed by the server info table,
    ''' i.e. the returning data can be a listing or a selection.
    ''' </summary>
    ''' <param name="singlerow"></param>
    ''' <remarks></remarks>
    Function QueryData(ByRef outQueryAction As String, ByRef outDescription As String, singlerow As enumSelectionMode) As DataSet


End Interface

''' <summary>
''' Adds a QueryData overload whose third parameter is Boolean rather than enumSelectionMode.
''' Pass that argument with its exact type so the intended overload is chosen.
''' </summary>
Public Interface IQueryDataProviderEx
    Inherits IQueryDataProvider

    ''' <summary>
    ''' Gets data for selected dataR rows or them selected become a Selection
    ''' depending on the selection mode passed by the server info table,
    ''' i.e. the returning data can be a listing or a selection.
    ''' </summary>
    ''' <param name="includeEmptyFilters">when true an empty filter in the hierarchy will not deselect the hierarchy. when false one empty filter always deselects one branch</param>
    ''' <remarks></remarks> 
    Overloads Function QueryData(ByRef outQueryAction As String, ByRef outDescription As String, includeEmptyFilters As Boolean) As DataSet


End Interface
