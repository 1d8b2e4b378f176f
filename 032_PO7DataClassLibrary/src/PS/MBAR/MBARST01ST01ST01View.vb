' Specializes a generated model view, with its table and row types, for function entries that
' carry a caption, shortcut, icon key, button type and an in-memory action delegate, and that nest
' under each other through a self-relation from PKEY to PARENTFUNCTION. The table builds views by
' checking the parent row's runtime type, and each row exposes its child entries through that
' self-relation, where AddFunction finds or creates a child entry and fills its columns. Captions,
' parameters, the function key and fallback shortcuts come from the first row of the row's
' MBARST01ST01ST01_FUNCTION detail view. Each row view subscribes to its document's
' PageRowFilterChanged on its first row-state change and detaches in CleanUp, which Dispose calls.
' Several members cast ParentRow and ParentRow.ParentRow to the MBARST01ST01 and MBARST01 row
' types, so rows are expected to sit at that depth of the hierarchy.
Imports ObroFen.Data
Imports PO7DataClassLibrary.BaseTypes.PS.MBAR
Imports MBARST01ST01ST01ViewBase = PO7DataClassLibrary.BaseTypes.PS.MBAR.MBARST01ST01ST01View
Imports PatConstants
Imports System.Drawing
Imports ObroFen.Threading

Namespace PS.MBAR

   ''' <summary>
   ''' View over the function table; the constructor chosen makes it either a top-level view or a
   ''' detail view under an MBARST01ST01 row or under another row of this same table.
   ''' </summary>
   Public Class MBARST01ST01ST01View
      Inherits MBARST01ST01ST01ViewBase

#Region " Constructors "

      ''' <summary>CTor Methode für Tabellenobjekt</summary>
      ''' <param name="mt">Das Tabellenobjekt</param>
      Public Sub New(ByVal mt As MBARST01ST01ST01Table)
         ' Top-level view with no parent row; CreateView uses this when its parentRow is Nothing.
         MyBase.new(mt)
      End Sub

      ''' <summary>CTor Methode für eine Detailview</summary>
      ''' <param name="parentRow">Die übergeordnete Zeile</param>
      ''' <param name="relation">Die Beziehung</param>
      Public Sub New(ByVal parentRow As MBARST01ST01View.MBARST01ST01RowView, ByVal relation As ModelRelation)
         MyBase.new(parentRow, relation)
      End Sub

      ''' <summary>CTor Methode für eine Detailview</summary>
      ''' <param name="parentRow">Die übergeordnete Zeile</param>
      ''' <param name="relation">Die Beziehung</param>
      Public Sub New(ByVal parentRow As MBARST01ST01View.MBARST01ST01Table.MBARST01ST01Row, ByVal relation As ModelRelation)
         MyBase.new(parentRow, relation)
      End Sub

      ''' <summary>
      ''' Detail view below a parent entry of this same table, reached through the self-relation.
      ''' </summary>
      Public Sub New(ByVal parentRow As MBARST01ST01ST01RowView, ByVal relation As ModelRelation)
         MyBase.New(parentRow, relation)
      End Sub

      ''' <summary>
      ''' Used by CreateSelfRelationView on the table row, which passes itself and the
      ''' self-relation.
      ''' </summary>
      Public Sub New(ByVal parentRow As MBARST01ST01ST01Table.MBARST01ST01ST01Row, ByVal relation As ModelRelation)
         MyBase.New(parentRow, relation)
      End Sub


#End Region

#Region "Overrides"

      Public Overrides ReadOnly Property IsGUICompatible() As Boolean
         Get
            Return True
         End Get
      End Property

      Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
         ' Each inner table row is wrapped in a row view with this view as container, so the cast
         ' fails for any row not created by MBARST01ST01ST01Table.
         Return New MBARST01ST01ST01RowView(Me, DirectCast(innerRow, MBARST01ST01ST01Table.MBARST01ST01ST01Row))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
         Get
            Return GetType(MBARST01ST01ST01RowView)
         End Get
      End Property

      Protected Overrides Function CreateRowCollection() As ObroFen.Data.Collections.ModelRowCollection
         Return New ObroFen.Data.ModelView.SelfRelationModelRowViewCollection(Me)
      End Function

#End Region

#Region " Table "

      ''' <summary>Das Tabellen Objekt</summary>
      Public Class MBARST01ST01ST01Table
         Inherits MBARST01ST01ST01ViewBase.MBARST01ST01ST01Table

         ''' <summary>
         ''' Relation name used by InitClass; the parent key is PKEY and the child key is
         ''' PARENTFUNCTION of the same table.
         ''' </summary>
         Friend Const csSelfRelation As String = "MBARST01ST01ST01_MBARST01ST01ST01"

