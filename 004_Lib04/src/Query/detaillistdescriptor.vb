' Holds a QueryDescriptor together with master and detail column-function names, a caption, an
' identifier, an integer insert mode and a hidden flag, all readable and writable through
' properties. Both constructors pass every value to InitClass, so fields are assigned in one place
' and deserialization builds the object the same way as normal construction. GetObjectData writes
' each field under its own name. NonDefaultProperties reports the fields whose values differ from
' their defaults.
Imports System.Runtime.Serialization

Imports Lib04.Serialization


Namespace Query
<Serializable()>
Public Class DetailListDescriptor
   Implements ISerializable

#Region " Data storage "

   Private _detailColFunction As String
   Private _fiInsertMode As Integer
   Private _hiddenDetails As Boolean
   Private _masterColFunction As String
   Private _query As QueryDescriptor
   Private _relationCaption As String
   Private _relationIdentifier As String

#End Region


#Region " Object management "

   ''' <summary>
   ''' Optional defaults of Nothing become False for hiddenDetails and 0 for fiInsertMode, the same
   ''' values the fields hold before assignment.
   ''' </summary>
   Public Sub New(ByVal query As QueryDescriptor,
         ByVal masterColFunction As String, ByVal detailColFunction As String,
         Optional ByVal relationCaption As String = Nothing, Optional ByVal hiddenDetails As Boolean = Nothing,
         Optional ByVal fiInsertMode As Integer = Nothing, Optional ByVal relationIdentifier As String = Nothing)

      Call Me.InitClass(query, masterColFunction, detailColFunction, relationCaption,
         hiddenDetails, fiInsertMode, relationIdentifier)

   End Sub


   Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      Dim infoHelper As New SerializationInfoHelper(info)

      ' Arguments follow the parameter order of InitClass. The helper restores the nested query as
      ' a QueryDescriptor.
      Me.InitClass(infoHelper.GetValue(Of QueryDescriptor)("_query"), infoHelper.GetString("_masterColFunction"), infoHelper.GetString("_detailColFunction"),
         infoHelper.GetString("_relationCaption"), infoHelper.GetBoolean("_hiddenDetails"), infoHelper.GetInt32("_fiInsertMode"),
         infoHelper.GetString(("_relationIdentifier")))
      infoHelper = Nothing
   End Sub


   Private Sub InitClass(ByVal query As QueryDescriptor, ByVal masterColFunction As String, ByVal detailColFunction As String,
         ByVal relationCaption As String, ByVal hiddenDetails As Boolean, ByVal fiInsertMode As Integer,
         ByVal relationIdentifier As String)

      ' Stores the query reference as given; later changes through the Query property replace it.
      Me._query = query
      Me._masterColFunction = masterColFunction
      Me._detailColFunction = detailColFunction
      Me._relationCaption = relationCaption
      Me._hiddenDetails = hiddenDetails
      Me._fiInsertMode = fiInsertMode
      Me._relationIdentifier = relationIdentifier
   End Sub


   Public Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext) Implements ISerializable.GetObjectData
      ' The query is written with its declared type, matching the GetValue(Of QueryDescriptor)
      ' call used on read.
      info.AddValue("_query", Me._query, GetType(QueryDescriptor))
      info.AddValue("_masterColFunction", Me._masterColFunction)
      info.AddValue("_detailColFunction", Me._detailColFunction)
      info.AddValue("_relationCaption", Me._relationCaption)
      info.AddValue("_hiddenDetails", Me._hiddenDetails)
      info.AddValue("_fiInsertMode", Me._fiInsertMode)
      info.AddValue("_relationIdentifier", Me._relationIdentifier)
   End Sub

#End Region


#Region " Properties "

   Public ReadOnly Property NonDefaultProperties As Dictionary(Of String, Object)
      Get
         Dim dic As New Dictionary(Of String, Object)

         If Me._detailColFunction IsNot Nothing Then dic.Add("DetailColFunction", Me._detailColFunction)
         ' Comparing with Nothing compares the insert mode with 0 and the flag with False, so each
         ' is listed only when nonzero or True.
         If Me._fiInsertMode <> Nothing Then dic.Add("FIInsertMode", Me._fiInsertMode)
         If Me._hiddenDetails <> Nothing Then dic.Add("HiddenDetails", Me._hiddenDetails)
         If Me._masterColFunction IsNot Nothing Then dic.Add("MasterColFunction", Me._masterColFunction)
         ' Query is always listed, even when it is Nothing.
         dic.Add("Query", Me._query)
         If Me._relationCaption IsNot Nothing Then dic.Add("RelationCaption", Me._relationCaption)

         Return dic
      End Get
   End Property


   ''' <summary>
   ''' Unlike the other query descriptors, these properties stay settable after construction.
   ''' </summary>
   Public Property DetailColFunction As String
      Get
         Return Me._detailColFunction
      End Get
      Set(value As String)
         Me._detailColFunction = value
      End Set
   End Property

   Public Property FIInsertMode As Integer
      Get
         Return Me._fiInsertMode
      End Get
      Set(value As Integer)
         Me._fiInsertMode = value
      End Set
   End Property

   Public Property HiddenDetails As Boolean
      Get
         Return Me._hiddenDetails
      End Get
      Set(value As Boolean)
         Me._hiddenDetails = value
      End Set
   End Property

   Public Property MasterColFunction As String
      Get
         Return Me._masterColFunction
      End Get
      Set(value As String)
         Me._masterColFunction = value
      End Set
   End Property

   Public Property Query As QueryDescriptor
      Get
         Return Me._query
      End Get
      Set(value As QueryDescriptor)
         Me._query = value
      End Set
   End Property

   Public Property RelationCaption As String
      Get
         Return Me._relationCaption
      End Get
      Set(value As String)
         Me._relationCaption = value
      End Set
   End Property

   Public Property RelationIdentifier As String
      Get
         Return Me._relationIdentifier
      End Get
      Set(value As String)
         Me._relationIdentifier = value
      End Set
   End Property

#End Region

End Class
End Namespace
