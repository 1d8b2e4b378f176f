Option Strict Off
Option Explicit On

Partial Public Class TableDefs
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DLLSRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CLIENTDLL() As String
            Get
                Try 
                    Return CType(Me(Me.tableDLLS.CLIENTDLLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte CLIENTDLL in Tabelle DLLS ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDLLS.CLIENTDLLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CLIENTDLLVERSION() As String
            Get
                Try 
                    Return CType(Me(Me.tableDLLS.CLIENTDLLVERSIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte CLIENTDLLVERSION in Tabelle DLLS ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDLLS.CLIENTDLLVERSIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCLIENTDLLNull() As Boolean
            Return Me.IsNull(Me.tableDLLS.CLIENTDLLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCLIENTDLLNull()
            Me(Me.tableDLLS.CLIENTDLLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCLIENTDLLVERSIONNull() As Boolean
            Return Me.IsNull(Me.tableDLLS.CLIENTDLLVERSIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCLIENTDLLVERSIONNull()
            Me(Me.tableDLLS.CLIENTDLLVERSIONColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TARGETINFORow
        Inherits Global.System.Data.DataRow
        
        Private tableTARGETINFO As TARGETINFODataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTARGETINFO = CType(Me.Table,TARGETINFODataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FIRM() As String
            Get
                Try 
                    Return CType(Me(Me.tableTARGETINFO.FIRMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FIRM in Tabelle TARGETINFO ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTARGETINFO.FIRMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CONTEXT() As String
            Get
                Try 
                    Return CType(Me(Me.tableTARGETINFO.CONTEXTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte CONTEXT in Tabelle TARGETINFO ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTARGETINFO.CONTEXTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFIRMNull() As Boolean
            Return Me.IsNull(Me.tableTARGETINFO.FIRMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFIRMNull()
            Me(Me.tableTARGETINFO.FIRMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCONTEXTNull() As Boolean
            Return Me.IsNull(Me.tableTARGETINFO.CONTEXTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCONTEXTNull()
            Me(Me.tableTARGETINFO.CONTEXTColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class FILEREQUESTRow
        Inherits Global.System.Data.DataRow
        
        Private tableFILEREQUEST As FILEREQUESTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFILEREQUEST = CType(Me.Table,FILEREQUESTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PKEY() As String
            Get
                Try 
                    Return CType(Me(Me.tableFILEREQUEST.PKEYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte PKEY in Tabelle FILEREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFILEREQUEST.PKEYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FILETYPE() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFILEREQUEST.FILETYPEColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FILETYPE in Tabelle FILEREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFILEREQUEST.FILETYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FILESUBTYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tableFILEREQUEST.FILESUBTYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FILESUBTYPE in Tabelle FILEREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFILEREQUEST.FILESUBTYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FILENAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableFILEREQUEST.FILENAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FILENAME in Tabelle FILEREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFILEREQUEST.FILENAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CONTEXT() As String
            Get
                Try 
                    Return CType(Me(Me.tableFILEREQUEST.CONTEXTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte CONTEXT in Tabelle FILEREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFILEREQUEST.CONTEXTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SUBDIR() As String
            Get
                Try 
                    Return CType(Me(Me.tableFILEREQUEST.SUBDIRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SUBDIR in Tabelle FILEREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFILEREQUEST.SUBDIRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FILEEXISTSHANDLING() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFILEREQUEST.FILEEXISTSHANDLINGColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FILEEXISTSHANDLING in Tabelle FILEREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFILEREQUEST.FILEEXISTSHANDLINGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SYNCHRONOUS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFILEREQUEST.SYNCHRONOUSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SYNCHRONOUS in Tabelle FILEREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFILEREQUEST.SYNCHRONOUSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GETORGFILE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFILEREQUEST.GETORGFILEColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte GETORGFILE in Tabelle FILEREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFILEREQUEST.GETORGFILEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPKEYNull() As Boolean
            Return Me.IsNull(Me.tableFILEREQUEST.PKEYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPKEYNull()
            Me(Me.tableFILEREQUEST.PKEYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFILETYPENull() As Boolean
            Return Me.IsNull(Me.tableFILEREQUEST.FILETYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFILETYPENull()
            Me(Me.tableFILEREQUEST.FILETYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFILESUBTYPENull() As Boolean
            Return Me.IsNull(Me.tableFILEREQUEST.FILESUBTYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFILESUBTYPENull()
            Me(Me.tableFILEREQUEST.FILESUBTYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFILENAMENull() As Boolean
            Return Me.IsNull(Me.tableFILEREQUEST.FILENAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFILENAMENull()
            Me(Me.tableFILEREQUEST.FILENAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCONTEXTNull() As Boolean
            Return Me.IsNull(Me.tableFILEREQUEST.CONTEXTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCONTEXTNull()
            Me(Me.tableFILEREQUEST.CONTEXTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSUBDIRNull() As Boolean
            Return Me.IsNull(Me.tableFILEREQUEST.SUBDIRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSUBDIRNull()
            Me(Me.tableFILEREQUEST.SUBDIRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFILEEXISTSHANDLINGNull() As Boolean
            Return Me.IsNull(Me.tableFILEREQUEST.FILEEXISTSHANDLINGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFILEEXISTSHANDLINGNull()
            Me(Me.tableFILEREQUEST.FILEEXISTSHANDLINGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSYNCHRONOUSNull() As Boolean
            Return Me.IsNull(Me.tableFILEREQUEST.SYNCHRONOUSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSYNCHRONOUSNull()
            Me(Me.tableFILEREQUEST.SYNCHRONOUSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGETORGFILENull() As Boolean
            Return Me.IsNull(Me.tableFILEREQUEST.GETORGFILEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGETORGFILENull()
            Me(Me.tableFILEREQUEST.GETORGFILEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EXTRESREQUESTRow
        Inherits Global.System.Data.DataRow
        
        Private tableEXTRESREQUEST As EXTRESREQUESTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEXTRESREQUEST = CType(Me.Table,EXTRESREQUESTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PKEY() As String
            Get
                Try 
                    Return CType(Me(Me.tableEXTRESREQUEST.PKEYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte PKEY in Tabelle EXTRESREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEXTRESREQUEST.PKEYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property STORAGE() As String
            Get
                Try 
                    Return CType(Me(Me.tableEXTRESREQUEST.STORAGEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte STORAGE in Tabelle EXTRESREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEXTRESREQUEST.STORAGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LAN() As String
            Get
                Try 
                    Return CType(Me(Me.tableEXTRESREQUEST.LANColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte LAN in Tabelle EXTRESREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEXTRESREQUEST.LANColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CONTAINER() As String
            Get
                Try 
                    Return CType(Me(Me.tableEXTRESREQUEST.CONTAINERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte CONTAINER in Tabelle EXTRESREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEXTRESREQUEST.CONTAINERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property RESOURCENAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableEXTRESREQUEST.RESOURCENAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RESOURCENAME in Tabelle EXTRESREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEXTRESREQUEST.RESOURCENAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property STARTPARAMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tableEXTRESREQUEST.STARTPARAMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte STARTPARAMBER in Tabelle EXTRESREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEXTRESREQUEST.STARTPARAMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FILEEXISTSHANDLING() As Long
            Get
                Try 
                    Return CType(Me(Me.tableEXTRESREQUEST.FILEEXISTSHANDLINGColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FILEEXISTSHANDLING in Tabelle EXTRESREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEXTRESREQUEST.FILEEXISTSHANDLINGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GUID() As String
            Get
                Try 
                    Return CType(Me(Me.tableEXTRESREQUEST.GUIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte GUID in Tabelle EXTRESREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEXTRESREQUEST.GUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MAXCHUNKSIZEKB() As Long
            Get
                Try 
                    Return CType(Me(Me.tableEXTRESREQUEST.MAXCHUNKSIZEKBColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte MAXCHUNKSIZEKB in Tabelle EXTRESREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEXTRESREQUEST.MAXCHUNKSIZEKBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SYNCHRONOUS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEXTRESREQUEST.SYNCHRONOUSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SYNCHRONOUS in Tabelle EXTRESREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEXTRESREQUEST.SYNCHRONOUSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPKEYNull() As Boolean
            Return Me.IsNull(Me.tableEXTRESREQUEST.PKEYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPKEYNull()
            Me(Me.tableEXTRESREQUEST.PKEYColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
