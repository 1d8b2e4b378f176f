''' <summary>
''' Gives access to a Lib03 QueryHelper instance for a modal query.
''' </summary>
Public Interface IModalQueryHelper
    ReadOnly Property QueryHelper As Lib03.Query.QueryHelper
End Interface
