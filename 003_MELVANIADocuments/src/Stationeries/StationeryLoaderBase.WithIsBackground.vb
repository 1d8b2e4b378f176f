Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Documents.Handlers.IPageExtractorExtensions

Namespace Stationeries
''' <summary>
'''   Base for a <see cref="IStationery"/> loader.
''' </summary>
''' <typeparam name="TStationerySource">The type of the stationery source (System.IO.Stream or <see cref="System.IO.File"/>).</typeparam>
''' <typeparam name="TStationeryIsBackground">The type for <see cref="P:MELVANIA.Documents.IStationery.IsBackground"/> getter.</typeparam>
Public MustInherit Class StationeryLoaderBase(Of TStationerySource As Class, TStationeryIsBackground)
    Implements IStationeryLoader


    ''' <summary>
    ''' These are only set by the constructor; the parameterless constructor leaves them Nothing, so
    ''' the default CanLoad rejects them.
    ''' </summary>
    Private _FirstStationery As TStationerySource
    Private _OtherStationery As TStationerySource
    Private _IsBackground As TStationeryIsBackground


    ''' <summary>
    '''   Creates a new <see cref="IStationery"/> object with default configuration.
    ''' </summary>
    ''' <returns><see cref="IStationery"/> with default stationery values.</returns>
    Protected MustOverride Function CreateDefaultStationery() As IStationery


    ''' <summary>
    '''   Creates a new instance of <see cref="StationeryLoaderBase"/> without setting <see cref="P:MELVANIA.Documents.Stationeries.StationeryLoaderBase`3.FirstStationery"/> and <see cref="P:MELVANIA.Documents.Stationeries.StationeryLoaderBase`3.OtherStationery"/>.
    ''' </summary>
    Protected Sub New()
    End Sub

    ''' <summary>
    '''   Creates a new instance of <see cref="StationeryLoaderBase"/> by setting <see cref="P:MELVANIA.Documents.Stationeries.StationeryLoaderBase`3.FirstStationery"/> and <see cref="P:MELVANIA.Documents.Stationeries.StationeryLoaderBase`3.OtherStationery"/>.
    ''' </summary>
    ''' <param name="firstStationery">The stationery for the first page.</param>
    ''' <param name="otherStationery">The stationery for all other pages. Normally the first too or a pdf with more than one page.</param>
    ''' <param name="isBackground">Indicating whether to apply the stationery in the background or foreground.</param>
    Public Sub New(firstStationery As TStationerySource, otherStationery As TStationerySource, isBackground As TStationeryIsBackground)
        _FirstStationery = firstStationery
        _OtherStationery = otherStationery
        _IsBackground = isBackground
    End Sub


    ''' <summary>
    '''   Gets the stationery which is used for the first page.
    ''' </summary>
    ''' <value>The specified stationery.</value>
    Public ReadOnly Property FirstStationery As TStationerySource
        Get
            Return _FirstStationery
        End Get
    End Property

    ''' <summary>
    '''   Gets the stationery which is used for all other pages.
    ''' </summary>
    ''' <value>The specified stationery.</value>
    Public ReadOnly Property OtherStationery As TStationerySource
        Get
            Return _OtherStationery
        End Get
    End Property

    ''' <summary>
    '''   Gets whether the stationery should be applied in the background.
    ''' </summary>
    ''' <value><c>True</c> if the stationery is printed in the background; otherwise; <c>False</c>.</value>
    <Obsolete("03.05.2022 jdo: Use IsBackground instead!")>
    Public ReadOnly Property IsStationeryInBackground As TStationeryIsBackground
        Get
            Return IsBackground
        End Get
    End Property

    ''' <summary>
    '''   Gets whether the stationery should be applied in the background.
    ''' </summary>
    ''' <value><c>True</c> if the stationery is printed in the background; otherwise; <c>False</c>.</value>
    Public ReadOnly Property IsBackground As TStationeryIsBackground
        Get
            Return _IsBackground
        End Get
    End Property


    ''' <summary>
    ''' Gets or sets an <see cref="T:System.Collections.Generic.IEqualityComparer`1" /> instance which is used to determine
    ''' equality of the specified <see cref="FirstStationery"/> and <see cref="OtherStationery"/>.
    ''' </summary>
    Public Property EqualityComparer As System.Collections.Generic.IEqualityComparer(Of TStationerySource)

    ''' <summary>
    '''   Gets or sets the <see cref="Handlers.IPageExtractionHandlerFactory"/> to extract pages from the <see cref="IStationery.First"/> of the loaded <see cref="IStationery"/>.
    ''' </summary>
    ''' <value>An <see cref="Handlers.IPageExtractionHandlerFactory"/> or Nothing.</value>
    Public Property PageExtractionHandlerFactory As Handlers.IPageExtractionHandlerFactory


    ''' <summary>
    '''   Loads the stationeries.
    ''' </summary>
    ''' <param name="stationeryMode">Specify which stationery page to load.</param>
    ''' <returns>A <see cref="IStationery"/> containing the loaded stationeries.</returns>
    ''' <exception cref="System.IO.FileLoadException">Thrown when the <see cref="IStationery.First"/> or <see cref="IStationery.Other"/> stationery cannot be found or loaded.</exception>
    ''' <remarks>
    '''   If <see cref="P:MELVANIA.Documents.IStationeryLoader.Stationery"/> equals <see cref="StationeryMode.First"/>, the stationery cannot be loaded if <see cref="IStationery.First"/> is Nothing.<br/>
    '''   If <see cref="P:MELVANIA.Documents.IStationeryLoader.Stationery"/> equals <see cref="StationeryMode.First"/>, the stationery cannot be loaded if the <see cref="IStationery.Other"/> is Nothing and one of <see cref="FirstStationery"/> or <see cref="OtherStationery"/> is Nothing.<br/>
    ''' </remarks>
    Public Overridable Function Load(stationeryMode As StationeryMode) As IStationery Implements IStationeryLoader.Load
        ' A new object is created on every call, and the caller owns it and the streams it
        ' receives.
        Dim stationery As IStationery = CreateDefaultStationery()

        If stationeryMode >= StationeryMode.First Then
            ' A source that fails CanLoad leaves First as Nothing; nothing is thrown here.
            If CanLoad(FirstStationery) Then
                stationery.First = Load(FirstStationery)
            End If

            If stationeryMode = StationeryMode.Full Then
                ' With no separate source for the other pages, page 2 of the first stationery is
                ' used instead. For example, a two-page PDF as FirstStationery with Nothing as
                ' OtherStationery gives Other its second page.
                If CanLoad(OtherStationery) = False Then
                    Dim pageNumber As Integer = 2
                    ' Without a factory this is only logged, so Other stays Nothing and the result
                    ' can serve the first page only.
                    If PageExtractionHandlerFactory Is Nothing Then
                        Logger.GetOrCreateLogger().Confirm()?.Log($"{NameOf(PageExtractionHandlerFactory)} is Null. Therefore page number {Convert.ToString(pageNumber)} cannot be extracted.")
                    Else
                        ' If the first stationery did not load either, there is nothing to extract
                        ' from and Other stays Nothing.
                        If stationery.First IsNot Nothing Then
                            Try
                                ' The extractor is disposed right after extraction, so the
                                ' extracted page must not depend on it staying open.
                                Using selector = PageExtractionHandlerFactory.Create(stationery.First)
                                    stationery.Other = selector.ExtractPage(pageNumber, "application/pdf")
                                End Using
                            Catch ex As NotImplementedException
                                ' Only NotImplementedException is logged and swallowed; any other
                                ' exception from creating the extractor or extracting the page
                                ' reaches the caller.
                                ex.Log()
                            Catch
                                TryCast(stationery.First, IDisposable)?.Dispose()
                                TryCast(stationery, IDisposable)?.Dispose()
                                Throw
                            End Try

                        End If
                    End If
                ElseIf GetEqualityComparer().Equals(FirstStationery, OtherStationery) Then
                    ' Equal sources share the one loaded stream instead of loading it twice, so
                    ' First and Other are then the same object.
                    stationery.Other = stationery.First
                Else
                    ' A different source is loaded separately and owns its own stream.
                    stationery.Other = Load(OtherStationery)
                End If
            End If
        End If

        Return stationery
    End Function

    ''' <summary>
    '''   Loads the stationery from the specified <paramref name="stationerySource"/> as <see cref="System.IO.Stream"/>.
    ''' </summary>
    ''' <param name="stationerySource">The stationery to be loaded.</param>
    ''' <returns>The stationery as <see cref="System.IO.Stream"/>.</returns>
    Protected MustOverride Function Load(stationerySource As TStationerySource) As System.IO.Stream

    ''' <summary>
    '''   Determines whether the specified <paramref name="stationerySource"/> is valid, i.e. can be loaded.
    ''' </summary>
    ''' <param name="stationerySource">The stationery to be checked.</param>
    ''' <returns>True if the stationery can be loaded, otherwise False.</returns>
    Protected Overridable Function CanLoad(stationerySource As TStationerySource) As Boolean
        ' The default check only rejects Nothing; subclasses narrow it, for example to files that
        ' exist.
        Return stationerySource IsNot Nothing
    End Function

    ''' <summary>
    ''' When no comparer is set, default equality applies: ordinal case-sensitive for strings and
    ''' reference equality for most other classes.
    ''' </summary>
    Private Function GetEqualityComparer() As System.Collections.Generic.IEqualityComparer(Of TStationerySource)
        If EqualityComparer IsNot Nothing Then
            Return EqualityComparer
        Else
            Return System.Collections.Generic.EqualityComparer(Of TStationerySource).Default
        End If
    End Function

End Class
End Namespace
