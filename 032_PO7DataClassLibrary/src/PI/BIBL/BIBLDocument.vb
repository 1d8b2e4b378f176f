Imports System

Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel

Namespace PI.BIBL
  ''' <summary>
  ''' Tagged with the document key "PI.BIBL".
  ''' </summary>
  <ModelDocumentAttribute("PI.BIBL")> _
  Public Class BIBLDocument
    Inherits BaseTypes.PI.BIBL.BIBLDocument
    Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment
#Region "Constructors"

    Public Sub New()
      MyBase.New()
    End Sub

#End Region 'Constructors

#Region "Overrides"

    Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
      Return New ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
      Return New BIBLView(Me)
    End Function

#End Region 'Overrides

#Region "Properties"

    Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
      Get
        Return _Dispatcher
      End Get
    End Property
    ''' <summary>
    ''' Captured once when the document is constructed, so Dispatcher always returns this same
    ''' instance.
    ''' </summary>
    Private _Dispatcher As System.Windows.Threading.Dispatcher = ModelDocument.GetDispatcher()
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    Public ReadOnly Property I565DS() As System.Data.DataSet
      Get
        Return _I565DS
      End Get
    End Property
    ''' <summary>
    ''' Stays Nothing until CreateI565DS is called.
    ''' </summary>
    Private _I565DS As System.Data.DataSet

#End Region 'Properties

#Region "Methods"

    ''' <summary>
    ''' Discards any earlier data set and builds a new one from dt and every table reachable through
    ''' its child relations.
    ''' </summary>
    Public Sub CreateI565DS(ByVal dt As System.Data.DataTable)
      _I565DS = New System.Data.DataSet()
      FillI565DS(dt)
    End Sub
    Private Sub FillI565DS(ByVal dt As System.Data.DataTable)
      ' Copy takes schema and data, so later edits to the source tables do not reach I565DS.
      ' A table that is already in the data set is not copied again.
      If _I565DS.Tables.Contains(dt.TableName) Then Return
      _I565DS.Tables.Add(dt.Copy())
      For Each childRelation As DataRelation In dt.ChildRelations
        Dim childTable As DataTable = childRelation.ChildTable
        ' Recursion must come before Relations.Add, because the relation looks up the child's copy
        ' by name in I565DS.Tables.
        FillI565DS(childTable)
        ' All parent/child column pairs are rebuilt. Passing True creates the
        ' constraints, so every child value must have a matching parent value or Add throws.
        _I565DS.Relations.Add(childRelation.RelationName, Array.ConvertAll(Of System.Data.DataColumn, System.Data.DataColumn)(childRelation.ParentColumns, Function(c) _I565DS.Tables(childRelation.ParentTable.TableName).Columns(c.ColumnName)), Array.ConvertAll(Of System.Data.DataColumn, System.Data.DataColumn)(childRelation.ChildColumns, Function(c) _I565DS.Tables(childRelation.ChildTable.TableName).Columns(c.ColumnName)), True)
      Next
    End Sub

#End Region 'Methods

	End Class

End Namespace
