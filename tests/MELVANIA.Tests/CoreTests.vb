Imports System.Collections.ObjectModel
Imports System.Collections.Specialized
Imports System.ComponentModel
Imports System.IO
Imports MELVANIA.Collections
Imports MELVANIA.ComponentModel
Imports MELVANIA.Core
Imports MELVANIA.Core.Collections
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Net
Imports Xunit

Public Class ArgumentValidationTests
    <Fact>
    Public Sub RejectsNothingAndBlankAndPassesValues()
        Assert.Equal("a", ArgumentValidation.ThrowIfNullOrWhiteSpace("a", "p"))
        Assert.Equal("p", Assert.Throws(Of ArgumentNullException)(Function() ArgumentValidation.ThrowIfNullOrEmpty(Nothing, "p")).ParamName)
        Assert.Throws(Of ArgumentException)(Function() ArgumentValidation.ThrowIfNullOrWhiteSpace("  ", "p"))
        Assert.Equal(3, ArgumentValidation.ThrowIfNull("abc", "p", Function(s) s.Length))
    End Sub
End Class

Public Class Color
    Inherits Enumeration
    Public Shared ReadOnly None As New Color(0, "None")
    Public Shared ReadOnly Red As New Color(1, "Red")
    Public Shared ReadOnly Blue As New Color(2, "Blue")
    Private Sub New(id As Integer, name As String)
        MyBase.New(id, name)
    End Sub
End Class

Public Class Access
    Inherits FlagsEnumeration
    Public Shared ReadOnly Nothing0 As New Access(0, "None")
    Public Shared ReadOnly Read As New Access(1, "Read")
    Public Shared ReadOnly Write As New Access(2, "Write")
    Public Shared ReadOnly Delete As New Access(4, "Delete")
    Protected Sub New(id As Integer, name As String)
        MyBase.New(id, name)
    End Sub
End Class

Public Class EnumerationTests
    <Fact>
    Public Sub LooksUpByNameIgnoringCaseWithDefaultForUnknown()
        Assert.Same(Color.Blue, Enumeration.GetByName(Of Color)("BLUE"))
        Assert.Same(Color.None, Enumeration.GetByName(Of Color)("Green"))
        Assert.Same(Color.Red, Enumeration.GetByName(Of Color)("", Color.Red))
        Assert.Equal({"None", "Red", "Blue"}, Enumeration.GetAll(Of Color)().Select(Function(c) c.Name))
        Assert.True(Color.Red < Color.Blue)
        Assert.True(Nothing = Color.None)
    End Sub

    <Fact>
    Public Sub CombinedFlagsItemHasItsFlags()
        Dim combined = FlagsEnumeration.CreateCombinedItem(Of Access)(5)
        Assert.Equal("CombinedItem", combined.Name)
        Assert.True(combined.HasFlag(Access.Delete))
        Assert.False(combined.HasFlag(Access.Write))
        Assert.Equal({"None", "Read", "Delete"}, combined.GetFlags(Of Access)().Select(Function(a) a.Name))
    End Sub
End Class

