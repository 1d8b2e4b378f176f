''' <summary>
''' An empty subclass whose Obsolete error flag makes any use of it fail to compile.
''' </summary>
<Obsolete("14.01.2020 jdo: Use BS.Documents.Stationery (from BS.Documents.Core.dll) instead!", True)>
Public Class Stationery
    Inherits MELVANIA.Documents.Stationeries.Stationery

End Class
