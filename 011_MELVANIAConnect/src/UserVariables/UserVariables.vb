' Groups the per-user variable sets behind one object: ReadVariables builds a StationeryVariables
' and a DocumentImportVariables on the same connection, and the two properties hand them out.
Imports Lib02.Communication

Namespace UserVariables
    Public Class UserVariables
        Inherits UserVariablesBase
        Implements IUserVariables

        ''' <summary>
        ''' Stays Nothing until ReadVariables runs; each later run replaces it with a new instance.
        ''' </summary>
        Private _StationeryVariables As IStationeryVariables
        Private _DocumentImportVariables As IDocumentImportVariables

        Public Sub New(ByVal connection As ThinClient)
            MyBase.New(connection)
        End Sub

        Public ReadOnly Property StationeryVariables As IStationeryVariables Implements IUserVariables.StationeryVariables
            Get
                Return _StationeryVariables
            End Get
        End Property

        Public ReadOnly Property DocumentImportVariables As IDocumentImportVariables Implements IUserVariables.DocumentImportVariables
            Get
                Return _DocumentImportVariables
            End Get
        End Property

        Protected Overrides Sub ReadVariables()
            ' Both children get this object's Connection, so they read and write through one
            ' client.
            _StationeryVariables = New StationeryVariables(Connection)
            _DocumentImportVariables = New DocumentImportVariables(Connection)
        End Sub

    End Class
End Namespace
