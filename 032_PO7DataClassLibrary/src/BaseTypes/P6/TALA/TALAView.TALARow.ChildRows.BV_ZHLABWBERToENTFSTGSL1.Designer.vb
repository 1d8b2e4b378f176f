Namespace BaseTypes.P6.TALA
Partial Public Class TALAView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Tables"
    Partial Public Class TALATable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Rows"
        Partial Public Class TALARow
            Inherits ObroFen.Data.ModelRow


#Region "Children"

#Region "BV_TAXFABASOPBER (0-n)"
            Public ReadOnly Property BV_TAXFABASOPBER_Rows() As IEnumerable(Of BV_TAXFABASOPBERView.BV_TAXFABASOPBERTable.BV_TAXFABASOPBERRow)
                Get
                    Dim relationsTable = CType(Me.GetSafeChildTableProperties("BV_TAXFABASOPBER"), BV_TAXFABASOPBERView.BV_TAXFABASOPBERTable)
                    Return relationsTable.IndexContainer.GetIndex(relationsTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_TAXFABASOPBERView.BV_TAXFABASOPBERTable.BV_TAXFABASOPBERRow)()
                End Get
            End Property
            Public Property TAXFABASOPEl(ByVal index As Integer) As String
                Get
                    Dim row = Me.BV_TAXFABASOPBER_Row(index)
                    If (Not row Is Nothing) Then
                        Return row.TAXFABASOP
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    Me.BV_TAXFABASOPBER_Row(index, True).TAXFABASOP = value
                End Set
            End Property
            Public Property TAXFABASDTEl(ByVal index As Integer) As String
                Get
                    Dim row = Me.BV_TAXFABASOPBER_Row(index)
                    If (Not row Is Nothing) Then
                        Return row.TAXFABASDT
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    Me.BV_TAXFABASOPBER_Row(index, True).TAXFABASDT = value
                End Set
            End Property

#End Region


#Region "BV_ZHLABWBER (0-n)"
            Public ReadOnly Property BV_ZHLABWBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_ZHLABWBERView.BV_ZHLABWBERTable.BV_ZHLABWBERRow
                Get
                    Dim relationsTable = CType(Me.GetSafeChildTableProperties("BV_ZHLABWBER"), BV_ZHLABWBERView.BV_ZHLABWBERTable)
                    Dim rows = relationsTable.IndexContainer.GetIndex(relationsTable.REFPKEYColumn).Rows(PKEY)

                    Dim relationRow As BV_ZHLABWBERView.BV_ZHLABWBERTable.BV_ZHLABWBERRow

                    If rows.Count > rowIndex Then
                        relationRow = CType(rows(rowIndex), BV_ZHLABWBERView.BV_ZHLABWBERTable.BV_ZHLABWBERRow)
                    Else
                        If ensureRow Then
                            Do
                                relationRow = CType(relationsTable.NewRow, BV_ZHLABWBERView.BV_ZHLABWBERTable.BV_ZHLABWBERRow)
                                relationRow.PKEY = System.Guid.NewGuid.ToString("N")
                                relationRow.REFPKEY = Me.PKEY
                                relationRow.IDX = rows.Count
                                relationsTable.AddRow(relationRow)
                            Loop While (rows.Count <= rowIndex)
                        Else
                            relationRow = Nothing
                        End If
                    End If
                    Return relationRow
                End Get
            End Property
            Public ReadOnly Property BV_ZHLABWBER_Rows() As IEnumerable(Of BV_ZHLABWBERView.BV_ZHLABWBERTable.BV_ZHLABWBERRow)
                Get
                    Dim relationsTable = CType(Me.GetSafeChildTableProperties("BV_ZHLABWBER"), BV_ZHLABWBERView.BV_ZHLABWBERTable)
                    Return relationsTable.IndexContainer.GetIndex(relationsTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_ZHLABWBERView.BV_ZHLABWBERTable.BV_ZHLABWBERRow)()
                End Get
            End Property
            Public Property VONELEl(ByVal index As Integer) As String
                Get
                    Dim row = Me.BV_ZHLABWBER_Row(index)
                    If (Not row Is Nothing) Then
                        Return row.VONEL
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    Me.BV_ZHLABWBER_Row(index, True).VONEL = value
                End Set
            End Property
            Public Property BISELEl(ByVal index As Integer) As String
                Get
                    Dim row = Me.BV_ZHLABWBER_Row(index)
                    If (Not row Is Nothing) Then
                        Return row.BISEL
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    Me.BV_ZHLABWBER_Row(index, True).BISEL = value
                End Set
            End Property
            Public Property ZHLABWEl(ByVal index As Integer) As String
                Get
                    Dim row = Me.BV_ZHLABWBER_Row(index)
                    If (Not row Is Nothing) Then
                        Return row.ZHLABW
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    Me.BV_ZHLABWBER_Row(index, True).ZHLABW = value
                End Set
            End Property
            Public Property GEBSLELEl(ByVal index As Integer) As String
                Get
                    Dim row = Me.BV_ZHLABWBER_Row(index)
                    If (Not row Is Nothing) Then
                        Return row.GEBSLEL
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    Me.BV_ZHLABWBER_Row(index, True).GEBSLEL = value
                End Set
            End Property
            Public Property GEBZAELEl(ByVal index As Integer) As String
                Get
                    Dim row = Me.BV_ZHLABWBER_Row(index)
                    If (Not row Is Nothing) Then
                        Return row.GEBZAEL
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    Me.BV_ZHLABWBER_Row(index, True).GEBZAEL = value
                End Set
            End Property
