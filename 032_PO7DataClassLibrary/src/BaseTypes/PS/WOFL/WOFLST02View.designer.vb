Option Strict On
Option Explicit On

Imports System
Imports PatConstants
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ModelView = ObroFen.Data.Specialized.ModelView


Namespace BaseTypes.PS.WOFL
Partial Public Class WOFLST02View

    '''
    ''' ColumnDefinition for WOFLST02
    '''
    Protected _WOFLST02_ACTIVITYIDColumn As ModelColumn(Of String, String)
    Protected _WOFLST02_ACTIVITYDESCColumn As ModelColumn(Of String, String)
    Protected _WOFLST02_ACTIVITYColumn As ModelColumn(Of String, String)
    Protected _WOFLST02_ISCOMPILEACTIVITYColumn As ModelColumn(Of Int32, Int32)
    Protected _WOFLST02_ISCALLBYNAMEColumn As ModelColumn(Of Int32, Int32)
    Protected _WOFLST02_CULTUREINFOColumn As ModelColumn(Of String, String)
    Protected _WOFLST02_ACTIVITYCATEGORYColumn As ModelColumn(Of Int32, Int32)
    Protected _WOFLST02_RESULTTYPENAMEColumn As ModelColumn(Of String, String)
    Protected _WOFLST02_PARTIALCLASSCONTENTColumn As ModelColumn(Of String, String)
    Protected _WOFLST02_NORMALIZEDDOCUMENTColumn As ModelColumn(Of Byte(), Byte())
    Protected _WOFLST02_ISREMOTEACTIVITYColumn As ModelColumn(Of Int32, Int32)
    Protected _WOFLST02_LONGDESCColumn As ModelColumn(Of String, String)
    Protected _WOFLST02_INPUTPARADESCColumn As ModelColumn(Of String, String)
    Protected _WOFLST02_OUTPUTPARADESCColumn As ModelColumn(Of String, String)
    Protected _WOFLST02_TOOLBOXMODEColumn As ModelColumn(Of Int32, Int32)
    Protected _WOFLST02_TOOLBOXGROUPColumn As ModelColumn(Of String, String)
    '''
    ''' Konstruktor
    '''
    Public Sub New(ByVal mt As WOFLST02Table)
        MyBase.New("WOFL_WOFLST02", mt)

    End Sub

    Public Sub New(ByVal parentRow As WOFLView.WOFLRowView, ByVal relation As ModelRelation)
        MyBase.New("WOFL_WOFLST02", parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As WOFLView.WOFLTable.WOFLRow, ByVal relation As ModelRelation)
        MyBase.New("WOFL_WOFLST02", parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As WOFLST02RowView, ByVal relation As ModelRelation)
        MyBase.New("WOFL_WOFLST02", parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As WOFLST02Table.WOFLST02Row, ByVal relation As ModelRelation)
        MyBase.New("WOFL_WOFLST02", parentRow, relation)

    End Sub

    '''
    ''' Tableview for WOFL_WOFLST02 createColumns
    '''
    Protected Overrides Sub CreateColumns()
        Dim nt_WOFLST02 As WOFLST02Table = DirectCast(_tables.Value("WOFLST02"), WOFLST02Table)
        Dim nt_TOOLBOXICON As TOOLBOXICONTable = DirectCast(_tables.Value("TOOLBOXICON"), TOOLBOXICONTable)

        _WOFLST02_ACTIVITYIDColumn = New ModelColumn(Of String, String)("WOFLST02_ACTIVITYID", nt_WOFLST02.ACTIVITYIDColumn, Nothing, Nothing)
        Me.Columns.Add(_WOFLST02_ACTIVITYIDColumn)

        _WOFLST02_ACTIVITYDESCColumn = New ModelColumn(Of String, String)("WOFLST02_ACTIVITYDESC", nt_WOFLST02.ACTIVITYDESCColumn, Nothing, Nothing)
        Me.Columns.Add(_WOFLST02_ACTIVITYDESCColumn)

        _WOFLST02_ACTIVITYColumn = New ModelColumn(Of String, String)("WOFLST02_ACTIVITY", nt_WOFLST02.ACTIVITYColumn, Nothing, Nothing)
        Me.Columns.Add(_WOFLST02_ACTIVITYColumn)

        _WOFLST02_ISCOMPILEACTIVITYColumn = New ModelColumn(Of Int32, Int32)("WOFLST02_ISCOMPILEACTIVITY", nt_WOFLST02.ISCOMPILEACTIVITYColumn, Nothing, 0)
        Me.Columns.Add(_WOFLST02_ISCOMPILEACTIVITYColumn)

        _WOFLST02_ISCALLBYNAMEColumn = New ModelColumn(Of Int32, Int32)("WOFLST02_ISCALLBYNAME", nt_WOFLST02.ISCALLBYNAMEColumn, Nothing, 0)
        Me.Columns.Add(_WOFLST02_ISCALLBYNAMEColumn)

        _WOFLST02_CULTUREINFOColumn = New ModelColumn(Of String, String)("WOFLST02_CULTUREINFO", nt_WOFLST02.CULTUREINFOColumn, Nothing, Nothing)
        Me.Columns.Add(_WOFLST02_CULTUREINFOColumn)

        _WOFLST02_ACTIVITYCATEGORYColumn = New ModelColumn(Of Int32, Int32)("WOFLST02_ACTIVITYCATEGORY", nt_WOFLST02.ACTIVITYCATEGORYColumn, Nothing, 0)
        Me.Columns.Add(_WOFLST02_ACTIVITYCATEGORYColumn)

        _WOFLST02_RESULTTYPENAMEColumn = New ModelColumn(Of String, String)("WOFLST02_RESULTTYPENAME", nt_WOFLST02.RESULTTYPENAMEColumn, Nothing, Nothing)
        Me.Columns.Add(_WOFLST02_RESULTTYPENAMEColumn)

        _WOFLST02_PARTIALCLASSCONTENTColumn = New ModelColumn(Of String, String)("WOFLST02_PARTIALCLASSCONTENT", nt_WOFLST02.PARTIALCLASSCONTENTColumn, Nothing, Nothing)
        Me.Columns.Add(_WOFLST02_PARTIALCLASSCONTENTColumn)

        _WOFLST02_NORMALIZEDDOCUMENTColumn = New ModelColumn(Of Byte(), Byte())("WOFLST02_NORMALIZEDDOCUMENT", nt_WOFLST02.NORMALIZEDDOCUMENTColumn, Nothing, Nothing)
        Me.Columns.Add(_WOFLST02_NORMALIZEDDOCUMENTColumn)

        _WOFLST02_ISREMOTEACTIVITYColumn = New ModelColumn(Of Int32, Int32)("WOFLST02_ISREMOTEACTIVITY", nt_WOFLST02.ISREMOTEACTIVITYColumn, Nothing, 0)
        Me.Columns.Add(_WOFLST02_ISREMOTEACTIVITYColumn)

        _WOFLST02_LONGDESCColumn = New ModelColumn(Of String, String)("WOFLST02_LONGDESC", nt_WOFLST02.LONGDESCColumn, Nothing, Nothing)
        Me.Columns.Add(_WOFLST02_LONGDESCColumn)

        _WOFLST02_INPUTPARADESCColumn = New ModelColumn(Of String, String)("WOFLST02_INPUTPARADESC", nt_WOFLST02.INPUTPARADESCColumn, Nothing, Nothing)
        Me.Columns.Add(_WOFLST02_INPUTPARADESCColumn)

        _WOFLST02_OUTPUTPARADESCColumn = New ModelColumn(Of String, String)("WOFLST02_OUTPUTPARADESC", nt_WOFLST02.OUTPUTPARADESCColumn, Nothing, Nothing)
        Me.Columns.Add(_WOFLST02_OUTPUTPARADESCColumn)

        _WOFLST02_TOOLBOXMODEColumn = New ModelColumn(Of Int32, Int32)("WOFLST02_TOOLBOXMODE", nt_WOFLST02.TOOLBOXMODEColumn, Nothing, -1)
        Me.Columns.Add(_WOFLST02_TOOLBOXMODEColumn)

        _WOFLST02_TOOLBOXGROUPColumn = New ModelColumn(Of String, String)("WOFLST02_TOOLBOXGROUP", nt_WOFLST02.TOOLBOXGROUPColumn, Nothing, Nothing)
        Me.Columns.Add(_WOFLST02_TOOLBOXGROUPColumn)

        _TOOLBOXICON_VALUEColumn = New ModelColumn(Of String, String)("TOOLBOXICON_VALUE", nt_TOOLBOXICON.VALUEColumn, Nothing, Nothing)
        Me.Columns.Add(_TOOLBOXICON_VALUEColumn)

        _TOOLBOXICON_VALUEFICColumn = New ModelColumn(Of String, String)("TOOLBOXICON_VALUEFIC", nt_TOOLBOXICON.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(_TOOLBOXICON_VALUEFICColumn)

        _TOOLBOXICON_VALUEQMODEColumn = New ModelColumn(Of String, String)("TOOLBOXICON_VALUEQMODE", nt_TOOLBOXICON.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(_TOOLBOXICON_VALUEQMODEColumn)

        _TOOLBOXICON_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TOOLBOXICON_VALUEINFOCONDPARAM", nt_TOOLBOXICON.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(_TOOLBOXICON_VALUEINFOCONDPARAMColumn)

        _TOOLBOXICON_VALUEDBColumn = New ModelColumn(Of String, String)("TOOLBOXICON_VALUEDB", nt_TOOLBOXICON.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(_TOOLBOXICON_VALUEDBColumn)

        _TOOLBOXICON_VALUE1Column = New ModelColumn(Of String, String)("TOOLBOXICON_VALUE1", nt_TOOLBOXICON.VALUE1Column, Nothing, Nothing)
        Me.Columns.Add(_TOOLBOXICON_VALUE1Column)

    End Sub

    '''
    ''' ColumnDefinition for WOFLST02ACTIVITYID
    '''
    Public ReadOnly Property WOFLST02_ACTIVITYIDColumn() As ModelColumn(Of String, String)
        Get
            Return _WOFLST02_ACTIVITYIDColumn
        End Get
    End Property

    '''
    ''' ColumnDefinition for WOFLST02ACTIVITYDESC
    '''
    Public ReadOnly Property WOFLST02_ACTIVITYDESCColumn() As ModelColumn(Of String, String)
        Get
            Return _WOFLST02_ACTIVITYDESCColumn
        End Get
    End Property

    '''
    ''' ColumnDefinition for WOFLST02ACTIVITY
    '''
    Public ReadOnly Property WOFLST02_ACTIVITYColumn() As ModelColumn(Of String, String)
        Get
            Return _WOFLST02_ACTIVITYColumn
        End Get
    End Property

    '''
    ''' ColumnDefinition for WOFLST02ISCOMPILEACTIVITY
    '''
    Public ReadOnly Property WOFLST02_ISCOMPILEACTIVITYColumn() As ModelColumn(Of Int32, Int32)
        Get
            Return _WOFLST02_ISCOMPILEACTIVITYColumn
        End Get
    End Property

    '''
    ''' ColumnDefinition for WOFLST02ISCALLBYNAME
    '''
    Public ReadOnly Property WOFLST02_ISCALLBYNAMEColumn() As ModelColumn(Of Int32, Int32)
        Get
            Return _WOFLST02_ISCALLBYNAMEColumn
        End Get
    End Property

    '''
    ''' ColumnDefinition for WOFLST02CULTUREINFO
    '''
    Public ReadOnly Property WOFLST02_CULTUREINFOColumn() As ModelColumn(Of String, String)
        Get
            Return _WOFLST02_CULTUREINFOColumn
        End Get
    End Property

    '''
    ''' ColumnDefinition for WOFLST02ACTIVITYCATEGORY
    '''
    Public ReadOnly Property WOFLST02_ACTIVITYCATEGORYColumn() As ModelColumn(Of Int32, Int32)
        Get
            Return _WOFLST02_ACTIVITYCATEGORYColumn
        End Get
    End Property

    '''
    ''' ColumnDefinition for WOFLST02RESULTTYPENAME
    '''
    Public ReadOnly Property WOFLST02_RESULTTYPENAMEColumn() As ModelColumn(Of String, String)
        Get
            Return _WOFLST02_RESULTTYPENAMEColumn
        End Get
    End Property

    '''
    ''' ColumnDefinition for WOFLST02PARTIALCLASSCONTENT
    '''
    Public ReadOnly Property WOFLST02_PARTIALCLASSCONTENTColumn() As ModelColumn(Of String, String)
        Get
            Return _WOFLST02_PARTIALCLASSCONTENTColumn
        End Get
    End Property

    '''
    ''' ColumnDefinition for WOFLST02NORMALIZEDDOCUMENT
    '''
    Public ReadOnly Property WOFLST02_NORMALIZEDDOCUMENTColumn() As ModelColumn(Of Byte(), Byte())
        Get
            Return _WOFLST02_NORMALIZEDDOCUMENTColumn
        End Get
    End Property

    '''
    ''' ColumnDefinition for WOFLST02ISREMOTEACTIVITY
    '''
    Public ReadOnly Property WOFLST02_ISREMOTEACTIVITYColumn() As ModelColumn(Of Int32, Int32)
        Get
            Return _WOFLST02_ISREMOTEACTIVITYColumn
        End Get
    End Property

    '''
    ''' ColumnDefinition for WOFLST02LONGDESC
    '''
    Public ReadOnly Property WOFLST02_LONGDESCColumn() As ModelColumn(Of String, String)
        Get
            Return _WOFLST02_LONGDESCColumn
        End Get
    End Property

    '''
    ''' ColumnDefinition for WOFLST02INPUTPARADESC
    '''
    Public ReadOnly Property WOFLST02_INPUTPARADESCColumn() As ModelColumn(Of String, String)
        Get
            Return _WOFLST02_INPUTPARADESCColumn
        End Get
    End Property

    '''
    ''' ColumnDefinition for WOFLST02OUTPUTPARADESC
    '''
    Public ReadOnly Property WOFLST02_OUTPUTPARADESCColumn() As ModelColumn(Of String, String)
        Get
            Return _WOFLST02_OUTPUTPARADESCColumn
        End Get
    End Property

    '''
    ''' ColumnDefinition for WOFLST02TOOLBOXMODE
    '''
    Public ReadOnly Property WOFLST02_TOOLBOXMODEColumn() As ModelColumn(Of Int32, Int32)
        Get
            Return _WOFLST02_TOOLBOXMODEColumn
        End Get
    End Property

    '''
    ''' ColumnDefinition for WOFLST02TOOLBOXGROUP
    '''
    Public ReadOnly Property WOFLST02_TOOLBOXGROUPColumn() As ModelColumn(Of String, String)
        Get
            Return _WOFLST02_TOOLBOXGROUPColumn
        End Get
    End Property

    '''
    ''' ColumnDefinition for TOOLBOXICON
    '''
    Protected _TOOLBOXICON_VALUEColumn As ModelColumn(Of String, String)
    Protected _TOOLBOXICON_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _TOOLBOXICON_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _TOOLBOXICON_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _TOOLBOXICON_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _TOOLBOXICON_VALUE1Column As ModelColumn(Of String, String)
    '''
    ''' ColumnDefinition for TOOLBOXICONVALUE
    '''
    Public ReadOnly Property TOOLBOXICON_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _TOOLBOXICON_VALUEColumn
        End Get
    End Property

    '''
    ''' ColumnDefinition for TOOLBOXICONVALUEFIC
    '''
    Public ReadOnly Property TOOLBOXICON_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _TOOLBOXICON_VALUEFICColumn
        End Get
    End Property

    '''
    ''' ColumnDefinition for TOOLBOXICONVALUEQMODE
    '''
    Public ReadOnly Property TOOLBOXICON_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _TOOLBOXICON_VALUEQMODEColumn
        End Get
    End Property

    '''
    ''' ColumnDefinition for TOOLBOXICONVALUEINFOCONDPARAM
    '''
    Public ReadOnly Property TOOLBOXICON_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _TOOLBOXICON_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    '''
    ''' ColumnDefinition for TOOLBOXICONVALUEDB
    '''
    Public ReadOnly Property TOOLBOXICON_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _TOOLBOXICON_VALUEDBColumn
        End Get
    End Property

    '''
    ''' ColumnDefinition for TOOLBOXICONVALUE1
    '''
    Public ReadOnly Property TOOLBOXICON_VALUE1Column() As ModelColumn(Of String, String)
        Get
            Return _TOOLBOXICON_VALUE1Column
        End Get
    End Property

    '''
    ''' DataRow view to WOFLST02ViewRow
    '''
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New WOFLST02RowView(Me, DirectCast(innerRow, WOFLST02Table.WOFLST02Row))
    End Function

    '''
    ''' Type of Rows recognized by this view
    '''
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(WOFLST02RowView)
        End Get
    End Property

