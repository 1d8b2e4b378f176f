Partial Public Class TableDefs
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LFLDPARAMETERRow
        Inherits Global.System.Data.DataRow
        
        Private tableLFLDPARAMETER As LFLDPARAMETERDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLFLDPARAMETER = CType(Me.Table,LFLDPARAMETERDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDENTIFIER() As String
            Get
                Return CType(Me(Me.tableLFLDPARAMETER.IDENTIFIERColumn),String)
            End Get
            Set
                Me(Me.tableLFLDPARAMETER.IDENTIFIERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property HELPTEXT() As String
            Get
                Try 
                    Return CType(Me(Me.tableLFLDPARAMETER.HELPTEXTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte HELPTEXT in Tabelle LFLDPARAMETER ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLFLDPARAMETER.HELPTEXTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DEFAULTVALUE() As String
            Get
                Try 
                    Return CType(Me(Me.tableLFLDPARAMETER.DEFAULTVALUEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte DEFAULTVALUE in Tabelle LFLDPARAMETER ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLFLDPARAMETER.DEFAULTVALUEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FICONTEXT() As String
            Get
                Try 
                    Return CType(Me(Me.tableLFLDPARAMETER.FICONTEXTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FICONTEXT in Tabelle LFLDPARAMETER ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLFLDPARAMETER.FICONTEXTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FIQMODE() As String
            Get
                Try 
                    Return CType(Me(Me.tableLFLDPARAMETER.FIQMODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FIQMODE in Tabelle LFLDPARAMETER ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLFLDPARAMETER.FIQMODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FIINFOCONDPARAM() As String
            Get
                Try 
                    Return CType(Me(Me.tableLFLDPARAMETER.FIINFOCONDPARAMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FIINFOCONDPARAM in Tabelle LFLDPARAMETER ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLFLDPARAMETER.FIINFOCONDPARAMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsHELPTEXTNull() As Boolean
            Return Me.IsNull(Me.tableLFLDPARAMETER.HELPTEXTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetHELPTEXTNull()
            Me(Me.tableLFLDPARAMETER.HELPTEXTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDEFAULTVALUENull() As Boolean
            Return Me.IsNull(Me.tableLFLDPARAMETER.DEFAULTVALUEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDEFAULTVALUENull()
            Me(Me.tableLFLDPARAMETER.DEFAULTVALUEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFICONTEXTNull() As Boolean
            Return Me.IsNull(Me.tableLFLDPARAMETER.FICONTEXTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFICONTEXTNull()
            Me(Me.tableLFLDPARAMETER.FICONTEXTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFIQMODENull() As Boolean
            Return Me.IsNull(Me.tableLFLDPARAMETER.FIQMODEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFIQMODENull()
            Me(Me.tableLFLDPARAMETER.FIQMODEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFIINFOCONDPARAMNull() As Boolean
            Return Me.IsNull(Me.tableLFLDPARAMETER.FIINFOCONDPARAMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFIINFOCONDPARAMNull()
            Me(Me.tableLFLDPARAMETER.FIINFOCONDPARAMColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class LISTCOLORDEFRow
        Inherits Global.System.Data.DataRow
        
        Private tableLISTCOLORDEF As LISTCOLORDEFDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLISTCOLORDEF = CType(Me.Table,LISTCOLORDEFDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OPERAND() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLISTCOLORDEF.OPERANDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte OPERAND in Tabelle LISTCOLORDEF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLISTCOLORDEF.OPERANDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VALUE1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLISTCOLORDEF.VALUE1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte VALUE1 in Tabelle LISTCOLORDEF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLISTCOLORDEF.VALUE1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VALUE2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLISTCOLORDEF.VALUE2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte VALUE2 in Tabelle LISTCOLORDEF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLISTCOLORDEF.VALUE2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BACKCOLOR() As String
            Get
                Try 
                    Return CType(Me(Me.tableLISTCOLORDEF.BACKCOLORColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte BACKCOLOR in Tabelle LISTCOLORDEF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLISTCOLORDEF.BACKCOLORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FORECOLOR() As String
            Get
                Try 
                    Return CType(Me(Me.tableLISTCOLORDEF.FORECOLORColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FORECOLOR in Tabelle LISTCOLORDEF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLISTCOLORDEF.FORECOLORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BOLD() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLISTCOLORDEF.BOLDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte BOLD in Tabelle LISTCOLORDEF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLISTCOLORDEF.BOLDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ITALIC() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLISTCOLORDEF.ITALICColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ITALIC in Tabelle LISTCOLORDEF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLISTCOLORDEF.ITALICColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SOURCE() As String
            Get
                Try 
                    Return CType(Me(Me.tableLISTCOLORDEF.SOURCEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SOURCE in Tabelle LISTCOLORDEF ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLISTCOLORDEF.SOURCEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property STRIKETHROUGH() As Boolean
            Get
                If Me.IsSTRIKETHROUGHNull Then
                    Return false
                Else
                    Return CType(Me(Me.tableLISTCOLORDEF.STRIKETHROUGHColumn),Boolean)
                End If
            End Get
            Set
                Me(Me.tableLISTCOLORDEF.STRIKETHROUGHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOPERANDNull() As Boolean
            Return Me.IsNull(Me.tableLISTCOLORDEF.OPERANDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOPERANDNull()
            Me(Me.tableLISTCOLORDEF.OPERANDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVALUE1Null() As Boolean
            Return Me.IsNull(Me.tableLISTCOLORDEF.VALUE1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVALUE1Null()
            Me(Me.tableLISTCOLORDEF.VALUE1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVALUE2Null() As Boolean
            Return Me.IsNull(Me.tableLISTCOLORDEF.VALUE2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVALUE2Null()
            Me(Me.tableLISTCOLORDEF.VALUE2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBACKCOLORNull() As Boolean
            Return Me.IsNull(Me.tableLISTCOLORDEF.BACKCOLORColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBACKCOLORNull()
            Me(Me.tableLISTCOLORDEF.BACKCOLORColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFORECOLORNull() As Boolean
            Return Me.IsNull(Me.tableLISTCOLORDEF.FORECOLORColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFORECOLORNull()
            Me(Me.tableLISTCOLORDEF.FORECOLORColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBOLDNull() As Boolean
            Return Me.IsNull(Me.tableLISTCOLORDEF.BOLDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBOLDNull()
            Me(Me.tableLISTCOLORDEF.BOLDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsITALICNull() As Boolean
            Return Me.IsNull(Me.tableLISTCOLORDEF.ITALICColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetITALICNull()
            Me(Me.tableLISTCOLORDEF.ITALICColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSOURCENull() As Boolean
            Return Me.IsNull(Me.tableLISTCOLORDEF.SOURCEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSOURCENull()
            Me(Me.tableLISTCOLORDEF.SOURCEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSTRIKETHROUGHNull() As Boolean
            Return Me.IsNull(Me.tableLISTCOLORDEF.STRIKETHROUGHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSTRIKETHROUGHNull()
            Me(Me.tableLISTCOLORDEF.STRIKETHROUGHColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class LFLDEXPRESSIONRow
        Inherits Global.System.Data.DataRow
        
        Private tableLFLDEXPRESSION As LFLDEXPRESSIONDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLFLDEXPRESSION = CType(Me.Table,LFLDEXPRESSIONDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PKEY() As String
            Get
                Return CType(Me(Me.tableLFLDEXPRESSION.PKEYColumn),String)
            End Get
            Set
                Me(Me.tableLFLDEXPRESSION.PKEYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property REFPKEY() As String
            Get
                Try 
                    Return CType(Me(Me.tableLFLDEXPRESSION.REFPKEYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte REFPKEY in Tabelle LFLDEXPRESSION ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLFLDEXPRESSION.REFPKEYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TABLENAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableLFLDEXPRESSION.TABLENAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte TABLENAME in Tabelle LFLDEXPRESSION ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLFLDEXPRESSION.TABLENAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property COLUMNNAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableLFLDEXPRESSION.COLUMNNAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte COLUMNNAME in Tabelle LFLDEXPRESSION ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLFLDEXPRESSION.COLUMNNAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsREFPKEYNull() As Boolean
            Return Me.IsNull(Me.tableLFLDEXPRESSION.REFPKEYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetREFPKEYNull()
            Me(Me.tableLFLDEXPRESSION.REFPKEYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTABLENAMENull() As Boolean
            Return Me.IsNull(Me.tableLFLDEXPRESSION.TABLENAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTABLENAMENull()
            Me(Me.tableLFLDEXPRESSION.TABLENAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCOLUMNNAMENull() As Boolean
            Return Me.IsNull(Me.tableLFLDEXPRESSION.COLUMNNAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCOLUMNNAMENull()
            Me(Me.tableLFLDEXPRESSION.COLUMNNAMEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class LFLDEXPRESSIONST01Row
        Inherits Global.System.Data.DataRow
        
        Private tableLFLDEXPRESSIONST01 As LFLDEXPRESSIONST01DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLFLDEXPRESSIONST01 = CType(Me.Table,LFLDEXPRESSIONST01DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PKEY() As String
            Get
                Return CType(Me(Me.tableLFLDEXPRESSIONST01.PKEYColumn),String)
            End Get
            Set
                Me(Me.tableLFLDEXPRESSIONST01.PKEYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property REFPKEY() As String
            Get
                Try 
                    Return CType(Me(Me.tableLFLDEXPRESSIONST01.REFPKEYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte REFPKEY in Tabelle LFLDEXPRESSIONST01 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLFLDEXPRESSIONST01.REFPKEYColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