Public Class CollectionTests
    <Fact>
    Public Sub SerializableDictionaryRoundTripsThroughXml()
        Dim source As New SerializableDictionary(Of String, Integer) From {{"a", 1}, {"b", 2}}
        Dim writer As New StringWriter()
        MELVANIA.Xml.Serialization.XmlSerializer.Serialize(writer, source)
        Assert.Contains("<DictionaryEntry>", writer.ToString())

        Dim copy = MELVANIA.Xml.Serialization.XmlSerializer.Deserialize(Of SerializableDictionary(Of String, Integer))(New StringReader(writer.ToString()))
        Assert.Equal(source.OrderBy(Function(x) x.Key), copy.OrderBy(Function(x) x.Key))
        Dim empty = MELVANIA.Xml.Serialization.XmlSerializer.Deserialize(Of SerializableDictionary(Of String, Integer))(New StringReader("<Dictionary />"))
        Assert.Empty(empty)
    End Sub

    <Fact>
    Public Sub SortableCollectionInsertsInOrderAndResetsOnSort()
        Dim list As New SortableObservableCollection(Of Integer)(New List(Of Integer) From {10, 20, 30})
        Assert.Equal(0, list.AddSorted(5))
        Assert.Equal(4, list.AddSorted(40))
        Assert.Equal(3, list.AddSorted(25))
        Assert.Equal(4, list.AddSorted(25))
        Assert.Equal({5, 10, 20, 25, 25, 30, 40}, list)

        Dim actions As New List(Of NotifyCollectionChangedAction)
        AddHandler list.CollectionChanged, Sub(s, e) actions.Add(e.Action)
        list.AddRange({1, 2})
        list.Sort(Function(x, y) y.CompareTo(x))
        Assert.Equal(40, list.First())
        Assert.Equal(New NotifyCollectionChangedAction() {NotifyCollectionChangedAction.Add, NotifyCollectionChangedAction.Add, NotifyCollectionChangedAction.Reset}, actions.ToArray())
    End Sub

    <Fact>
    Public Sub HierarchicalCollectionStampsParent()
        Dim root As New Node("root")
        Dim children As New HierarchicalObservableCollection(Of Node)(root)
        children.AddRange({New Node("a"), New Node("b")})
        Assert.All(children, Sub(c) Assert.Same(root, c.Parent))
    End Sub

    <Fact>
    Public Sub CollectionHelpersRemoveAddAndDispose()
        Dim items As New List(Of String) From {"a", " ", "b", ""}
        Assert.True(Collection.Remove(items, Function(x) String.IsNullOrWhiteSpace(x)))
        Assert.False(Collection.Remove(items, Function(x) x = "z"))
        Assert.Equal({"a", "b"}, items)
        Assert.False(items.AddIfNotNull(Nothing))
        items.AddRangeIfNotNull(Nothing)
        items.AddRangeIfNotNull({"c"})
        Assert.Equal({"a", "b", "c"}, items)

        Dim disposables As New List(Of Tracked) From {New Tracked(), New Tracked()}
        Dim copy = disposables.ToArray()
        disposables.DisposeAndClear()
        Assert.Empty(disposables)
        Assert.All(copy, Sub(d) Assert.True(d.Disposed))
    End Sub

    <Fact>
    Public Sub MelvaniaDictionaryReadsWithDefaultsAndReportsRealChanges()
        Dim dict As New MELVANIA.Core.Collections.Dictionary(Of String, Object)
        Dim changes As New List(Of String)
        Dim ignoreCase As Func(Of Object, Object, Boolean) = AddressOf StringComparer.OrdinalIgnoreCase.Equals
        dict.AddOrUpdateCore("Name", Function(k) "abc", Function(k, v) "abc", Sub(k, v) changes.Add($"{k}={v}"), ignoreCase)
        dict.AddOrUpdateCore("Name", Function(k) "ABC", Function(k, v) "ABC", Sub(k, v) changes.Add($"{k}={v}"), ignoreCase)
        dict.AddOrUpdate("Name", Function(k) "x", Function(k, v) "xyz", Sub(k, v) changes.Add($"{k}={v}"))
        Assert.Equal({"Name=abc", "Name=xyz"}, changes)

        Assert.Equal("xyz", dict.TryGetValueOrDefault(Of String)("Name", "-"))
        Assert.True(dict.TryGetValueOrDefault(Of Boolean)("Name", True))
        Assert.False(dict.TryGetValueOrDefault(Of Boolean)("Missing", False))
        Dim first = dict.GetOrAdd("Token", Function() New Object())
        Assert.Same(first, dict.GetOrAdd("Token", Function() New Object()))
    End Sub

    <Fact>
    Public Sub AddAndReturnAddsAMissingValueTypeItem()
        Dim items As New List(Of Integer) From {1, 2}
        Assert.Equal(3, MELVANIA.Collections.ICollectionExtensions.CollectionExtensions.AddAndReturn(items, 3, EqualityComparer(Of Integer).Default))
        Assert.Equal({1, 2, 3}, items)
    End Sub

    Private Class Node
        Implements IHierarchicalItem(Of Node)
        Public Sub New(name As String)
            Me.Name = name
        End Sub
        Public ReadOnly Property Name As String
        Public ReadOnly Property Parent As Node Implements IHierarchicalItem(Of Node).Parent
        Public ReadOnly Property Children As ICollection(Of Node) Implements IHierarchicalItem(Of Node).Children
        Public Sub SetParent(parent As Node) Implements IHierarchicalItem(Of Node).SetParent
            _Parent = parent
        End Sub
    End Class
