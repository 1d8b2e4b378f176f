Imports ObroFen.Interfaces
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Collections.Generic
Imports ObroFen.Data.Collections
Imports PatConstants


Namespace BaseTypes.PS.CNST

    Partial Public Class CNSTST01View
        Inherits ObroFen.Data.Specialized.ModelView

        Protected _CNSTST01_DTNAMEColumn As ModelColumn(Of String,String)
        Protected _CNSTST01_DTSELECTColumn As ModelColumn(Of String,String)
        Protected _CNSTST01_ERRORTEXTColumn As ModelColumn(Of String,String)
        Protected _CNSTST01_FLGADDColumn As ModelColumn(Of Integer,Integer)
        Protected _CNSTST01_FLGDELETEColumn As ModelColumn(Of Integer,Integer)
        Protected _CNSTST01_FLGEDITColumn As ModelColumn(Of Integer,Integer)
        Protected _CNSTST01_FLGFIELDINFOColumn As ModelColumn(Of Integer,Integer)
        Protected _CNSTST01_FLGSHOWColumn As ModelColumn(Of Integer,Integer)
        Protected _CNSTST01_INVERSLOGICColumn As ModelColumn(Of Integer,Integer)
        Protected _CNSTST01_NEWDATADTNAMEColumn As ModelColumn(Of String,String)
        Protected _CNSTST01_NEWDATADTSELECTColumn As ModelColumn(Of String,String)
        Protected _CNSTST01_QERYPKEYColumn As ModelColumn(Of String,String)
        Protected _CNSTST01_ST01AUTHORIZATIONMODEColumn As ModelColumn(Of Integer,Integer)
        Protected _CNSTST01_ST01BEZEICHNUNGColumn As ModelColumn(Of String,String)

        Protected _EXCLPROFILEBER_VALUEColumn As ModelColumn(Of String,String)
        Protected _EXCLPROFILEBER_VALUEDBColumn As ModelColumn(Of String,String)
        Protected _EXCLPROFILEBER_VALUEFICColumn As ModelColumn(Of String,String)
        Protected _EXCLPROFILEBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String,String)
        Protected _EXCLPROFILEBER_VALUEQMODEColumn As ModelColumn(Of String,String)

        Protected _INCLPROFILEBER_VALUEColumn As ModelColumn(Of String,String)
        Protected _INCLPROFILEBER_VALUEDBColumn As ModelColumn(Of String,String)
        Protected _INCLPROFILEBER_VALUEFICColumn As ModelColumn(Of String,String)
        Protected _INCLPROFILEBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String,String)
        Protected _INCLPROFILEBER_VALUEQMODEColumn As ModelColumn(Of String,String)

        Sub New(mt As CNSTST01View.CNSTST01Table)
            MyBase.New("CNST_CNSTST01",mt)
        End Sub

        Public Sub New(parentRow As CNSTView.CNSTRowView,relation As ModelRelation)
            MyBase.New("CNST_CNSTST01",parentRow,relation)
        End Sub

        Public Sub New(parentRow As CNSTView.CNSTTable.CNSTRow,relation As ModelRelation)
            MyBase.New("CNST_CNSTST01",parentRow,relation)
        End Sub

        Public Sub New(parentRow As CNSTST01View.CNSTST01RowView,relation As ModelRelation)
            MyBase.New("CNST_CNSTST01",parentRow,relation)
        End Sub

        Public Sub New(parentRow As CNSTST01View.CNSTST01Table.CNSTST01Row,relation As ModelRelation)
            MyBase.New("CNST_CNSTST01",parentRow,relation)
        End Sub

        Protected Overrides Sub CreateColumns()
            Dim t As CNSTST01View.CNSTST01Table
            t = CType(_tables.Value("CNSTST01"),CNSTST01View.CNSTST01Table)
            Dim t1 As EXCLPROFILEBERView.EXCLPROFILEBERTable
            t1 = CType(_tables.Value("EXCLPROFILEBER"),EXCLPROFILEBERView.EXCLPROFILEBERTable)
            Dim t2 As INCLPROFILEBERView.INCLPROFILEBERTable
            t2 = CType(_tables.Value("INCLPROFILEBER"),INCLPROFILEBERView.INCLPROFILEBERTable)
            _CNSTST01_DTNAMEColumn = New ModelColumn(Of String,String)("CNSTST01_DTNAME",t.DTNAMEColumn,Nothing,CType(Nothing,String))
            Columns.Add(_CNSTST01_DTNAMEColumn)
            _CNSTST01_DTSELECTColumn = New ModelColumn(Of String,String)("CNSTST01_DTSELECT",t.DTSELECTColumn,Nothing,CType(Nothing,String))
            Columns.Add(_CNSTST01_DTSELECTColumn)
            _CNSTST01_ERRORTEXTColumn = New ModelColumn(Of String,String)("CNSTST01_ERRORTEXT",t.ERRORTEXTColumn,Nothing,CType(Nothing,String))
            Columns.Add(_CNSTST01_ERRORTEXTColumn)
            _CNSTST01_FLGADDColumn = New ModelColumn(Of Integer,Integer)("CNSTST01_FLGADD",t.FLGADDColumn,Nothing,0)
            Columns.Add(_CNSTST01_FLGADDColumn)
            _CNSTST01_FLGDELETEColumn = New ModelColumn(Of Integer,Integer)("CNSTST01_FLGDELETE",t.FLGDELETEColumn,Nothing,0)
            Columns.Add(_CNSTST01_FLGDELETEColumn)
            _CNSTST01_FLGEDITColumn = New ModelColumn(Of Integer,Integer)("CNSTST01_FLGEDIT",t.FLGEDITColumn,Nothing,0)
            Columns.Add(_CNSTST01_FLGEDITColumn)
            _CNSTST01_FLGFIELDINFOColumn = New ModelColumn(Of Integer,Integer)("CNSTST01_FLGFIELDINFO",t.FLGFIELDINFOColumn,Nothing,0)
            Columns.Add(_CNSTST01_FLGFIELDINFOColumn)
            _CNSTST01_FLGSHOWColumn = New ModelColumn(Of Integer,Integer)("CNSTST01_FLGSHOW",t.FLGSHOWColumn,Nothing,0)
            Columns.Add(_CNSTST01_FLGSHOWColumn)
            _CNSTST01_INVERSLOGICColumn = New ModelColumn(Of Integer,Integer)("CNSTST01_INVERSLOGIC",t.INVERSLOGICColumn,Nothing,0)
            Columns.Add(_CNSTST01_INVERSLOGICColumn)
            _CNSTST01_NEWDATADTNAMEColumn = New ModelColumn(Of String,String)("CNSTST01_NEWDATADTNAME",t.NEWDATADTNAMEColumn,Nothing,CType(Nothing,String))
            Columns.Add(_CNSTST01_NEWDATADTNAMEColumn)
            _CNSTST01_NEWDATADTSELECTColumn = New ModelColumn(Of String,String)("CNSTST01_NEWDATADTSELECT",t.NEWDATADTSELECTColumn,Nothing,CType(Nothing,String))
            Columns.Add(_CNSTST01_NEWDATADTSELECTColumn)
            _CNSTST01_QERYPKEYColumn = New ModelColumn(Of String,String)("CNSTST01_QERYPKEY",t.QERYPKEYColumn,Nothing,CType(Nothing,String))
            Columns.Add(_CNSTST01_QERYPKEYColumn)
            _CNSTST01_ST01AUTHORIZATIONMODEColumn = New ModelColumn(Of Integer,Integer)("CNSTST01_ST01AUTHORIZATIONMODE",t.ST01AUTHORIZATIONMODEColumn,Nothing,0)
            Columns.Add(_CNSTST01_ST01AUTHORIZATIONMODEColumn)
            _CNSTST01_ST01BEZEICHNUNGColumn = New ModelColumn(Of String,String)("CNSTST01_ST01BEZEICHNUNG",t.ST01BEZEICHNUNGColumn,Nothing,CType(Nothing,String))
            Columns.Add(_CNSTST01_ST01BEZEICHNUNGColumn)

            _EXCLPROFILEBER_VALUEColumn = New ModelColumn(Of String,String)("EXCLPROFILEBER_VALUE",t1.VALUEColumn,Nothing,CType(Nothing,String))
            Columns.Add(_EXCLPROFILEBER_VALUEColumn)
            _EXCLPROFILEBER_VALUEDBColumn = New ModelColumn(Of String,String)("EXCLPROFILEBER_VALUEDB",t1.VALUEDBColumn,Nothing,CType(Nothing,String))
            Columns.Add(_EXCLPROFILEBER_VALUEDBColumn)
            _EXCLPROFILEBER_VALUEFICColumn = New ModelColumn(Of String,String)("EXCLPROFILEBER_VALUEFIC",t1.VALUEFICColumn,Nothing,CType(Nothing,String))
            Columns.Add(_EXCLPROFILEBER_VALUEFICColumn)
            _EXCLPROFILEBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String,String)("EXCLPROFILEBER_VALUEINFOCONDPARAM",t1.VALUEINFOCONDPARAMColumn,Nothing,CType(Nothing,String))
            Columns.Add(_EXCLPROFILEBER_VALUEINFOCONDPARAMColumn)
            _EXCLPROFILEBER_VALUEQMODEColumn = New ModelColumn(Of String,String)("EXCLPROFILEBER_VALUEQMODE",t1.VALUEQMODEColumn,Nothing,CType(Nothing,String))
            Columns.Add(_EXCLPROFILEBER_VALUEQMODEColumn)

            _INCLPROFILEBER_VALUEColumn = New ModelColumn(Of String,String)("INCLPROFILEBER_VALUE",t2.VALUEColumn,Nothing,CType(Nothing,String))
            Columns.Add(_INCLPROFILEBER_VALUEColumn)
            _INCLPROFILEBER_VALUEDBColumn = New ModelColumn(Of String,String)("INCLPROFILEBER_VALUEDB",t2.VALUEDBColumn,Nothing,CType(Nothing,String))
            Columns.Add(_INCLPROFILEBER_VALUEDBColumn)
            _INCLPROFILEBER_VALUEFICColumn = New ModelColumn(Of String,String)("INCLPROFILEBER_VALUEFIC",t2.VALUEFICColumn,Nothing,CType(Nothing,String))
            Columns.Add(_INCLPROFILEBER_VALUEFICColumn)
            _INCLPROFILEBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String,String)("INCLPROFILEBER_VALUEINFOCONDPARAM",t2.VALUEINFOCONDPARAMColumn,Nothing,CType(Nothing,String))
            Columns.Add(_INCLPROFILEBER_VALUEINFOCONDPARAMColumn)
            _INCLPROFILEBER_VALUEQMODEColumn = New ModelColumn(Of String,String)("INCLPROFILEBER_VALUEQMODE",t2.VALUEQMODEColumn,Nothing,CType(Nothing,String))
            Columns.Add(_INCLPROFILEBER_VALUEQMODEColumn)
        End Sub

        Public ReadOnly Property CNSTST01_DTNAMEColumn() As ModelColumn(Of String,String)
            Get
                Return Me._CNSTST01_DTNAMEColumn
            End Get
        End Property

        Public ReadOnly Property CNSTST01_DTSELECTColumn() As ModelColumn(Of String,String)
            Get
                Return Me._CNSTST01_DTSELECTColumn
            End Get
        End Property

        Public ReadOnly Property CNSTST01_ERRORTEXTColumn() As ModelColumn(Of String,String)
            Get
                Return Me._CNSTST01_ERRORTEXTColumn
            End Get
        End Property

        Public ReadOnly Property CNSTST01_FLGADDColumn() As ModelColumn(Of Integer,Integer)
            Get
                Return Me._CNSTST01_FLGADDColumn
            End Get
        End Property

        Public ReadOnly Property CNSTST01_FLGDELETEColumn() As ModelColumn(Of Integer,Integer)
            Get
                Return Me._CNSTST01_FLGDELETEColumn
            End Get
        End Property

        Public ReadOnly Property CNSTST01_FLGEDITColumn() As ModelColumn(Of Integer,Integer)
            Get
                Return Me._CNSTST01_FLGEDITColumn
            End Get
        End Property

        Public ReadOnly Property CNSTST01_FLGFIELDINFOColumn() As ModelColumn(Of Integer,Integer)
            Get
                Return Me._CNSTST01_FLGFIELDINFOColumn
            End Get
        End Property

        Public ReadOnly Property CNSTST01_FLGSHOWColumn() As ModelColumn(Of Integer,Integer)
            Get
                Return Me._CNSTST01_FLGSHOWColumn
            End Get
        End Property

        Public ReadOnly Property CNSTST01_INVERSLOGICColumn() As ModelColumn(Of Integer,Integer)
            Get
                Return Me._CNSTST01_INVERSLOGICColumn
            End Get
        End Property

        Public ReadOnly Property CNSTST01_NEWDATADTNAMEColumn() As ModelColumn(Of String,String)
            Get
                Return Me._CNSTST01_NEWDATADTNAMEColumn
            End Get
        End Property

        Public ReadOnly Property CNSTST01_NEWDATADTSELECTColumn() As ModelColumn(Of String,String)
            Get
                Return Me._CNSTST01_NEWDATADTSELECTColumn
            End Get
        End Property

        Public ReadOnly Property CNSTST01_QERYPKEYColumn() As ModelColumn(Of String,String)
            Get
                Return Me._CNSTST01_QERYPKEYColumn
            End Get
        End Property

        Public ReadOnly Property CNSTST01_ST01AUTHORIZATIONMODEColumn() As ModelColumn(Of Integer,Integer)
            Get
                Return Me._CNSTST01_ST01AUTHORIZATIONMODEColumn
            End Get
        End Property

        Public ReadOnly Property CNSTST01_ST01BEZEICHNUNGColumn() As ModelColumn(Of String,String)
            Get
                Return Me._CNSTST01_ST01BEZEICHNUNGColumn
            End Get
        End Property

        Public ReadOnly Property EXCLPROFILEBER_VALUEColumn() As ModelColumn(Of String,String)
            Get
                Return Me._EXCLPROFILEBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property EXCLPROFILEBER_VALUEDBColumn() As ModelColumn(Of String,String)
            Get
                Return Me._EXCLPROFILEBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property EXCLPROFILEBER_VALUEFICColumn() As ModelColumn(Of String,String)
            Get
                Return Me._EXCLPROFILEBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property EXCLPROFILEBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String,String)
            Get
                Return Me._EXCLPROFILEBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property EXCLPROFILEBER_VALUEQMODEColumn() As ModelColumn(Of String,String)
            Get
                Return Me._EXCLPROFILEBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property INCLPROFILEBER_VALUEColumn() As ModelColumn(Of String,String)
            Get
                Return Me._INCLPROFILEBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property INCLPROFILEBER_VALUEDBColumn() As ModelColumn(Of String,String)
            Get
                Return Me._INCLPROFILEBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property INCLPROFILEBER_VALUEFICColumn() As ModelColumn(Of String,String)
            Get
                Return Me._INCLPROFILEBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property INCLPROFILEBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String,String)
            Get
                Return Me._INCLPROFILEBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property INCLPROFILEBER_VALUEQMODEColumn() As ModelColumn(Of String,String)
            Get
                Return Me._INCLPROFILEBER_VALUEQMODEColumn
            End Get
        End Property

        Protected Overrides Sub AddLoadedHandler(ByVal loadable As ILoadable)
            MyBase.AddLoadedHandler(loadable)
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Me.Tables.Value("EXCLPROFILEBER"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Me.Tables.Value("INCLPROFILEBER"))
        End Sub

        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New CNSTST01View.CNSTST01RowView(Me,CType(innerRow,CNSTST01View.CNSTST01Table.CNSTST01Row))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(CNSTST01View.CNSTST01RowView)
            End Get
        End Property


