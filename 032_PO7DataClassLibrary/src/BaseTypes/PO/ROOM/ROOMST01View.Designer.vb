Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.ROOM
   Partial Public Class ROOMST01View

#Region "ModelTables"
      Public ReadOnly Property LIST_VALUEColumn() As ModelColumn(Of String, String)
         Get
            Return _LIST_VALUEColumn
         End Get
      End Property

      Public ReadOnly Property LIST_VALUEFICColumn() As ModelColumn(Of String, String)
         Get
            Return _LIST_VALUEFICColumn
         End Get
      End Property

      Public ReadOnly Property LIST_VALUEQMODEColumn() As ModelColumn(Of String, String)
         Get
            Return _LIST_VALUEQMODEColumn
         End Get
      End Property

      Public ReadOnly Property LIST_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
         Get
            Return _LIST_VALUEINFOCONDPARAMColumn
         End Get
      End Property

      Public ReadOnly Property LIST_VALUEDBColumn() As ModelColumn(Of String, String)
         Get
            Return _LIST_VALUEDBColumn
         End Get
      End Property

      Public ReadOnly Property REFCONTEXT_VALUEColumn() As ModelColumn(Of String, String)
         Get
            Return _REFCONTEXT_VALUEColumn
         End Get
      End Property

      Public ReadOnly Property REFCONTEXT_VALUEFICColumn() As ModelColumn(Of String, String)
         Get
            Return _REFCONTEXT_VALUEFICColumn
         End Get
      End Property

      Public ReadOnly Property REFCONTEXT_VALUEQMODEColumn() As ModelColumn(Of String, String)
         Get
            Return _REFCONTEXT_VALUEQMODEColumn
         End Get
      End Property

      Public ReadOnly Property REFCONTEXT_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
         Get
            Return _REFCONTEXT_VALUEINFOCONDPARAMColumn
         End Get
      End Property

      Public ReadOnly Property REFCONTEXT_VALUEDBColumn() As ModelColumn(Of String, String)
         Get
            Return _REFCONTEXT_VALUEDBColumn
         End Get
      End Property

      Public ReadOnly Property REFCONTEXT_VALUE1Column() As ModelColumn(Of String, String)
         Get
            Return _REFCONTEXT_VALUE1Column
         End Get
      End Property

      Public ReadOnly Property REFCONTEXT_VALUE2Column() As ModelColumn(Of String, String)
         Get
            Return _REFCONTEXT_VALUE2Column
         End Get
      End Property


      Protected _LIST_VALUEColumn As ModelColumn(Of String, String)
      Protected _LIST_VALUEFICColumn As ModelColumn(Of String, String)
      Protected _LIST_VALUEQMODEColumn As ModelColumn(Of String, String)
      Protected _LIST_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Protected _LIST_VALUEDBColumn As ModelColumn(Of String, String)
      Protected _REFCONTEXT_VALUEColumn As ModelColumn(Of String, String)
      Protected _REFCONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
      Protected _REFCONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
      Protected _REFCONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Protected _REFCONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
      Protected _REFCONTEXT_VALUE1Column As ModelColumn(Of String, String)
      Protected _REFCONTEXT_VALUE2Column As ModelColumn(Of String, String)

#End Region 'ModelTables

   End Class

End Namespace
