Imports System.Reflection
Imports MELVANIA.Core
Imports MELVANIA.Core.Collections
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.StringExtensions.ParseExtensions
Imports MELVANIA.StringExtensions.RemoveExtensions
Imports MELVANIA.StringExtensions.SubstringExtensions
Imports Xunit

<Assembly: AssemblyInformationalVersion("1.2.3")>

<Collection("Logger")>
Public Class AssemblyResolverTests
    Private Class Resolver
        Inherits MELVANIA.Reflection.ProtocolledAssemblyResolver
        Public Sub New()
            MyBase.New(AppDomain.CurrentDomain)
            ' Detached from the domain's event: the test calls the handler itself.
            Me.AppDomain = Nothing
        End Sub
        Public Function Resolve(name As String) As Assembly
            Return AssemblyResolveHandler(AppDomain.CurrentDomain, New AssemblyName(name), Nothing)
        End Function
    End Class

    <Fact>
    Public Sub ResolvesBySimpleNameAndProtocolsEachStep()
        Using log As New LogCollector()
            Dim resolver As New Resolver()
            Dim resolved = resolver.Resolve("MELVANIA, Version=9.9.9.9")
            Assert.Same(GetType(ArgumentValidation).Assembly, resolved)
            Assert.Equal({"AssemblyResolved.Begin", "AssemblyResolved", "AssemblyResolved.End"},
                         log.Entries.Select(Function(e) e.Message.Split("'"c)(1)))
            Assert.All(log.Entries, Sub(e) Assert.Equal(LogLevel.Diagnostic, e.Level))
            Assert.Contains("SearchedAssembly: 'MELVANIA, Version=9.9.9.9", log.Entries(0).ExtendedMessage)

            Assert.Null(resolver.Resolve("satellite, Culture=de"))
        End Using
    End Sub
End Class

Public Class ReflectionTests
    <Fact>
    Public Sub TypeBuilderEmitsReadWriteProperties()
        Dim builder As New MELVANIA.Core.Reflection.Emit.TypeBuilder("Dyn" & Guid.NewGuid().ToString("N"))
        builder.DefineProperty("Name", GetType(String))
        builder.DefineProperty(GetType(Source).GetProperty(NameOf(Source.Count)))
        Dim type = builder.CreateType()
        Dim instance = System.Activator.CreateInstance(type)
        type.GetProperty("Name").SetValue(instance, "x")
        type.GetProperty("Count").SetValue(instance, 3)
        Assert.Equal("x", type.GetProperty("Name").GetValue(instance))
        Assert.Equal(3, type.GetProperty("Count").GetValue(instance))
    End Sub

    Public Class Source
        Public Property Count As Integer
    End Class

    <Fact>
    Public Sub VersionReadsInformationalAndAssemblyVersion()
        Assert.Equal(New System.Version(1, 2, 3), MELVANIA.Core.Version.GetInformationalVersion(GetType(ReflectionTests).Assembly))
        Assert.Equal(GetType(Object).Assembly.GetName().Version, MELVANIA.Core.Version.GetFileVersionByAssemblyName(GetType(Object).Assembly))
    End Sub
End Class

Public Class DisposalTests
    <Fact>
    Public Sub DisposableCollectionDisposesRemovedItemsAndLocksAfterDispose()
        Dim a As New Tracked(), b As New Tracked()
        Dim items As New DisposableCollection(Of Tracked) From {a, b}
        items.Remove(a)
        Assert.True(a.Disposed)
        items.Dispose()
        Assert.True(b.Disposed)
        Assert.Throws(Of ObjectDisposedException)(Sub() items.Add(New Tracked()))
    End Sub

    <Fact>
    Public Sub TryDisposeAndResetClearsTheReference()
        Dim item As New Tracked()
        Assert.True(Disposable.TryDisposeAndReset(item))
        Assert.Null(item)
        Assert.True(New Disposable(Of Tracked)(New Tracked()) IsNot Nothing)
        GarbageCollector.ReleaseMemory()
    End Sub
End Class

Public Class StringAndSwitchTests
    <Fact>
    Public Sub StringHelpersParseRemoveAndCut()
        Dim result As Boolean
        Assert.True(ParseExtensions.TryParseToBoolean("TRUE", result) AndAlso result)
        Assert.True(ParseExtensions.TryParseToBoolean("0", result) AndAlso Not result)
        Assert.False(ParseExtensions.TryParseToBoolean("yes", result))
        Assert.Equal("ac", "abcb".RemoveStrings({"b", ""}))
        Assert.Equal("", SubstringExtensions.SubstringOrDefault("abc", 3))
        Assert.Equal("-", SubstringExtensions.SubstringOrDefault("abc", 4, "-"))
        Assert.Equal("Abc", "abc".FirstCharToUpperIfNot())
    End Sub

    Private Enum Mode
        None
        Debug
    End Enum

    <Fact>
    Public Sub MissingSwitchGivesEmptyOrZero()
        Dim attribute As New CommandLineAttribute("melvaniaMode")
        Assert.Equal("/melvaniaMode:", attribute.GetFormattedCommandKey())
        Assert.Equal("/flag", New CommandLineAttribute("flag", False).GetFormattedCommandKey())
        Assert.Equal(String.Empty, CommandLine.GetValue("melvaniaMode"))
        Assert.Equal(Mode.None, CommandLine.GetValue(Of Mode)("melvaniaMode"))
        Assert.Throws(Of InvalidOperationException)(Function() New CommandLineAttribute("flag", False).GetValue())
    End Sub
End Class