End Class

Public Class Tracked
    Implements IDisposable
    Public Disposed As Boolean
    Public Sub Dispose() Implements IDisposable.Dispose
        Disposed = True
    End Sub
End Class

Public Class Bindable
    Inherits BindableBase
    Private _value As String
    Public Property Value As String
        Get
            Return _value
        End Get
        Set(value As String)
            SetProperty(_value, value)
        End Set
    End Property
    Private _name As String
    Public Property Name As String
        Get
            Return _name
        End Get
        Set(value As String)
            SetProperty(_name, value, StringComparer.OrdinalIgnoreCase)
        End Set
    End Property
End Class

Public Class PropertyChangeTests
    <Fact>
    Public Sub BindableBaseRaisesOnlyOnRealChange()
        Dim item As New Bindable()
        Dim names As New List(Of String)
        AddHandler item.PropertyChanged, Sub(s, e) names.Add(e.PropertyName)
        item.Value = "a"
        item.Value = "a"
        item.Name = "x"
        item.Name = "X"
        Assert.Equal({"Value", "Name"}, names)
    End Sub

    <Fact>
    Public Sub ObserverForwardsChangesUnderItsNameUntilDisposed()
        Dim received As New List(Of String)
        Dim source As New Bindable()
        Dim list As New ObservableCollection(Of Bindable)
        Dim child As New Bindable()
        list.Add(child)
        Dim observer As New PropertyChangedObserver(Sub(s, e) received.Add(e.PropertyName))
        observer.Add("Source", source, "Value")
        observer.Add("Items", list)

        source.Name = "ignored"
        source.Value = "v"
        child.Value = "c"
        list.Add(New Bindable())
        observer.Dispose()
        source.Value = "after"

        Assert.Equal({"Source", "Items"}, received.Distinct())
        Assert.Equal(1, received.Where(Function(n) n = "Source").Count())
        Assert.True(received.Where(Function(n) n = "Items").Count() >= 2)
    End Sub
End Class

<Collection("Logger")>
Public Class ErrorHandlerTests
    <Fact>
    Public Sub DefaultHandlerLogsAndReportsHandled()
        Using log As New LogCollector()
            Assert.True(New DefaultErrorHandler().HandleError(New InvalidOperationException("failed")))
            Assert.Equal("failed", Assert.Single(log.Entries).Message)
        End Using
    End Sub

    <Fact>
    Public Sub MvvmHandlerShowsMessageFromServiceContainer()
        Dim box As New MessageBoxService()
        Using log As New LogCollector()
            Dim handler As New MELVANIA.Mvvm.Handlers.DefaultErrorHandler(New Container(box))
            Assert.True(handler.HandleError(New Exception("outer", New Exception("inner"))))
            Assert.Single(log.Entries)
        End Using
        Assert.Contains("outer", box.Shown)
        Assert.Contains("inner", box.Shown)
        Assert.True(New MELVANIA.Mvvm.Handlers.MessageBoxErrorHandler(Nothing).HandleError(New Exception()))
    End Sub

    Private Class MessageBoxService
        Implements DevExpress.Mvvm.IMessageBoxService
        Public Shown As String
        Public Function ShowMessage(messageBoxText As String, caption As String, button As DevExpress.Mvvm.MessageButton, icon As DevExpress.Mvvm.MessageIcon) As DevExpress.Mvvm.MessageResult Implements DevExpress.Mvvm.IMessageBoxService.ShowMessage
            Assert.Equal(DevExpress.Mvvm.MessageIcon.Error, icon)
            Shown = messageBoxText
            Return DevExpress.Mvvm.MessageResult.OK
        End Function
    End Class

    Private Class Container
        Implements DevExpress.Mvvm.IServiceContainer
        Private ReadOnly _service As Object
        Public Sub New(service As Object)
            _service = service
        End Sub
        Public Function GetService(Of T As Class)() As T Implements DevExpress.Mvvm.IServiceContainer.GetService
            Return TryCast(_service, T)
        End Function
    End Class