#Region " CTor's "

         ''' <summary>Default CTor Methode</summary>
         Protected Sub New()
         End Sub

         ''' <summary>vordefinierter CTor für ein Designer Tabellenobjekt </summary>
         ''' <param name="parentTable">Die übergeordnete Tabelle des Designer Objektes</param>
         Public Sub New(ByVal parentTable As MBARST01ST01View.MBARST01ST01Table)
            MyBase.New(parentTable)
         End Sub

#End Region

         Public Overrides Function Clone() As ModelTable
            ' The copy starts from the protected parameterless constructor and is handed to
            ' InitClone for the table setup.
            Return MyBase.InitClone(New MBARST01ST01ST01Table)
         End Function

         ''' <summary>
         ''' Constructs the FUNCTION and FUNCTIONICON child tables with this table passed as their
         ''' parent.
         ''' </summary>
         Protected Overrides Sub CreateChildTables()
            Dim fnct As New FUNCTIONView.FUNCTIONTable(Me)
            Dim icon As New FUNCTIONICONView.FUNCTIONICONTable(Me)
         End Sub

         ''' <summary>
         ''' Chooses the view constructor from the runtime type of parentRow: Nothing gives a
         ''' top-level view, an MBARST01ST01 row or row view gives a detail view under that group, a
         ''' row or row view of this table gives a child view through the self-relation, and any
         ''' other type is left to the base implementation.
         ''' </summary>
         Public Overloads Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
               Return New MBARST01ST01ST01View(Me)
            ElseIf TypeOf parentRow Is MBARST01ST01View.MBARST01ST01RowView Then
               Return New MBARST01ST01ST01View(DirectCast(parentRow, MBARST01ST01View.MBARST01ST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is MBARST01ST01View.MBARST01ST01Table.MBARST01ST01Row Then
               Return New MBARST01ST01ST01View(DirectCast(parentRow, MBARST01ST01View.MBARST01ST01Table.MBARST01ST01Row), parentRelation)
            ElseIf TypeOf parentRow Is MBARST01ST01ST01View.MBARST01ST01ST01RowView Then
               Return New MBARST01ST01ST01View(DirectCast(parentRow, MBARST01ST01ST01View.MBARST01ST01ST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is MBARST01ST01ST01View.MBARST01ST01ST01Table.MBARST01ST01ST01Row Then
               Return New MBARST01ST01ST01View(DirectCast(parentRow, MBARST01ST01ST01View.MBARST01ST01ST01Table.MBARST01ST01ST01Row), parentRelation)
            Else
               Return MyBase.CreateView(parentRelation, parentRow)
            End If
         End Function

         Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return MyBase.InitRow(New MBARST01ST01ST01Row(Me))
         End Function

         ''' <summary>
         ''' Must name the same class that NewRow creates, so rows match the type the table reports.
         ''' </summary>
         Public Overrides ReadOnly Property RowType() As System.Type
            Get
               Return GetType(MBARST01ST01ST01Row)
            End Get
         End Property

#Region " Table Properties "

#End Region

#Region " Custom Fields "