#End Region


#Region "FEGRU (0-n)"
            Public ReadOnly Property FEGRU_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As FEGRUView.FEGRUTable.FEGRURow
                Get
                    Dim relationsTable = CType(Me.GetSafeChildTableProperties("FEGRU"), FEGRUView.FEGRUTable)
                    Dim rows = relationsTable.IndexContainer.GetIndex(relationsTable.REFPKEYColumn).Rows(PKEY)

                    Dim relationRow As FEGRUView.FEGRUTable.FEGRURow

                    If rows.Count > rowIndex Then
                        relationRow = CType(rows(rowIndex), FEGRUView.FEGRUTable.FEGRURow)
                    Else
                        If ensureRow Then
                            Do
                                relationRow = CType(relationsTable.NewRow, FEGRUView.FEGRUTable.FEGRURow)
                                relationRow.PKEY = System.Guid.NewGuid.ToString("N")
                                relationRow.REFPKEY = Me.PKEY
                                relationRow.IDX = rows.Count
                                relationsTable.AddRow(relationRow)
                            Loop While (rows.Count <= rowIndex)
                        Else
                            relationRow = Nothing
                        End If
                    End If
                    Return relationRow
                End Get
            End Property
            Public ReadOnly Property FEGRU_Rows() As IEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
                Get
                    Dim relationsTable = CType(Me.GetSafeChildTableProperties("FEGRU"), FEGRUView.FEGRUTable)
                    Return relationsTable.IndexContainer.GetIndex(relationsTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)()
                End Get
            End Property

#End Region