End Class

Public Class ViewModelTests
    Private Class ItemViewModel
        Inherits MELVANIA.Mvvm.ViewModelBase
        Public Log As New List(Of String)
        Private _title As String
        Public Property Title As String
            Get
                Return _title
            End Get
            Set(value As String)
                SetProperty(_title, value, Sub(oldValue, newValue) Log.Add($"changing {oldValue}->{newValue}"), Sub(v) Log.Add($"changed {v}"))
            End Set
        End Property
    End Class

    <Fact>
    Public Sub SetPropertyRunsCallbacksAroundTheChange()
        Dim vm As New ItemViewModel()
        AddHandler vm.PropertyChanged, Sub(s, e) vm.Log.Add("raised " & e.PropertyName)
        vm.Title = "A"
        vm.Title = "A"
        Assert.Equal({"changing ->A", "raised Title", "changed A"}, vm.Log)
    End Sub

    <Fact>
    Public Sub FindsParentViewModelOfTypeUpTheChain()
        Dim root As New MELVANIA.Mvvm.ViewModelBase()
        Dim middle As New ItemViewModel()
        Dim leaf As New MELVANIA.Mvvm.ViewModelBase()
        middle.SetParentViewModel(root)
        leaf.SetParentViewModel(middle)
        Assert.Same(middle, leaf.GetParentViewModel())
        Assert.Same(middle, leaf.GetParentViewModel(Of ItemViewModel)())
        Assert.Null(root.GetParentViewModel(Of ItemViewModel)())
    End Sub
End Class

<Collection("Logger")>
Public Class NetTests
    <Fact>
    Public Sub ParsesProxyAddressesByScheme()
        Dim result As WebProxyAddresses = Nothing
        Assert.True(WebProxyAddresses.TryParse("http=proxy:3128;https=10.0.0.1:8443", result))
        Assert.Equal("proxy", result.Http.Host)
        Assert.Equal(3128, result.Http.Port)
        Assert.Equal("10.0.0.1", result.Secure.Host)
        Assert.Equal(8443, result.Secure.Port)

        Assert.True(WebProxyAddresses.TryParse("gateway:8080", result))
        Assert.Equal("gateway", result.Http.Host)
        Assert.Null(result.Secure)
    End Sub

    <Fact>
    Public Sub WebAddressWithoutPortUsesTheSchemesDefaultPort()
        Assert.Equal("http://proxy/", New WebAddress("proxy", Nothing).ToUri().ToString())
        Assert.Equal(3128, New WebAddress("proxy", 3128).ToUri().Port)
    End Sub

    <Fact>
    Public Sub RejectsEmptyAndNothingAndLogsNothing()
        Dim result As WebProxyAddresses = Nothing
        Using log As New LogCollector()
            Assert.False(WebProxyAddresses.TryParse("", result))
            Assert.False(WebProxyAddresses.TryParse(Nothing, result))
            Dim entry = Assert.Single(log.Entries)
            Assert.Equal(NameOf(WebProxyAddresses), entry.Caller.CallerName)
            Assert.Equal(NameOf(WebProxyAddresses.TryParse), entry.Caller.MemberName)
        End Using
        Assert.Null(result)
    End Sub