#End Region

         Protected Overrides Sub InitClass()
            MyBase.InitClass()
            ' Links a row's PKEY to PARENTFUNCTION of other rows in this table, which gives the
            ' parent/child nesting that CreateSelfRelationView and SelfRelationView rely on.
            CreateRelation(csSelfRelation, Columns("PKEY"), Column("MBARST01ST01ST01", "PARENTFUNCTION"), False)
         End Sub

#Region " Row "

         ''' <summary>Die Zeilen Klasse für jede einzelne Zeile der Tabelle</summary>
         Public Class MBARST01ST01ST01Row
            Inherits MBARST01ST01ST01ViewBase.MBARST01ST01ST01Table.MBARST01ST01ST01Row

#Region "Selbstdefinierte Consts"

#End Region

            ''' <summary>
            ''' Held only in memory on the row, not in a column, so it is not part of the stored row
            ''' data; Dispose clears it.
            ''' </summary>
            Private _actionDelegate As [Delegate]

#Region " CTor's "

            ''' <summary>vordefinierter CTor für ein Designer Zeilenobjekt</summary>
            ''' <param name="table">Das Tabellen Objekt</param>
            Public Sub New(ByVal table As MBARST01ST01ST01Table)
               MyBase.New(table)
            End Sub

#End Region

            ''' <summary>
            ''' Builds a typed view only when the relation's child table is this table type; a
            ''' Nothing relation yields Nothing and other relations go to the base.
            ''' </summary>
            Protected Overrides Function CreateSelfRelationView(ByVal selfRelation As ObroFen.Data.ModelRelation) As ObroFen.Data.ModelView
               If selfRelation Is Nothing Then Return Nothing

               Select Case True
                  Case TypeOf selfRelation.ChildTable Is MBARST01ST01ST01Table
                     Return New MBARST01ST01ST01View(Me, selfRelation)
                  Case Else
                     Return MyBase.CreateSelfRelationView(selfRelation)
               End Select
            End Function

#Region " Behavior "

            ''' <summary>
            ''' Finds or creates a child entry below this row and overwrites its columns from the
            ''' arguments. Without findCriteria, a child whose FUNCTION_VALUEDB equals func is
            ''' reused, so calling AddFunction("SAVE", ...) twice updates one entry instead of
            ''' adding a second; with findCriteria, the first child it accepts is reused.
            ''' </summary>
            Public Shadows Function AddFunction(ByVal func As String, ByVal caption As String,
                                                ByVal description As String, ByVal tooltip As String,
                                                ByVal iconPKEY As String,
                                                Optional ByVal buttonType As PatConstants.enumButtonType = enumButtonType.[Default],
                                                Optional ByVal actionDelegate As [Delegate] = Nothing,
                                                Optional ByVal ribbonStyle As Int32 = 4,
                                                Optional ByVal findCriteria As Func(Of MBARST01ST01ST01RowView, Boolean) = Nothing) As MBARST01ST01ST01RowView
               ' Copied into a local so the default lambda compares against this value.
               Dim function_ As String = func
               If findCriteria Is Nothing Then findCriteria = Function(r As MBARST01ST01ST01RowView) r.FUNCTION_VALUEDB = function_
               ' Only the first match is taken when several children pass findCriteria.
               Dim row As MBARST01ST01ST01RowView = DirectCast(SelfRelationView.Rows.Where(Function(r) findCriteria(DirectCast(r, MBARST01ST01ST01RowView))).FirstOrDefault(), MBARST01ST01ST01RowView)

               If row Is Nothing Then
                  ' The new row is created through the self-relation view and joins it at AddRow
                  ' below, after its columns are filled.
                  row = DirectCast(SelfRelationView.NewRow(), MBARST01ST01ST01RowView)
               End If

               row.MBARST01ST01ST01_FUNCTIONCAPTION = caption
               row.FUNCTION_VALUEDB = function_
               row.FUNCTION_VALUE = description
               ' The icon is referenced by its key in FUNCTION_VALUE9, whereas the older overload
               ' stores image list and index in FUNCTION_VALUE1 and FUNCTION_VALUE2.
               row.FUNCTION_VALUE9 = iconPKEY
               ' Every added entry starts enabled with visibility 0, whatever state a reused row
               ' had.
               row.MBARST01ST01ST01_ISENABLED = 1
               row.MBARST01ST01ST01_VISIBILITY = 0
               row.MBARST01ST01ST01_FUNCTIONSTYLE = ribbonStyle
               row.MBARST01ST01ST01_BUTTONTYPE = buttonType
               row.ActionDelegate = actionDelegate
               ' Marks this row, the parent entry, as having sub items.
               HASSUBITEMS = 1

               ' Entries with a delegate are also recorded in RowsWithDelegates of the grandparent
               ' row's MBARST01_MBARST01ST01 detail view; this needs ParentRow.ParentRow to exist
               ' and that detail view to be an MBARST01ST01View, otherwise the call throws.
               If actionDelegate IsNot Nothing Then
                  DirectCast(Me.ParentRow.ParentRow.DetailView("MBARST01_MBARST01ST01"), MBARST01ST01View).RowsWithDelegates.Add(row)
               End If

               ' AddRow is called for both new and reused rows.
               SelfRelationView.AddRow(row)
               Return row
            End Function

            ''' <summary>
            ''' Older overload that always creates a new child entry without looking for an existing
            ''' one, and stores the icon as an image-list number and index.
            ''' </summary>
            <Obsolete("Bitte Überladung mit IconPKEY verwenden!")>
            Public Shadows Function AddFunction(ByVal func As String, ByVal caption As String,
                                    ByVal description As String, ByVal tooltip As String,
                                    ByVal iconSource As PatConstants.Images.enumImageLists, ByVal iconIndex As Int32,
                                    Optional ByVal buttonType As PatConstants.enumButtonType = enumButtonType.[Default],
                                    Optional ByVal actionDelegate As [Delegate] = Nothing,
                                    Optional ByVal ribbonStyle As Int32 = 4) As MBARST01ST01ST01RowView
               Dim row As MBARST01ST01ST01RowView = DirectCast(SelfRelationView.NewRow(), MBARST01ST01ST01RowView)

               row.MBARST01ST01ST01_FUNCTIONCAPTION = caption
               row.FUNCTION_VALUEDB = func
               row.FUNCTION_VALUE = description
               ' The enum is stored as its integer text, e.g. a member with value 3 becomes "3",
               ' just as an iconIndex of 7 becomes "7".
               row.FUNCTION_VALUE1 = CStr(CInt(iconSource))
               row.FUNCTION_VALUE2 = CStr(iconIndex)
               row.MBARST01ST01ST01_ISENABLED = 1
               row.MBARST01ST01ST01_VISIBILITY = 0
               row.MBARST01ST01ST01_FUNCTIONSTYLE = ribbonStyle
               row.MBARST01ST01ST01_BUTTONTYPE = buttonType
               row.ActionDelegate = actionDelegate
               HASSUBITEMS = 1

               If actionDelegate IsNot Nothing Then
                  DirectCast(Me.ParentRow.ParentRow.DetailView("MBARST01_MBARST01ST01"), MBARST01ST01View).RowsWithDelegates.Add(row)
               End If

               SelfRelationView.AddRow(row)
               Return row
            End Function

#End Region

#Region " Properties "

            ''' <summary>
            ''' Shortcut for this entry: SHORTCUT wins when set, and the value "NA" is turned into
            ''' an empty string.
            ''' </summary>
            Public ReadOnly Property Sc As String
               Get
                  Dim shortcutValue As String = SHORTCUT
                  If [String].IsNullOrEmpty(shortcutValue) Then
                     ' When SHORTCUT is empty, VALUE10 of the first FUNCTION detail row is
                     ' returned as it is, without the "NA" check below.
                     Dim fnc As FUNCTIONView.FUNCTIONRowView = DirectCast((DetailView("MBARST01ST01ST01_FUNCTION").Rows.FirstOrDefault()), FUNCTIONView.FUNCTIONRowView)
                     If fnc IsNot Nothing Then
                        Return DirectCast(fnc.Row, FUNCTIONView.FUNCTIONTable.FUNCTIONRow).VALUE10
                     End If
                  End If
                  ' Reached with a set SHORTCUT or with no FUNCTION row; in the latter case the
                  ' empty or Nothing value comes back unchanged.
                  Return If(shortcutValue <> "NA", shortcutValue, "")
               End Get
            End Property

            ''' <summary>
            ''' Function key from the first FUNCTION detail row, or Nothing when that detail view
            ''' has no rows; ToString uses it.
            ''' </summary>
            Public ReadOnly Property Fnco As String
               Get
                  Dim fnc As FUNCTIONView.FUNCTIONRowView = DirectCast((DetailView("MBARST01ST01ST01_FUNCTION").Rows.FirstOrDefault()), FUNCTIONView.FUNCTIONRowView)
                  If fnc IsNot Nothing Then
                     Return fnc.FUNCTION_VALUEDB
                  End If
                  Return Nothing
               End Get
            End Property

            Public ReadOnly Property EAMode() As PatConstants.enumEAMode
               Get
                  ' The grandparent's CNTXSTATE value is converted to enumEAMode; the cast
                  ' requires the grandparent to be an MBARST01 row.
                  Return CType(DirectCast(Me.ParentRow.ParentRow, MBARST01View.MBARST01Table.MBARST01Row).CNTXSTATE, PatConstants.enumEAMode)
               End Get
            End Property


            ''' <summary>
            ''' Own FUNCTIONCAPTION when set, else the VALUE of the first FUNCTION detail row.
            ''' </summary>
            Public ReadOnly Property Caption() As String
               Get
                  If Not String.IsNullOrEmpty(FUNCTIONCAPTION) Then
                     Return FUNCTIONCAPTION
                  Else
                     ' When the FUNCTION detail view has no rows, an empty caption is returned.
                     Dim fnc = DetailView("MBARST01ST01ST01_FUNCTION").Rows.FirstOrDefault()
                     If fnc Is Nothing Then Return String.Empty
                     Return DirectCast(fnc.InnerRow, FUNCTIONView.FUNCTIONTable.FUNCTIONRow).VALUE
                  End If
               End Get
            End Property

            Public Property ActionDelegate() As [Delegate]
               Get
                  Return _actionDelegate
               End Get
               Set(ByVal value As [Delegate])
                  _actionDelegate = value
               End Set
            End Property

            ''' <summary>
            ''' Builds a new Hashtable on each read from the XML held in FUNCTION_VALUE8 of the
            ''' first FUNCTION detail row; with no such row or empty XML the table is empty.
            ''' </summary>
            Public ReadOnly Property Params As Hashtable
               Get
                  Dim list As New Hashtable()

                  Dim fn As FUNCTIONView.FUNCTIONRowView = DirectCast((DetailView("MBARST01ST01ST01_FUNCTION").Rows.FirstOrDefault()), FUNCTIONView.FUNCTIONRowView)
                  If fn IsNot Nothing Then
                     If Not [String].IsNullOrEmpty(fn.FUNCTION_VALUE8) Then
                        ' Malformed XML or a PARAM lacking KEY or VALUE raises an exception that
                        ' is swallowed, and entries added before it stay in the result.
                        Try
                           Dim doc As New System.Xml.XmlDocument()
                           ' Turns off resolving of external resources while the XML loads.
                           doc.XmlResolver = Nothing
                           doc.LoadXml(fn.FUNCTION_VALUE8)
                           ' Each PARAM element anywhere in the document gives one entry from its
                           ' KEY and VALUE children; for
                           ' <PARAM><KEY>a</KEY><VALUE>1</VALUE></PARAM> the table holds "a" ->
                           ' "1", and a repeated key keeps the last value.
                           For Each n As System.Xml.XmlNode In doc.SelectNodes("//PARAM")
                              list(n.SelectSingleNode("KEY").InnerText) = n.SelectSingleNode("VALUE").InnerText
                           Next
                        Catch ex As Exception
                        End Try
                     End If
                  End If

                  Return list
               End Get
            End Property

            ''' <summary>
            ''' Walks ParentRow links up to the root row and returns its TargetPKey when the root is
            ''' an MBAR row, otherwise Nothing.
            ''' </summary>
            Public ReadOnly Property TargetPKey As String
               Get
                  Dim row As ModelRow = Me
                  While row.ParentRow IsNot Nothing
                     row = row.ParentRow
                  End While
                  If TypeOf row Is MBARView.MBARTable.MBARRow Then
                     Return DirectCast(row, MBARView.MBARTable.MBARRow).TargetPKey
                  End If
                  Return Nothing
               End Get
            End Property

