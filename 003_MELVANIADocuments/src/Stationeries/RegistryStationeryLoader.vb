Namespace Stationeries
''' <summary>
'''   Loads a stationery by obtaining the path from the registry.
''' </summary>
Public Class RegistryStationeryLoader
    Inherits PathStationeryLoader

    ''' <summary>
    ''' These keep the registry locations only; the stationery paths themselves are read once in the
    ''' constructor.
    ''' </summary>
    Private _FirstStationeryRegistryPath As String
    Private _OtherStationeryRegistryPath As String


    ''' <summary>
    '''   Creates a new instance of <see cref="RegistryStationeryLoader"/> by setting <see cref="P:MELVANIA.Documents.Stationeries.PathStationeryLoader.FirstStationery"/> and <see cref="P:MELVANIA.Documents.Stationeries.PathStationeryLoader.OtherStationery"/>.
    ''' </summary>
    ''' <param name="firstStationeryRegistryPath">Registry path to the current stationery path for the first page.</param>
    ''' <param name="otherStationeryRegistryPath">Registry path to the current stationery path for the all other pages.</param>
    Public Sub New(firstStationeryRegistryPath As String, otherStationeryRegistryPath As String)
        Me.New(firstStationeryRegistryPath, otherStationeryRegistryPath, Stationery.DefaultIsBackground)
    End Sub

    ''' <summary>
    '''   Creates a new instance of <see cref="RegistryStationeryLoader"/> by setting <see cref="P:MELVANIA.Documents.Stationeries.PathStationeryLoader.FirstStationery"/> and <see cref="P:MELVANIA.Documents.Stationeries.PathStationeryLoader.OtherStationery"/>.
    ''' </summary>
    ''' <param name="firstStationeryRegistryPath">Registry path to the current stationery path for the first page.</param>
    ''' <param name="otherStationeryRegistryPath">Registry path to the current stationery path for the all other pages.</param>
    ''' <param name="isBackground">Indicating whether to apply the stationery in the background or foreground.</param>
    Public Sub New(firstStationeryRegistryPath As String, otherStationeryRegistryPath As String, isBackground As Boolean)
        ' The registry values are read once here, so later registry changes do not reach this
        ' instance and need a new loader.
        MyBase.New(Registry.GetValue(firstStationeryRegistryPath), Registry.GetValue(otherStationeryRegistryPath), isBackground)

        ' The fields are assigned after the base call because MyBase.New must be the first
        ' statement in the constructor.
        _FirstStationeryRegistryPath = firstStationeryRegistryPath
        _OtherStationeryRegistryPath = otherStationeryRegistryPath
    End Sub


    ''' <summary>
    '''   Gets the registry path to the current stationery path for the first page.
    ''' </summary>
    ''' <value>Registry path</value>
    Public ReadOnly Property FirstStationeryRegistryPath As String
        Get
            Return _FirstStationeryRegistryPath
        End Get
    End Property

    ''' <summary>
    '''   Gets the registry path to the current stationery path for the all other pages.
    ''' </summary>
    ''' <value>Registry path.</value>
    Public ReadOnly Property OtherStationeryRegistryPath As String
        Get
            Return _OtherStationeryRegistryPath
        End Get
    End Property

    ''' <summary>
    '''   Gets the stationery path from the registry at the specified <paramref name="registryKey"/>.
    ''' </summary>
    ''' <returns>The path to the current stationery; If the path is not found, an empty string.</returns>
    <Obsolete("02.05.2022 jdo: Use MELVANIA.Registry.GetValue (MELVANIA.Core.dll) instead!")>
    Protected Function GetStationeryPath(registryKey As String) As String
        ' This is the same lookup the constructor uses to read both paths.
        Return Registry.GetValue(registryKey)
    End Function

End Class
End Namespace
