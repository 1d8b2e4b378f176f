''' <summary>
''' Options come in three nested interfaces, each reached through the read-only property of the same
''' name.
''' </summary>
Public Interface IFirmOptions
    ReadOnly Property PI() As IPI
    ReadOnly Property PO() As IPO
    ReadOnly Property PM() As IPM

    Interface IPI
        ''' <summary>
        ''' ArrayList is untyped, so callers must cast each element.
        ''' </summary>
        ReadOnly Property PDFDownloadServices() As System.Collections.ArrayList
        ReadOnly Property BIBLDownloadServices() As System.Collections.ArrayList
        ReadOnly Property PatBaseUserId() As String
        ReadOnly Property PatBasePassword() As String
        ReadOnly Property OPSUserName() As String
        ReadOnly Property OPSUserPassword() As String
        ReadOnly Property OPSDateFormat() As String
        ReadOnly Property OctimineUserName() As String
        ReadOnly Property OctiminePassword() As String
    End Interface

    Interface IPO
        ''' <summary>
        ''' gibt die Code-Id an, die den Hausinterne Informationen/Kommunikations Checkbox ausmacht
        ''' ist wichtig, dass man Datensätze findet, die in dieser Bedarfsstelle bearbeitet werden sollen
        ''' </summary>
        ReadOnly Property PersonCheckboxIdInternCommunication As String

        ReadOnly Property ShowLastProcessStateCount() As Integer

        ''' <summary>
        ''' list of context-specific default relationship family ids
        ''' </summary>
        ''' <value></value>
        ReadOnly Property DefaultRelaFamlId(ByVal context As String) As String

        ''' <summary>
        ''' Indexed by integer position, whereas DefaultRelaFamlId is keyed by a context string.
        ''' </summary>
        ReadOnly Property DefaultRelationId(ByVal idx As Integer) As String
    End Interface

    Interface IPM
        ''' <summary>
        ''' gibt die Code-Id an, die den Bereichs Checkbox ausmacht
        ''' </summary>
        ReadOnly Property PersonCheckboxIdArea As String

        ''' <summary>
        ''' gibt die Code-Id an, die den Firmen Info Checkbox ausmacht
        ''' </summary>
        ReadOnly Property PersonCheckboxIdFirm As String
        ''' <summary>
        ''' gibt die Code-Id an, die den Geschäftseinheiten Checkbox ausmacht
        ''' </summary>
        ReadOnly Property PersonCheckboxIdBusinessUnit As String
    End Interface


End Interface
