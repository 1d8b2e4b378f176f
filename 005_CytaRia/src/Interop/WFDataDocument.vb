' Abstract, read-only view of one loaded data document: its context, primary key, uid, main table
' name and a `DataSet` that may hold several tables. The backing fields are protected and the
' constructor is protected, so only derived classes, such as those returned by `ReadDataDocument`,
' fill them.
Imports System.Data

Namespace Interop
Public MustInherit Class WFDataDocument
    Protected Sub New()
    End Sub

#Region "Public properties"

    Public ReadOnly Property Context As String
        Get
            Return _context
        End Get
    End Property

    ''' <summary>
    ''' Represents the Data that might have several DataTables.
    ''' </summary>
    Public ReadOnly Property Data As DataSet
        Get
            Return _ds
        End Get
    End Property

    Public ReadOnly Property MainTableName As String
        Get
            Return _mainTableName
        End Get
    End Property

    Public ReadOnly Property PKey As String
        Get
            Return _pKey
        End Get
    End Property

    Public ReadOnly Property UId As String
        Get
            Return _uid
        End Get
    End Property

#End Region

#Region "Protected class members"

    Protected _context As String
    Protected _ds As DataSet
    Protected _mainTableName As String
    Protected _pKey As String
    Protected _uid As String

#End Region

End Class
End Namespace
