Imports MELVANIA.Diagnostics.Logging
Imports System

Namespace Core
''' <summary>
''' Diese Klasse stellt ein Progress&lt;T&gt; zur Verfügung.
''' </summary>
<Obsolete("02.03.2022 abc: Use MELVANIA.Progress instead!")>
Public Class Progress(Of T)
    Inherits MELVANIA.Progress(Of T)
End Class
End Namespace
