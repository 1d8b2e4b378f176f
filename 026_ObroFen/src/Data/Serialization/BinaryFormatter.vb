Option Strict On
Option Explicit On
Option Infer Off

Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.IO
Imports PatConstants
Imports ObroFen.Collections
Imports ObroFen.Collections.Generic
Imports ObroFen.Common.GenericFactory
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces

Namespace Data.Serialization
    ''' -------------------------------------------------------------------------------------
    ''' <summary>
    ''' 	Binary Formatter allowing to serialize and deserialize Model objects including
    '''     handling circular references.
    ''' </summary>
    ''' -------------------------------------------------------------------------------------
    <Serializable()>
    Public NotInheritable Class BinaryFormatter
        Implements ISerializable

        ''' <summary>
        ''' Single-character keys name every entry written to SerializationInfo by the Serialize*
        ''' methods and read back by the Deserialize* methods. A writer and its reader must use the
        ''' same constant, and changing a value makes entries written under the old key unreadable.
        ''' Several kinds share a key, csTableName for instance, which works because each formatter
        ''' has its own SerializationInfo.
        ''' </summary>
        Private Const csBaseGraphType As String = "A"
        Private Const csChildColumnName As String = "B"
        Private Const csChildRowConstraints As String = "C"
        Private Const csChildTableName As String = "D"
        Private Const csColumnConstraints As String = "E"
        Private Const csColumnErrors As String = "F"
        Private Const csColumnName As String = "G"
        Private Const csColumns As String = "H"
        Private Const csContent As String = "I"
        Private Const csDataType As String = "J"
        Private Const csDefaultValue As String = "K"
        Private Const csDisplayName As String = "L"
        Private Const csDocument As String = "M"
        Private Const csExtendedProperties As String = "N"
        Private Const csGraph As String = "O"
        Private Const csGraphType As String = "P"
        Private Const csIsMetadataTable As String = "Q"
        Private Const csIsPKey As String = "R"
        Private Const csNested As String = "S"
        Private Const csOriginalValues As String = "T"
        Private Const csParentColumnName As String = "U"
        Private Const csParentTableName As String = "V"
        Private Const csRelationName As String = "W"
        Private Const csRelations As String = "X"
        Private Const csRowError As String = "Y"
        Private Const csRowConstraints As String = "Z"
        Private Const csRows As String = "0"
        Private Const csRowState As String = "1"
        Private Const csTableName As String = "2"
        Private Const csTables As String = "3"
        Private Const csValues As String = "4"

        ''' <summary>
        ''' The model object this formatter wraps. When writing, the constructor sets it. When
        ''' reading, it stays Nothing until the finalizer registered for this formatter runs and
        ''' stores the rebuilt column, table, row, relation, document or row array here, which
        ''' AdditionalContext.Finalize then returns.
        ''' </summary>
        Private _graph As Object
        ''' <summary>
        ''' Selects the branch taken in GetObjectData and in the deserialization constructor. When
        ''' writing, it is the graph's runtime type, or IDataEnvironment for a root formatter, and
        ''' row collections narrow it to IEnumerable. When reading, it is restored from the stream,
        ''' and CreateInstance and DeserializeModelDocument call constructors of this type.
        ''' </summary>
        Private _graphType As Type

        ''' <summary>
        ''' Written into the table entry by SerializeModelTable. Only the table constructor sets it,
        ''' from whether the table is in its metadata tables collection.
        ''' </summary>
        Private _isMetadataTable As Boolean

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' An anchor to avoid circular reference
        ''' </summary>
        ''' --------------------------------------------------------------------------------
        Private _key As Object

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Constructor
        ''' </summary>
        ''' --------------------------------------------------------------------------------
        Private Sub New(ByVal graph As Object, Optional ByVal isRootFormatter As Boolean = False)

            ' The graph is stored as given, even Nothing; ToStream(formatter) checks this field
            ' and returns Nothing before any serializing happens.
            _graph = graph
            ' A root formatter is dispatched as IDataEnvironment whatever its graph is, so the
            ' stream starts with the environment-level entries written by Serialize. Nested
            ' formatters dispatch on the graph's own runtime type.
            If isRootFormatter Then
                _graphType = GetType(IDataEnvironment)
                _key = GetType(IDataEnvironment)
            Else
                ' Nested formatters need a graph that is not Nothing, since its runtime type is
                ' read here.
                _graphType = graph.GetType
                _key = graph
            End If
        End Sub

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Ctor
        ''' </summary>
        ''' <param name="mt"></param>
        ''' <param name="isMetadataTable"></param>
        ''' --------------------------------------------------------------------------------
        Private Sub New(ByVal mt As ModelTable, ByVal isMetadataTable As Boolean, Optional ByVal isRootFormatter As Boolean = False)

            ' Chains to the general constructor first, so _graphType and _key are set, then
            ' records the metadata flag that only table formatters carry.
            Me.New(CObj(mt), isRootFormatter)
            _isMetadataTable = isMetadataTable
        End Sub

        ''' -------------------------------------------------------------------------------------
        ''' <summary>
        ''' Deserialization constructor
        ''' </summary>
        ''' -------------------------------------------------------------------------------------
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)

            ' The StreamingContext built in Deserialize(Stream) carries one AdditionalContext, so
            ' every formatter rebuilt from the same stream shares its finalizer list and its data
            ' and metadata environments.
            Dim additional As AdditionalContext = DirectCast(context.Context, AdditionalContext)
            Dim myInfo As New Lib04.Serialization.SerializationInfoHelper(info)

            ' legacy serializer
            Try
                ' The exact type is read back from its assembly-qualified name. If that read
                ' throws, the base type stored as a Type value is used instead, so the Select Case
                ' below can still choose a branch.
                _graphType = Type.GetType(myInfo.GetString(csGraphType))
            Catch Ex As Exception
                _graphType = myInfo.GetValue(Of Type)(csBaseGraphType)
            End Try

            ' Each branch only reads its entries into locals and registers a finalizer; no model
            ' object is built here. Building waits until Deserialize(Stream) calls Finalize on the
            ' root after the framework formatter has read the whole stream, so every nested
            ' formatter exists when a finalizer looks it up. The branch order mirrors
            ' GetObjectData.
            Select Case True
                Case GetType(IEnumerable) Is _graphType
                    DeserializeModelRows(myInfo, additional)
                Case GetType(IDataEnvironment) Is _graphType
                    Me.Deserialize(myInfo, additional)
                Case GetType(ModelColumn).IsAssignableFrom(_graphType)
                    DeserializeModelColumn(myInfo, additional)
                Case GetType(Specialized.ModelDocument).IsAssignableFrom(_graphType)
                    DeserializeModelDocument(myInfo, additional)
                Case GetType(ModelRelation).IsAssignableFrom(_graphType)
                    DeserializeModelRelation(myInfo, additional)
                Case GetType(ModelRow).IsAssignableFrom(_graphType)
                    DeserializeModelRow(myInfo, additional)
                Case GetType(ModelTable).IsAssignableFrom(_graphType)
                    DeserializeModelTable(myInfo, additional)
            End Select
        End Sub

        ' ------------------------------------------------------------------------------------
        ' <summary>
        ' Serialization Method
        ' </summary>
        ' <param name="info"></param>
        ' <param name="context"></param>
        ' ------------------------------------------------------------------------------------
        Public Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext) Implements ISerializable.GetObjectData

            ' The framework formatter calls this for each BinaryFormatter it meets while writing.
            ' The AdditionalContext in the context comes from ToStream(formatter) and is shared by
            ' all of them, so GetFormatter can hand out exactly one formatter per model object.
            Dim additional As AdditionalContext = DirectCast(context.Context, AdditionalContext)
            ' The base type is computed from the concrete type and stored next to it as a fallback
            ' for the reader.
            Dim baseGraphType As Type = GetBaseGraphType(_graphType)

            ' A collection that is not a model column, document, relation, row or table is stored
            ' as IEnumerable. This sends it to SerializeModelRows here and to DeserializeModelRows
            ' when read. For example, the content iterator built by Combine or GetContent takes
            ' this path.
            If baseGraphType Is GetType(IEnumerable) Then _graphType = GetType(IEnumerable)
            ' Two type entries are written: the exact type name, used to recreate the same
            ' concrete class through its constructors, and the base Type, which is read only when
            ' the name read fails.
            info.AddValue(csGraphType, _graphType.AssemblyQualifiedName)
            info.AddValue(csBaseGraphType, baseGraphType)

            ' The two identity tests come first. The IsAssignableFrom tests follow in the same
            ' order as in the deserialization constructor, so a given type takes the same branch
            ' on both sides.
            Select Case True
                Case GetType(IEnumerable) Is _graphType
                    SerializeModelRows(info, additional)
                Case GetType(IDataEnvironment) Is _graphType
                    Serialize(info, additional)
                Case GetType(ModelColumn).IsAssignableFrom(_graphType)
                    SerializeModelColumn(info, additional)
                Case GetType(Specialized.ModelDocument).IsAssignableFrom(_graphType)
                    SerializeModelDocument(info, additional)
                Case GetType(ModelRelation).IsAssignableFrom(_graphType)
                    SerializeModelRelation(info, additional)
                Case GetType(ModelRow).IsAssignableFrom(_graphType)
                    SerializeModelRow(info, additional)
                Case GetType(ModelTable).IsAssignableFrom(_graphType)
                    SerializeModelTable(info, additional)
            End Select

        End Sub

        ' ------------------------------------------------------------------------------------
        ' <summary>
        ' Copy extended properties into a collection
        ' </summary>
        ' <param name="current"></param>
        ' <param name="extendedProperties"></param>
        ' ------------------------------------------------------------------------------------
        Private Sub AppendExtendedProperties(ByVal current As Global.ObroFen.Collections.ExtendedPropertiesCollection, ByVal extendedProperties As Dictionary(Of String, Object))

            ' SerializeExtendedProperties writes the entry only when it is not empty, so a Nothing
            ' dictionary is skipped. Each key present overwrites the value already in current, and
            ' other keys in current are left as they are.
            If extendedProperties IsNot Nothing Then
                For Each obj As KeyValuePair(Of String, Object) In extendedProperties
                    current(obj.Key) = obj.Value
                Next
            End If
        End Sub

        ' ------------------------------------------------------------------------------------
        ' <summary>
        ' Deserializes a Binary object
        ' </summary>
        ' <param name="serializedObject"></param>
        ' ------------------------------------------------------------------------------------
        Public Overloads Shared Function Deserialize(ByVal serializedObject() As Byte) As Object

            ' The MemoryStream wraps the given array and is disposed only after the nested
            ' Deserialize returns, which is after every finalizer has run.
            Using Stream As New System.IO.MemoryStream(serializedObject)

                Stream.Position = 0
                Return Deserialize(Stream)
            End Using
        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Deserializes a Binary stream
        ''' </summary>
        ''' <param name="serializedObject"></param>
        ''' --------------------------------------------------------------------------------
        Public Overloads Shared Function Deserialize(ByVal serializedObject As Stream) As Object

            ' A stream that is Nothing or unreadable gives Nothing instead of an exception.
            If serializedObject Is Nothing OrElse Not serializedObject.CanRead Then Return Nothing
            Try
                ' A seekable stream that is not at its start is rewound. Any exception from
                ' Position is ignored, so reading then starts wherever the stream currently is.
                If serializedObject.Position <> 0 AndAlso serializedObject.CanSeek Then serializedObject.Position = 0
            Catch
            End Try

            ' One AdditionalContext per call collects the finalizers registered while the
            ' framework formatter builds the BinaryFormatter objects, plus the environments those
            ' finalizers create.
            Dim additional As New AdditionalContext
            Dim context As StreamingContext = _
                                        New StreamingContext(StreamingContextStates.All, additional)

            ' Constructs a new formatter.
            Dim formatter As System.Runtime.Serialization.Formatters.Binary.BinaryFormatter = _
                            New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter(Nothing, context)
            ' The binder limits the types the stream may name. Any other type stops reading with a
            ' SerializationException.
            formatter.Binder = New ModelTypeBinder()
            ' The stream's root is the BinaryFormatter written by ToStream. At this point its
            ' constructor and those of all nested formatters have only registered finalizers.
            Dim obj As BinaryFormatter = DirectCast(formatter.Deserialize(serializedObject), BinaryFormatter)

            ' The root finalizer cascades through the nested formatters (document, tables,
            ' relations, content rows, graph) and builds the model. The return value is the root's
            ' _graph: the serialized graph or, when that graph was a document, the document.
            Return additional.Finalize(obj)
        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Restricts the types read by Deserialize to those the serialization writes: the types
        ''' of this assembly, plain values and enums, the extended properties, column errors and
        ''' constraints dictionaries with their string comparers, and Type and DBNull values.
        ''' </summary>
        ''' --------------------------------------------------------------------------------
        Private NotInheritable Class ModelTypeBinder
            Inherits SerializationBinder

            ''' <summary>
            ''' These types are accepted besides primitives, enums, StringComparer types and this
            ''' assembly's own types. They are string and common value structs, the three dictionary
            ''' shapes the serializers write along with their entry pairs, the default string
            ''' equality comparer those dictionaries carry, and UnitySerializationHolder, through
            ''' which Type values such as csDataType and csBaseGraphType are stored.
            ''' </summary>
            Private Shared ReadOnly PartTypes() As Type = {GetType(String), GetType(Decimal), GetType(DateTime), GetType(TimeSpan), GetType(Guid), GetType(DateTimeOffset),
                                                          GetType(Dictionary(Of String, Object)), GetType(KeyValuePair(Of String, Object)),
                                                          GetType(Dictionary(Of String, String)), GetType(KeyValuePair(Of String, String)),
                                                          GetType(Dictionary(Of String, enumConstraints)), GetType(KeyValuePair(Of String, enumConstraints)),
                                                          EqualityComparer(Of String).Default.GetType(), Type.GetType("System.UnitySerializationHolder")}

            Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
                ' The lookup is called with throwOnError False, so a name that cannot be resolved
                ' yields Nothing here rather than an exception.
                Dim resolved As Type = Type.GetType(typeName & ", " & assemblyName, False)
                Dim element As Type = resolved
                ' Arrays are judged by their innermost element type, so BinaryFormatter() passes
                ' because BinaryFormatter does. For example, Byte()() unwraps twice to Byte, which
                ' is primitive.
                While element IsNot Nothing AndAlso element.IsArray
                    element = element.GetElementType()
                End While
                ' The element type decides acceptance, but the resolved type is what gets
                ' returned, whether it is an array or not.
                If element IsNot Nothing AndAlso (element.IsPrimitive OrElse element.IsEnum OrElse
                                                  element.Assembly Is GetType(BinaryFormatter).Assembly OrElse
                                                  GetType(StringComparer).IsAssignableFrom(element) OrElse
                                                  Array.IndexOf(PartTypes, element) >= 0) Then
                    Return resolved
                End If
                ' Also reached for unresolvable names, since element is Nothing then.
                Throw New SerializationException("Unexpected type in model data: " & typeName)
            End Function
        End Class

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Deserializes a Binary encoded string
        ''' </summary>
        ''' <param name="serializedObject"></param>
        ''' --------------------------------------------------------------------------------
        Public Overloads Shared Function Deserialize(ByVal serializedObject As String) As Object

            ' The text must be Base64, as produced by the ToString overloads;
            ' Convert.FromBase64String throws FormatException otherwise.
            Return Deserialize(Convert.FromBase64String(serializedObject))
        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Deserializes a serialized formated environement
        ''' </summary>
        ''' <param name="helper"></param>
        ''' <param name="additional"></param>
        ''' --------------------------------------------------------------------------------
        Private Overloads Sub Deserialize(ByVal helper As Lib04.Serialization.SerializationInfoHelper, ByVal additional As AdditionalContext)

            With helper

                ' Root-level reading. On the writing side, csDocument appears only when a document
                ' is known, csTables and csRelations only when none is, csContent only when there
                ' are rows to write, and csGraph only when the graph is not the document.
                Dim documentFormatter As BinaryFormatter = .GetValue(Of BinaryFormatter)(csDocument)
                Dim tablesList As BinaryFormatter() = .GetValue(Of BinaryFormatter())(csTables)
                Dim relationsList As BinaryFormatter() = .GetValue(Of BinaryFormatter())(csRelations)
                Dim contentFormatter As BinaryFormatter = .GetValue(Of BinaryFormatter)(csContent)
                Dim graphFormatter As BinaryFormatter = .GetValue(Of BinaryFormatter)(csGraph)

                ' The root finalizer fixes the build order. First comes the document, which builds
                ' its own tables and relations, or, without a document, the tables and then the
                ' relations. Next come the content rows, and last the graph, which by then has
                ' usually been built already, so its Finalize just returns it.
                additional.AddFinalizer(Me, Sub()
                                                ' Finalize(Nothing) returns Nothing, so a stream
                                                ' without a document entry goes to the
                                                ' tables-and-relations branch.
                                                Dim output As Specialized.ModelDocument = DirectCast(additional.Finalize(documentFormatter), Specialized.ModelDocument)
                                                If output Is Nothing Then
                                                    ' no document: finalize all tables and relations formatters.
                                                    If tablesList IsNot Nothing Then
                                                        For t As Integer = 0 To tablesList.Length - 1
                                                            additional.Finalize(tablesList(t))
                                                        Next
                                                    End If
                                                    If relationsList IsNot Nothing Then
                                                        For t As Integer = 0 To relationsList.Length - 1
                                                            additional.Finalize(relationsList(t))
                                                        Next
                                                    End If
                                                End If
                                                ' always finalize content and graph
                                                additional.Finalize(contentFormatter)

                                                ' Each table finalizer in DeserializeModelTable put
                                                ' its table into loading mode with UpdateKeys
                                                ' Always. Once all content rows are in, key updates
                                                ' stop and loading ends for every table of the
                                                ' environment.
                                                For Each mt As ModelTable In additional.DataEnvironment.Tables.Values
                                                    mt.Constraints.UpdateKeys = ModelTable.enumUpdateKeysMode.None
                                                    mt.ExitLoading()
                                                Next

                                                ' Example: a stream written for a single row returns
                                                ' that row from the graph entry. A stream written
                                                ' for a document has no graph entry, so Finalize
                                                ' gives Nothing and the document is returned
                                                ' instead.
                                                _graph = If(additional.Finalize(graphFormatter), _
                                                            output)
                                            End Sub)
            End With
        End Sub

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Deserializes a serialized formated column
        ''' </summary>
        ''' <param name="helper"></param>
        ''' <param name="additional"></param>
        ''' --------------------------------------------------------------------------------
        Private Sub DeserializeModelColumn(ByVal helper As Lib04.Serialization.SerializationInfoHelper, ByVal additional As AdditionalContext)

            With helper

                ' Column reading. The column is attached through its table's name, so the table
                ' must already be registered in the data environment when this finalizer runs;
                ' DeserializeModelTable finalizes its columns only after creating the table.
                Dim tableName As String = .GetString(csTableName)
                Dim columnName As String = .GetString(csColumnName)
                Dim dataType As Type = .GetValue(Of Type)(csDataType)
                Dim displayName As String = .GetString(csDisplayName)
                ' The default value is read as the data type read just above, matching how
                ' SerializeModelColumn wrote it.
                Dim defaultValue As Object = .GetValue(csDefaultValue, dataType)
                Dim isPKey As Boolean = .GetBoolean(csIsPKey)
                Dim extendedProperties As Dictionary(Of String, Object) = .GetValue(Of Dictionary(Of String, Object))(csExtendedProperties)

                additional.AddFinalizer(Me, Sub()

                                                ' Table looks the name up in the data environment's
                                                ' tables.
                                                Dim mt As ModelTable = additional.Table(tableName)
                                                Dim mc As ModelColumn = mt.Columns(columnName)
                                                ' A column of the same name already in the table,
                                                ' such as one created by the table's constructor, is
                                                ' reused. It only receives the extended properties;
                                                ' its stored display name, default value and key
                                                ' flag are not applied.
                                                If mc Is Nothing Then
                                                    ' Create a new instance
                                                    mc = Factory(dataType).CreateColumn(columnName, displayName, defaultValue, isPKey)
                                                    mt.Columns.Add(mc)
                                                End If
                                                Me.AppendExtendedProperties(mc.ExtendedProperties, extendedProperties)
                                                _graph = mc
                                            End Sub)
            End With
        End Sub

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Deserializes a serialized formated document
        ''' </summary>
        ''' <param name="helper"></param>
        ''' <param name="additional"></param>
        ''' --------------------------------------------------------------------------------
        Private Sub DeserializeModelDocument(ByVal helper As Lib04.Serialization.SerializationInfoHelper, ByVal additional As AdditionalContext)

            With helper

                ' Document reading. The table and relation formatters are finalized inside this
                ' document's finalizer, after the document exists, so the tables are in place
                ' before the relations look up their columns.
                Dim tablesList As BinaryFormatter() = .GetValue(Of BinaryFormatter())(csTables)
                Dim relationsList As BinaryFormatter() = .GetValue(Of BinaryFormatter())(csRelations)
                Dim extendedProperties As Dictionary(Of String, Object) = .GetValue(Of Dictionary(Of String, Object))(csExtendedProperties)

                additional.AddFinalizer(Me, Sub()

                                                ' Create the document and its metadata environment before finalizing tables and relations,
                                                ' so that a document serialized with zero table is created too
                                                Dim doc As Specialized.ModelDocument = DirectCast(_graphType.GetConstructor(New Type() {}).Invoke(New Object() {}), Specialized.ModelDocument)
                                                ' Setting the data environment here lets the table
                                                ' and relation finalizers below find tables by name.
                                                ' The metadata environment built from the document
                                                ' is where metadata tables are created.
                                                additional.DataEnvironment = doc
                                                doc.ApartmentState = System.Threading.ApartmentState.STA
                                                additional.MetadataEnvironment = doc.CreateMetadataEnvironment()

                                                ' Tables come before relations because
                                                ' DeserializeModelRelation looks up both end columns
                                                ' through their table names.
                                                If tablesList IsNot Nothing Then
                                                    For t As Integer = 0 To tablesList.Length - 1
                                                        additional.Finalize(tablesList(t))
                                                    Next
                                                End If
                                                If relationsList IsNot Nothing Then
                                                    For t As Integer = 0 To relationsList.Length - 1
                                                        additional.Finalize(relationsList(t))
                                                    Next
                                                End If

                                                Me.AppendExtendedProperties(doc.ExtendedProperties, extendedProperties)
                                                _graph = doc
                                            End Sub)
            End With
        End Sub

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Deserializes a serialized formated relation
        ''' </summary>
        ''' <param name="helper"></param>
        ''' <param name="additional"></param>
        ''' --------------------------------------------------------------------------------
        Private Sub DeserializeModelRelation(ByVal helper As Lib04.Serialization.SerializationInfoHelper, ByVal additional As AdditionalContext)

            With helper

                ' A relation is stored by the table and column names of its two ends, not by
                ' column objects, so both columns must exist when the finalizer runs.
                Dim relationName As String = .GetString(csRelationName)
                Dim nested As Boolean = .GetBoolean(csNested)
                Dim parentTableName As String = .GetString(csParentTableName)
                Dim parentColumnName As String = .GetString(csParentColumnName)
                Dim childTableName As String = .GetString(csChildTableName)
                Dim childColumnName As String = .GetString(csChildColumnName)
                Dim extendedProperties As Dictionary(Of String, Object) = .GetValue(Of Dictionary(Of String, Object))(csExtendedProperties)

                additional.AddFinalizer(Me, Sub()
                                                ' The lookup searches the data environment's
                                                ' relations and then, for a document, each metadata
                                                ' table's relations. A relation already present is
                                                ' reused and only receives the extended properties.
                                                Dim rel As ModelRelation = additional.Relation(relationName)

                                                If rel Is Nothing Then
                                                    ' Create a new instance
                                                    Dim parentColumn As ModelColumn = _
                                                        additional.Table(parentTableName).Columns(parentColumnName)
                                                    Dim childColumn As ModelColumn = _
                                                        additional.Table(childTableName).Columns(childColumnName)
                                                    ' A new relation is added to the relations of the
                                                    ' parent column's container.
                                                    rel = New ModelRelation(relationName, parentColumn, childColumn, nested)

                                                    parentColumn.Container.Relations.Add(rel)
                                                End If
                                                Me.AppendExtendedProperties(rel.ExtendedProperties, extendedProperties)
                                                _graph = rel
                                            End Sub)
            End With
        End Sub

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Deserializes a serialized formated row
        ''' </summary>
        ''' <param name="helper"></param>
        ''' <param name="additional"></param>
        ''' --------------------------------------------------------------------------------
        Private Sub DeserializeModelRow(ByVal helper As Lib04.Serialization.SerializationInfoHelper, ByVal additional As AdditionalContext)

            With helper

                ' Row reading. Which value arrays are present depends on the row state, mirroring
                ' SerializeModelRow: Added and Unchanged rows have only csValues, Deleted rows
                ' only csOriginalValues, and other states have both.
                Dim tableName As String = .GetString(csTableName)
                Dim rowState As DataRowState = CType(.GetInt32(csRowState), DataRowState)
                ' Example: a Modified row reads its csValues array into originalValues and its
                ' csOriginalValues array into proposedValues. A Deleted row leaves originalValues
                ' Nothing and fills proposedValues from csOriginalValues.
                Dim originalValues() As Object = If(rowState = DataRowState.Deleted, _
                                                    Nothing, _
                                                    .GetValue(Of Object())(csValues))
                Dim proposedValues() As Object = If(rowState = DataRowState.Added OrElse rowState = DataRowState.Unchanged, _
                                                    Nothing, _
                                                    .GetValue(Of Object())(csOriginalValues))
                ' The two constraint dictionaries are written only when not empty and are checked
                ' for Nothing before use. Column errors are passed to Load as read.
                Dim columnErrors As Dictionary(Of String, String) = .GetValue(Of Dictionary(Of String, String))(csColumnErrors)
                Dim columnConstraints As Dictionary(Of String, enumConstraints) = .GetValue(Of Dictionary(Of String, enumConstraints))(csColumnConstraints)
                Dim rowErrors As String = .GetString(csRowError)
                Dim childRowConstraints As Dictionary(Of String, enumConstraints) = .GetValue(Of Dictionary(Of String, enumConstraints))(csChildRowConstraints)
                Dim rowConstraints As enumConstraints = CType(.GetInt32(csRowConstraints), enumConstraints)
                Dim extendedProperties As Dictionary(Of String, Object) = .GetValue(Of Dictionary(Of String, Object))(csExtendedProperties)

                ' The row is built in the table found by name in the data environment, so that
                ' table's finalizer must have run first. The root finalizer ensures this by
                ' finalizing the document or tables before the content.
                additional.AddFinalizer(Me, Sub()

                                                Dim mt As ModelTable = additional.Table(tableName)
                                                Dim parentRel As ModelRelation = mt.Relations.NestedInRelation(mt)
                                                If parentRel IsNot Nothing Then
                                                    Dim parentColumn As ModelColumn = parentRel.ChildColumn
                                                End If

                                                Dim kix As ModelColumn = mt.Columns("¤RowIdentifier")
                                                ' The new row is marked invalid and system-created
                                                ' while its values, state, errors and constraints
                                                ' are loaded, and is marked valid only after
                                                ' EndSetConstraints.
                                                Dim mr As ModelRow = DirectCast(mt.NewRow(), ModelRow)

                                                mr.IsRowValid = False
                                                mr.CreatedBy = Common.Enums.enumCreatedByMode.system
                                                ' A deleted row passes its only array first, with no
                                                ' second array. Any other state passes the csValues
                                                ' array first and, for states other than Added and
                                                ' Unchanged, the csOriginalValues array second.
                                                If rowState = DataRowState.Deleted Then
                                                    mr.Load(proposedValues, Nothing, rowState, rowErrors, columnErrors)
                                                Else
                                                    mr.Load(originalValues, proposedValues, rowState, rowErrors, columnErrors)
                                                End If

                                                ' Constraint changes are bracketed by
                                                ' BeginSetConstraints and EndSetConstraints. The
                                                ' value Begin returns is the row's current row-level
                                                ' constraint, which is compared below with the
                                                ' stored one.
                                                Dim kOldConstraints As enumConstraints = mr.BeginSetConstraints()

                                                ' Child row constraints are applied before column
                                                ' constraints, both by name through
                                                ' SetConstraintsCore.
                                                If childRowConstraints IsNot Nothing Then
                                                    For Each kvp As KeyValuePair(Of String, enumConstraints) In childRowConstraints
                                                        mr.SetConstraintsCore(kvp.Key, kvp.Value)
                                                    Next
                                                End If

                                                If columnConstraints IsNot Nothing Then
                                                    For Each kvp As KeyValuePair(Of String, enumConstraints) In columnConstraints
                                                        mr.SetConstraintsCore(kvp.Key, kvp.Value)
                                                    Next
                                                End If

                                                ' The row-level constraint is set only when it
                                                ' differs from the value the new row already has.
                                                If kOldConstraints <> rowConstraints Then
                                                    mr.SetRowConstraints(kOldConstraints, rowConstraints)
                                                End If

                                                mr.EndSetConstraints()
                                                mr.IsRowValid = True

                                                Me.AppendExtendedProperties(mr.ExtendedProperties, extendedProperties)
                                                _graph = mr
                                            End Sub)
            End With
        End Sub

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Deserializes a serialized formated array of rows
        ''' </summary>
        ''' <param name="helper"></param>
        ''' <param name="additional"></param>
        ''' --------------------------------------------------------------------------------
        Private Sub DeserializeModelRows(ByVal helper As Lib04.Serialization.SerializationInfoHelper, ByVal additional As AdditionalContext)

            With helper
                ' A row collection is stored as an array of row formatters, each shared with every
                ' other place in the stream where the same row appears.
                Dim rawRows As BinaryFormatter() = .GetValue(Of BinaryFormatter())(csRows)

                additional.AddFinalizer(Me, Sub()

                                                If rawRows Is Nothing Then
                                                    _graph = Nothing
                                                Else
                                                    ' The row formatters are finalized in array order,
                                                    ' so the result keeps the written order. A formatter
                                                    ' already finalized, for example through the content
                                                    ' entry, just returns the row it built.
                                                    _graph = rawRows.Select(Function(formatter) _
                                                                            DirectCast(additional.Finalize(formatter), ModelRow)).ToArray
                                                End If
                                            End Sub)
            End With
        End Sub

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Deserializes a serialized formated table
        ''' </summary>
        ''' <param name="helper"></param>
        ''' <param name="additional"></param>
        ''' --------------------------------------------------------------------------------
        Private Sub DeserializeModelTable(ByVal helper As Lib04.Serialization.SerializationInfoHelper, ByVal additional As AdditionalContext)

            With helper

                ' Table reading. An existing table of that name in the data environment is reused.
                ' Otherwise one is created through a constructor of the stored concrete type,
                ' chosen by whether a parent table is found and by the table's kind.
                Dim tableName As String = .GetString(csTableName)
                ' Written only for tables that have a parent; an empty or Nothing name means a
                ' top-level table.
                Dim parentTableName As String = .GetString(csParentTableName)
                Dim isMetadataTable As Boolean = .GetBoolean(csIsMetadataTable)
                Dim formatterColumns As BinaryFormatter() = .GetValue(Of BinaryFormatter())(csColumns)
                Dim extendedProperties As Dictionary(Of String, Object) = .GetValue(Of Dictionary(Of String, Object))(csExtendedProperties)

                additional.AddFinalizer(Me, Sub()
                                                Dim mt As ModelTable = additional.Table(tableName)
                                                If mt Is Nothing Then
                                                    ' The parent must already be in the data
                                                    ' environment. A parent name that is not found there
                                                    ' makes the table be created as a top-level table.
                                                    Dim parent As ModelTable = If(String.IsNullOrEmpty(parentTableName), _
                                                                                  Nothing, _
                                                                                  additional.Table(parentTableName))
                                                    If parent Is Nothing Then
                                                        ' Nothing when the data environment is not a
                                                        ' document.
                                                        Dim doc As Specialized.ModelDocument = TryCast(additional.DataEnvironment, Specialized.ModelDocument)
                                                        If isMetadataTable Then
                                                            ' Create the metadata table in the metadata environment
                                                            ' and add it to the tables of the data environment
                                                            mt = _
                                                                DirectCast(CreateInstance(New Type() {GetType(String), GetType(IDataEnvironment)}, _
                                                                                          New Object() {tableName, additional.MetadataEnvironment}), ModelTable)
                                                            additional.DataEnvironment.Tables.Add(mt)
                                                        End If
                                                        If mt Is Nothing Then
                                                            ' UniversalTable is matched by exact type; its
                                                            ' subclasses go to the next test.
                                                            If _graphType Is GetType(Specialized.UniversalView.UniversalTable) Then
                                                                ' no parent table: create the table instance with the document
                                                                mt = DirectCast(CreateInstance(New Type() {GetType(String), GetType(Specialized.ModelDocument)}, _
                                                                                               New Object() {tableName, doc}), ModelTable)
                                                            ElseIf GetType(Specialized.ModelTable).IsAssignableFrom(_graphType) Then
                                                                ' For Specialized.ModelTable types, a constructor
                                                                ' taking only the document is tried first. The
                                                                ' (name, document) constructor is used only when
                                                                ' CreateInstance finds no match; other table types
                                                                ' use (name, environment).
                                                                mt = DirectCast(If(CreateInstance(New Type() {GetType(Specialized.ModelDocument)}, _
                                                                                                    New Object() {doc}), _
                                                                                   CreateInstance(New Type() {GetType(String), GetType(Specialized.ModelDocument)}, _
                                                                                                    New Object() {tableName, doc})), ModelTable)
                                                            Else
                                                                mt = DirectCast(CreateInstance(New Type() {GetType(String), GetType(IDataEnvironment)}, _
                                                                                               New Object() {tableName, additional.DataEnvironment}), ModelTable)
                                                            End If
                                                        End If
                                                    Else
                                                        ' Create a new instance under the parent table
                                                        If _graphType Is GetType(Specialized.UniversalView.UniversalTable) Then
                                                            ' Same three-way choice as the top-level case, with
                                                            ' the parent table in place of the document or
                                                            ' environment.
                                                            mt = DirectCast(CreateInstance(New Type() {GetType(String), GetType(ModelTable)}, _
                                                                                           New Object() {tableName, parent}), ModelTable)
                                                        ElseIf GetType(Specialized.ModelTable).IsAssignableFrom(_graphType) Then
                                                            mt = DirectCast(If(CreateInstance(New Type() {GetType(ModelTable)}, _
                                                                                                New Object() {parent}), _
                                                                               CreateInstance(New Type() {GetType(String), GetType(ModelTable)}, _
                                                                                                New Object() {tableName, parent})), ModelTable)
                                                        Else
                                                            mt = DirectCast(CreateInstance(New Type() {GetType(String), GetType(ModelTable)}, _
                                                                                               New Object() {tableName, parent}), ModelTable)
                                                        End If
                                                    End If
                                                End If
                                                ' mt is still Nothing when no constructor matched.
                                                ' The column and property steps are then skipped,
                                                ' and _graph becomes Nothing.
                                                If mt IsNot Nothing Then
                                                    ' Let's an infrastructure is established and ready before to append anything to
                                                    If additional.DataEnvironment Is Nothing Then
                                                        ' With no document in the stream, the first table
                                                        ' built becomes the data environment, so later Table
                                                        ' and Relation lookups have somewhere to search.
                                                        additional.DataEnvironment = mt
                                                        mt.ApartmentState = System.Threading.ApartmentState.STA
                                                    End If
                                                    ' The table stays in loading mode with key updates
                                                    ' on until the root finalizer ends loading for all
                                                    ' tables once the content rows are in.
                                                    mt.EnterLoading(True)
                                                    mt.Constraints.UpdateKeys = ModelTable.enumUpdateKeysMode.Always
                                                    ' if exists, manage previous formatted columns (their position maybe has changed)
                                                    If formatterColumns IsNot Nothing Then
                                                        ' Finalizing a column formatter finds or creates the
                                                        ' column, and the loop then moves it to its written
                                                        ' position. Example: the stream holds [B, A] and the
                                                        ' table already has [A, B]. At c=0, B is at 1 and
                                                        ' moves to 0, giving [B, A]; at c=1, A is already at
                                                        ' 1.
                                                        For c As Integer = 0 To formatterColumns.Length - 1
                                                            Dim mc As ModelColumn = DirectCast(additional.Finalize(formatterColumns(c)), ModelColumn)
                                                            Dim nPreviousOrdinal As Integer = mt.Columns.IndexOf(mc)

                                                            If nPreviousOrdinal <> c Then
                                                                mt.Columns.Move(nPreviousOrdinal, c)
                                                            End If
                                                        Next
                                                    End If
                                                    Me.AppendExtendedProperties(mt.ExtendedProperties, extendedProperties)
                                                End If
                                                _graph = mt
                                            End Sub)
            End With
        End Sub

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Serializes an environment
        ''' </summary>
        ''' <param name="info"></param>
        ''' <param name="additional"></param>
        ''' --------------------------------------------------------------------------------
        Private Sub Serialize(ByVal info As SerializationInfo, ByVal additional As AdditionalContext)

            ' Root-level writing. The document, the tables collection and the content rows are
            ' chosen from the kind of graph. Then either the document or the tables and relations
            ' are written, followed by the content and, last, the graph itself.
            Dim document As Specialized.ModelDocument = Nothing
            Dim tables As PeerToPeerDictionary(Of String, ModelTable).PeerToPeerMappedList = Nothing
            Dim contentEnumerator As IEnumerable = Nothing

            If TypeOf _graph Is Specialized.ModelDocument Then
                document = DirectCast(_graph, Specialized.ModelDocument)
                ' For a document, the content is every row of its top-level tables, which
                ' GetContent expands to include their descendant rows.
                contentEnumerator = GetContent(GetMainRows(document.Tables))
            Else
                Dim mt As ModelTable = Nothing

                If TypeOf _graph Is ModelTable Then
                    mt = DirectCast(_graph, ModelTable)
                    ' For a table or a single row, the content starts from those rows and then
                    ' adds the top-level rows of the table's metadata tables; Combine drops rows
                    ' that appear in both.
                    contentEnumerator = Combine(GetContent(mt._rows), _
                                                GetContent(GetMainRows(mt.MetadataTables)))
                ElseIf TypeOf _graph Is ModelRow Then
                    mt = DirectCast(_graph, ModelRow).Table
                    contentEnumerator = Combine(GetContent({DirectCast(_graph, ModelRow)}), _
                                                GetContent(GetMainRows(mt.MetadataTables)))
                Else
                    ' _graph is IEnumerable
                    For Each item As Object In DirectCast(_graph, IEnumerable)
                        ' Every item must be a ModelRow, and all rows must share one tables
                        ' collection.
                        Dim r As ModelRow = TryCast(item, ModelRow)
                        If r Is Nothing Then Throw New ArgumentException("Item of collection MUST NOT be nothing and MUST be of type ObroFen.Data.ModelRow.")

                        ' The first row fixes mt and tables. Any later row whose tables collection
                        ' is a different instance stops serializing with an ArgumentException.
                        If tables Is Nothing Then
                            mt = r.Table
                            tables = mt.Tables
                        ElseIf tables IsNot r.Table.Tables Then
                            Throw New ArgumentException("More than one tables collection detected.")
                        End If
                    Next
                    ' An empty collection leaves mt Nothing, so no content is computed.
                    contentEnumerator = If(mt Is Nothing, _
                                           Nothing, _
                                           Combine(GetContent(DirectCast(_graph, IEnumerable)), _
                                                   GetContent(GetMainRows(mt.MetadataTables))))
                End If

                If mt IsNot Nothing Then
                    ' For a collection, tables was set in the loop; for a table or row it is taken
                    ' from mt here.
                    If tables Is Nothing Then tables = mt.Tables
                    ' The document is taken from the environment when that environment implements
                    ' the specialized IDataEnvironment. A table or row inside a document therefore
                    ' writes the whole document, and tables and relations are written directly
                    ' only outside a document.
                    If TypeOf mt.DataEnvironment Is Specialized.Interfaces.IDataEnvironment Then
                        document = DirectCast(mt.DataEnvironment, Specialized.Interfaces.IDataEnvironment).Document
                    End If
                End If
            End If

            If document IsNot Nothing Then
                ' Formatters come from GetFormatter keyed by the model object. A document, table,
                ' relation or row reached again is written as the same formatter instance and
                ' rebuilt once.
                info.AddValue(csDocument, _
                              additional.GetFormatter(document, _
                                                      Function() New BinaryFormatter(document, False)))
            Else
                ' Each table in the collection gets one formatter, flagged as metadata when the
                ' collection's metadata tables contain it; the anonymous pair only carries the
                ' formatter through.
                info.AddValue(csTables, _
                              tables.Values.Select(Function(mt) New With {Key .mt = mt, _
                                                                          Key .formatter = additional.GetFormatter(Of ModelTable)(mt, _
                                                                                                                                  Function(table) New BinaryFormatter(table, table.MetadataTables.ContainsValue(table), False))}).Select(Function(a) a.formatter).ToArray)

                ' Relations are written after tables so that, when reading, the root finalizer
                ' builds the tables before the relations.
                info.AddValue(csRelations, _
                              GetRelations(tables.Values).Select(Function(relation) New With {Key .relation = relation, _
                                                                                              Key .formatter = additional.GetFormatter(relation, _
                                                                                                                                       Function() _
                                                                                                                                       New BinaryFormatter(relation, False))}).Select(Function(a) a.formatter).ToArray)
            End If
            ' The content formatter wraps a lazy enumeration, which is first enumerated in
            ' SerializeModelRows when the framework formatter serializes it.
            If contentEnumerator IsNot Nothing Then
                ' get simple rows or any other thing
                info.AddValue(csContent, _
                              New BinaryFormatter(contentEnumerator, False))
            End If
            ' The formatter is keyed by the graph object, so a row or table that also appears in
            ' the content or tables entries shares one formatter with them. Reading the graph
            ' entry then returns that same rebuilt object.
            If _graph IsNot document Then
                ' This call should be the last one
                ' A graph may of course the instance to serialize witch MUST not be a document
                info.AddValue(csGraph, _
                              additional.GetFormatter(_graph, _
                                                      Function() New BinaryFormatter(_graph, False)))
            End If
        End Sub

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Serializes extended properties
        ''' </summary>
        ''' <param name="info"></param>
        ''' <param name="current"></param>
        ''' --------------------------------------------------------------------------------
        Private Sub SerializeExtendedProperties(ByVal info As SerializationInfo, ByVal current As Global.ObroFen.Collections.ExtendedPropertiesCollection)
            ' The entry is left out when the collection is empty; on reading,
            ' AppendExtendedProperties skips the resulting Nothing.
            Dim extendedProperties As Dictionary(Of String, Object) = current.ToDictionary

            If extendedProperties.Count > 0 Then
                info.AddValue(csExtendedProperties, _
                                  extendedProperties)
            End If
        End Sub

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Serializes a column
        ''' </summary>
        ''' <param name="info"></param>
        ''' <param name="additional"></param>
        ''' --------------------------------------------------------------------------------
        Private Sub SerializeModelColumn(ByVal info As SerializationInfo, ByVal additional As AdditionalContext)

            Dim mc As ModelColumn = DirectCast(_graph, ModelColumn)
            ' The column's container is cast to ModelTable, and its name is what the reader uses
            ' to find the table again.
            Dim mt As ModelTable = DirectCast(mc.Container, ModelTable)

            info.AddValue(csColumnName, mc.Name)
            info.AddValue(csTableName, mt.Name)
            info.AddValue(csDisplayName, mc.DisplayName)
            info.AddValue(csDataType, mc.PropertyType)
            ' The default value is written as the column's property type, so it reads back with
            ' the same type.
            info.AddValue(csDefaultValue, mc.DefaultValue, mc.PropertyType)
            info.AddValue(csIsPKey, mc.IsPKey)
            Me.SerializeExtendedProperties(info, mc.ExtendedProperties)
        End Sub

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Serializes a document
        ''' </summary>
        ''' <param name="info"></param>
        ''' <param name="additional"></param>
        ''' --------------------------------------------------------------------------------
        Private Sub SerializeModelDocument(ByVal info As SerializationInfo, ByVal additional As AdditionalContext)

            Dim document As Specialized.ModelDocument = DirectCast(_graph, Specialized.ModelDocument)

            ' The same table and relation formatters the root writes outside a document, except
            ' that the metadata flag comes from the document's metadata tables.
            info.AddValue(csTables, _
                              document.Tables.Values.Select(Function(mt) New With {Key .mt = mt, _
                                                                          Key .formatter = additional.GetFormatter(Of ModelTable)(mt, _
                                                                                                                                  Function(table) New BinaryFormatter(table, document.MetadataTables.ContainsValue(table), False))}).Select(Function(a) a.formatter).ToArray)

            info.AddValue(csRelations, _
                          GetRelations(document.Tables.Values).Select(Function(relation) New With {Key .relation = relation, _
                                                                                          Key .formatter = additional.GetFormatter(relation, _
                                                                                                                                   Function() _
                                                                                                                                   New BinaryFormatter(relation, False))}).Select(Function(a) a.formatter).ToArray)

            Me.SerializeExtendedProperties(info, document.ExtendedProperties)
        End Sub

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Serializes a relation
        ''' </summary>
        ''' <param name="info"></param>
        ''' <param name="additional"></param>
        ''' --------------------------------------------------------------------------------
        Private Sub SerializeModelRelation(ByVal info As SerializationInfo, ByVal additional As AdditionalContext)

            Dim relation As ModelRelation = DirectCast(_graph, ModelRelation)

            ' Relations are written by names only, and the reader resolves them in the rebuilt
            ' environment.
            info.AddValue(csRelationName, relation.Name)
            info.AddValue(csNested, relation.Nested)
            info.AddValue(csParentTableName, relation.ParentTable.Name)
            info.AddValue(csParentColumnName, relation.ParentColumn.Name)
            info.AddValue(csChildTableName, relation.ChildTable.Name)
            info.AddValue(csChildColumnName, relation.ChildColumn.Name)
            Me.SerializeExtendedProperties(info, relation.ExtendedProperties)

        End Sub

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Serializes a row
        ''' </summary>
        ''' <param name="info"></param>
        ''' <param name="additional"></param>
        ''' --------------------------------------------------------------------------------
        Private Sub SerializeModelRow(ByVal info As SerializationInfo, ByVal additional As AdditionalContext)

            Dim row As ModelRow = DirectCast(_graph, ModelRow)
            Dim mt As ModelTable = row.Table

            info.AddValue(csTableName, mt.Name)

            Dim rowState As DataRowState = row.State

            ' The row state is written as its integer value and read back with GetInt32 and a
            ' cast.
            info.AddValue(csRowState, rowState)

            ' Example: Added or Unchanged writes only csValues; Deleted writes only
            ' csOriginalValues, taken from the Original version; Modified writes both.
            If rowState <> DataRowState.Deleted Then info.AddValue(csValues, row.ItemArray)
            If rowState <> DataRowState.Added AndAlso rowState <> DataRowState.Unchanged Then info.AddValue(csOriginalValues, row.ItemArray(DataRowVersion.Original))


            ' Column errors are keyed by column name, leaving out empty or Nothing errors.
            Dim columnError As Dictionary(Of String, String) = mt.Columns.Select(Function(mc) New With {Key .mc = mc, _
                                                                                                        Key .columnError = row.ColumnError(mc)}).Where(Function(c) Not String.IsNullOrEmpty(c.columnError)).ToDictionary(Function(current) current.mc.Name, Function(current) current.columnError)

            If columnError.Count > 0 Then info.AddValue(csColumnErrors, _
                                                        columnError)
            ' The row error is written for every row.
            info.AddValue(csRowError, row.RowError)

            Dim columnConstraints As Dictionary(Of String, enumConstraints) = Nothing
            Dim childRowConstraints As Dictionary(Of String, enumConstraints) = Nothing
            Dim rowConstraints As enumConstraints
            ' Column and child row constraints are written only when TryGetConstraints succeeds
            ' and the dictionary is not empty. The row-level value is written in every case,
            ' because the reader reads it unconditionally with GetInt32.
            If row.TryGetConstraints(rowConstraints, childRowConstraints, columnConstraints) Then
                If columnConstraints.Count <> 0 Then info.AddValue(csColumnConstraints, columnConstraints)
                If childRowConstraints.Count <> 0 Then info.AddValue(csChildRowConstraints, childRowConstraints)
            End If
            info.AddValue(csRowConstraints, rowConstraints)

            Me.SerializeExtendedProperties(info, row.ExtendedProperties)
        End Sub

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Serializes a collection of rows
        ''' </summary>
        ''' <param name="info"></param>
        ''' <param name="additional"></param>
        ''' --------------------------------------------------------------------------------
        Private Sub SerializeModelRows(ByVal info As SerializationInfo, ByVal additional As AdditionalContext)

            Dim rows As IEnumerable = DirectCast(_graph, IEnumerable)

            ' Each item is cast to ModelRow, so an item that is not a row throws
            ' InvalidCastException, and each row gets its shared formatter.
            info.AddValue(csRows, _
                          rows.Cast(Of Object).Select(Function(row) DirectCast(row, ModelRow)).Select(Function(row) New With {Key .row = row, _
                                                                                                                              Key .formatter = additional.GetFormatter(row, _
                                                                                                                                                                       Function(row2) New BinaryFormatter(row2, False))}).Select(Function(a) a.formatter).ToArray)
        End Sub

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Serializes a table
        ''' </summary>
        ''' <param name="info"></param>
        ''' <param name="additional"></param>
        ''' --------------------------------------------------------------------------------
        Private Sub SerializeModelTable(ByVal info As SerializationInfo, ByVal additional As AdditionalContext)

            Dim mt As ModelTable = DirectCast(_graph, ModelTable)
            ' The parent table's name is written only when a parent exists.
            Dim mtParent As ModelTable = mt.ParentTable

            info.AddValue(csTableName, mt.Name)
            info.AddValue(csIsMetadataTable, _isMetadataTable)
            If mtParent IsNot Nothing Then
                info.AddValue(csParentTableName, mtParent.Name)
            End If
            ' Columns are written in their current order, and the reader uses the array positions
            ' to restore that order.
            info.AddValue(csColumns, _
                          mt.Columns.Select(Function(mc) additional.GetFormatter(Of ModelColumn)(mc, _
                                                                                                  Function(column) New BinaryFormatter(column, False))).ToArray)
            Me.SerializeExtendedProperties(info, mt.ExtendedProperties)
        End Sub

#Region "Casting"

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Serializes a dataEnvironment to an array of bytes
        ''' </summary>
        ''' <param name="document"></param>
        ''' --------------------------------------------------------------------------------
        Public Overloads Shared Function ToArray(ByVal document As Specialized.ModelDocument) As Byte()
            ' MemoryStream.ToArray returns the whole written content whatever the stream position.
            Using aStream As System.IO.MemoryStream = ToStream(document)

                Return aStream.ToArray
            End Using
        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Serializes a DataRow to an array of bytes
        ''' </summary>
        ''' <param name="row"></param>
        ''' <remarks>
        ''' Should not be used with referencial rows
        ''' </remarks>
        ''' --------------------------------------------------------------------------------
        <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
        Public Overloads Shared Function ToArray(ByVal row As ModelRow) As Byte()
            Using aStream As System.IO.MemoryStream = ToStream(row)

                Return aStream.ToArray
            End Using
        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Serializes a collection of rows'array of bytes
        ''' </summary>
        ''' <param name="rows"></param>
        ''' <remarks>
        ''' All rows MUST belong to the same tables collection
        ''' </remarks>
        ''' --------------------------------------------------------------------------------
        Public Overloads Shared Function ToArray(ByVal rows As IEnumerable) As Byte()
            Using aStream As System.IO.MemoryStream = ToStream(rows)

                Return aStream.ToArray
            End Using
        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Serializes a DataTable to an array of bytes
        ''' </summary>
        ''' <param name="table"></param>
        ''' --------------------------------------------------------------------------------
        <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
        Public Overloads Shared Function ToArray(ByVal table As ModelTable) As Byte()
            Using aStream As System.IO.MemoryStream = ToStream(table)

                Return aStream.ToArray
            End Using
        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Serializes a document as a Stream
        ''' </summary>
        ''' <param name="document"></param>
        ''' --------------------------------------------------------------------------------
        Public Overloads Shared Function ToStream(ByVal document As Specialized.ModelDocument) As MemoryStream

            ' The root formatter dispatches as IDataEnvironment, so Serialize writes the document
            ' entry and content, but no graph entry.
            Return ToStream(New BinaryFormatter(document, True))
        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Serializes a row as a Stream
        ''' </summary>
        ''' <param name="row"></param>
        ''' --------------------------------------------------------------------------------
        Public Overloads Shared Function ToStream(ByVal row As ModelRow) As MemoryStream

            ' For a single row, the root writes its table's document or tables, the row and its
            ' descendant rows as content, and the row as the graph that Deserialize returns.
            Return ToStream(New BinaryFormatter(row, True))
        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Serializes a collection of rows as a Stream
        ''' </summary>
        ''' <param name="rows"></param>
        ''' <remarks>
        ''' All rows MUST belong to the same tables collection
        ''' </remarks>
        ''' --------------------------------------------------------------------------------
        Public Overloads Shared Function ToStream(ByVal rows As IEnumerable) As MemoryStream

            ' The graph entry becomes a rows formatter, so Deserialize returns a ModelRow array in
            ' the collection's order.
            Return ToStream(New BinaryFormatter(rows, True))
        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Serializes a table as a Stream
        ''' </summary>
        ''' <param name="table"></param>
        ''' --------------------------------------------------------------------------------
        Public Overloads Shared Function ToStream(ByVal table As ModelTable) As MemoryStream

            ' The metadata flag is the table's own membership in its MetadataTables. A Nothing
            ' table gives False, and ToStream(formatter) then returns Nothing.
            Return ToStream(New BinaryFormatter(table, _
                                                If(table IsNot Nothing AndAlso table.MetadataTables.ContainsValue(table), _
                                                   True, _
                                                    False), True))
        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Serializes a formatter as a Stream
        ''' </summary>
        ''' <param name="formatter"></param>
        ''' --------------------------------------------------------------------------------
        Private Overloads Shared Function ToStream(ByVal formatter As BinaryFormatter) As MemoryStream

            ' A graph of Nothing gives Nothing instead of an empty stream.
            If formatter._graph Is Nothing Then Return Nothing

            Dim Stream As New System.IO.MemoryStream
            ' A fresh AdditionalContext per call limits formatter sharing to this one stream.
            Dim additional As New AdditionalContext

            Dim context As StreamingContext = _
                                        New StreamingContext(StreamingContextStates.All, _
                                                             additional)
            Dim ser As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter(Nothing, context)

            ser.Serialize(Stream, formatter)

            ' Rewound so the caller can read it straight away; the caller owns and disposes the
            ' stream.
            Stream.Position = 0
            Return Stream
        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Serializes a dataEnvironment to a encoded string
        ''' </summary>
        ''' <param name="document"></param>
        ''' --------------------------------------------------------------------------------
        Public Overloads Shared Function ToString(ByVal document As Specialized.ModelDocument) As String

            ' Base64 of the ToArray bytes, readable again by Deserialize(String).
            Return System.Convert.ToBase64String(ToArray(document))
        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Serializes a DataRow to a encoded string
        ''' </summary>
        ''' <param name="row"></param>
        ''' <remarks>
        ''' Should not be used with referencial rows
        ''' </remarks>
        ''' --------------------------------------------------------------------------------
        <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
        Public Overloads Shared Function ToString(ByVal row As ModelRow) As String

            Return System.Convert.ToBase64String(ToArray(row))
        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Serializes a collection of row's DataTable to a encoded string
        ''' </summary>
        ''' <param name="rows"></param>
        ''' <remarks>
        ''' All rows MUST belong to the same tables collection
        ''' </remarks>
        ''' --------------------------------------------------------------------------------
        Public Overloads Shared Function ToString(ByVal rows As IEnumerable) As String

            Return System.Convert.ToBase64String(ToArray(rows))
        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Serializes a DataTable to a encoded string
        ''' </summary>
        ''' <param name="table"></param>
        ''' --------------------------------------------------------------------------------
        <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
        Public Overloads Shared Function ToString(ByVal table As ModelTable) As String

            Return System.Convert.ToBase64String(ToArray(table))
        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Factory
        ''' </summary>
        ''' <param name="parameterTypes"></param>
        ''' <param name="parameters"></param>
        ''' --------------------------------------------------------------------------------
        Private Function CreateInstance(ByVal parameterTypes() As Type, ByVal parameters() As Object) As Object
            ' Picks the first public constructor of _graphType whose parameter count matches and
            ' whose every parameter type is the requested type or one derived from it. Example: a
            ' request for (String, ModelTable) matches a constructor whose second parameter is a
            ' class derived from ModelTable.
            For Each Constructor As ConstructorInfo In _graphType.GetConstructors
                Dim ParameterList() As ParameterInfo = Constructor.GetParameters
                Dim count As Integer = If(ParameterList Is Nothing, 0, ParameterList.Length)

                If count = parameterTypes.Length Then
                    Dim t As Integer = 0
                    While t < count
                        ' Continue For leaves the While at the first mismatching parameter and
                        ' moves on to the next constructor.
                        If Not parameterTypes(t).IsAssignableFrom(ParameterList(t).ParameterType) Then Continue For
                        t += 1
                    End While
                    Return Constructor.Invoke(parameters)
                End If
            Next
            ' Nothing when no constructor matched; DeserializeModelTable relies on this to fall
            ' back to another signature.
            Return Nothing
        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Gets the base type of a graph
        ''' </summary>
        ''' <param name="graphType"></param>
        ''' --------------------------------------------------------------------------------
        Private Shared Function GetBaseGraphType(ByVal graphType As Type) As Type

            ' Maps a concrete type to the type written under csBaseGraphType.
            ' Specialized.ModelTable is tested before ModelTable, so a type matching both keeps
            ' the specialized one. IEnumerable is tested last, so model types that are also
            ' enumerable keep their own mapping.
            Select Case True
                Case GetType(ModelColumn).IsAssignableFrom(graphType)
                    Return GetType(ModelColumn)
                Case GetType(Specialized.ModelDocument).IsAssignableFrom(graphType)
                    ' Documents map to one of two UniversalDocument types, depending on whether
                    ' they implement IGUIDataEnvironment.
                    If GetType(Specialized.Interfaces.IGUIDataEnvironment).IsAssignableFrom(graphType) Then
                        Return GetType(Specialized.UniversalDocument)
                    Else
                        Return GetType(Specialized.Server.UniversalDocument)
                    End If
                Case GetType(ModelRelation).IsAssignableFrom(graphType)
                    Return GetType(ModelRelation)
                Case GetType(ModelRow).IsAssignableFrom(graphType)
                    Return GetType(ModelRow)
                Case GetType(Specialized.ModelTable).IsAssignableFrom(graphType)
                    Return GetType(Specialized.ModelTable)
                Case GetType(ModelTable).IsAssignableFrom(graphType)
                    Return GetType(ModelTable)
                Case GetType(System.Collections.IEnumerable).IsAssignableFrom(graphType)
                    Return GetType(System.Collections.IEnumerable)
                ' Types matching none of the cases are returned unchanged.
                Case Else
                    Return graphType
            End Select
        End Function

