' Disposable stationery with separate First and Other files and a background flag.
Imports MELVANIA.IO

Namespace Stationeries

    Public Interface IStationery
        Inherits IDisposable

        Property First As IFile
        Property Other As IFile

        Property IsBackground As Boolean

    End Interface

End Namespace
