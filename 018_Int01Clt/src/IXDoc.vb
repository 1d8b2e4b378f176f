''' <summary>
''' Declares resource handling around a file document: resources are added as ResourceData, shown in
''' a view created on demand, edited and saved, and ResourceData is the nested record passed to
''' AddResource.
''' </summary>
Public Interface IXDoc
    Sub AddResource(ByVal resData As ResourceData, Optional ByVal FillResourceDataProposal As Boolean = False)
    Sub FillViewWithResourceDetails()
    Function GetOrCreateView(ByVal bHidden As Boolean) As Int01Clt.IViewPanel
    Sub ShowFirstResource()
    Function Save(ByVal bSilent As Boolean, ByVal hidden As Boolean) As Boolean
    Sub EditResource(ByVal fDoc As IFileDocument)
    Function FillInSt01Values(ByVal readFileStream As System.IO.FileStream, ByVal Storage As String, ByVal resourceName As String) As Boolean
    Function GetFileDocument() As IFileDocument

    ''' <summary>
    ''' Mutable record of public fields with no checks; the constructor sets all nine of them.
    ''' </summary>
    Class ResourceData
        Public Index As Integer
        Public Category As String
        Public DataSource As String
        Public DataSourceDate As Date
        Public DocType As String
        Public Storage As String
        Public Container As String
        Public LoadedByXDoc As Boolean
        Public ExternalResource As Object

        ''' <summary>
        ''' Parameter order differs from field order, since extResource comes before LoadedByXDoc,
        ''' so positional calls must follow this list.
        ''' </summary>
        Public Sub New(ByVal Index As Integer, _
                        ByVal Category As String, _
                        ByVal DataSource As String, _
                        ByVal DataSourceDate As Date, _
                        ByVal DocType As String, _
                        ByVal Storage As String, _
                        ByVal Container As String, _
                        ByVal extResource As Object, _
                        ByVal LoadedByXDoc As Boolean)
            ' Me. is required because every parameter except extResource shares its field's name
            ' and would otherwise shadow it.
            Me.Index = Index
            Me.Category = Category
            Me.DataSource = DataSource
            Me.DataSourceDate = DataSourceDate
            Me.DocType = DocType
            Me.Storage = Storage
            Me.Container = Container
            Me.ExternalResource = extResource
            Me.LoadedByXDoc = LoadedByXDoc
        End Sub

    End Class
End Interface
