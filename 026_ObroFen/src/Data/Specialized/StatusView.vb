' Keeps a document's status values (busy flag, context, culture, user, session, read-only state
' and similar) in a table and exposes them through a view that implements IStatusViewProviderEx.
' StatusTable defines the stored columns and creates StatusRow objects. Each new row gets its
' Context from the document type's ModelDocumentAttribute and has IsReadOnly set to True.
' StatusView binds its own columns to the table columns by name, adding Idle over Busy and
' IsEnabled over IsReadOnly through InversBooleanConverter, and wraps table rows in StatusRowView.
' Every provider property goes through MainRow, which wraps the first table row or creates one
' when first needed. Change events of the main row are re-raised on the view only for names that
' CommonFunctions.IsStatusViewProviderProperty accepts.
Imports System.ComponentModel
Imports ObroFen.Common
Imports ObroFen.Data.Generic
Imports ObroFen.ValueConverter
Imports PatConstants
Imports ObroFen.Interfaces

Namespace Data.Specialized
    Partial Public Class StatusView
        Inherits ModelView
        Implements Global.ObroFen.Interfaces.IStatusViewProviderEx

        Partial Public Class StatusTable
            Inherits ModelTable

            ''' <summary>
            ''' Creates the column objects first and adds them to Columns afterwards.
            ''' StatusView.CreateColumns looks these columns up by the names given here through
            ''' Table("Status", name), so renaming one here breaks that binding. Each column gets a
            ''' default (False, Nothing or 0.0) and an empty filter list.
            ''' </summary>
            Public Sub New(document As ModelDocument)
                ' The table name "Status" is the one StatusView.CreateColumns passes to Table(...)
                ' for every binding.
                MyBase.New("Status", document)
                BusyColumn = New ModelColumn(Of Boolean)("Busy", False, New ModelColumnFilter() {})
                CurrentCultureColumn = New ModelColumn(Of String)("CurrentCulture", Nothing, New ModelColumnFilter() {})
                CurrentMULIdColumn = New ModelColumn(Of String)("CurrentMULId", Nothing, New ModelColumnFilter() {})
                IsReadOnlyColumn = New ModelColumn(Of Boolean)("IsReadOnly", False, New ModelColumnFilter() {})
                ContextColumn = New ModelColumn(Of String)("Context", Nothing, New ModelColumnFilter() {})
                WindowUsageColumn = New ModelColumn(Of String)("WindowUsage", Nothing, New ModelColumnFilter() {})
                FieldGroupGapColumn = New ModelColumn(Of Double)("FieldGroupGap", 0.0, New ModelColumnFilter() {})
                DevZoneColumn = New ModelColumn(Of Boolean)("DevZone", False, New ModelColumnFilter() {})
                FirmColumn = New ModelColumn(Of String)("Firm", Nothing, New ModelColumnFilter() {})
                CurrentUserColumn = New ModelColumn(Of String)("CurrentUser", Nothing, New ModelColumnFilter() {})
                SessionIdColumn = New ModelColumn(Of String)("SessionId", Nothing, New ModelColumnFilter() {})
                SpellingUserDictionaryColumn = New ModelColumn(Of String)("SpellingUserDictionary", Nothing, New ModelColumnFilter() {})
                Columns.Add(BusyColumn)
                Columns.Add(CurrentCultureColumn)
                Columns.Add(CurrentMULIdColumn)
                Columns.Add(IsReadOnlyColumn)
                Columns.Add(ContextColumn)
                Columns.Add(WindowUsageColumn)
                Columns.Add(FieldGroupGapColumn)
                Columns.Add(DevZoneColumn)
                Columns.Add(FirmColumn)
                Columns.Add(CurrentUserColumn)
                Columns.Add(SessionIdColumn)
                Columns.Add(SpellingUserDictionaryColumn)
                ' The ¤RowIndex integer column is added last and has no typed field or property,
                ' and StatusView binds no column to it.
                Columns.Add(New ModelColumn(Of Integer)("¤RowIndex", 0, New ModelColumnFilter() {}))
            End Sub

            ''' <summary>
            ''' Both arguments are ignored, so every view created here wraps this table as a whole
            ''' through the StatusView(StatusTable) constructor.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As Data.ModelView
                Return New StatusView(Me)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Every new row passes through InitRow, so each StatusRow starts with the
                ' document's Context and with IsReadOnly set to True.
                Return InitRow(New StatusRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(StatusTable.StatusRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return PatConstants.enumTableKind.Undefined
                End Get
            End Property

            ''' <summary>
            ''' Runs the base initialisation first and casts its result to StatusRow, so result must
            ''' be a StatusRow. It then copies Context from a ModelDocumentAttribute declared
            ''' directly on the document's runtime type. Passing False to GetCustomAttributes leaves
            ''' out attributes inherited from base classes. With no document, or with no such
            ''' attribute, Context keeps its column default of Nothing.
            ''' </summary>
            Protected Overrides Function InitRow(result As ModelRow) As ModelRow
                Dim row As StatusRow = CType(MyBase.InitRow(result), StatusRow)
                If Document IsNot Nothing Then
                    Dim attributes As Object() = Document.GetType().GetCustomAttributes(False)
                    If attributes IsNot Nothing Then
                        For Each attribute As Object In attributes
                            If TypeOf attribute Is Global.ObroFen.ComponentModel.ModelDocumentAttribute Then
                                row.Context = CType(attribute, Global.ObroFen.ComponentModel.ModelDocumentAttribute).Context
                                ' Only the first matching attribute is used, and any later ones
                                ' are ignored.
                                Exit For
                            End If
                        Next
                    End If
                End If
                ' This is set whether or not a context was found, so a fresh status row is
                ' read-only until a caller clears the flag. Through the view the same value also
                ' drives IsEnabled, which is bound to this column.
                row.IsReadOnly = True
                Return row
            End Function

            ''' <summary>
            ''' Typed accessors over the table's columns. Each property casts _container to
            ''' StatusTable and reads or writes the matching column through the base Get and Set, so
            ''' _container must be a StatusTable.
            ''' </summary>
            Public Class StatusRow
                Inherits ModelRow

                Public Sub New(table As StatusTable)
                    MyBase.New(table)
                End Sub

                Public Property Busy As Boolean
                    Get
                        Return [Get](CType(_container, StatusTable).BusyColumn)
                    End Get
                    Set(value As Boolean)
                        [Set](CType(_container, StatusTable).BusyColumn, value)
                    End Set
                End Property

                Public Property CurrentCulture As String
                    Get
                        Return [Get](CType(_container, StatusTable).CurrentCultureColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, StatusTable).CurrentCultureColumn, value)
                    End Set
                End Property

                Public Property CurrentMULId As String
                    Get
                        Return [Get](CType(_container, StatusTable).CurrentMULIdColumn)
                    End Get
                    Set(value As String)
                        ' The value passes through GetMULId before it is stored, so reading
                        ' CurrentMULId back can return something other than what was assigned.
                        ' StatusRowView makes the same call in its own setter.
                        [Set](CType(_container, StatusTable).CurrentMULIdColumn, Lib04.Common.CommonFunctions.CommonFunctions.GetMULId(value))
                    End Set
                End Property

                Public Property IsReadOnly As Boolean
                    Get
                        Return [Get](CType(_container, StatusTable).IsReadOnlyColumn)
                    End Get
                    Set(value As Boolean)
                        [Set](CType(_container, StatusTable).IsReadOnlyColumn, value)
                    End Set
                End Property

                Public Property Context As String
                    Get
                        Return [Get](CType(_container, StatusTable).ContextColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, StatusTable).ContextColumn, value)
                    End Set
                End Property

                Public Property WindowUsage As String
                    Get
                        Return [Get](CType(_container, StatusTable).WindowUsageColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, StatusTable).WindowUsageColumn, value)
                    End Set
                End Property

                Public Property FieldGroupGap As Double
                    Get
                        Return [Get](CType(_container, StatusTable).FieldGroupGapColumn)
                    End Get
                    Set(value As Double)
                        [Set](CType(_container, StatusTable).FieldGroupGapColumn, value)
                    End Set
                End Property

                Public Property DevZone As Boolean
                    Get
                        Return [Get](CType(_container, StatusTable).DevZoneColumn)
                    End Get
                    Set(value As Boolean)
                        [Set](CType(_container, StatusTable).DevZoneColumn, value)
                    End Set
                End Property

                Public Property Firm As String
                    Get
                        Return [Get](CType(_container, StatusTable).FirmColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, StatusTable).FirmColumn, value)
                    End Set
                End Property

                Public Property CurrentUser As String
                    Get
                        Return [Get](CType(_container, StatusTable).CurrentUserColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, StatusTable).CurrentUserColumn, value)
                    End Set
                End Property

                Public Property SessionId As String
                    Get
                        Return [Get](CType(_container, StatusTable).SessionIdColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, StatusTable).SessionIdColumn, value)
                    End Set
                End Property

                Public Property SpellingUserDictionary As String
                    Get
                        Return [Get](CType(_container, StatusTable).SpellingUserDictionaryColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, StatusTable).SpellingUserDictionaryColumn, value)
                    End Set
                End Property
            End Class

        End Class

        ''' <summary>
        ''' Builds a new StatusTable for the document, so each view created this way has its own
        ''' table instead of sharing one.
        ''' </summary>
        Public Sub New(document As ModelDocument)
            Me.New(New StatusTable(document))
        End Sub

        Public Sub New(dt As StatusTable)
            ' The view is named "DocumentStatus", while the table underneath is named "Status".
            MyBase.New("DocumentStatus", dt)
        End Sub

        ''' <summary>
        ''' Each view column is bound to a table column found through Table("Status", name) and
        ''' added to Columns right after it is created. Busy and Idle both use the table column
        ''' Busy, and IsReadOnly and IsEnabled both use the table column IsReadOnly. The second
        ''' column of each pair goes through InversBooleanConverter, so writing either member of a
        ''' pair changes the single stored value.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            _BusyColumn = New ModelColumn(Of Boolean, Boolean)("Busy", Table("Status", "Busy"), Nothing, False, New ModelColumnFilter() {})
            Columns.Add(_BusyColumn)
            ' Idle has no storage of its own: it is the Busy table column, read and written
            ' through InversBooleanConverter.
            _IdleColumn = New ModelColumn(Of Boolean, Boolean)("Idle", Table("Status", "Busy"), New ValueConverter.InversBooleanConverter(), False, New ModelColumnFilter() {})
            Columns.Add(_IdleColumn)
            _ContextColumn = New ModelColumn(Of String, String)("Context", Table("Status", "Context"), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_ContextColumn)
            _FirmColumn = New ModelColumn(Of String, String)("Firm", Table("Status", "Firm"), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_FirmColumn)
            _CurrentUserColumn = New ModelColumn(Of String, String)("CurrentUser", Table("Status", "CurrentUser"), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_CurrentUserColumn)
            _SessionIdColumn = New ModelColumn(Of String, String)("SessionId", Table("Status", "SessionId"), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_SessionIdColumn)
            _SpellingUserDictionaryColumn = New ModelColumn(Of String, String)("SpellingUserDictionary", Table("Status", "SpellingUserDictionary"), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_SpellingUserDictionaryColumn)
            _CurrentCultureColumn = New ModelColumn(Of String, String)("CurrentCulture", Table("Status", "CurrentCulture"), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_CurrentCultureColumn)
            _CurrentMULIdColumn = New ModelColumn(Of String, String)("CurrentMULId", Table("Status", "CurrentMULId"), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_CurrentMULIdColumn)
            _FieldGroupGapColumn = New ModelColumn(Of Double, Double)("FieldGroupGap", Table("Status", "FieldGroupGap"), Nothing, 0.0, New ModelColumnFilter() {})
            Columns.Add(_FieldGroupGapColumn)
            _IsReadOnlyColumn = New ModelColumn(Of Boolean, Boolean)("IsReadOnly", Table("Status", "IsReadOnly"), Nothing, False, New ModelColumnFilter() {})
            Columns.Add(_IsReadOnlyColumn)
            ' IsEnabled also sits on the IsReadOnly table column through InversBooleanConverter. A
            ' new row, which InitRow marks read-only, therefore reports IsEnabled through that
            ' converter and has no separate value.
            _IsEnabledColumn = New ModelColumn(Of Boolean, Boolean)("IsEnabled", Table("Status", "IsReadOnly"), New ValueConverter.InversBooleanConverter(), False, New ModelColumnFilter() {})
            Columns.Add(_IsEnabledColumn)
            _WindowUsageColumn = New ModelColumn(Of String, String)("WindowUsage", Table("Status", "WindowUsage"), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_WindowUsageColumn)
            _DevZoneColumn = New ModelColumn(Of Boolean, Boolean)("DevZone", Table("Status", "DevZone"), Nothing, False, New ModelColumnFilter() {})
            Columns.Add(_DevZoneColumn)
        End Sub

        ''' <summary>
        ''' Column fields filled by CreateColumns. StatusRowView reads them from its container on
        ''' every Get and Set, so they are Nothing until CreateColumns has run.
        ''' </summary>
        Public ReadOnly Property BusyColumn As ModelColumn(Of Boolean, Boolean)
        Public ReadOnly Property IdleColumn As ModelColumn(Of Boolean, Boolean)
        Public ReadOnly Property ContextColumn As ModelColumn(Of String, String)
        Public ReadOnly Property FirmColumn As ModelColumn(Of String, String)
        Public ReadOnly Property CurrentUserColumn As ModelColumn(Of String, String)
        Public ReadOnly Property SessionIdColumn As ModelColumn(Of String, String)
        Public ReadOnly Property SpellingUserDictionaryColumn As ModelColumn(Of String, String)
        Public ReadOnly Property CurrentCultureColumn As ModelColumn(Of String, String)
        Public ReadOnly Property CurrentMULIdColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' FieldGroupGap has a view column and a row property but no provider property on the view
        ''' itself.
        ''' </summary>
        Public ReadOnly Property FieldGroupGapColumn As ModelColumn(Of Double, Double)
        Public ReadOnly Property IsReadOnlyColumn As ModelColumn(Of Boolean, Boolean)
        Public ReadOnly Property IsEnabledColumn As ModelColumn(Of Boolean, Boolean)
        Public ReadOnly Property WindowUsageColumn As ModelColumn(Of String, String)
        Public ReadOnly Property DevZoneColumn As ModelColumn(Of Boolean, Boolean)

        ''' <summary>
        ''' Adds nothing to the base behaviour and only forwards the call to MyBase.
        ''' </summary>
        Protected Overrides Sub AddLoadedHandler(loadable As ILoadable)
            MyBase.AddLoadedHandler(loadable)
        End Sub

        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' Wraps a table row in a StatusRowView. innerRow must be a StatusTable.StatusRow, or
            ' the CType cast throws InvalidCastException.
            Return New StatusRowView(Me, CType(innerRow, StatusTable.StatusRow))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                ' Reports the wrapper type that NewRow(innerRow) creates, not the StatusRow type
                ' of the table.
                Return GetType(StatusView.StatusRowView)
            End Get
        End Property

        ''' <summary>
        ''' Each provider property below forwards to MainRow, so the first access to any of them can
        ''' create and register the main row.
        ''' </summary>
        Public Property Busy As Boolean Implements Global.ObroFen.Interfaces.IStatusViewProviderEx.Busy
            Get
                Return MainRow.Busy
            End Get
            Set(value As Boolean)
                MainRow.Busy = value
            End Set
        End Property

        Public Property Context As String Implements Global.ObroFen.Interfaces.IStatusViewProviderEx.Context
            Get
                Return MainRow.Context
            End Get
            Set(value As String)
                MainRow.Context = value
            End Set
        End Property

        Public Property CurrentCulture As String Implements Global.ObroFen.Interfaces.IStatusViewProviderEx.CurrentCulture
            Get
                Return MainRow.CurrentCulture
            End Get
            Set(value As String)
                MainRow.CurrentCulture = value
            End Set
        End Property

        Public Property CurrentMULId As String Implements Global.ObroFen.Interfaces.IStatusViewProviderEx.CurrentMULId
            Get
                Return MainRow.CurrentMULId
            End Get
            Set(value As String)
                MainRow.CurrentMULId = value
            End Set
        End Property

        Public Property CurrentUser As String Implements Global.ObroFen.Interfaces.IStatusViewProviderEx.CurrentUser
            Get
                Return MainRow.CurrentUser
            End Get
            Set(value As String)
                MainRow.CurrentUser = value
            End Set
        End Property

        Public Property DevZone As Boolean Implements Global.ObroFen.Interfaces.IStatusViewProviderEx.DevZone
            Get
                Return MainRow.DevZone
            End Get
            Set(value As Boolean)
                MainRow.DevZone = value
            End Set
        End Property

        ''' <summary>
        ''' Read-only here although StatusRowView.IsEnabled has a setter. Callers of this view
        ''' change it through IsReadOnly instead.
        ''' </summary>
        Public ReadOnly Property IsEnabled As Boolean Implements Global.ObroFen.Interfaces.IStatusViewProviderEx.IsEnabled
            Get
                Return MainRow.IsEnabled
            End Get
        End Property

        Public Property Firm As String Implements Global.ObroFen.Interfaces.IStatusViewProviderEx.Firm
            Get
                Return MainRow.Firm
            End Get
            Set(value As String)
                MainRow.Firm = value
            End Set
        End Property

        ''' <summary>
        ''' Read-only here, because Idle follows Busy through their shared table column.
        ''' </summary>
        Public ReadOnly Property Idle As Boolean Implements Global.ObroFen.Interfaces.IStatusViewProviderEx.Idle
            Get
                Return MainRow.Idle
            End Get
        End Property

        Public Property IsReadOnly As Boolean Implements Global.ObroFen.Interfaces.IStatusViewProviderEx.IsReadOnly
            Get
                Return MainRow.IsReadOnly
            End Get
            Set(value As Boolean)
                MainRow.IsReadOnly = value
            End Set
        End Property

        ''' <summary>
        ''' True when Context is empty or Nothing, or when it starts with none of the prefixes
        ''' "P6.", "G6." and "PW.". For example, Context "P6.Order" gives False, while "X1.Order"
        ''' and Nothing both give True. StartsWith(String) is case-sensitive and culture-sensitive,
        ''' so "p6.Order" also gives True.
        ''' </summary>
        Public ReadOnly Property IsPO7Domain As Boolean Implements Global.ObroFen.Interfaces.IStatusViewProviderEx.IsPO7Domain
            Get
                ' Context is read once into a local, so the null test and the three prefix tests
                ' all see the same value. Each read of the Context property goes back through
                ' MainRow.
                Dim ctx As String = Context
                Return String.IsNullOrEmpty(ctx) OrElse (Not ctx.StartsWith("P6.") AndAlso Not ctx.StartsWith("G6.") AndAlso Not ctx.StartsWith("PW."))
            End Get
        End Property

        Public Property SessionId As String Implements Global.ObroFen.Interfaces.IStatusViewProviderEx.SessionId
            Get
                Return MainRow.SessionId
            End Get
            Set(value As String)
                MainRow.SessionId = value
            End Set
        End Property

        Public Property SpellingUserDictionary As String Implements Global.ObroFen.Interfaces.IStatusViewProviderEx.SpellingUserDictionary
            Get
                Return MainRow.SpellingUserDictionary
            End Get
            Set(value As String)
                MainRow.SpellingUserDictionary = value
            End Set
        End Property

        Public Property WindowUsage As String Implements Global.ObroFen.Interfaces.IStatusViewProviderEx.WindowUsage
            Get
                Return MainRow.WindowUsage
            End Get
            Set(value As String)
                MainRow.WindowUsage = value
            End Set
        End Property


        ''' <summary>
        ''' Returns the base MainRow when there is one. Otherwise it wraps the first table row, or
        ''' creates a new row when the table is empty or wrapping fails, and registers the result
        ''' with AddRow before returning it. The lock on _rows stops two threads from each creating
        ''' and adding a main row at the same time.
        ''' </summary>
        Public Overloads ReadOnly Property MainRow As StatusView.StatusRowView
            Get
                SyncLock _rows
                    ' The base value must be a StatusRowView or Nothing, or this cast throws
                    ' before the lock is released.
                    Dim result As StatusView.StatusRowView = CType(MyBase.MainRow, StatusView.StatusRowView)
                    If (result Is Nothing) Then
                        ' Any exception from wrapping the first row or from the cast is caught and
                        ' dropped, and the Finally block then falls back to a new row.
                        Try
                            If (Table.Rows.Count > 0) Then
                                ' Only row 0 is wrapped, so any further rows in the table are
                                ' never used as the main row.
                                result = CType(NewRow(Table.Rows(0)), StatusView.StatusRowView)
                            End If
                        Catch
                        Finally
                            If (result Is Nothing) Then
                                ' This parameterless NewRow is not the NewRow(innerRow) override
                                ' in this class, and its result must still be a StatusRowView for
                                ' the cast to succeed.
                                result = CType(NewRow(), StatusView.StatusRowView)
                            End If
                            ' AddRow is inside Finally, so it runs on both the normal and the
                            ' caught path whenever the base had no main row.
                            AddRow(result)
                        End Try
                    End If
                    Return result
                End SyncLock
            End Get
        End Property

        ''' <summary>
        ''' Re-raises property changes of the main row on the view, but only for names that
        ''' CommonFunctions.IsStatusViewProviderProperty accepts. The event args are passed on as a
        ''' copy made with the sender, not as the original object.
        ''' </summary>
        Private Sub _mainRow_PropertyChanged(sender As Object, e As PropertyChangedEventArgs) Handles _mainRow.PropertyChanged
            Dim args As ComponentModel.PropertyChangedEventArgs = CType(e, ComponentModel.PropertyChangedEventArgs)
            If (CommonFunctions.IsStatusViewProviderProperty(e.PropertyName)) Then
                [OnPropertyChanged](args.Copy(sender))
            End If
            args = Nothing
        End Sub

        ''' <summary>
        ''' Row wrapper used by the view. Each property casts _container to StatusView and reads or
        ''' writes through that view's columns, so Idle and IsEnabled go through
        ''' InversBooleanConverter to Busy and IsReadOnly.
        ''' </summary>
        Public Class StatusRowView
            Inherits ModelRowView

            Public Sub New(container As StatusView, innerRow As StatusView.StatusTable.StatusRow)
                ' The parent row is taken from the container's _parentRow field, not passed in by
                ' the caller.
                MyBase.New(container, container._parentRow, innerRow)
            End Sub

            Public Overloads Property Busy As Boolean
                Get
                    Return [Get](CType(_container, StatusView).BusyColumn)
                End Get
                Set(value As Boolean)
                    [Set](CType(_container, StatusView).BusyColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Setting Idle writes the Busy table column through InversBooleanConverter, so Busy
            ''' and Idle can never be set independently.
            ''' </summary>
            Public Overloads Property Idle As Boolean
                Get
                    Return [Get](CType(_container, StatusView).IdleColumn)
                End Get
                Set(value As Boolean)
                    [Set](CType(_container, StatusView).IdleColumn, value)
                End Set
            End Property

            Public Overloads Property Context As String
                Get
                    Return [Get](CType(_container, StatusView).ContextColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, StatusView).ContextColumn, value)
                End Set
            End Property

            Public Overloads Property Firm As String
                Get
                    Return [Get](CType(_container, StatusView).FirmColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, StatusView).FirmColumn, value)
                End Set
            End Property

            Public Overloads Property CurrentUser As String
                Get
                    Return [Get](CType(_container, StatusView).CurrentUserColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, StatusView).CurrentUserColumn, value)
                End Set
            End Property

            Public Overloads Property SessionId As String
                Get
                    Return [Get](CType(_container, StatusView).SessionIdColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, StatusView).SessionIdColumn, value)
                End Set
            End Property

            Public Overloads Property SpellingUserDictionary As String
                Get
                    Return [Get](CType(_container, StatusView).SpellingUserDictionaryColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, StatusView).SpellingUserDictionaryColumn, value)
                End Set
            End Property

            Public Overloads Property CurrentCulture As String
                Get
                    Return [Get](CType(_container, StatusView).CurrentCultureColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, StatusView).CurrentCultureColumn, value)
                End Set
            End Property

            Public Overloads Property CurrentMULId As String
                Get
                    Return [Get](CType(_container, StatusView).CurrentMULIdColumn)
                End Get
                Set(value As String)
                    ' GetMULId is applied before the value reaches the view column, matching
                    ' StatusRow.CurrentMULId on the table side.
                    [Set](CType(_container, StatusView).CurrentMULIdColumn,
                                  Lib04.Common.CommonFunctions.CommonFunctions.GetMULId(value))
                End Set
            End Property

            Public Overloads Property FieldGroupGap As Double
                Get
                    Return [Get](CType(_container, StatusView).FieldGroupGapColumn)
                End Get
                Set(value As Double)
                    [Set](CType(_container, StatusView).FieldGroupGapColumn, value)
                End Set
            End Property

            Public Overloads Property IsReadOnly As Boolean
                Get
                    Return [Get](CType(_container, StatusView).IsReadOnlyColumn)
                End Get
                Set(value As Boolean)
                    [Set](CType(_container, StatusView).IsReadOnlyColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Writing here updates the IsReadOnly table column through InversBooleanConverter,
            ''' while the view's own IsEnabled property offers only the getter.
            ''' </summary>
            Public Overloads Property IsEnabled As Boolean
                Get
                    Return [Get](CType(_container, StatusView).IsEnabledColumn)
                End Get
                Set(value As Boolean)
                    [Set](CType(_container, StatusView).IsEnabledColumn, value)
                End Set
            End Property

            Public Overloads Property WindowUsage As String
                Get
                    Return [Get](CType(_container, StatusView).WindowUsageColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, StatusView).WindowUsageColumn, value)
                End Set
            End Property

            Public Overloads Property DevZone As Boolean
                Get
                    Return [Get](CType(_container, StatusView).DevZoneColumn)
                End Get
                Set(value As Boolean)
                    [Set](CType(_container, StatusView).DevZoneColumn, value)
                End Set
            End Property
        End Class

    End Class

End Namespace
