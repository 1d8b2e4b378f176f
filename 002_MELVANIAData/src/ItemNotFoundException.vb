''' <summary>
''' The Exception that is thrown, when an item is NOT found
''' </summary>
''' <remarks></remarks>
Public Class ItemNotFoundException

    Inherits Exception

#Region " Fields "

    ''' <summary>holds the Tablename</summary>
    Private _tableName As String

    ''' <summary>holds the id</summary>
    Private _id As String

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Initializes a new instance of the <see cref="ItemNotFoundException"/> class.
    ''' </summary>
    ''' <param name="tableName">the name of the table, in which the item was not found</param>
    ''' <param name="id">the id of the item that was not found</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal tableName As String, ByVal id As String)
        ' The format slots are reversed against the argument order: {1} is the id and {0} the
        ' table, e.g. table "DOVE", id "42" gives "Could not find Id '42' with in table
        ' 'DOVE'".
        MyBase.New(String.Format("Could not find Id '{1}' with in table '{0}'", tableName, id))
        ' Both values are also kept separately, so handlers can read them without parsing the
        ' message.
        _tableName = tableName
        _id = id
    End Sub

#End Region

#Region " Properties "

    Public ReadOnly Property TableName() As String
        Get
            Return _tableName
        End Get
    End Property

    Public ReadOnly Property Id() As String
        Get
            Return _id
        End Get
    End Property

#End Region

End Class