End Class

Public Class XmlTests
    <Fact>
    Public Sub FormatterIndentsXml()
        Dim formatted = New MELVANIA.Xml.XmlFormatter().Format("<a><b>1</b></a>")
        Assert.Equal("<a>" & vbCrLf & "  <b>1</b>" & vbCrLf & "</a>", formatted.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf))
        Dim stream As New MemoryStream(Global.System.Text.Encoding.UTF8.GetBytes("<x/>"))
        stream.Position = 4
        Assert.Equal("<x />", New MELVANIA.Xml.XmlFormatter().Format(stream))
        Assert.Throws(Of Global.System.Xml.XmlException)(Function() New MELVANIA.Xml.XmlFormatter().Format("<a>"))
    End Sub
End Class

<Collection("Logger")>
Public Class InvokerTests
    <Fact>
    Public Sub RetriesUntilSuccessAndLogsEachFailure()
        Dim calls = 0
        Using log As New LogCollector()
            Dim result = Invoker.TryInvoke(Function()
                                               calls += 1
                                               If calls < 3 Then Throw New IOException("locked")
                                               Return "done"
                                           End Function, 5, TimeSpan.FromMilliseconds(1))
            Assert.Equal("done", result)
            Assert.Equal(3, calls)
            Assert.Equal(2, log.Entries.Count)
            Assert.All(log.Entries, Sub(e) Assert.Equal(LogLevel.Warn, e.Level))
            Assert.StartsWith("Invoke failed! Try: 1 of 5.", log.Entries(0).Message)
        End Using
    End Sub

    <Fact>
    Public Sub GivesUpAfterLastTryWithoutThrowing()
        Dim calls = 0
        Using log As New LogCollector()
            Invoker.TryInvoke(Sub()
                                  calls += 1
                                  Throw New IOException("locked")
                              End Sub, 2)
            Assert.Equal(2, calls)
            Assert.Equal("Invoke failed! Try: 2 of 2.", log.Entries.Last().Message)
        End Using
    End Sub
End Class