#End Region

        ''' <summary>
        ''' Per-stream state shared through the StreamingContext by all formatters of one serialize
        ''' or deserialize call. When writing, it maps each model object to its single formatter.
        ''' When reading, it holds the pending finalizers and the environments they build.
        ''' </summary>
        Private Class AdditionalContext

            ''' --------------------------------------------------------------------------------
            ''' <summary>
            ''' The data environment associated to the current stream 
            ''' </summary>
            ''' --------------------------------------------------------------------------------
            Private _DataEnvironment As IDataEnvironment

            ''' --------------------------------------------------------------------------------
            ''' <summary>
            ''' A collection of finalizers methods to call once a BinaryFomatter has ended its work
            ''' </summary>
            ''' --------------------------------------------------------------------------------
            Private _finalizers As New Dictionary(Of BinaryFormatter, Action)

            ''' --------------------------------------------------------------------------------
            ''' <summary>
            ''' The metadata environment associated to the current stream 
            ''' </summary>
            ''' --------------------------------------------------------------------------------
            Private _MetadataEnvironment As IDataEnvironment

            ''' --------------------------------------------------------------------------------
            ''' <summary>
            ''' ownshared formatters collection. 
            ''' </summary>
            ''' --------------------------------------------------------------------------------
            Private ReadOnly _formatters As New Dictionary(Of Object, BinaryFormatter)

            ''' --------------------------------------------------------------------------------
            ''' <summary>
            ''' Add a method finalizer for a given formatter
            ''' </summary>
            ''' <param name="formatter"></param>
            ''' <param name="method"></param>
            ''' --------------------------------------------------------------------------------
            Public Sub AddFinalizer(ByVal formatter As BinaryFormatter, ByVal method As Action)

                ' One finalizer per formatter; registering the same formatter again replaces the
                ' previous finalizer.
                _finalizers(formatter) = method
            End Sub

            ''' --------------------------------------------------------------------------------
            ''' <summary>
            ''' Gets/sets the data environment associated to the current stream 
            ''' </summary>
            ''' --------------------------------------------------------------------------------
            Public Property DataEnvironment() As IDataEnvironment
                Get
                    Return _DataEnvironment
                End Get
                Set(ByVal Value As IDataEnvironment)
                    _DataEnvironment = Value
                End Set
            End Property

            ''' --------------------------------------------------------------------------------
            ''' <summary>
            ''' Finalizes a formatter. 
            ''' </summary>
            ''' <param name="formatter"></param>
            ''' --------------------------------------------------------------------------------
            Public Function Finalize(ByVal formatter As BinaryFormatter) As Object

                ' Nothing yields Nothing, so callers can pass formatters from optional entries
                ' straight through.
                If formatter Is Nothing Then Return Nothing

                ' A finalizer is invoked and then removed. Later calls for the same formatter,
                ' such as a row reached from both the content and the graph entry, just return the
                ' object already built.
                If _finalizers.ContainsKey(formatter) Then
                    _finalizers.Item(formatter).Invoke
                    _finalizers.Remove(formatter)
                End If
                Return formatter._graph
            End Function

            ''' --------------------------------------------------------------------------------
            ''' <summary>
            ''' Gets/sets the metadata environment associated to the current stream 
            ''' </summary>
            ''' --------------------------------------------------------------------------------
            Public Property MetadataEnvironment() As IDataEnvironment
                Get
                    Return _MetadataEnvironment
                End Get
                Set(ByVal Value As IDataEnvironment)
                    _MetadataEnvironment = Value
                End Set
            End Property

            ''' --------------------------------------------------------------------------------
            ''' <summary>
            ''' Gets a model relation of the current dataEnvironment
            ''' </summary>
            ''' <param name="relationName"></param>
            ''' --------------------------------------------------------------------------------
            Default Public ReadOnly Property Relation(ByVal relationName As String) As ModelRelation
                Get
                    ' Nothing until a document or a table has become the data environment.
                    If DataEnvironment Is Nothing Then Return Nothing

                    Dim rel As ModelRelation = DataEnvironment.Relations.Relation(relationName)
                    ' A relation not found in the environment is searched for in the document's
                    ' metadata tables; the first metadata table whose relations yield one of that
                    ' name wins.
                    If rel Is Nothing AndAlso TypeOf DataEnvironment Is Specialized.Interfaces.IDataEnvironment Then
                        Dim doc As Specialized.ModelDocument = DirectCast(DataEnvironment, Specialized.Interfaces.IDataEnvironment).Document

                        If doc IsNot Nothing Then
                            For Each metadatatable As System.Collections.Generic.KeyValuePair(Of String, ModelTable) In doc.MetadataTables
                                rel = metadatatable.Value.Relations.Item(relationName)
                                If rel IsNot Nothing Then Exit For
                            Next
                        End If
                    End If
                    Return rel
                End Get
            End Property

            ''' --------------------------------------------------------------------------------
            ''' <summary>
            ''' Gets a model table of the current dataEnvironment
            ''' </summary>
            ''' <param name="tableName"></param>
            ''' --------------------------------------------------------------------------------
            Public ReadOnly Property Table(ByVal tableName As String) As ModelTable
                Get
                    ' Lookup by name in the data environment's tables, or Nothing when no
                    ' environment exists yet.
                    Return If(DataEnvironment Is Nothing, _
                              Nothing, _
                              DataEnvironment.Tables(tableName))
                End Get
            End Property

            ''' --------------------------------------------------------------------------------
            ''' <summary>
            ''' Keep a trace of shared formatters
            ''' </summary>
            ''' <param name="key"></param>
            ''' <param name="fnCreateFormatter"></param>
            ''' --------------------------------------------------------------------------------
            Public Function GetFormatter(ByVal key As Object, _
                                         ByVal fnCreateFormatter As Func(Of BinaryFormatter)) As BinaryFormatter
                ' Keyed by the model object, so each object gets one formatter per stream; the
                ' framework formatter writes that instance once and refers to it everywhere else.
                If _formatters.ContainsKey(key) Then
                    Return _formatters(key)

                Else
                    Dim value As BinaryFormatter = fnCreateFormatter.Invoke

                    _formatters(key) = value
                    Return value

                End If
            End Function

            ''' <summary>
            ''' Same sharing as the non-generic overload, except the factory receives the key, so
            ''' callers can build the formatter from the lambda parameter.
            ''' </summary>
            Public Function GetFormatter(Of T)(ByVal key As T, _
                                               ByVal fnCreateFormatter As Func(Of T, BinaryFormatter)) As BinaryFormatter
                If _formatters.ContainsKey(key) Then
                    Return _formatters(key)

                Else
                    Dim value As BinaryFormatter = fnCreateFormatter.Invoke(key)

                    _formatters(key) = value
                    Return value

                End If
            End Function

        End Class

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Loop on mrows, tables and relations to append rows to save
        ''' </summary>
        ''' <param name="args"></param>
        ''' --------------------------------------------------------------------------------
        Private Shared Iterator Function Combine(ByVal ParamArray args() As IEnumerable) As IEnumerable

            ' Duplicates are dropped across all arguments, keeping each item's first occurrence in
            ' argument order.
            Dim tested As New HashSet(Of Object)

            For Each arg As IEnumerable In args
                For Each current As Object In arg

                    If tested.Add(current) Then
                        Yield current
                    End If
                Next
            Next
        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Loop on mrows to append non-entityloaded rows to save
        ''' </summary>
        ''' <param name="rows"></param>
        ''' --------------------------------------------------------------------------------
        Private Shared Iterator Function GetContent(ByVal rows As IEnumerable) As IEnumerable

            ' First pass: breadth-first over the given rows, hanging each row's child rows,
            ' through its table's preferred self relation and its nested child relations, under
            ' that row's node.
            Dim graph As New Tree(Of ModelRow, Object, Boolean) ' a node's Leaf marks it as already traversed
            Dim queue As New Queue(Of ModelRow)

            For Each row As ModelRow In rows
                queue.Enqueue(row)
            Next
            While queue.Count > 0
                Dim row As ModelRow = queue.Dequeue
                Dim node As Tree(Of ModelRow, Object, Boolean) = graph(row)

                ' Rows already expanded are skipped, so a row reached twice is expanded once, and
                ' self-referencing data cannot loop forever.
                If Not node.Leaf Then
                    Dim mt As ModelTable = row.Table
                    Dim parentRel As ModelRelation = mt.GetPreferredSelfRelation

                    If parentRel IsNot Nothing Then
                        For Each childRow As ModelRow In row.GetChildRows(parentRel)
                            node(childRow) = graph(childRow)
                            queue.Enqueue(childRow)
                        Next
                    End If
                    For Each childRel As ModelRelation In mt.NestedChildRelations
                        For Each childRow As ModelRow In row.GetChildRows(childRel)
                            node(childRow) = graph(childRow)
                            queue.Enqueue(childRow)
                        Next
                    Next

                    ' Marks the row as expanded; the nodes of its children were created above
                    ' without this mark.
                    node.Leaf = True
                End If
            End While

            ' Second pass: from each given row, climb through its parent rows, attaching each row
            ' under its parent's node and each topmost ancestor under roots. Ancestors that were
            ' not in the input are added this way.
            Dim roots As New Tree(Of ModelRow, Object, Boolean)

            For Each item As ModelRow In rows

                Dim current As ModelRow = item

                While current IsNot Nothing
                    Dim mt As ModelTable = current.Table
                    ' The self-relation parent is preferred; the nested-in parent is used only
                    ' when there is none.
                    Dim parent As ModelRow = If(current.ParentRow(mt.GetPreferredSelfRelation), _
                                                current.ParentRow(mt.NestedInRelation))

                    If parent Is Nothing Then
                        roots(current) = graph(current)
                    Else
                        graph(parent)(current) = graph(current)
                    End If
                    current = parent
                End While
            Next

            ' Third pass: breadth-first from roots, yielding the rows under each node before going
            ' deeper, so a row comes after the row it hangs under. Example: given only a child C
            ' of parent P, roots holds P, P's node holds C, and the output is P then C.
            Dim queue2 As New Queue(Of Tree(Of ModelRow, Object, Boolean))

            queue2.Enqueue(roots)
            While queue2.Count > 0
                Dim node As Tree(Of ModelRow, Object, Boolean) = queue2.Dequeue

                For Each row As KeyValuePair(Of ModelRow, Tree(Of ModelRow, Object, Boolean)) In node.Branches
                    Yield row.Key

                    ' Nodes without branches are not enqueued, since they have nothing more to
                    ' yield.
                    If row.Value.Branches.Count > 0 Then
                        queue2.Enqueue(row.Value)
                    End If
                Next
            End While
        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' Loop on mrows in main tables
        ''' </summary>
        ''' <param name="tables"></param>
        ''' --------------------------------------------------------------------------------
        Private Shared Iterator Function GetMainRows(ByVal tables As PeerToPeerDictionary(Of String, ModelTable).PeerToPeerMappedList) As IEnumerable

            ' Only tables without a parent table are read here, from their internal _rows; child
            ' table rows are reached later through GetContent.
            For Each table As ModelTable In tables.Values
                If table.ParentTable Is Nothing Then
                    For Each row As ModelRow In table._rows
                        Yield row
                    Next
                End If
            Next
        End Function

        ''' --------------------------------------------------------------------------------
        ''' <summary>
        ''' loop to serialize relations in a sub etape (serializing tables before relations creation)
        ''' </summary>
        ''' <param name="tables"></param>
        ''' --------------------------------------------------------------------------------
        Private Iterator Function GetRelations(ByVal tables As IEnumerable(Of ModelTable)) As IEnumerable(Of ModelRelation)

            ' Each relation is yielded from its child side through ParentRelations. A relation met
            ' more than once gets the same formatter from GetFormatter.
            If tables IsNot Nothing Then
                For Each table As ModelTable In tables
                    Dim parentRelations As ModelRelation() = table.ParentRelations

                    If parentRelations IsNot Nothing Then
                        For Each parentRelation As ModelRelation In parentRelations
                            Yield parentRelation
                        Next
                    End If
                Next
            End If
        End Function

    End Class
End Namespace