End Class
Partial Public Class WOFLST02View
    '''
    ''' Data Rowview to WOFLST02ViewRow
    '''
    Partial Public Class WOFLST02RowView
        Inherits ModelRowView

        <System.ComponentModel.DisplayName("ACTIVITYID")> _
        Public Property WOFLST02_ACTIVITYID() As System.String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, WOFLST02View)._WOFLST02_ACTIVITYIDColumn)

            End Get
            Set(ByVal value As String)
                MyBase.[Set](Of String)(DirectCast(_container, WOFLST02View)._WOFLST02_ACTIVITYIDColumn, value)

            End Set
        End Property

        <System.ComponentModel.DisplayName("ACTIVITYDESC")> _
        Public Property WOFLST02_ACTIVITYDESC() As System.String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, WOFLST02View)._WOFLST02_ACTIVITYDESCColumn)

            End Get
            Set(ByVal value As String)
                MyBase.[Set](Of String)(DirectCast(_container, WOFLST02View)._WOFLST02_ACTIVITYDESCColumn, value)

            End Set
        End Property

        <System.ComponentModel.DisplayName("ACTIVITY")> _
        Public Property WOFLST02_ACTIVITY() As System.String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, WOFLST02View)._WOFLST02_ACTIVITYColumn)

            End Get
            Set(ByVal value As String)
                MyBase.[Set](Of String)(DirectCast(_container, WOFLST02View)._WOFLST02_ACTIVITYColumn, value)

            End Set
        End Property

        <System.ComponentModel.DisplayName("ISCOMPILEACTIVITY")> _
        Public Property WOFLST02_ISCOMPILEACTIVITY() As System.Int32
            Get
                Return MyBase.Get(Of Int32)(DirectCast(_container, WOFLST02View)._WOFLST02_ISCOMPILEACTIVITYColumn)

            End Get
            Set(ByVal value As Int32)
                MyBase.[Set](Of Int32)(DirectCast(_container, WOFLST02View)._WOFLST02_ISCOMPILEACTIVITYColumn, value)

            End Set
        End Property

        <System.ComponentModel.DisplayName("ISCALLBYNAME")> _
        Public Property WOFLST02_ISCALLBYNAME() As System.Int32
            Get
                Return MyBase.Get(Of Int32)(DirectCast(_container, WOFLST02View)._WOFLST02_ISCALLBYNAMEColumn)

            End Get
            Set(ByVal value As Int32)
                MyBase.[Set](Of Int32)(DirectCast(_container, WOFLST02View)._WOFLST02_ISCALLBYNAMEColumn, value)

            End Set
        End Property

        <System.ComponentModel.DisplayName("CULTUREINFO")> _
        Public Property WOFLST02_CULTUREINFO() As System.String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, WOFLST02View)._WOFLST02_CULTUREINFOColumn)

            End Get
            Set(ByVal value As String)
                MyBase.[Set](Of String)(DirectCast(_container, WOFLST02View)._WOFLST02_CULTUREINFOColumn, value)

            End Set
        End Property

        <System.ComponentModel.DisplayName("ACTIVITYCATEGORY")> _
        Public Property WOFLST02_ACTIVITYCATEGORY() As System.Int32
            Get
                Return MyBase.Get(Of Int32)(DirectCast(_container, WOFLST02View)._WOFLST02_ACTIVITYCATEGORYColumn)

            End Get
            Set(ByVal value As Int32)
                MyBase.[Set](Of Int32)(DirectCast(_container, WOFLST02View)._WOFLST02_ACTIVITYCATEGORYColumn, value)

            End Set
        End Property

        <System.ComponentModel.DisplayName("RESULTTYPENAME")> _
        Public Property WOFLST02_RESULTTYPENAME() As System.String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, WOFLST02View)._WOFLST02_RESULTTYPENAMEColumn)

            End Get
            Set(ByVal value As String)
                MyBase.[Set](Of String)(DirectCast(_container, WOFLST02View)._WOFLST02_RESULTTYPENAMEColumn, value)

            End Set
        End Property

        <System.ComponentModel.DisplayName("PARTIALCLASSCONTENT")> _
        Public Property WOFLST02_PARTIALCLASSCONTENT() As System.String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, WOFLST02View)._WOFLST02_PARTIALCLASSCONTENTColumn)

            End Get
            Set(ByVal value As String)
                MyBase.[Set](Of String)(DirectCast(_container, WOFLST02View)._WOFLST02_PARTIALCLASSCONTENTColumn, value)

            End Set
        End Property

        <System.ComponentModel.DisplayName("NORMALIZEDDOCUMENT")> _
        Public Property WOFLST02_NORMALIZEDDOCUMENT() As System.Byte()
            Get
                Return MyBase.Get(Of Byte())(DirectCast(_container, WOFLST02View)._WOFLST02_NORMALIZEDDOCUMENTColumn)

            End Get
            Set(ByVal value As Byte())
                MyBase.[Set](Of Byte())(DirectCast(_container, WOFLST02View)._WOFLST02_NORMALIZEDDOCUMENTColumn, value)

            End Set
        End Property

        <System.ComponentModel.DisplayName("ISREMOTEACTIVITY")> _
        Public Property WOFLST02_ISREMOTEACTIVITY() As System.Int32
            Get
                Return MyBase.Get(Of Int32)(DirectCast(_container, WOFLST02View)._WOFLST02_ISREMOTEACTIVITYColumn)

            End Get
            Set(ByVal value As Int32)
                MyBase.[Set](Of Int32)(DirectCast(_container, WOFLST02View)._WOFLST02_ISREMOTEACTIVITYColumn, value)

            End Set
        End Property

        <System.ComponentModel.DisplayName("LONGDESC")> _
        Public Property WOFLST02_LONGDESC() As System.String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, WOFLST02View)._WOFLST02_LONGDESCColumn)

            End Get
            Set(ByVal value As String)
                MyBase.[Set](Of String)(DirectCast(_container, WOFLST02View)._WOFLST02_LONGDESCColumn, value)

            End Set
        End Property

        <System.ComponentModel.DisplayName("INPUTPARADESC")> _
        Public Property WOFLST02_INPUTPARADESC() As System.String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, WOFLST02View)._WOFLST02_INPUTPARADESCColumn)

            End Get
            Set(ByVal value As String)
                MyBase.[Set](Of String)(DirectCast(_container, WOFLST02View)._WOFLST02_INPUTPARADESCColumn, value)

            End Set
        End Property

        <System.ComponentModel.DisplayName("OUTPUTPARADESC")> _
        Public Property WOFLST02_OUTPUTPARADESC() As System.String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, WOFLST02View)._WOFLST02_OUTPUTPARADESCColumn)

            End Get
            Set(ByVal value As String)
                MyBase.[Set](Of String)(DirectCast(_container, WOFLST02View)._WOFLST02_OUTPUTPARADESCColumn, value)

            End Set
        End Property

        <System.ComponentModel.DisplayName("TOOLBOXMODE")> _
        Public Property WOFLST02_TOOLBOXMODE() As System.Int32
            Get
                Return MyBase.Get(Of Int32)(DirectCast(_container, WOFLST02View)._WOFLST02_TOOLBOXMODEColumn)

            End Get
            Set(ByVal value As Int32)
                MyBase.[Set](Of Int32)(DirectCast(_container, WOFLST02View)._WOFLST02_TOOLBOXMODEColumn, value)

            End Set
        End Property

        <System.ComponentModel.DisplayName("TOOLBOXGROUP")> _
        Public Property WOFLST02_TOOLBOXGROUP() As System.String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, WOFLST02View)._WOFLST02_TOOLBOXGROUPColumn)

            End Get
            Set(ByVal value As String)
                MyBase.[Set](Of String)(DirectCast(_container, WOFLST02View)._WOFLST02_TOOLBOXGROUPColumn, value)

            End Set
        End Property

        <System.ComponentModel.DisplayName("TOOLBOXICON_DESC")> _
        Public Property TOOLBOXICON_VALUE() As System.String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, WOFLST02View)._TOOLBOXICON_VALUEColumn)

            End Get
            Set(ByVal value As String)
                MyBase.[Set](Of String)(DirectCast(_container, WOFLST02View)._TOOLBOXICON_VALUEColumn, value)

            End Set
        End Property

        <System.ComponentModel.DisplayName("TOOLBOXICON_VALUEFIC")> _
        Public Property TOOLBOXICON_VALUEFIC() As System.String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, WOFLST02View)._TOOLBOXICON_VALUEFICColumn)

            End Get
            Set(ByVal value As String)
                MyBase.[Set](Of String)(DirectCast(_container, WOFLST02View)._TOOLBOXICON_VALUEFICColumn, value)

            End Set
        End Property

        <System.ComponentModel.DisplayName("TOOLBOXICON_VALUEQMODE")> _
        Public Property TOOLBOXICON_VALUEQMODE() As System.String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, WOFLST02View)._TOOLBOXICON_VALUEQMODEColumn)

            End Get
            Set(ByVal value As String)
                MyBase.[Set](Of String)(DirectCast(_container, WOFLST02View)._TOOLBOXICON_VALUEQMODEColumn, value)

            End Set
        End Property

        <System.ComponentModel.DisplayName("TOOLBOXICON_VALUEINFOCONDPARAM")> _
        Public Property TOOLBOXICON_VALUEINFOCONDPARAM() As System.String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, WOFLST02View)._TOOLBOXICON_VALUEINFOCONDPARAMColumn)

            End Get
            Set(ByVal value As String)
                MyBase.[Set](Of String)(DirectCast(_container, WOFLST02View)._TOOLBOXICON_VALUEINFOCONDPARAMColumn, value)

            End Set
        End Property

        <System.ComponentModel.DisplayName("TOOLBOXICON")> _
        Public Property TOOLBOXICON_VALUEDB() As System.String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, WOFLST02View)._TOOLBOXICON_VALUEDBColumn)

            End Get
            Set(ByVal value As String)
                MyBase.[Set](Of String)(DirectCast(_container, WOFLST02View)._TOOLBOXICON_VALUEDBColumn, value)

            End Set
        End Property

        <System.ComponentModel.DisplayName("TOOLBOXICON_VALUE1")> _
        Public Property TOOLBOXICON_VALUE1() As System.String
            Get
                Return MyBase.Get(Of String)(DirectCast(_container, WOFLST02View)._TOOLBOXICON_VALUE1Column)

            End Get
            Set(ByVal value As String)
                MyBase.[Set](Of String)(DirectCast(_container, WOFLST02View)._TOOLBOXICON_VALUE1Column, value)

            End Set
        End Property

    End Class
End Class
Partial Public Class WOFLST02View
    '''
    ''' Typed Tabledefinition for TOOLBOXICON
    '''
    Partial Public Class TOOLBOXICONTable
        Inherits ObroFen.Data.Specialized.ModelTable
        '''
        ''' Tabledefinition for TOOLBOXICON
        '''
        Protected Sub New()
            MyBase.New("TOOLBOXICON")

            Me.AddColumns()
            InitClass()

        End Sub

        '''
        ''' WOFL_WOFLST02
        '''
        Public Sub New(ByVal parentTable As WOFLST02View.WOFLST02Table)
            MyBase.New("TOOLBOXICON", parentTable)

            Me.AddColumns()
            InitClass()

        End Sub


        '''
        ''' Get a empty copy of this table, e.g. for merging
        '''
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New TOOLBOXICONTable)
        End Function

        '''
        '''  Column-Definitions for table TOOLBOXICON  
        '''
        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
            Me.Columns.Add(Me.VALUE1Column)
            VALUE1Column.ExtendedProperties("ColFunction") = "VALUE1"

        End Sub


        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New TOOLBOXICONRow(Me))
        End Function

        '''
        ''' Type of  Rows recognized by this table
        '''
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(TOOLBOXICONRow)
            End Get
        End Property

        '''
        ''' TableKind-Property
        '''
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.Application
            End Get
        End Property

        Partial Public Class TOOLBOXICONRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As TOOLBOXICONTable)
                MyBase.New(table)

            End Sub

            Public Property PKEY() As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, TOOLBOXICONTable).PKEYColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, TOOLBOXICONTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, TOOLBOXICONTable).REFPKEYColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, TOOLBOXICONTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Int32
                Get
                    Return [Get](Of Int32)(DirectCast(Me._container, TOOLBOXICONTable).IDXColumn)
                End Get

                Set(value As Int32)
                    [Set](Of Int32)(DirectCast(Me._container, TOOLBOXICONTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, TOOLBOXICONTable).VALUEColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, TOOLBOXICONTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, TOOLBOXICONTable).VALUEFICColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, TOOLBOXICONTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, TOOLBOXICONTable).VALUEQMODEColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, TOOLBOXICONTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, TOOLBOXICONTable).VALUEINFOCONDPARAMColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, TOOLBOXICONTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, TOOLBOXICONTable).VALUEDBColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, TOOLBOXICONTable).VALUEDBColumn, value)
                End Set
            End Property

            Public Property VALUE1() As String
                Get
                    Return [Get](Of String)(DirectCast(Me._container, TOOLBOXICONTable).VALUE1Column)
                End Get

                Set(value As String)
                    [Set](Of String)(DirectCast(Me._container, TOOLBOXICONTable).VALUE1Column, value)
                End Set
            End Property


        End Class


        '''
        ''' Columndefinitions for TOOLBOXICON
        '''
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
        Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)

    End Class

End Class
End Namespace
