Option Strict Off
Option Explicit On

Partial Public Class TableDefs
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FIELDINFOREQUESTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property QMODE() As String
            Get
                Try 
                    Return CType(Me(Me.tableFIELDINFOREQUEST.QMODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte QMODE in Tabelle FIELDINFOREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFIELDINFOREQUEST.QMODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property INFOCONDPARAM() As String
            Get
                Try 
                    Return CType(Me(Me.tableFIELDINFOREQUEST.INFOCONDPARAMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte INFOCONDPARAM in Tabelle FIELDINFOREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFIELDINFOREQUEST.INFOCONDPARAMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ROWIDENTIFIER() As String
            Get
                Try 
                    Return CType(Me(Me.tableFIELDINFOREQUEST.ROWIDENTIFIERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ROWIDENTIFIER in Tabelle FIELDINFOREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFIELDINFOREQUEST.ROWIDENTIFIERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property COLUMNNAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableFIELDINFOREQUEST.COLUMNNAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte COLUMNNAME in Tabelle FIELDINFOREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFIELDINFOREQUEST.COLUMNNAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property INFOCONTEXT() As String
            Get
                Try 
                    Return CType(Me(Me.tableFIELDINFOREQUEST.INFOCONTEXTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte INFOCONTEXT in Tabelle FIELDINFOREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFIELDINFOREQUEST.INFOCONTEXTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BASECONTEXT() As String
            Get
                Try 
                    Return CType(Me(Me.tableFIELDINFOREQUEST.BASECONTEXTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte BASECONTEXT in Tabelle FIELDINFOREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFIELDINFOREQUEST.BASECONTEXTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BASEFIRM() As String
            Get
                Try 
                    Return CType(Me(Me.tableFIELDINFOREQUEST.BASEFIRMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte BASEFIRM in Tabelle FIELDINFOREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFIELDINFOREQUEST.BASEFIRMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BASEPKEY() As String
            Get
                Try 
                    Return CType(Me(Me.tableFIELDINFOREQUEST.BASEPKEYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte BASEPKEY in Tabelle FIELDINFOREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFIELDINFOREQUEST.BASEPKEYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property _READONLY() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFIELDINFOREQUEST.READONLYColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte READONLY in Tabelle FIELDINFOREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFIELDINFOREQUEST.READONLYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OBJECTIDENTIFIER() As String
            Get
                Try 
                    Return CType(Me(Me.tableFIELDINFOREQUEST.OBJECTIDENTIFIERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte OBJECTIDENTIFIER in Tabelle FIELDINFOREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFIELDINFOREQUEST.OBJECTIDENTIFIERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FIELDINFOTYPE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFIELDINFOREQUEST.FIELDINFOTYPEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FIELDINFOTYPE in Tabelle FIELDINFOREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFIELDINFOREQUEST.FIELDINFOTYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TAG() As String
            Get
                Try 
                    Return CType(Me(Me.tableFIELDINFOREQUEST.TAGColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte TAG in Tabelle FIELDINFOREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFIELDINFOREQUEST.TAGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SELECTEDPKEYS() As String
            Get
                Try 
                    Return CType(Me(Me.tableFIELDINFOREQUEST.SELECTEDPKEYSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SELECTEDPKEYS in Tabelle FIELDINFOREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFIELDINFOREQUEST.SELECTEDPKEYSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MULTISELECT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFIELDINFOREQUEST.MULTISELECTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte MULTISELECT in Tabelle FIELDINFOREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFIELDINFOREQUEST.MULTISELECTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UNIQUE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFIELDINFOREQUEST.UNIQUEColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte UNIQUE in Tabelle FIELDINFOREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFIELDINFOREQUEST.UNIQUEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property HIDDEN() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFIELDINFOREQUEST.HIDDENColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte HIDDEN in Tabelle FIELDINFOREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFIELDINFOREQUEST.HIDDENColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GETLISTDIRECTLY() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFIELDINFOREQUEST.GETLISTDIRECTLYColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte GETLISTDIRECTLY in Tabelle FIELDINFOREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFIELDINFOREQUEST.GETLISTDIRECTLYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PKEYBEZFILTER() As String
            Get
                Try 
                    Return CType(Me(Me.tableFIELDINFOREQUEST.PKEYBEZFILTERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte PKEYBEZFILTER in Tabelle FIELDINFOREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFIELDINFOREQUEST.PKEYBEZFILTERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OPENINNEWTAB() As Short
            Get
                Try 
                    Return CType(Me(Me.tableFIELDINFOREQUEST.OPENINNEWTABColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte OPENINNEWTAB in Tabelle FIELDINFOREQUEST ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFIELDINFOREQUEST.OPENINNEWTABColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNODEVALUENull() As Boolean
            Return Me.IsNull(Me.tableFIELDINFOREQUEST.NODEVALUEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNODEVALUENull()
            Me(Me.tableFIELDINFOREQUEST.NODEVALUEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVIEWHANDLENull() As Boolean
            Return Me.IsNull(Me.tableFIELDINFOREQUEST.VIEWHANDLEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVIEWHANDLENull()
            Me(Me.tableFIELDINFOREQUEST.VIEWHANDLEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsQMODENull() As Boolean
            Return Me.IsNull(Me.tableFIELDINFOREQUEST.QMODEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetQMODENull()
            Me(Me.tableFIELDINFOREQUEST.QMODEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsINFOCONDPARAMNull() As Boolean
            Return Me.IsNull(Me.tableFIELDINFOREQUEST.INFOCONDPARAMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetINFOCONDPARAMNull()
            Me(Me.tableFIELDINFOREQUEST.INFOCONDPARAMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsROWIDENTIFIERNull() As Boolean
            Return Me.IsNull(Me.tableFIELDINFOREQUEST.ROWIDENTIFIERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetROWIDENTIFIERNull()
            Me(Me.tableFIELDINFOREQUEST.ROWIDENTIFIERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCOLUMNNAMENull() As Boolean
            Return Me.IsNull(Me.tableFIELDINFOREQUEST.COLUMNNAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCOLUMNNAMENull()
            Me(Me.tableFIELDINFOREQUEST.COLUMNNAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsINFOCONTEXTNull() As Boolean
            Return Me.IsNull(Me.tableFIELDINFOREQUEST.INFOCONTEXTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetINFOCONTEXTNull()
            Me(Me.tableFIELDINFOREQUEST.INFOCONTEXTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBASECONTEXTNull() As Boolean
            Return Me.IsNull(Me.tableFIELDINFOREQUEST.BASECONTEXTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBASECONTEXTNull()
            Me(Me.tableFIELDINFOREQUEST.BASECONTEXTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBASEFIRMNull() As Boolean
            Return Me.IsNull(Me.tableFIELDINFOREQUEST.BASEFIRMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBASEFIRMNull()
            Me(Me.tableFIELDINFOREQUEST.BASEFIRMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBASEPKEYNull() As Boolean
            Return Me.IsNull(Me.tableFIELDINFOREQUEST.BASEPKEYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBASEPKEYNull()
            Me(Me.tableFIELDINFOREQUEST.BASEPKEYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is_READONLYNull() As Boolean
            Return Me.IsNull(Me.tableFIELDINFOREQUEST.READONLYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set_READONLYNull()
            Me(Me.tableFIELDINFOREQUEST.READONLYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOBJECTIDENTIFIERNull() As Boolean
            Return Me.IsNull(Me.tableFIELDINFOREQUEST.OBJECTIDENTIFIERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOBJECTIDENTIFIERNull()
            Me(Me.tableFIELDINFOREQUEST.OBJECTIDENTIFIERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFIELDINFOTYPENull() As Boolean
            Return Me.IsNull(Me.tableFIELDINFOREQUEST.FIELDINFOTYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFIELDINFOTYPENull()
            Me(Me.tableFIELDINFOREQUEST.FIELDINFOTYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTAGNull() As Boolean
            Return Me.IsNull(Me.tableFIELDINFOREQUEST.TAGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTAGNull()
            Me(Me.tableFIELDINFOREQUEST.TAGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSELECTEDPKEYSNull() As Boolean
            Return Me.IsNull(Me.tableFIELDINFOREQUEST.SELECTEDPKEYSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSELECTEDPKEYSNull()
            Me(Me.tableFIELDINFOREQUEST.SELECTEDPKEYSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMULTISELECTNull() As Boolean
            Return Me.IsNull(Me.tableFIELDINFOREQUEST.MULTISELECTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMULTISELECTNull()
            Me(Me.tableFIELDINFOREQUEST.MULTISELECTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUNIQUENull() As Boolean
            Return Me.IsNull(Me.tableFIELDINFOREQUEST.UNIQUEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUNIQUENull()
            Me(Me.tableFIELDINFOREQUEST.UNIQUEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsHIDDENNull() As Boolean
            Return Me.IsNull(Me.tableFIELDINFOREQUEST.HIDDENColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetHIDDENNull()
            Me(Me.tableFIELDINFOREQUEST.HIDDENColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGETLISTDIRECTLYNull() As Boolean
            Return Me.IsNull(Me.tableFIELDINFOREQUEST.GETLISTDIRECTLYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGETLISTDIRECTLYNull()
            Me(Me.tableFIELDINFOREQUEST.GETLISTDIRECTLYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPKEYBEZFILTERNull() As Boolean
            Return Me.IsNull(Me.tableFIELDINFOREQUEST.PKEYBEZFILTERColumn)
        End Function
        
    End Class
    
End Class
