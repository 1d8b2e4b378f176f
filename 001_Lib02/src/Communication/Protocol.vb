Imports System.Runtime.Serialization
Imports PatConstants

Namespace Communication
''' <summary>
''' هذا الكلاس لتخزين البيانات بين الطرفين
''' </summary>
<Serializable>
Public Class Protocol
    Inherits DataSet

    ''' <summary>
    ''' Field initializers also run in the deserialization constructor, so these accessors exist
    ''' there too. They look their tables up by name only on first use, which lets them bind to the
    ''' deserialized tables.
    ''' </summary>
    Private _headers As New Headers(Me, Nothing)
    Private _parameters As New Parameters(Me)
    Private _returnValues As New ReturnValues(Me)

    ''' <summary>
    ''' No tables are created here. Until they exist, getters return their default and return-value
    ''' setters do nothing.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' انشاء بروتوكول مع جدولين اساسيين
    ''' </summary>
    ''' <param name="createStandardTables">
    ''' in Most cases, this parameter is ignored, only when you deal with nested protocols
    ''' set it to False to prevent overwriting of existing protocol's headers table
    ''' </param>
    Public Sub New(createStandardTables As Boolean)
        ' False leaves Tables empty so an existing Headers table is not overwritten.
        If createStandardTables Then
            InitStandardTables()
        End If
    End Sub

    ''' <summary>
    ''' استدعاء تابع انشاء بروتوكول فارغ موجه
    ''' </summary>
    Public Sub New(sessionId As String, cultureInfo As String)
        InitStandardTables()
        ' Format "N" gives 32 hex digits without hyphens.
        Headers.RequestId = Guid.NewGuid().ToString("N")
        Headers.SetCultureInfo(cultureInfo)
        Headers.SessionId = sessionId
        Headers.TimeStamp = DateTime.Now()
    End Sub

    ''' <summary>
    ''' فقط لاستعمال النواة و لايجود استدعاء برمجي مستقل لتخمين التمريرة المباشرة
    '''  عن طريق توليد رقم موجه معين لتمريرة مباشرة و قابلة للالغاء
    ''' </summary>
    ''' <param name="abortRequestId">
    ''' هذا المعامل من اجل تثبيت معرفة الطلب و التي هي الصقل الذي فقد كله
    ''' </param>
    Friend Sub New(sessionId As String, cultureInfo As String, abortRequestId As String)
        InitStandardTables()
        ' Reuses the caller's request id instead of generating one.
        Headers.RequestId = abortRequestId
        Headers.SetCultureInfo(cultureInfo)
        Headers.SessionId = sessionId
        Headers.TimeStamp = DateTime.Now()
    End Sub

    ''' <summary>
    ''' for user identification USER، CULTURE INFO، SIGNATURE IDENTIFIER AND SIGNATURE و من اجل تحديد النشاط 
    ''' يقوم هذا البناء بتوليد بروتوكول فارغ موجه 
    '''HEADER FIELDS يحوي جدول البيانات عناوين المعطيات
    ''' </summary>
    Public Sub New(user As String, firm As String, cultureInfo As String,
                   transferKey As String,
                   signatureIdentifier As String, signature As String,
                   compression As Boolean,
                   cryptoMode As enumCryptoMode,
                   errorCode As enumReturnCode)

        ' True maps to GZip and False to Not_Defined. Data representation is always Bytes on this
        ' path.
        Me.New(user, firm, cultureInfo, transferKey,
            signatureIdentifier, signature,
            If(compression, enumCompressionMode.GZip, enumCompressionMode.Not_Defined),
            cryptoMode,
            enumDataRepresentationMode.Bytes,
            errorCode)
    End Sub

    ''' <summary>
    ''' إنشاءِ بروتوكول (اتصال بين التطبيقات) في معالجيات النواة
    ''' 
    ''' نورد بعض المعلومات عنها بالاشارة الى معلومات المجال
    ''' 
    ''' دليل الاستضافة (من اجل دلالي) 
    ''' -----------------------------------
    ''' 
    ''' دليل الاستضافة (من اجل بنيوي) 
    ''' -----------------------------------
    ''' 
    ''' اتصال (حاوية القيم)
    ''' ++++++++++++++++++++++++
    ''' - اتصال (بنيوي-جدولي): حيث يحوي معلومات الترويسة، مجموعة الجداول (التي تحوي البيانات و المعاملات)
    ''' كل ذلك ممثلة بجداول المعطيات حسب فئة (كيان) معين لجدول.
    ''' 
    ''' - عناوين تعريف بروتوكول: (من اجل دلالي) يحوي معلومات عن الاتصال تشمل (صلاحيات المعتمد، صلاحيات التحويل
    ''' ،معلومات الصيغة الاصولية، إمكانيات تفسير البيانات، الدعم اللغوي و معلومات عن حالة المحمول)
    ''' 
    ''' + بروتوكول تبادل (عمودي): مقابل البروتوكول الجانبي افقي اي في الاتجاهين
    '''    باستعمال أسلوب لتمثيل تطوري ، الذي يكون انجح عندما يزداد طول البروتوكول عندما يحمل
    ''' معلومات كثيرة، بداية على حروف او كلمات طويلة كل قيمة مهما كان نوعها تحول الى سلسلة نصية
    ''' و من ثم يطلق البروتوكول العمودي على اي تمثيل نصي.
    ''' + تمثيل بتقسيم استعمال (حكمة الخشك تقسيم الامر)  تقسم المعلومات الى ٣ 
    ''' - ترويسة: و تحوي: الجلسة، صلاحيات، إمكانيات تفسير، دعم اللغوي و معلومات حالة
    '''   الحمولة سواء استجابة ام استدعاء
    ''' - أوامر برمجية: حيث تحمل معلومات مفتاح الجلسة (اسم كيان) و اسم الامر البرمجي المطلوب
    '''   تنفيذه
    ''' - حمولة: احملة ترجع كنتيجة من معلومات أمر برمجي إما أنه خطأ او نتيجة لتنفيذ بنجاح
    ''' </summary>
    ''' <param name="user">
    ''' Not used currently (might be used in future to customize searchpaths per user)
    ''' </param>
    ''' <param name="firm">
    ''' Not used currently (might be used in future to customize searchpaths per firm)
    ''' </param>
    ''' <param name="cultureInfo">
    ''' Not used currently (might be used in future to know preciously client's locale)
    ''' </param>
    ''' <param name="transferKey">
    ''' delivers Informations like an asymetric Key, that helps in enhancing safety level
    ''' </param>
    ''' <param name="signatureIdentifier">
    ''' Various Informations that server (and client) might use for encryption (e.g. salt)
    ''' </param>
    ''' <param name="signature">
    ''' Holds INfirnmations that should be used by server (and client) to validate User's identification
    ''' </param>
    ''' <param name="compressionMode">
    ''' Protocol attribute, followed in order to configure Proper behaiviour of Infrastructure processes
    ''' </param>
    ''' <param name="dataRepresentationMode">
    ''' first implementation step is based on json. 
    ''' </param>
    Public Sub New(user As String, firm As String, cultureInfo As String,
                   transferKey As String,
                   signatureIdentifier As String, signature As String,
                   compressionMode As enumCompressionMode,
                   cryptoMode As enumCryptoMode,
                   dataRepresentationMode As enumDataRepresentationMode,
                   errorCode As enumReturnCode)

        ' Session id starts empty; only a new request id, culture and timestamp are set before the
        ' fields below.
        Me.New(String.Empty, cultureInfo)
        Me.Headers.Firm = firm
        Me.Headers.User = user
        Me.Headers.TransferKey = transferKey
        Me.Headers.SignatureIdentifier = signatureIdentifier
        Me.Headers.Signature = signature
        Me.Headers.CompressionMode = compressionMode
        Me.Headers.CryptoMode = cryptoMode
        Me.Headers.DataRepresentationMode = dataRepresentationMode
        Me.Headers.ErrorCode = errorCode
    End Sub

    ''' <summary>
    ''' Deserialization constructor. Tables come from the stream, not from InitStandardTables.
    ''' </summary>
    Protected Sub New(info As SerializationInfo,
                      context As StreamingContext)

        MyBase.New(info, context)
    End Sub

    Private Sub InitStandardTables()
        ' NameOf yields "Headers" and "Data". ReturnValues looks up "Data", so the names must stay
        ' in step.
        Dim dt = New DataTable(NameOf(Headers))
        Tables.Add(dt)

        dt = New DataTable(NameOf(Data))
        Tables.Add(dt)
    End Sub

    Public ReadOnly Property Headers As Headers
        Get
            Return Me._headers
        End Get
    End Property
    Public ReadOnly Property Parameters As Parameters
        Get
            Return _parameters
        End Get
    End Property
    ''' <summary>
    ''' قراءة ثم الحقز على
    ''' </summary>
    Default Public Property ReturnValue(index As Integer,
                                        Optional defaultValue As Object = Nothing) As Object
        Get
            Return _returnValues.Value(index, defaultValue)
        End Get
        Set(value As Object)
            _returnValues.Value(index) = value
        End Set
    End Property

End Class

''' <summary>
''' من اجل الوصول الى قيم البروتوكول انطلاقا من سلسلة محارب
''' </summary>
Public MustInherit Class ProtocolAccess

    ''' <summary>
    ''' Each access holds one single-row table. Columns are the fields and row 0 holds the values.
    ''' </summary>
    Protected _protocol As Lib02.Communication.Protocol
    Protected _dt As DataTable
    Protected _dtName As String

    ''' <summary>
    ''' انشاءِ الوصول
    ''' </summary>
    ''' <param name="protocol">الناقل ذاته</param>
    ''' <param name="dtName">اسم الجدول الذي تتم الوصول انطلاقا به</param>
    Protected Sub New(protocol As Lib02.Communication.Protocol, dtName As String)
        _protocol = protocol
        _dtName = dtName
    End Sub

    ''' <summary>
    ''' منمن خلاله يتم الحقن و القراءة
    ''' </summary>
    Default Public Property Item(key As String,
                                        Optional defaultValue As Object = Nothing) As Object
        Get
            Return GetColumnValue(key, defaultValue)
        End Get
        Set(value As Object)
            SetColumnValue(key, value)
        End Set
    End Property

    Default Public Overridable ReadOnly Property Item(index As Integer, Optional defaultValue As Object = Nothing) As Object
        Get
            Return GetColumnValue(index, defaultValue)
        End Get
    End Property

    Protected Function GetColumnValue(columnName As String, defaultValue As Object) As Object
        ' The table reference is cached once found. If it is missing, the lookup is retried on the
        ' next call.
        If _dt Is Nothing Then
            _dt = _protocol.Tables(_dtName)
        End If
        ' Only row 0 is read. A missing table, no rows, an unknown column or DBNull all return
        ' defaultValue.
        If _dt IsNot Nothing AndAlso _dt.Rows.Count > 0 Then
            Dim column = _dt.Columns(columnName)
            If column IsNot Nothing Then
                Dim val = _dt.Rows(0)(column)
                If val IsNot DBNull.Value Then
                    Return val
                End If
            End If
        End If
        Return defaultValue
    End Function


    Protected Function GetColumnValue(columnIndex As Integer, defaultValue As Object) As Object
        If _dt Is Nothing Then
            _dt = _protocol.Tables(_dtName)
        End If
        ' An index at or beyond the column count returns defaultValue.
        If _dt IsNot Nothing AndAlso _dt.Rows.Count > 0 AndAlso _dt.Columns.Count > columnIndex Then

            Dim val As Object = _dt.Rows(0)(columnIndex)
            If val IsNot DBNull.Value Then
                Return val
            End If
        End If
        Return defaultValue
    End Function

    Protected Sub SetColumnValue(columnName As String, Value As Object)
        If _dt Is Nothing Then
            _dt = _protocol.Tables(_dtName)
        End If
        ' Setting a value on a protocol without this table is silently ignored.
        If _dt Is Nothing Then
            Exit Sub
        End If

        ' The first value creates both the column and the only row. LoadDataRow with True leaves
        ' that row Unchanged.
        If _dt.Rows.Count = 0 Then
            ' Nothing gets a String column, since no type can be read from it.
            If Value Is Nothing Then
                _dt.Columns.Add(columnName, GetType(String))
            Else
                Dim t = Value.GetType()
                ' Enums are stored as their underlying type, e.g. an Integer-based enum gets an
                ' Int32 column.
                If t.IsEnum Then
                    t = t.GetEnumUnderlyingType
                End If
                _dt.Columns.Add(columnName, t)
            End If
            _dt.LoadDataRow({Value}, True)
        Else

            ' A column's type is fixed by the first value set. Later values must convert to it, or
            ' the DataRow assignment throws.
            Dim column = _dt.Columns(columnName)
            If column Is Nothing Then
                If Value Is Nothing Then
                    column = _dt.Columns.Add(columnName, GetType(String))
                Else
                    Dim t = Value.GetType()
                    If t.IsEnum Then
                        t = t.GetEnumUnderlyingType
                    End If
                    column = _dt.Columns.Add(columnName, t)
                End If
            End If
            _dt.Rows(0)(column) = Value
            ' Commits the edit so the row stays Unchanged, as on the first-value path. This
            ' affects the whole table.
            _dt.AcceptChanges()
        End If
    End Sub

End Class

Public Class ReturnValues
    Inherits ProtocolAccess

    ''' <summary>
    ''' Return values share the "Data" table created by InitStandardTables.
    ''' </summary>
    Public Const csReturnValuesTableName = NameOf(Data)
    Private Const csReturnValue = "¤9a51cbe8e36248a0b6ef6f3a2a154187"
    Friend Sub New(protocol As Lib02.Communication.Protocol)
        MyBase.New(protocol, csReturnValuesTableName)
    End Sub
    ''' <summary>
    ''' Integer indexing here means a return-value number, not a physical column position.
    ''' </summary>
    Default Public Overrides ReadOnly Property Item(index As Integer, Optional defaultValue As Object = Nothing) As Object
        Get
            Return Value(index, defaultValue)
        End Get
    End Property
    ''' <summary>
    ''' Each index gets its own named column, e.g. index 2 uses csReturnValue followed by "_2".
    ''' Index 0 is the default.
    ''' </summary>
    Public Property Value(Optional index As Integer = 0, Optional defaultValue As Object = Nothing) As Object
        Get
            Return Item(csReturnValue & "_" & index, defaultValue)
        End Get
        Set(value As Object)
            Item(csReturnValue & "_" & index) = value
        End Set
    End Property

End Class
End Namespace