Public Class SmallHelperTests
    <Fact>
    Public Sub DivDividesRepeatedlyAndKeepsRest()
        Dim rest As Long
        Assert.Equal(3L, MELVANIA.Math.Div(3_000_007, 1000, 2, rest))
        Assert.Equal(0L, rest)
        Assert.Equal(1L, MELVANIA.Math.Div(7, 4, 1, rest))
        Assert.Equal(3L, rest)
        Assert.Equal(7L, MELVANIA.Math.Div(7, 4, 0))
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() MELVANIA.Math.Div(7, 4, -1))
    End Sub

    <Fact>
    Public Sub TelteRiaCultureMapsLanguagesAndFallsBack()
        Dim cultures As New TelteRiaCultureInfo()
        Assert.Equal("de", cultures.GetTelteRiaCulture("de-AT"))
        Assert.Equal("en", cultures.GetTelteRiaCulture("xx-YY"))
        Assert.Equal("fr", cultures.GetTelteRiaCultureBySingleCharCulture("f"))
        Assert.Equal("de", cultures.GetTelteRiaCultureBySingleCharCulture("Q"))
        Assert.Equal("J", cultures.GetSingleCharCulture("ja-JP"))
        Assert.Equal({"de", "en", "fr", "ja"}, cultures.GetSupportedCulturNames())
    End Sub

    <Fact>
    Public Sub LazyFieldIsCreatedOnce()
        Dim field As String = Nothing
        Dim calls = 0
        Dim factory = Function()
                          calls += 1
                          Return "made"
                      End Function
        Assert.Equal("made", Synchronization.GetPropertyValue(field, factory, New Object()))
        Assert.Equal("made", Synchronization.GetPropertyValue(field, factory, New Object()))
        Assert.Equal(1, calls)
    End Sub

    <Fact>
    Public Sub NullableTypesAreRecognisedAndUnwrapped()
        Assert.True(GetType(Integer?).IsNullable())
        Assert.False(GetType(Integer).IsNullable())
        Assert.Equal(GetType(Date), GetType(Date?).GetNullableType())
    End Sub

    <Fact>
    Public Sub RangeEndIsInclusive()
        Dim range As New Range(2, 5)
        Assert.Equal(4, range.Length)
        Assert.True(Range.CreateByLength(2, 3) = New Range(2, 4))
        Assert.ThrowsAny(Of ArgumentException)(Function() New Range(5, 2))
    End Sub

    <Fact>
    Public Sub RegistryValueRoundTrips()
        Dim key = "HKEY_CURRENT_USER\Software\MELVANIA.Tests\Value" & Guid.NewGuid().ToString("N")
        MELVANIA.Registry.SetValue(key, "stored")
        Assert.Equal("stored", MELVANIA.Registry.GetValue(key))
        Assert.Equal(String.Empty, MELVANIA.Registry.GetValue(key & "Missing"))
    End Sub

    <Fact>
    Public Sub TelteRiaLinkEscapesIdAndChecksContext()
        Assert.Equal("telteria://AKTE/?Where=PKEY='O''Neil'&firm=Main&QuickExit=True",
                     MELVANIA.Core.Protocols.TelteRia.Create(MELVANIA.Core.Protocols.TelteRia.Context.Case, "Main", "O'Neil"))
        Assert.Equal("DOVE", MELVANIA.Core.Protocols.TelteRia.GetContextByContextChar("D"c))
        Assert.Throws(Of NotSupportedException)(Function() MELVANIA.Core.Protocols.TelteRia.GetContextByContextChar("d"c))
        Assert.Throws(Of ArgumentNullException)(Function() MELVANIA.Core.Protocols.TelteRia.Create("ADRS", "Main", ""))
    End Sub

    <Fact>
    Public Sub DetailedMessagesListInnerMessagesAndData()
        Dim inner As New IOException("disk")
        inner.AddHint("check the share")
        Dim text = New InvalidOperationException("save failed", inner).GetDetailedMessages()
        Assert.Contains("save failed", text)
        Assert.Contains("disk", text)
        Assert.Contains("check the share", text)
        Assert.Equal(New Exception("x").GetMessages().Trim(), "x")
    End Sub

    <Fact>
    Public Sub CultureInfoConverterListsEntriesByKey()
        Dim culture = Globalization.CultureInfo.InvariantCulture
        Dim entries = New CultureInfoConverter().ConvertToDictionary(culture)
        Assert.Equal(17, entries.Count)
        Assert.Equal(culture.DateTimeFormat.ShortDatePattern, entries("DateTimeFormat.ShortDatePattern"))
    End Sub
End Class

<Collection("Logger")>
Public Class CommandTests
    <Fact>
    Public Sub SecureCommandLogsUnhandledErrorsAndDisablesOnFailingCanExecute()
        Using log As New LogCollector()
            Dim command As New SecureDelegateCommand(Sub(p) Throw New InvalidOperationException(CStr(p)),
                                                     Function(p) CStr(p).Length > 0)
            command.Execute("first")
            AddHandler command.ExecuteError, Sub(s, e) e.Handled = True
            command.Execute("second")
            Assert.False(command.CanExecute(Nothing))
            Assert.Equal({"first", "Object reference not set to an instance of an object"}.Select(Function(m) m.Substring(0, 5)),
                         log.Entries.Select(Function(e) e.Message.Substring(0, 5)))
        End Using
    End Sub
End Class