#Region "VARFLDIDBER (0-n)"
            Public ReadOnly Property VARFLDIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow
                Get
                    Dim relationsTable = CType(Me.GetSafeChildTableProperties("VARFLDIDBER"), VARFLDIDBERView.VARFLDIDBERTable)
                    Dim rows = relationsTable.IndexContainer.GetIndex(relationsTable.REFPKEYColumn).Rows(PKEY)

                    Dim relationRow As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow

                    If rows.Count > rowIndex Then
                        relationRow = CType(rows(rowIndex), VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
                    Else
                        If ensureRow Then
                            Do
                                relationRow = CType(relationsTable.NewRow, VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
                                relationRow.PKEY = System.Guid.NewGuid.ToString("N")
                                relationRow.REFPKEY = Me.PKEY
                                relationRow.IDX = rows.Count
                                relationsTable.AddRow(relationRow)
                            Loop While (rows.Count <= rowIndex)
                        Else
                            relationRow = Nothing
                        End If
                    End If
                    Return relationRow
                End Get
            End Property

            Public ReadOnly Property VARFLDIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow
                Get
                    Dim relationsTable = CType(Me.GetSafeChildTableProperties("VARFLDIDBER"), VARFLDIDBERView.VARFLDIDBERTable)
                    Dim rows = relationsTable.IndexContainer.GetIndex(relationsTable.REFPKEYColumn, relationsTable.IDDBColumn).Rows(PKEY, id)

                    Dim relationRow As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow

                    If rows.Count > skipRows Then
                        relationRow = CType(rows(skipRows), VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
                    Else
                        If ensureRow Then
                            Do
                                relationRow = CType(relationsTable.NewRow, VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
                                relationRow.PKEY = System.Guid.NewGuid.ToString("N")
                                relationRow.REFPKEY = Me.PKEY
                                relationRow.IDX = rows.Count
                                relationRow.IDDB = id
                                relationsTable.AddRow(relationRow)
                            Loop While (rows.Count <= skipRows)
                        Else
                            relationRow = Nothing
                        End If
                    End If
                    Return relationRow
                End Get
            End Property

            Public ReadOnly Property VARFLDIDBER_Rows() As IEnumerable(Of VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
                Get
                    Dim relationsTable = CType(Me.GetSafeChildTableProperties("VARFLDIDBER"), VARFLDIDBERView.VARFLDIDBERTable)
                    Return relationsTable.IndexContainer.GetIndex(relationsTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)()
                End Get
            End Property

            Public ReadOnly Property VARFLDIDBER_Rows(ByVal id As String) As IEnumerable(Of VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
                Get
                    Dim relationsTable = CType(Me.GetSafeChildTableProperties("VARFLDIDBER"), VARFLDIDBERView.VARFLDIDBERTable)
                    Return relationsTable.IndexContainer.GetIndex(relationsTable.REFPKEYColumn, relationsTable.IDDBColumn).Rows(PKEY, id).AsEnumerable(Of VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)()
                End Get
            End Property

            Public Property VARFLDId(ByVal index As Integer) As String
                Get
                    Return Me.VARFLDIDBER_Row(index)?.IDDB
                End Get
                Set(value As String)
                    Me.VARFLDIDBER_Row(index, True).IDDB = value
                End Set
            End Property

            Public Property VARFLDEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim row = Me.VARFLDIDBER_Row(id, , skipRows)
                    If (Not row Is Nothing) Then
                        Return row.VALUEDB
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    Me.VARFLDIDBER_Row(id, True, skipRows).VALUEDB = value
                End Set
            End Property

            Public Property VARFLDEl(ByVal index As Integer) As String
                Get
                    Dim row = Me.VARFLDIDBER_Row(index)
                    If (Not row Is Nothing) Then
                        Return row.VALUEDB
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    Me.VARFLDIDBER_Row(index, True).VALUEDB = value
                End Set
            End Property
#End Region


#Region "ALLGDATID (0-1)"
            Public ReadOnly Property ALLGDATID_Row() As ALLGDATIDTable.ALLGDATIDRow
                Get
                    Dim relationsTable = CType(Me.GetSafeChildTableProperties("ALLGDATID"), ALLGDATIDTable)
                    Dim rows = relationsTable.IndexContainer.GetIndex(relationsTable.REFPKEYColumn).Rows(PKEY)
                    If (rows.Count = 0) Then
                        Dim relationRow = CType(relationsTable.NewRow, ALLGDATIDTable.ALLGDATIDRow)
                        relationRow.PKEY = System.Guid.NewGuid.ToString("N")
                        relationRow.REFPKEY = Me.PKEY
                        relationsTable.AddRow(relationRow)
                        Return relationRow
                    Else
                        Return CType(rows(0), ALLGDATIDTable.ALLGDATIDRow)
                    End If
                End Get
            End Property
            Public Property ALLGDATID() As String
                Get
                    Return Me.ALLGDATID_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With Me.ALLGDATID_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            Public ReadOnly Property ALLGDATID_DESC() As String
                Get
                    Return Me.ALLGDATID_Row.VALUE
                End Get
            End Property

#End Region


#Region "AUFGBLM02 (0-1)"
            Public ReadOnly Property AUFGBLM02_Row() As AUFGBLM02Table.AUFGBLM02Row
                Get
                    Dim relationsTable = CType(Me.GetSafeChildTableProperties("AUFGBLM02"), AUFGBLM02Table)
                    Dim rows = relationsTable.IndexContainer.GetIndex(relationsTable.REFPKEYColumn).Rows(PKEY)
                    If (rows.Count = 0) Then
                        Dim relationRow = CType(relationsTable.NewRow, AUFGBLM02Table.AUFGBLM02Row)
                        relationRow.PKEY = System.Guid.NewGuid.ToString("N")
                        relationRow.REFPKEY = Me.PKEY
                        relationsTable.AddRow(relationRow)
                        Return relationRow
                    Else
                        Return CType(rows(0), AUFGBLM02Table.AUFGBLM02Row)
                    End If
                End Get
            End Property
            Public Property AUFGBLM02() As String
                Get
                    Return Me.AUFGBLM02_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With Me.AUFGBLM02_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            Public ReadOnly Property AUFGBLM02_DESC() As String
                Get
                    Return Me.AUFGBLM02_Row.VALUE
                End Get
            End Property

#End Region


#Region "AUFGBLM06 (0-1)"
            Public ReadOnly Property AUFGBLM06_Row() As AUFGBLM06Table.AUFGBLM06Row
                Get
                    Dim relationsTable = CType(Me.GetSafeChildTableProperties("AUFGBLM06"), AUFGBLM06Table)
                    Dim rows = relationsTable.IndexContainer.GetIndex(relationsTable.REFPKEYColumn).Rows(PKEY)
                    If (rows.Count = 0) Then
                        Dim relationRow = CType(relationsTable.NewRow, AUFGBLM06Table.AUFGBLM06Row)
                        relationRow.PKEY = System.Guid.NewGuid.ToString("N")
                        relationRow.REFPKEY = Me.PKEY
                        relationsTable.AddRow(relationRow)
                        Return relationRow
                    Else
                        Return CType(rows(0), AUFGBLM06Table.AUFGBLM06Row)
                    End If
                End Get
            End Property
            Public Property AUFGBLM06() As String
                Get
                    Return Me.AUFGBLM06_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With Me.AUFGBLM06_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            Public ReadOnly Property AUFGBLM06_DESC() As String
                Get
                    Return Me.AUFGBLM06_Row.VALUE
                End Get
            End Property

#End Region


#Region "AUFGBLM07 (0-1)"
            Public ReadOnly Property AUFGBLM07_Row() As AUFGBLM07Table.AUFGBLM07Row
                Get
                    Dim relationsTable = CType(Me.GetSafeChildTableProperties("AUFGBLM07"), AUFGBLM07Table)
                    Dim rows = relationsTable.IndexContainer.GetIndex(relationsTable.REFPKEYColumn).Rows(PKEY)
                    If (rows.Count = 0) Then
                        Dim relationRow = CType(relationsTable.NewRow, AUFGBLM07Table.AUFGBLM07Row)
                        relationRow.PKEY = System.Guid.NewGuid.ToString("N")
                        relationRow.REFPKEY = Me.PKEY
                        relationsTable.AddRow(relationRow)
                        Return relationRow
                    Else
                        Return CType(rows(0), AUFGBLM07Table.AUFGBLM07Row)
                    End If
                End Get
            End Property
            Public Property AUFGBLM07() As String
                Get
                    Return Me.AUFGBLM07_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With Me.AUFGBLM07_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            Public ReadOnly Property AUFGBLM07_DESC() As String
                Get
                    Return Me.AUFGBLM07_Row.VALUE
                End Get
            End Property

#End Region


#Region "AUFGBLM14 (0-1)"
            Public ReadOnly Property AUFGBLM14_Row() As AUFGBLM14Table.AUFGBLM14Row
                Get
                    Dim relationsTable = CType(Me.GetSafeChildTableProperties("AUFGBLM14"), AUFGBLM14Table)
                    Dim rows = relationsTable.IndexContainer.GetIndex(relationsTable.REFPKEYColumn).Rows(PKEY)
                    If (rows.Count = 0) Then
                        Dim relationRow = CType(relationsTable.NewRow, AUFGBLM14Table.AUFGBLM14Row)
                        relationRow.PKEY = System.Guid.NewGuid.ToString("N")
                        relationRow.REFPKEY = Me.PKEY
                        relationsTable.AddRow(relationRow)
                        Return relationRow
                    Else
                        Return CType(rows(0), AUFGBLM14Table.AUFGBLM14Row)
                    End If
                End Get
            End Property
            Public Property AUFGBLM14() As String
                Get
                    Return Me.AUFGBLM14_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With Me.AUFGBLM14_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            Public ReadOnly Property AUFGBLM14_DESC() As String
                Get
                    Return Me.AUFGBLM14_Row.VALUE
                End Get
            End Property

#End Region


#Region "BNLNDSL (0-1)"
            Public ReadOnly Property BNLNDSL_Row() As BNLNDSLTable.BNLNDSLRow
                Get
                    Dim relationsTable = CType(Me.GetSafeChildTableProperties("BNLNDSL"), BNLNDSLTable)
                    Dim rows = relationsTable.IndexContainer.GetIndex(relationsTable.REFPKEYColumn).Rows(PKEY)
                    If (rows.Count = 0) Then
                        Dim relationRow = CType(relationsTable.NewRow, BNLNDSLTable.BNLNDSLRow)
                        relationRow.PKEY = System.Guid.NewGuid.ToString("N")
                        relationRow.REFPKEY = Me.PKEY
                        relationsTable.AddRow(relationRow)
                        Return relationRow
                    Else
                        Return CType(rows(0), BNLNDSLTable.BNLNDSLRow)
                    End If
                End Get
            End Property
            Public Property BNLNDSL() As String
                Get
                    Return Me.BNLNDSL_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With Me.BNLNDSL_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                        End If
                    End With
                End Set
            End Property
            Public ReadOnly Property BNLNDSL_DESC() As String
                Get
                    Return Me.BNLNDSL_Row.VALUE
                End Get
            End Property

#End Region


#Region "BNLNDSTATUS (0-1)"
            Public ReadOnly Property BNLNDSTATUS_Row() As BNLNDSTATUSTable.BNLNDSTATUSRow
                Get
                    Dim relationsTable = CType(Me.GetSafeChildTableProperties("BNLNDSTATUS"), BNLNDSTATUSTable)
                    Dim rows = relationsTable.IndexContainer.GetIndex(relationsTable.REFPKEYColumn).Rows(PKEY)
                    If (rows.Count = 0) Then
                        Dim relationRow = CType(relationsTable.NewRow, BNLNDSTATUSTable.BNLNDSTATUSRow)
                        relationRow.PKEY = System.Guid.NewGuid.ToString("N")
                        relationRow.REFPKEY = Me.PKEY
                        relationsTable.AddRow(relationRow)
                        Return relationRow
                    Else
                        Return CType(rows(0), BNLNDSTATUSTable.BNLNDSTATUSRow)
                    End If
                End Get
            End Property
            Public Property BNLNDSTATUS() As String
                Get
                    Return Me.BNLNDSTATUS_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With Me.BNLNDSTATUS_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            Public ReadOnly Property BNLNDSTATUS_DESC() As String
                Get
                    Return Me.BNLNDSTATUS_Row.VALUE
                End Get
            End Property

#End Region


#Region "ENDELZY (0-1)"
            Public ReadOnly Property ENDELZY_Row() As ENDELZYTable.ENDELZYRow
                Get
                    Dim relationsTable = CType(Me.GetSafeChildTableProperties("ENDELZY"), ENDELZYTable)
                    Dim rows = relationsTable.IndexContainer.GetIndex(relationsTable.REFPKEYColumn).Rows(PKEY)
                    If (rows.Count = 0) Then
                        Dim relationRow = CType(relationsTable.NewRow, ENDELZYTable.ENDELZYRow)
                        relationRow.PKEY = System.Guid.NewGuid.ToString("N")
                        relationRow.REFPKEY = Me.PKEY
                        relationsTable.AddRow(relationRow)
                        Return relationRow
                    Else
                        Return CType(rows(0), ENDELZYTable.ENDELZYRow)
                    End If
                End Get
            End Property
            Public Property ENDELZY() As String
                Get
                    Return Me.ENDELZY_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With Me.ENDELZY_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            Public ReadOnly Property ENDELZY_DESC() As String
                Get
                    Return Me.ENDELZY_Row.VALUE
                End Get
            End Property

#End Region


#Region "ENTFSTGSL1 (0-1)"
            Public ReadOnly Property ENTFSTGSL1_Row() As ENTFSTGSL1Table.ENTFSTGSL1Row
                Get
                    Dim relationsTable = CType(Me.GetSafeChildTableProperties("ENTFSTGSL1"), ENTFSTGSL1Table)
                    Dim rows = relationsTable.IndexContainer.GetIndex(relationsTable.REFPKEYColumn).Rows(PKEY)
                    If (rows.Count = 0) Then
                        Dim relationRow = CType(relationsTable.NewRow, ENTFSTGSL1Table.ENTFSTGSL1Row)
                        relationRow.PKEY = System.Guid.NewGuid.ToString("N")
                        relationRow.REFPKEY = Me.PKEY
                        relationsTable.AddRow(relationRow)
                        Return relationRow
                    Else
                        Return CType(rows(0), ENTFSTGSL1Table.ENTFSTGSL1Row)
                    End If
                End Get
            End Property
            Public Property ENTFSTGSL1() As String
                Get
                    Return Me.ENTFSTGSL1_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With Me.ENTFSTGSL1_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            Public ReadOnly Property ENTFSTGSL1_DESC() As String
                Get
                    Return Me.ENTFSTGSL1_Row.VALUE
                End Get
            End Property

#End Region


#End Region

        End Class
#End Region

    End Class
#End Region

End Class
End Namespace