#End Region

#Region " Functions "

            ''' <summary>
            ''' Base disposal runs first, then the delegate reference is dropped.
            ''' </summary>
            Protected Overrides Sub Dispose(disposing As Boolean)
               MyBase.Dispose(disposing)
               _actionDelegate = Nothing
            End Sub

            ''' <summary>
            ''' Gives e.g. "MBARST01ST01ST01Row: SAVE" when Fnco is "SAVE"; without a function key
            ''' the base text is used.
            ''' </summary>
            Public Overrides Function ToString() As String
               If Not [String].IsNullOrEmpty(Fnco) Then
                  Return Me.[GetType]().Name & ": " & Fnco
               End If
               Return MyBase.ToString()
            End Function

#End Region
         End Class

#End Region
      End Class

#End Region

#Region " RowView "

      ''' <summary>
      ''' Row view wrapping a table row; it adds document filter tracking and view-only values, and
      ''' forwards AddFunction, ActionDelegate and Params to the inner row.
      ''' </summary>
      Public Class MBARST01ST01ST01RowView
         Inherits MBARST01ST01ST01ViewBase.MBARST01ST01ST01RowView

#Region " Class Members "

         ''' <summary>
         ''' Set lazily in OnRowStateChanged and cleared in CleanUp; while set, this row view is
         ''' subscribed to the document's PageRowFilterChanged.
         ''' </summary>
         Private _doc As MBARDocument
         Public Event PageRowFilterChanged(ByVal sender As Object, ByVal e As EventArgs)
         ''' <summary>
         ''' Nothing until the document first raises PageRowFilterChanged after the subscription.
         ''' </summary>
         Private _PageRowFilter As String
         ''' <summary>
         ''' Kept only on the row view, not in a column.
         ''' </summary>
         Private _DataTemplateKey As String

#End Region

#Region " CTor's "

         ''' <summary>CTor - For internal use only!</summary>
         Public Sub New(ByVal container As MBARST01ST01ST01View, ByVal innerRow As MBARST01ST01ST01Table.MBARST01ST01ST01Row)
            MyBase.New(container, innerRow)
         End Sub

