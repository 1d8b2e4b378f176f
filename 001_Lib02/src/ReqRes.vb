' Pairs a request facade with a response facade and gives each a back-reference to this object.
' The constructor chosen decides which of them exist. The PC constructor builds only a request
' carrying LAN and workstation client info, and the server constructor builds only a response
' around an existing DataSet. The other two constructors build both. Most Exists properties ask
' the request and report False when it is missing, while the DocInfo, FieldInfo and TargetInfo
' checks turn to the response when there is no request.
Imports System.Globalization
Imports PatConstants

Public Class ReqRes

    ''' <summary>
    ''' Stays Nothing when the server constructor is used.
    ''' </summary>
    Private _request As DataFacadeRequest
    ''' <summary>
    ''' Stays Nothing when the PC constructor is used.
    ''' </summary>
    Private _response As DataFacadeResponse

    ''' <summary>
    ''' Set only by the culture-and-flag constructor; False otherwise.
    ''' </summary>
    Private _unattended As Boolean

    ' basic resource manager (must be implemented by all classes of library 02,
    ' other it can not be defined as protected shared)
    Protected Shared _locRM As New Resources.ResourceManager("Lib02.ReqRes_", GetType(ReqRes).Assembly)

#Region " c'tors "
    ' ReqSet for the PC 
    Public Sub New(ByVal ci As System.Globalization.CultureInfo, ByVal lan As String, _
                   ByVal workstation As String)

        ' The request is created first, so the client info calls below have a request to write to.
        Me._request = New DataFacadeRequest(Me, ci)

        ' add client info
        Me._request.AddClientInfo("LAN", lan)
        Me._request.AddClientInfo("Workstation", workstation)
    End Sub
    ' ReqSet for the Server
    Public Sub New(ByVal ci As System.Globalization.CultureInfo, ByVal response As System.Data.DataSet)

        ' The server side wraps an incoming response DataSet, which the response constructor makes
        ' read-only by default.
        Me._response = New DataFacadeResponse(Me, ci, response)
    End Sub
    Public Sub New(ByVal request As System.Data.DataSet)

        Me._request = New DataFacadeRequest(Me, request)
        ' The response takes its culture from the request that was just parsed, so both use the
        ' same culture.
        Me._response = New DataFacadeResponse(Me, Me._request.CultureInfo)
    End Sub

    Public Sub New(ByVal ci As System.Globalization.CultureInfo, Optional ByVal unattended As Boolean = False)

        Me._request = New DataFacadeRequest(Me, ci)
        Me._response = New DataFacadeResponse(Me, ci)
        ' Both facades share the same culture here.
        Me._unattended = unattended

    End Sub

#End Region

    Public Property CultureInfo() As System.Globalization.CultureInfo
        Get
            ' The culture comes only from the request, so a server-side instance with no request
            ' reports Nothing even though its response has one.
            Return If(Me._request IsNot Nothing, Me._request.CultureInfo, Nothing)
        End Get

        Set(ByVal value As System.Globalization.CultureInfo)
            ' Without a request, setting the culture has no effect.
            If Me._request IsNot Nothing Then
                Me._request.CultureInfo = value
            End If
        End Set
    End Property

    Public ReadOnly Property FieldInfoRequestExists() As Boolean
        Get
            Return Me._request IsNot Nothing AndAlso Me._request.FieldInfoExists
        End Get
    End Property
    Public ReadOnly Property FieldInfoRequestExists(ByVal index As Integer) As Boolean
        Get
            Return Me._request IsNot Nothing AndAlso Me._request.FieldInfoExists(index)
        End Get
    End Property
    Public ReadOnly Property FileInfoRequestExists() As Boolean
        Get
            Return Me._request IsNot Nothing AndAlso Me._request.FileInfoRequestExists
        End Get
    End Property
    Public ReadOnly Property FileInfoRequestExists(ByVal index As Integer) As Boolean
        Get
            Return Me._request IsNot Nothing AndAlso Me._request.FileInfoRequestExists(index)
        End Get
    End Property
    Public ReadOnly Property FilterInfoExists() As Boolean
        Get
            Return Me._request IsNot Nothing AndAlso Me._request.FilterInfoExists
        End Get
    End Property
    Public ReadOnly Property FilterInfoExists(ByVal index As Integer) As Boolean
        Get
            Return Me._request IsNot Nothing AndAlso Me._request.FilterInfoExists(index)
        End Get
    End Property
    Public ReadOnly Property CopyIntoFirmInfoExists() As Boolean
        Get
            Return Me._request IsNot Nothing AndAlso Me._request.CopyIntoFirmInfoExists
        End Get
    End Property

    Public ReadOnly Property CopyIntoFirmInfoExists(ByVal index As Integer) As Boolean
        Get
            Return Me._request IsNot Nothing AndAlso Me._request.CopyIntoFirmInfoExists(index)
        End Get
    End Property

    Public ReadOnly Property DocInfoExists() As Boolean
        Get
            ' With no request the check goes to the response, and it reports False only when
            ' neither facade exists.
            Return If(Me._request Is Nothing, (Me._response IsNot Nothing) AndAlso Me._response.DocInfoExists, _
                   Me._request.DocInfoExists)
        End Get
    End Property
    Public ReadOnly Property DocInfoExists(ByVal DocInfoType As enumDocInfoType) As Boolean
        Get
            Return If(Me._request Is Nothing, (Me._response IsNot Nothing) AndAlso Me._response.DocInfoExists(DocInfoType), _
                      Me._request.DocInfoExists(DocInfoType))

        End Get
    End Property
    Public ReadOnly Property DocInfoExists(ByVal index As Integer, ByVal DocInfoType As enumDocInfoType) As Boolean
        Get
            Return If(Me._request Is Nothing, (Me._response IsNot Nothing) AndAlso Me._response.DocInfoExists(index, DocInfoType), _
                      Me._request.DocInfoExists(index, DocInfoType))

        End Get
    End Property
    Public ReadOnly Property FieldInfoExists() As Boolean
        Get
            Return If(Me._request Is Nothing, (Me._response IsNot Nothing) AndAlso Me._response.FieldInfoExists, _
                      Me._request.FieldInfoExists)
        End Get
    End Property
    Public ReadOnly Property FieldInfoExists(ByVal DocInfoType As enumDocInfoType) As Boolean
        Get
            Return If(Me._request Is Nothing, (Me._response IsNot Nothing) AndAlso Me._response.FieldInfoExists(DocInfoType), _
                      Me._request.FieldInfoExists(DocInfoType))

        End Get
    End Property
    Public ReadOnly Property Request() As DataFacadeRequest
        Get
            Return Me._request
        End Get
    End Property

    Public ReadOnly Property Response() As DataFacadeResponse
        Get
            Return Me._response
        End Get
    End Property

    Public ReadOnly Property TargetInfoExists() As Boolean
        Get
            ' When there is no request, the response is asked directly, without the null check
            ' used by the DocInfo properties.
            Return If(Me._request Is Nothing, Me._response.TargetInfoExists, Me._request.TargetInfoExists)
        End Get
    End Property

    Public ReadOnly Property TargetInfoExists(ByVal index As Integer) As Boolean
        Get
            Return If(Me._request Is Nothing, Me._response.TargetInfoExists(index), Me._request.TargetInfoExists(index))
        End Get
    End Property

    Public ReadOnly Property Unattended() As Boolean
        Get
            Return Me._unattended
        End Get
    End Property

    Public ReadOnly Property GetListDirectly() As Boolean
        Get
            ' Reports False when there is no request.
            Return Me._request IsNot Nothing AndAlso Me._request.FieldInfoGetListDirectly
        End Get
    End Property

    Public ReadOnly Property PkeyBezFilter() As String
        Get
            ' Gives Nothing when there is no request.
            Return If(Me._request Is Nothing, Nothing, Me._request.FieldInfoPkeyBezFilter)
        End Get
    End Property

End Class