#Region "Table Class"

        Public Class CNSTST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly ST01BEZEICHNUNGColumn As ModelColumn(Of String)
            Public ReadOnly FLGADDColumn As ModelColumn(Of Integer)
            Public ReadOnly FLGDELETEColumn As ModelColumn(Of Integer)
            Public ReadOnly FLGEDITColumn As ModelColumn(Of Integer)
            Public ReadOnly FLGSHOWColumn As ModelColumn(Of Integer)
            Public ReadOnly QERYPKEYColumn As ModelColumn(Of String)
            Public ReadOnly INVERSLOGICColumn As ModelColumn(Of Integer)
            Public ReadOnly DTNAMEColumn As ModelColumn(Of String)
            Public ReadOnly DTSELECTColumn As ModelColumn(Of String)
            Public ReadOnly NEWDATADTNAMEColumn As ModelColumn(Of String)
            Public ReadOnly NEWDATADTSELECTColumn As ModelColumn(Of String)
            Public ReadOnly ERRORTEXTColumn As ModelColumn(Of String)
            Public ReadOnly ST01AUTHORIZATIONMODEColumn As ModelColumn(Of Integer)
            Public ReadOnly FLGFIELDINFOColumn As ModelColumn(Of Integer)


            Protected Sub New()
                MyBase.New("CNSTST01")
                PKEYColumn = New ModelColumn(Of String)("PKEY",CType(Nothing,String))
                PKEYColumn.IsPKey = True
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER",CType(Nothing,String))
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER",CType(Nothing,String))
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY",CType(Nothing,String))
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN",CType(Nothing,String))
                IDXColumn = New ModelColumn(Of Integer)("IDX",0)
                ST01BEZEICHNUNGColumn = New ModelColumn(Of String)("ST01BEZEICHNUNG",CType(Nothing,String))
                FLGADDColumn = New ModelColumn(Of Integer)("FLGADD",0)
                FLGDELETEColumn = New ModelColumn(Of Integer)("FLGDELETE",0)
                FLGEDITColumn = New ModelColumn(Of Integer)("FLGEDIT",0)
                FLGSHOWColumn = New ModelColumn(Of Integer)("FLGSHOW",0)
                QERYPKEYColumn = New ModelColumn(Of String)("QERYPKEY",CType(Nothing,String))
                INVERSLOGICColumn = New ModelColumn(Of Integer)("INVERSLOGIC",0)
                DTNAMEColumn = New ModelColumn(Of String)("DTNAME",CType(Nothing,String))
                DTSELECTColumn = New ModelColumn(Of String)("DTSELECT",CType(Nothing,String))
                NEWDATADTNAMEColumn = New ModelColumn(Of String)("NEWDATADTNAME",CType(Nothing,String))
                NEWDATADTSELECTColumn = New ModelColumn(Of String)("NEWDATADTSELECT",CType(Nothing,String))
                ERRORTEXTColumn = New ModelColumn(Of String)("ERRORTEXT",CType(Nothing,String))
                ST01AUTHORIZATIONMODEColumn = New ModelColumn(Of Integer)("ST01AUTHORIZATIONMODE",0)
                FLGFIELDINFOColumn = New ModelColumn(Of Integer)("FLGFIELDINFO",0)

                Me.AddColumns()
                Me.InitClass()
            End Sub

            Public Sub New(ByVal parentTable As CNSTView.CNSTTable)
                MyBase.New("CNSTST01",parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY",CType(Nothing,String))
                PKEYColumn.IsPKey = True
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER",CType(Nothing,String))
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER",CType(Nothing,String))
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY",CType(Nothing,String))
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN",CType(Nothing,String))
                IDXColumn = New ModelColumn(Of Integer)("IDX",0)
                ST01BEZEICHNUNGColumn = New ModelColumn(Of String)("ST01BEZEICHNUNG",CType(Nothing,String))
                FLGADDColumn = New ModelColumn(Of Integer)("FLGADD",0)
                FLGDELETEColumn = New ModelColumn(Of Integer)("FLGDELETE",0)
                FLGEDITColumn = New ModelColumn(Of Integer)("FLGEDIT",0)
                FLGSHOWColumn = New ModelColumn(Of Integer)("FLGSHOW",0)
                QERYPKEYColumn = New ModelColumn(Of String)("QERYPKEY",CType(Nothing,String))
                INVERSLOGICColumn = New ModelColumn(Of Integer)("INVERSLOGIC",0)
                DTNAMEColumn = New ModelColumn(Of String)("DTNAME",CType(Nothing,String))
                DTSELECTColumn = New ModelColumn(Of String)("DTSELECT",CType(Nothing,String))
                NEWDATADTNAMEColumn = New ModelColumn(Of String)("NEWDATADTNAME",CType(Nothing,String))
                NEWDATADTSELECTColumn = New ModelColumn(Of String)("NEWDATADTSELECT",CType(Nothing,String))
                ERRORTEXTColumn = New ModelColumn(Of String)("ERRORTEXT",CType(Nothing,String))
                ST01AUTHORIZATIONMODEColumn = New ModelColumn(Of Integer)("ST01AUTHORIZATIONMODE",0)
                FLGFIELDINFOColumn = New ModelColumn(Of Integer)("FLGFIELDINFO",0)


                Me.AddColumns()

                Me.CreateChildTables()


                ' create relations
                CreateRelation("CNSTST01_CNSTST01ST01",Me.Columns.Column("PKEY"),Me.Column("CNSTST01ST01","REFPKEY"),True)
                CreateRelation("CNSTST01_INCLPROFILEBER",Me.Columns.Column("PKEY"),Me.Column("INCLPROFILEBER","REFPKEY"),True)
                CreateRelation("CNSTST01_EXCLPROFILEBER",Me.Columns.Column("PKEY"),Me.Column("EXCLPROFILEBER","REFPKEY"),True)

                Me.InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(new CNSTST01Table())
            End Function

            Protected Sub AddColumns()
                Columns.Add(Me.PKEYColumn)
                Columns.Add(Me.USERDATZUIDBERColumn)
                Columns.Add(Me.USERDATAENIDBERColumn)
                Columns.Add(Me.REFPKEYColumn)
                Columns.Add(Me.REFPKEYMAINColumn)
                Columns.Add(Me.IDXColumn)
                Columns.Add(Me.ST01BEZEICHNUNGColumn)
                Columns.Add(Me.FLGADDColumn)
                Columns.Add(Me.FLGDELETEColumn)
                Columns.Add(Me.FLGEDITColumn)
                Columns.Add(Me.FLGSHOWColumn)
                Columns.Add(Me.QERYPKEYColumn)
                Columns.Add(Me.INVERSLOGICColumn)
                Columns.Add(Me.DTNAMEColumn)
                Columns.Add(Me.DTSELECTColumn)
                Columns.Add(Me.NEWDATADTNAMEColumn)
                Columns.Add(Me.NEWDATADTSELECTColumn)
                Columns.Add(Me.ERRORTEXTColumn)
                Columns.Add(Me.ST01AUTHORIZATIONMODEColumn)
                Columns.Add(Me.FLGFIELDINFOColumn)
            End Sub

            Protected Overridable Sub CreateChildTables()
                Dim t0 As CNSTST01ST01View.CNSTST01ST01Table
                t0 = New CNSTST01ST01View.CNSTST01ST01Table(Me)
                Dim t1 As INCLPROFILEBERView.INCLPROFILEBERTable
                t1 = New INCLPROFILEBERView.INCLPROFILEBERTable(Me)
                Dim t2 As EXCLPROFILEBERView.EXCLPROFILEBERTable
                t2 = New EXCLPROFILEBERView.EXCLPROFILEBERTable(Me)
            End Sub


            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation,ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim result As ObroFen.Data.ModelView

                If parentRow Is Nothing Then
                    result = new CNSTST01View(Me)
                ElseIf TypeOf parentRow Is CNSTView.CNSTRowView Then
                    result = new CNSTST01View(CType(parentRow,CNSTView.CNSTRowView),parentRelation)
                ElseIf TypeOf parentRow Is CNSTView.CNSTTable.CNSTRow Then
                    result = new CNSTST01View(CType(parentRow,CNSTView.CNSTTable.CNSTRow),parentRelation)
                ElseIf TypeOf parentRow Is CNSTST01View.CNSTST01RowView Then
                    result = new CNSTST01View(CType(parentRow,CNSTST01View.CNSTST01RowView),parentRelation)
                ElseIf TypeOf parentRow Is CNSTST01View.CNSTST01Table.CNSTST01Row Then
                    result = new CNSTST01View(CType(parentRow,CNSTST01View.CNSTST01Table.CNSTST01Row),parentRelation)
                Else
                    result = MyBase.CreateView(parentRelation,parentRow)
                End If
                Return result
            End Function

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return CType(InitRow(new CNSTST01Row(Me)),CNSTST01Row)
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(CNSTST01Table.CNSTST01Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
               Get
                   Return enumTableKind.Detail
               End Get
            End Property


#Region "Table Row class"

            Public Class CNSTST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As CNSTST01View.CNSTST01Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container,CNSTST01View.CNSTST01Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(CType(Me._container,CNSTST01View.CNSTST01Table).PKEYColumn,value)
                    End Set
                End Property


                Public Property USERDATZUIDBER() As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container,CNSTST01View.CNSTST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(CType(Me._container,CNSTST01View.CNSTST01Table).USERDATZUIDBERColumn,value)
                    End Set
                End Property

                Public Property USERDATAENIDBER() As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container,CNSTST01View.CNSTST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(CType(Me._container,CNSTST01View.CNSTST01Table).USERDATAENIDBERColumn,value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container,CNSTST01View.CNSTST01Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(CType(Me._container,CNSTST01View.CNSTST01Table).REFPKEYColumn,value)
                    End Set
                End Property

                Public Property REFPKEYMAIN() As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container,CNSTST01View.CNSTST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(CType(Me._container,CNSTST01View.CNSTST01Table).REFPKEYMAINColumn,value)
                    End Set
                End Property


                Public Property IDX() As Integer
                    Get
                        Return MyBase.Get(Of Integer)(CType(Me._container,CNSTST01View.CNSTST01Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(Of Integer)(CType(Me._container,CNSTST01View.CNSTST01Table).IDXColumn,value)
                    End Set
                End Property

                Public Property ST01BEZEICHNUNG() As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container,CNSTST01View.CNSTST01Table).ST01BEZEICHNUNGColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(CType(Me._container,CNSTST01View.CNSTST01Table).ST01BEZEICHNUNGColumn,value)
                    End Set
                End Property

                Public Property FLGADD() As Integer
                    Get
                        Return MyBase.Get(Of Integer)(CType(Me._container,CNSTST01View.CNSTST01Table).FLGADDColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(Of Integer)(CType(Me._container,CNSTST01View.CNSTST01Table).FLGADDColumn,value)
                    End Set
                End Property

                Public Property FLGDELETE() As Integer
                    Get
                        Return MyBase.Get(Of Integer)(CType(Me._container,CNSTST01View.CNSTST01Table).FLGDELETEColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(Of Integer)(CType(Me._container,CNSTST01View.CNSTST01Table).FLGDELETEColumn,value)
                    End Set
                End Property

                Public Property FLGEDIT() As Integer
                    Get
                        Return MyBase.Get(Of Integer)(CType(Me._container,CNSTST01View.CNSTST01Table).FLGEDITColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(Of Integer)(CType(Me._container,CNSTST01View.CNSTST01Table).FLGEDITColumn,value)
                    End Set
                End Property

                Public Property FLGSHOW() As Integer
                    Get
                        Return MyBase.Get(Of Integer)(CType(Me._container,CNSTST01View.CNSTST01Table).FLGSHOWColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(Of Integer)(CType(Me._container,CNSTST01View.CNSTST01Table).FLGSHOWColumn,value)
                    End Set
                End Property

                Public Property QERYPKEY() As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container,CNSTST01View.CNSTST01Table).QERYPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(CType(Me._container,CNSTST01View.CNSTST01Table).QERYPKEYColumn,value)
                    End Set
                End Property

                Public Property INVERSLOGIC() As Integer
                    Get
                        Return MyBase.Get(Of Integer)(CType(Me._container,CNSTST01View.CNSTST01Table).INVERSLOGICColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(Of Integer)(CType(Me._container,CNSTST01View.CNSTST01Table).INVERSLOGICColumn,value)
                    End Set
                End Property

                Public Property DTNAME() As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container,CNSTST01View.CNSTST01Table).DTNAMEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(CType(Me._container,CNSTST01View.CNSTST01Table).DTNAMEColumn,value)
                    End Set
                End Property

                Public Property DTSELECT() As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container,CNSTST01View.CNSTST01Table).DTSELECTColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(CType(Me._container,CNSTST01View.CNSTST01Table).DTSELECTColumn,value)
                    End Set
                End Property

                Public Property NEWDATADTNAME() As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container,CNSTST01View.CNSTST01Table).NEWDATADTNAMEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(CType(Me._container,CNSTST01View.CNSTST01Table).NEWDATADTNAMEColumn,value)
                    End Set
                End Property

                Public Property NEWDATADTSELECT() As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container,CNSTST01View.CNSTST01Table).NEWDATADTSELECTColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(CType(Me._container,CNSTST01View.CNSTST01Table).NEWDATADTSELECTColumn,value)
                    End Set
                End Property

                Public Property ERRORTEXT() As String
                    Get
                        Return MyBase.Get(Of String)(CType(Me._container,CNSTST01View.CNSTST01Table).ERRORTEXTColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(CType(Me._container,CNSTST01View.CNSTST01Table).ERRORTEXTColumn,value)
                    End Set
                End Property

                Public Property ST01AUTHORIZATIONMODE() As Integer
                    Get
                        Return MyBase.Get(Of Integer)(CType(Me._container,CNSTST01View.CNSTST01Table).ST01AUTHORIZATIONMODEColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(Of Integer)(CType(Me._container,CNSTST01View.CNSTST01Table).ST01AUTHORIZATIONMODEColumn,value)
                    End Set
                End Property

                Public Property FLGFIELDINFO() As Integer
                    Get
                        Return MyBase.Get(Of Integer)(CType(Me._container,CNSTST01View.CNSTST01Table).FLGFIELDINFOColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(Of Integer)(CType(Me._container,CNSTST01View.CNSTST01Table).FLGFIELDINFOColumn,value)
                    End Set
                End Property


#Region "Child(s): CNSTST01ST01"

                Default Public ReadOnly Property CNSTST01ST01_Row(ByVal rowIndex As Integer,Optional ByVal ensureRow As Boolean = False) As CNSTST01ST01View.CNSTST01ST01Table.CNSTST01ST01Row
                    Get
                        Dim ch As CNSTST01ST01View.CNSTST01ST01Table
                        ch = CType(MyBase.GetSafeChildTableProperties("CNSTST01ST01"),CNSTST01ST01View.CNSTST01ST01Table)

                        Dim rows As ModelRowCollection
                        rows = ch.IndexContainer.GetIndex(ch.REFPKEYColumn).Rows(PKEY)

                        If rows.Count > rowIndex Then
                            Return CType(rows(rowIndex),CNSTST01ST01View.CNSTST01ST01Table.CNSTST01ST01Row)
                        End If

                        If Not ensureRow Then
                            Return Nothing
                        End If

                        Dim result As CNSTST01ST01View.CNSTST01ST01Table.CNSTST01ST01Row

                        Do
                            result = CType(ch.NewRow(),CNSTST01ST01View.CNSTST01ST01Table.CNSTST01ST01Row)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            result.IDX = rows.Count
                            ch.AddRow(result)
                        Loop While rows.Count <= rowIndex

                        Return result
                    End Get
                End Property

                Public ReadOnly Property CNSTST01ST01_Rows() As IEnumerable(Of CNSTST01ST01View.CNSTST01ST01Table.CNSTST01ST01Row)
                    Get
                        Dim ch As CNSTST01ST01View.CNSTST01ST01Table
                        ch = CType(MyBase.GetSafeChildTableProperties("CNSTST01ST01"),CNSTST01ST01View.CNSTST01ST01Table)
                        Return ch.IndexContainer.GetIndex(ch.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of CNSTST01ST01View.CNSTST01ST01Table.CNSTST01ST01Row)
                    End Get
                End Property

#End Region



#Region "Child(s): INCLPROFILEBER"

                Public ReadOnly Property INCLPROFILEBER_Row(ByVal rowIndex As Integer,Optional ByVal ensureRow As Boolean = False) As INCLPROFILEBERView.INCLPROFILEBERTable.INCLPROFILEBERRow
                    Get
                        Dim ch As INCLPROFILEBERView.INCLPROFILEBERTable
                        ch = CType(MyBase.GetSafeChildTableProperties("INCLPROFILEBER"),INCLPROFILEBERView.INCLPROFILEBERTable)

                        Dim rows As ModelRowCollection
                        rows = ch.IndexContainer.GetIndex(ch.REFPKEYColumn).Rows(PKEY)

                        If rows.Count > rowIndex Then
                            Return CType(rows(rowIndex),INCLPROFILEBERView.INCLPROFILEBERTable.INCLPROFILEBERRow)
                        End If

                        If Not ensureRow Then
                            Return Nothing
                        End If

                        Dim result As INCLPROFILEBERView.INCLPROFILEBERTable.INCLPROFILEBERRow

                        Do
                            result = CType(ch.NewRow(),INCLPROFILEBERView.INCLPROFILEBERTable.INCLPROFILEBERRow)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            result.IDX = rows.Count
                            ch.AddRow(result)
                        Loop While rows.Count <= rowIndex

                        Return result
                    End Get
                End Property

                Public ReadOnly Property INCLPROFILEBER_Rows() As IEnumerable(Of INCLPROFILEBERView.INCLPROFILEBERTable.INCLPROFILEBERRow)
                    Get
                        Dim ch As INCLPROFILEBERView.INCLPROFILEBERTable
                        ch = CType(MyBase.GetSafeChildTableProperties("INCLPROFILEBER"),INCLPROFILEBERView.INCLPROFILEBERTable)
                        Return ch.IndexContainer.GetIndex(ch.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of INCLPROFILEBERView.INCLPROFILEBERTable.INCLPROFILEBERRow)
                    End Get
                End Property

                Public Property INCLPROFILEEl(ByVal index As Integer) As String
                    Get
                        Dim r As INCLPROFILEBERView.INCLPROFILEBERTable.INCLPROFILEBERRow
                        r = Me.INCLPROFILEBER_Row(index,False)

                        If r is nothing Then
                            Return Nothing
                        Else 
                            Return r.VALUEDB
                        End If
                    End Get
                    Set
                        Me.INCLPROFILEBER_Row(index,True).VALUEDB = value
                    End Set
                End Property

#End Region



#Region "Child(s): EXCLPROFILEBER"

                Public ReadOnly Property EXCLPROFILEBER_Row(ByVal rowIndex As Integer,Optional ByVal ensureRow As Boolean = False) As EXCLPROFILEBERView.EXCLPROFILEBERTable.EXCLPROFILEBERRow
                    Get
                        Dim ch As EXCLPROFILEBERView.EXCLPROFILEBERTable
                        ch = CType(MyBase.GetSafeChildTableProperties("EXCLPROFILEBER"),EXCLPROFILEBERView.EXCLPROFILEBERTable)

                        Dim rows As ModelRowCollection
                        rows = ch.IndexContainer.GetIndex(ch.REFPKEYColumn).Rows(PKEY)

                        If rows.Count > rowIndex Then
                            Return CType(rows(rowIndex),EXCLPROFILEBERView.EXCLPROFILEBERTable.EXCLPROFILEBERRow)
                        End If

                        If Not ensureRow Then
                            Return Nothing
                        End If

                        Dim result As EXCLPROFILEBERView.EXCLPROFILEBERTable.EXCLPROFILEBERRow

                        Do
                            result = CType(ch.NewRow(),EXCLPROFILEBERView.EXCLPROFILEBERTable.EXCLPROFILEBERRow)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            result.IDX = rows.Count
                            ch.AddRow(result)
                        Loop While rows.Count <= rowIndex

                        Return result
                    End Get
                End Property

                Public ReadOnly Property EXCLPROFILEBER_Rows() As IEnumerable(Of EXCLPROFILEBERView.EXCLPROFILEBERTable.EXCLPROFILEBERRow)
                    Get
                        Dim ch As EXCLPROFILEBERView.EXCLPROFILEBERTable
                        ch = CType(MyBase.GetSafeChildTableProperties("EXCLPROFILEBER"),EXCLPROFILEBERView.EXCLPROFILEBERTable)
                        Return ch.IndexContainer.GetIndex(ch.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of EXCLPROFILEBERView.EXCLPROFILEBERTable.EXCLPROFILEBERRow)
                    End Get
                End Property

                Public Property EXCLPROFILEEl(ByVal index As Integer) As String
                    Get
                        Dim r As EXCLPROFILEBERView.EXCLPROFILEBERTable.EXCLPROFILEBERRow
                        r = Me.EXCLPROFILEBER_Row(index,False)

                        If r is nothing Then
                            Return Nothing
                        Else 
                            Return r.VALUEDB
                        End If
                    End Get
                    Set
                        Me.EXCLPROFILEBER_Row(index,True).VALUEDB = value
                    End Set
                End Property

#End Region

            End Class

#End Region

        End Class

#End Region

#Region "RowView class"

        Partial Public Class CNSTST01RowView
            Inherits ObroFen.Data.ModelRowView

            <System.ComponentModel.DisplayName("DTNAME")> 
            Public Property CNSTST01_DTNAME() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, CNSTST01View).CNSTST01_DTNAMEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(Me._container, CNSTST01View).CNSTST01_DTNAMEColumn,value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DTSELECT")> 
            Public Property CNSTST01_DTSELECT() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, CNSTST01View).CNSTST01_DTSELECTColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(Me._container, CNSTST01View).CNSTST01_DTSELECTColumn,value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ERRORTEXT")> 
            Public Property CNSTST01_ERRORTEXT() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, CNSTST01View).CNSTST01_ERRORTEXTColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(Me._container, CNSTST01View).CNSTST01_ERRORTEXTColumn,value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FLGADD")> 
            Public Property CNSTST01_FLGADD() As Integer
                Get
                    Return MyBase.Get(Of Integer)(CType(Me._container, CNSTST01View).CNSTST01_FLGADDColumn)
                End Get
                Set(value As Integer)
                    MyBase.Set(Of Integer)(CType(Me._container, CNSTST01View).CNSTST01_FLGADDColumn,value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FLGDELETE")> 
            Public Property CNSTST01_FLGDELETE() As Integer
                Get
                    Return MyBase.Get(Of Integer)(CType(Me._container, CNSTST01View).CNSTST01_FLGDELETEColumn)
                End Get
                Set(value As Integer)
                    MyBase.Set(Of Integer)(CType(Me._container, CNSTST01View).CNSTST01_FLGDELETEColumn,value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FLGEDIT")> 
            Public Property CNSTST01_FLGEDIT() As Integer
                Get
                    Return MyBase.Get(Of Integer)(CType(Me._container, CNSTST01View).CNSTST01_FLGEDITColumn)
                End Get
                Set(value As Integer)
                    MyBase.Set(Of Integer)(CType(Me._container, CNSTST01View).CNSTST01_FLGEDITColumn,value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FLGFIELDINFO")> 
            Public Property CNSTST01_FLGFIELDINFO() As Integer
                Get
                    Return MyBase.Get(Of Integer)(CType(Me._container, CNSTST01View).CNSTST01_FLGFIELDINFOColumn)
                End Get
                Set(value As Integer)
                    MyBase.Set(Of Integer)(CType(Me._container, CNSTST01View).CNSTST01_FLGFIELDINFOColumn,value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FLGSHOW")> 
            Public Property CNSTST01_FLGSHOW() As Integer
                Get
                    Return MyBase.Get(Of Integer)(CType(Me._container, CNSTST01View).CNSTST01_FLGSHOWColumn)
                End Get
                Set(value As Integer)
                    MyBase.Set(Of Integer)(CType(Me._container, CNSTST01View).CNSTST01_FLGSHOWColumn,value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("INVERSLOGIC")> 
            Public Property CNSTST01_INVERSLOGIC() As Integer
                Get
                    Return MyBase.Get(Of Integer)(CType(Me._container, CNSTST01View).CNSTST01_INVERSLOGICColumn)
                End Get
                Set(value As Integer)
                    MyBase.Set(Of Integer)(CType(Me._container, CNSTST01View).CNSTST01_INVERSLOGICColumn,value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("NEWDATADTNAME")> 
            Public Property CNSTST01_NEWDATADTNAME() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, CNSTST01View).CNSTST01_NEWDATADTNAMEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(Me._container, CNSTST01View).CNSTST01_NEWDATADTNAMEColumn,value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("NEWDATADTSELECT")> 
            Public Property CNSTST01_NEWDATADTSELECT() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, CNSTST01View).CNSTST01_NEWDATADTSELECTColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(Me._container, CNSTST01View).CNSTST01_NEWDATADTSELECTColumn,value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("QERYPKEY")> 
            Public Property CNSTST01_QERYPKEY() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, CNSTST01View).CNSTST01_QERYPKEYColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(Me._container, CNSTST01View).CNSTST01_QERYPKEYColumn,value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ST01AUTHORIZATIONMODE")> 
            Public Property CNSTST01_ST01AUTHORIZATIONMODE() As Integer
                Get
                    Return MyBase.Get(Of Integer)(CType(Me._container, CNSTST01View).CNSTST01_ST01AUTHORIZATIONMODEColumn)
                End Get
                Set(value As Integer)
                    MyBase.Set(Of Integer)(CType(Me._container, CNSTST01View).CNSTST01_ST01AUTHORIZATIONMODEColumn,value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ST01BEZEICHNUNG")> 
            Public Property CNSTST01_ST01BEZEICHNUNG() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, CNSTST01View).CNSTST01_ST01BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(Me._container, CNSTST01View).CNSTST01_ST01BEZEICHNUNGColumn,value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("EXCLPROFILEBER_DESC")>
            Public Property EXCLPROFILEBER_VALUE() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, CNSTST01View).EXCLPROFILEBER_VALUEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(Me._container, CNSTST01View).EXCLPROFILEBER_VALUEColumn,value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("EXCLPROFILEBER")>
            Public Property EXCLPROFILEBER_VALUEDB() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, CNSTST01View).EXCLPROFILEBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(Me._container, CNSTST01View).EXCLPROFILEBER_VALUEDBColumn,value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("EXCLPROFILEBER_VALUEFIC")>
            Public Property EXCLPROFILEBER_VALUEFIC() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, CNSTST01View).EXCLPROFILEBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(Me._container, CNSTST01View).EXCLPROFILEBER_VALUEFICColumn,value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("EXCLPROFILEBER_VALUEINFOCONDPARAM")>
            Public Property EXCLPROFILEBER_VALUEINFOCONDPARAM() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, CNSTST01View).EXCLPROFILEBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(Me._container, CNSTST01View).EXCLPROFILEBER_VALUEINFOCONDPARAMColumn,value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("EXCLPROFILEBER_VALUEQMODE")>
            Public Property EXCLPROFILEBER_VALUEQMODE() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, CNSTST01View).EXCLPROFILEBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(Me._container, CNSTST01View).EXCLPROFILEBER_VALUEQMODEColumn,value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("INCLPROFILEBER_DESC")>
            Public Property INCLPROFILEBER_VALUE() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, CNSTST01View).INCLPROFILEBER_VALUEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(Me._container, CNSTST01View).INCLPROFILEBER_VALUEColumn,value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("INCLPROFILEBER")>
            Public Property INCLPROFILEBER_VALUEDB() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, CNSTST01View).INCLPROFILEBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(Me._container, CNSTST01View).INCLPROFILEBER_VALUEDBColumn,value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("INCLPROFILEBER_VALUEFIC")>
            Public Property INCLPROFILEBER_VALUEFIC() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, CNSTST01View).INCLPROFILEBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(Me._container, CNSTST01View).INCLPROFILEBER_VALUEFICColumn,value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("INCLPROFILEBER_VALUEINFOCONDPARAM")>
            Public Property INCLPROFILEBER_VALUEINFOCONDPARAM() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, CNSTST01View).INCLPROFILEBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(Me._container, CNSTST01View).INCLPROFILEBER_VALUEINFOCONDPARAMColumn,value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("INCLPROFILEBER_VALUEQMODE")>
            Public Property INCLPROFILEBER_VALUEQMODE() As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, CNSTST01View).INCLPROFILEBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(Me._container, CNSTST01View).INCLPROFILEBER_VALUEQMODEColumn,value)
                End Set
            End Property

        End Class

#End Region

    End Class

End Namespace