#End Region

         Protected Overrides Sub OnRowStateChanged(ByVal e As ObroFen.ComponentModel.PropertyChangedEventArgs(Of DataRowState))
            MyBase.OnRowStateChanged(e)

            ' The Nothing check keeps the handler from being attached twice; after CleanUp a later
            ' state change subscribes again.
            If _doc Is Nothing Then
               ' The container must be an MBARST01ST01ST01View whose Document is an MBARDocument,
               ' otherwise the cast throws.
               _doc = DirectCast(DirectCast(Container, MBARST01ST01ST01View).Document, MBARDocument)
               AddHandler _doc.PageRowFilterChanged, AddressOf PageRowFilterChangedHandler
            End If
         End Sub


         Private Sub PageRowFilterChangedHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' The filter is copied before the event is raised, so handlers reading PageRowFilter
            ' see the new value.
            _PageRowFilter = _doc.PageRowFilter
            ' On the thread with managed id 1 the event is handed to ThreadPool.Execute instead of
            ' being raised inline; on any other thread it is raised synchronously on the calling
            ' thread.
            If System.Threading.Thread.CurrentThread.ManagedThreadId = 1 Then
               ThreadPool.Execute(Sub()
                                     RaiseEvent PageRowFilterChanged(Me, EventArgs.Empty)
                                     Return
                                  End Sub)
            Else
               RaiseEvent PageRowFilterChanged(Me, EventArgs.Empty)
            End If
         End Sub

         Public ReadOnly Property PageRowFilter() As String
            Get
               Return _PageRowFilter
            End Get
         End Property


