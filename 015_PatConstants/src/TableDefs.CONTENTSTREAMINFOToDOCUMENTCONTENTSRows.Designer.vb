Option Strict Off
Option Explicit On

Partial Public Class TableDefs
    Inherits Global.System.Data.DataSet
    
    Public Class CONTENTSTREAMINFORow
        Inherits Global.System.Data.DataRow
        
        Private tableCONTENTSTREAMINFO As CONTENTSTREAMINFODataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCONTENTSTREAMINFO = CType(Me.Table,CONTENTSTREAMINFODataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CHUNKOFFSET() As Long
            Get
                Try 
                    Return CType(Me(Me.tableCONTENTSTREAMINFO.CHUNKOFFSETColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte CHUNKOFFSET in Tabelle CONTENTSTREAMINFO ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTENTSTREAMINFO.CHUNKOFFSETColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CHUNKPOSITION() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCONTENTSTREAMINFO.CHUNKPOSITIONColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte CHUNKPOSITION in Tabelle CONTENTSTREAMINFO ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTENTSTREAMINFO.CHUNKPOSITIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property COMPRESSED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONTENTSTREAMINFO.COMPRESSEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte COMPRESSED in Tabelle CONTENTSTREAMINFO ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTENTSTREAMINFO.COMPRESSEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CREATEDBY() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONTENTSTREAMINFO.CREATEDBYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte CREATEDBY in Tabelle CONTENTSTREAMINFO ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTENTSTREAMINFO.CREATEDBYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CREATIONDATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCONTENTSTREAMINFO.CREATIONDATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte CREATIONDATE in Tabelle CONTENTSTREAMINFO ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTENTSTREAMINFO.CREATIONDATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ISVERSIONSERIESID() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCONTENTSTREAMINFO.ISVERSIONSERIESIDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ISVERSIONSERIESID in Tabelle CONTENTSTREAMINFO ist DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableCONTENTSTREAMINFO.ISVERSIONSERIESIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LASTMODIFICATIONDATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCONTENTSTREAMINFO.LASTMODIFICATIONDATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte LASTMODIFICATIONDATE in Tabelle CONTENTSTREAMINFO ist DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableCONTENTSTREAMINFO.LASTMODIFICATIONDATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LASTMODIFIEDBY() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONTENTSTREAMINFO.LASTMODIFIEDBYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte LASTMODIFIEDBY in Tabelle CONTENTSTREAMINFO ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTENTSTREAMINFO.LASTMODIFIEDBYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MIMETYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONTENTSTREAMINFO.MIMETYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte MIMETYPE in Tabelle CONTENTSTREAMINFO ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTENTSTREAMINFO.MIMETYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONTENTSTREAMINFO.NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NAME in Tabelle CONTENTSTREAMINFO ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTENTSTREAMINFO.NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OBJECTID() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONTENTSTREAMINFO.OBJECTIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte OBJECTID in Tabelle CONTENTSTREAMINFO ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTENTSTREAMINFO.OBJECTIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OBJECTTYPEID() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONTENTSTREAMINFO.OBJECTTYPEIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte OBJECTTYPEID in Tabelle CONTENTSTREAMINFO ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTENTSTREAMINFO.OBJECTTYPEIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property STREAMLENGTH() As Long
            Get
                Try 
                    Return CType(Me(Me.tableCONTENTSTREAMINFO.STREAMLENGTHColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte STREAMLENGTH in Tabelle CONTENTSTREAMINFO ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTENTSTREAMINFO.STREAMLENGTHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TRANSFERTICKET() As String
            Get
                Try 
                    Return CType(Me(Me.tableCONTENTSTREAMINFO.TRANSFERTICKETColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte TRANSFERTICKET in Tabelle CONTENTSTREAMINFO ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCONTENTSTREAMINFO.TRANSFERTICKETColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCHUNKOFFSETNull() As Boolean
            Return Me.IsNull(Me.tableCONTENTSTREAMINFO.CHUNKOFFSETColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCHUNKOFFSETNull()
            Me(Me.tableCONTENTSTREAMINFO.CHUNKOFFSETColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCHUNKPOSITIONNull() As Boolean
            Return Me.IsNull(Me.tableCONTENTSTREAMINFO.CHUNKPOSITIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCHUNKPOSITIONNull()
            Me(Me.tableCONTENTSTREAMINFO.CHUNKPOSITIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCOMPRESSEDNull() As Boolean
            Return Me.IsNull(Me.tableCONTENTSTREAMINFO.COMPRESSEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCOMPRESSEDNull()
            Me(Me.tableCONTENTSTREAMINFO.COMPRESSEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCREATEDBYNull() As Boolean
            Return Me.IsNull(Me.tableCONTENTSTREAMINFO.CREATEDBYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCREATEDBYNull()
            Me(Me.tableCONTENTSTREAMINFO.CREATEDBYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCREATIONDATENull() As Boolean
            Return Me.IsNull(Me.tableCONTENTSTREAMINFO.CREATIONDATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCREATIONDATENull()
            Me(Me.tableCONTENTSTREAMINFO.CREATIONDATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsISVERSIONSERIESIDNull() As Boolean
            Return Me.IsNull(Me.tableCONTENTSTREAMINFO.ISVERSIONSERIESIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetISVERSIONSERIESIDNull()
            Me(Me.tableCONTENTSTREAMINFO.ISVERSIONSERIESIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsLASTMODIFICATIONDATENull() As Boolean
            Return Me.IsNull(Me.tableCONTENTSTREAMINFO.LASTMODIFICATIONDATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetLASTMODIFICATIONDATENull()
            Me(Me.tableCONTENTSTREAMINFO.LASTMODIFICATIONDATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsLASTMODIFIEDBYNull() As Boolean
            Return Me.IsNull(Me.tableCONTENTSTREAMINFO.LASTMODIFIEDBYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetLASTMODIFIEDBYNull()
            Me(Me.tableCONTENTSTREAMINFO.LASTMODIFIEDBYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMIMETYPENull() As Boolean
            Return Me.IsNull(Me.tableCONTENTSTREAMINFO.MIMETYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMIMETYPENull()
            Me(Me.tableCONTENTSTREAMINFO.MIMETYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNAMENull() As Boolean
            Return Me.IsNull(Me.tableCONTENTSTREAMINFO.NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNAMENull()
            Me(Me.tableCONTENTSTREAMINFO.NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOBJECTIDNull() As Boolean
            Return Me.IsNull(Me.tableCONTENTSTREAMINFO.OBJECTIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOBJECTIDNull()
            Me(Me.tableCONTENTSTREAMINFO.OBJECTIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOBJECTTYPEIDNull() As Boolean
            Return Me.IsNull(Me.tableCONTENTSTREAMINFO.OBJECTTYPEIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOBJECTTYPEIDNull()
            Me(Me.tableCONTENTSTREAMINFO.OBJECTTYPEIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSTREAMLENGTHNull() As Boolean
            Return Me.IsNull(Me.tableCONTENTSTREAMINFO.STREAMLENGTHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSTREAMLENGTHNull()
            Me(Me.tableCONTENTSTREAMINFO.STREAMLENGTHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTRANSFERTICKETNull() As Boolean
            Return Me.IsNull(Me.tableCONTENTSTREAMINFO.TRANSFERTICKETColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTRANSFERTICKETNull()
            Me(Me.tableCONTENTSTREAMINFO.TRANSFERTICKETColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DUMMYRow
        Inherits Global.System.Data.DataRow
        
        Private tableDUMMY As DUMMYDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDUMMY = CType(Me.Table,DUMMYDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PKEY() As String
            Get
                Return CType(Me(Me.tableDUMMY.PKEYColumn),String)
            End Get
            Set
                Me(Me.tableDUMMY.PKEYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Bezeichnung() As String
            Get
                Try 
                    Return CType(Me(Me.tableDUMMY.BezeichnungColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte BEZEICHNUNG in Tabelle DUMMY ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDUMMY.BezeichnungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBezeichnungNull() As Boolean
            Return Me.IsNull(Me.tableDUMMY.BezeichnungColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBezeichnungNull()
            Me(Me.tableDUMMY.BezeichnungColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DOCUMENTCONTENTSRow
        Inherits Global.System.Data.DataRow
        
        Private tableDOCUMENTCONTENTS As DOCUMENTCONTENTSDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDOCUMENTCONTENTS = CType(Me.Table,DOCUMENTCONTENTSDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property COLDOCIDX() As Long
            Get
                Return CType(Me(Me.tableDOCUMENTCONTENTS.COLDOCIDXColumn),Long)
            End Get
            Set
                Me(Me.tableDOCUMENTCONTENTS.COLDOCIDXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property COLDOCCONTENT() As Object
            Get
                If Me.IsCOLDOCCONTENTNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableDOCUMENTCONTENTS.COLDOCCONTENTColumn),Object)
                End If
            End Get
            Set
                Me(Me.tableDOCUMENTCONTENTS.COLDOCCONTENTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCOLDOCCONTENTNull() As Boolean
            Return Me.IsNull(Me.tableDOCUMENTCONTENTS.COLDOCCONTENTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCOLDOCCONTENTNull()
            Me(Me.tableDOCUMENTCONTENTS.COLDOCCONTENTColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DOVE_REFRow
        Inherits Global.System.Data.DataRow
        
        Private tableDOVE_REF As DOVE_REFDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDOVE_REF = CType(Me.Table,DOVE_REFDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PKEY() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOVE_REF.PKEYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte PKEY in Tabelle DOVE_REF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOVE_REF.PKEYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PATH() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOVE_REF.PATHColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte PATH in Tabelle DOVE_REF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOVE_REF.PATHColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