#Region "xml> MBARSEQI <xml"

         Public Property DataTemplateKey() As String
            Get
               Return _DataTemplateKey
            End Get
            Set(ByVal value As String)
               _DataTemplateKey = value
            End Set
         End Property

#End Region


#Region " Behavior "


         ''' <summary>
         ''' Forwards to the inner row, so the new or reused entry becomes a child of the inner row.
         ''' </summary>
         Public Overloads Function AddFunction(ByVal func As String, ByVal caption As String,
                                               ByVal description As String, ByVal tooltip As String,
                                               ByVal iconPKEY As String,
                                                Optional ByVal buttonType As PatConstants.enumButtonType = enumButtonType.[Default],
                                                Optional ByVal actionDelegate As [Delegate] = Nothing,
                                                Optional ByVal ribbonStyle As Int32 = 4,
                                                Optional ByVal findCriteria As Func(Of MBARST01ST01ST01RowView, Boolean) = Nothing) As MBARST01ST01ST01RowView
            Return DirectCast(InnerRow, MBARST01ST01ST01Table.MBARST01ST01ST01Row).AddFunction(func, caption, description, tooltip, iconPKEY, buttonType, actionDelegate, ribbonStyle, findCriteria)
         End Function

         <Obsolete("Bitte Überladung mit IconPKEY verwenden!")>
         Public Overloads Function AddFunction(ByVal func As String, ByVal caption As String,
                                 ByVal description As String, ByVal tooltip As String,
                                 ByVal iconSource As PatConstants.Images.enumImageLists, ByVal iconIndex As Int32,
                                 Optional ByVal buttonType As PatConstants.enumButtonType = enumButtonType.[Default],
                                 Optional ByVal actionDelegate As [Delegate] = Nothing,
                                 Optional ByVal ribbonStyle As Int32 = 4) As MBARST01ST01ST01RowView

            Return DirectCast(InnerRow, MBARST01ST01ST01Table.MBARST01ST01ST01Row).AddFunction(func, caption, description, tooltip, iconSource, iconIndex, buttonType, actionDelegate, ribbonStyle)
         End Function

#End Region

#Region " Properties "

         ''' <summary>
         ''' Reads and writes the inner row's field, so row view and row share one delegate.
         ''' </summary>
         Public Property ActionDelegate() As [Delegate]
            Get
               Return DirectCast(InnerRow, MBARST01ST01ST01Table.MBARST01ST01ST01Row).ActionDelegate
            End Get
            Set(ByVal value As [Delegate])
               DirectCast(InnerRow, MBARST01ST01ST01Table.MBARST01ST01ST01Row).ActionDelegate = value
            End Set
         End Property


         ''' <summary>
         ''' Changes to the caption or shortcut source columns also raise notifications for the
         ''' computed Caption and Shortcut properties, before the base handling of the column
         ''' change; the old and new values passed are those of the column that changed.
         ''' </summary>
         Protected Overrides Sub OnPropertyChanged(e As ObroFen.Data.ComponentModel.PropertyChangedEventArgs)
            With DirectCast(View, MBARST01ST01ST01View)
               If e.Column Is ._MBARST01ST01ST01_FUNCTIONCAPTIONColumn OrElse e.Column Is ._FUNCTION_VALUEColumn Then
                  OnPropertyChanged("Caption", e.OldValue, e.NewValue)
               ElseIf e.Column Is ._FUNCTION_VALUE10Column OrElse e.Column Is ._MBARST01ST01ST01_SHORTCUTColumn Then
                  OnPropertyChanged("Shortcut", e.OldValue, e.NewValue)
               End If
            End With
            MyBase.OnPropertyChanged(e)
         End Sub

         Public ReadOnly Property Caption As String
            Get
               ' Unlike the table row's Caption, this falls back to this row's own FUNCTION_VALUE
               ' column, not to the FUNCTION detail view.
               Return If(Not String.IsNullOrEmpty(MBARST01ST01ST01_FUNCTIONCAPTION), MBARST01ST01ST01_FUNCTIONCAPTION, FUNCTION_VALUE)
            End Get
         End Property

         Public ReadOnly Property GroupCaption As String
            Get
               ' Requires the parent row to be an MBARST01ST01 row.
               Return DirectCast(Me.ParentRow, MBARST01ST01View.MBARST01ST01Table.MBARST01ST01Row).GROUPCAPTION
            End Get
         End Property

         Public ReadOnly Property TabCaption As String
            Get
               ' Requires the grandparent row to be an MBARST01 row.
               Return DirectCast(Me.ParentRow.ParentRow, MBARST01View.MBARST01Table.MBARST01Row).TABCAPTION
            End Get
         End Property

         ''' <summary>
         ''' Returns "NA" unchanged, unlike Sc on the table row, which turns it into an empty
         ''' string.
         ''' </summary>
         Public ReadOnly Property Shortcut As String
            Get

               'sind nur entwickler und wollen sicher keinen dialog mit shortcut anzeigen? dann bitte im dialogbuilder als shortcut in der regel "NA" eintragen. damit kann man dann toolip etc anzeigen, aber keinen shortcut definieren
               Return If(Not String.IsNullOrEmpty(MBARST01ST01ST01_SHORTCUT), MBARST01ST01ST01_SHORTCUT, FUNCTION_VALUE10)
            End Get
         End Property

         Public ReadOnly Property Context() As String
            Get
               ' Read from the main row of the document's main view, so every row view in one
               ' document returns the same context.
               Return DirectCast(DirectCast(Me.Container, ObroFen.Data.Specialized.ModelView).Document.MainView.MainRow, MBARView.MBARRowView).CONTEXT_VALUEDB
            End Get
         End Property

#End Region

#Region " Functions "

         Protected Overrides Sub Dispose(disposing As Boolean)
            MyBase.Dispose(disposing)
            ' CleanUp runs after base disposal.
            CleanUp()
         End Sub

         ''' <summary>
         ''' Clears the inner row's delegate and detaches from the document; a second call only
         ''' clears the delegate again, since _doc is then Nothing.
         ''' </summary>
         Public Sub CleanUp()
            ActionDelegate = Nothing
            If _doc IsNot Nothing Then
               RemoveHandler _doc.PageRowFilterChanged, AddressOf PageRowFilterChangedHandler
               _doc = Nothing
            End If
         End Sub

         Public ReadOnly Property Params As Hashtable
            Get
               Return DirectCast(InnerRow, MBARST01ST01ST01Table.MBARST01ST01ST01Row).Params
            End Get
         End Property

         Public ReadOnly Property FromDataManagement As Boolean
            Get
               ' Requires the container's document to be an MBARDocument.
               Return DirectCast(DirectCast(Container, ObroFen.Data.Specialized.ModelView).Document, MBARDocument).FromDataManagement
            End Get
         End Property

         ''' <summary>
         ''' Display text: the caption column when set, else the function key.
         ''' </summary>
         Public Overrides Function ToString() As String
            If Not [String].IsNullOrEmpty(MBARST01ST01ST01_FUNCTIONCAPTION) Then
               Return MBARST01ST01ST01_FUNCTIONCAPTION
            End If
            Return FUNCTION_VALUEDB
         End Function

#End Region

      End Class

#End Region

   End Class

#Region "xml> MBARBENCHLOADER <xml"

#End Region

End Namespace
