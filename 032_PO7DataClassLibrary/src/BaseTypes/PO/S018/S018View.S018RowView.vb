' Defines a typed child table of S018View whose rows hold a string key, a parent reference, an
' integer index and two matching groups of string fields (ID… and VALUE…), and adds typed
' accessors to S018RowView that read and write the view's own columns. NewRow creates each row,
' binds it to this table and passes it through InitRow, which fills its primary-key column from
' the row's RowIdentifier. Neither row type keeps values in its own fields: every property casts
' the row's _container to the owning table or view and forwards to the base [Get]/[Set] with the
' matching column object. So a row works only while its container is of that type. Each
' constructor must create all column objects before AddColumns registers them, and Clone builds
' its copy through the parameterless constructor before passing it to InitClone.
Option Strict Off
Option Explicit On

Imports PatConstants

Namespace BaseTypes.PO.S018

   Partial Public Class S018View
      Inherits ObroFen.Data.Specialized.ModelView

      Partial Public Class USERDATZUIDBERTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ''' <summary>
         ''' Protected, so only this class and derived classes can call it; Clone uses it to get a
         ''' fresh instance with the same thirteen columns but with no parent table passed to the
         ''' base constructor. Its column setup repeats the public constructor's line for line, so a
         ''' column added to one must also be added to the other and to AddColumns, or cloned tables
         ''' would have a different shape from the tables they were cloned from.
         ''' </summary>
         Protected Sub New()
            ' Both constructors pass the same table name, so an instance built for cloning has the
            ' same name as one built under an S018Table.
            MyBase.New("USERDATZUIDBER")

            ' Every column field is assigned before AddColumns runs; AddColumns reads these
            ' fields, so calling it earlier would pass it unassigned references instead of
            ' columns.
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
            ' PKEY is the only one of the thirteen columns flagged IsPKey, and it is a String
            ' column, the same column type the row's PKEY property exposes.
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
            ' IDX is the only Integer column; all other columns here are String, and the row's IDX
            ' property is typed Integer to match.
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
            ' The ID group (ID, IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB) and the VALUE group below
            ' use the same five suffixes in the same order; the same suffix pattern appears again
            ' in the CURRENCYID, INSTEADOFNULL and UNITID properties of S018RowView.
            IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
            IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
            IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
            IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
            IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

            ' AddColumns sets the order of Columns: PKEY, REFPKEY, IDX, then the ID group, then
            ' the VALUE group. InitClass is called after it, so it runs with all thirteen columns
            ' already registered.
            AddColumns()
            InitClass()
         End Sub

         ''' <summary>
         ''' Used when the table belongs to an S018Table: the parent is passed to the base
         ''' constructor together with the table name. The column setup that follows is the same as
         ''' in the protected constructor.
         ''' </summary>
         Public Sub New(parentTable As S018Table)
            MyBase.New("USERDATZUIDBER", parentTable)

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
            IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
            IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
            IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
            IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
            IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

            AddColumns()
            InitClass()
         End Sub

         ''' <summary>
         ''' Creates an empty instance through the protected constructor, passes it to InitClone and
         ''' returns whatever InitClone returns. The declared type is the base ModelTable, so
         ''' callers must cast the result back to USERDATZUIDBERTable to reach the typed column
         ''' fields.
         ''' </summary>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATZUIDBERTable())
         End Function

         ''' <summary>
         ''' Registers the column objects in the base Columns collection, in the order listed. Both
         ''' constructors call it only after every column field has been assigned.
         ''' </summary>
         Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(IDColumn)
            Columns.Add(IDFICColumn)
            Columns.Add(IDQMODEColumn)
            Columns.Add(IDINFOCONDPARAMColumn)
            Columns.Add(IDDBColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
         End Sub


         ''' <summary>
         ''' Runs for each row that NewRow creates. It writes the row's own RowIdentifier into the
         ''' primary-key column and returns the same object it received. For example, a row whose
         ''' RowIdentifier is "R1" leaves here with "R1" as its primary-key value.
         ''' </summary>
         Protected Overloads Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

            ' The key comes from the row itself rather than from a counter kept by the table, so
            ' NewRow needs no key argument and callers need no separate key step.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

         ''' <summary>
         ''' Returns the typed row through the base ModelRowBase signature. The row receives this
         ''' table in its constructor, and its accessors cast _container to USERDATZUIDBERTable, so
         ''' the two must agree.
         ''' </summary>
         Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New USERDATZUIDBERRow(Me))
         End Function

         ''' <summary>
         ''' Reports the same type that NewRow creates. If the row class is renamed or replaced,
         ''' this property and NewRow must change together.
         ''' </summary>
         Public Overrides ReadOnly Property RowType As Type
            Get
               Return GetType(USERDATZUIDBERRow)
            End Get
         End Property


         ''' <summary>
         ''' Always enumTableKind.Data for every instance; the value does not depend on the parent
         ''' table or on the rows.
         ''' </summary>
         Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
               Return enumTableKind.Data
            End Get
         End Property

         ''' <summary>
         ''' Typed row of the nested table. Every property goes through the base [Get]/[Set] with a
         ''' column taken from the owning table; the brackets around Get and Set are needed because
         ''' both are Visual Basic keywords.
         ''' </summary>
         Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As USERDATZUIDBERTable)
               MyBase.New(table)
            End Sub

            ''' <summary>
            ''' After NewRow, PKEY already holds the value that InitRow copied from RowIdentifier.
            ''' Writing it changes the row's key column directly.
            ''' </summary>
            Public Property PKEY() As String
               Get
                  ' CType raises InvalidCastException if _container is not a USERDATZUIDBERTable.
                  ' If _container is Nothing, the cast gives Nothing and the member access then
                  ' throws NullReferenceException.
                  Return [Get](CType(_container, USERDATZUIDBERTable).PKEYColumn)
               End Get
               Set(Value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).PKEYColumn, Value)
               End Set
            End Property


            ''' <summary>
            ''' REFPKEY is an ordinary String column with no key flag, and no code in this table
            ''' compares it with any parent key.
            ''' </summary>
            Public Property REFPKEY() As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
               End Get
               Set(Value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).REFPKEYColumn, Value)
               End Set
            End Property


            ''' <summary>
            ''' The only Integer accessor of the row, matching the ModelColumn(Of Integer) that both
            ''' constructors create for IDX.
            ''' </summary>
            Public Property IDX() As Integer
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).IDXColumn)
               End Get
               Set(Value As Integer)
                  [Set](CType(_container, USERDATZUIDBERTable).IDXColumn, Value)
               End Set
            End Property


            ''' <summary>
            ''' The five ID accessors mirror the five VALUE accessors further down, one per column,
            ''' in the same order in which AddColumns registers them.
            ''' </summary>
            Public Property ID() As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).IDColumn)
               End Get
               Set(Value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).IDColumn, Value)
               End Set
            End Property


            Public Property IDFIC() As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).IDFICColumn)
               End Get
               Set(Value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).IDFICColumn, Value)
               End Set
            End Property


            Public Property IDQMODE() As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
               End Get
               Set(Value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).IDQMODEColumn, Value)
               End Set
            End Property


            Public Property IDINFOCONDPARAM() As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
               End Get
               Set(Value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
               End Set
            End Property


            Public Property IDDB() As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).IDDBColumn)
               End Get
               Set(Value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).IDDBColumn, Value)
               End Set
            End Property


            ''' <summary>
            ''' The setter parameter is also named Value. Visual Basic names are case-insensitive,
            ''' so inside the Set block the name refers to the parameter and not to this property.
            ''' </summary>
            Public Property VALUE() As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).VALUEColumn)
               End Get
               Set(Value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).VALUEColumn, Value)
               End Set
            End Property


            Public Property VALUEFIC() As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
               End Get
               Set(Value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).VALUEFICColumn, Value)
               End Set
            End Property


            Public Property VALUEQMODE() As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
               End Get
               Set(Value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, Value)
               End Set
            End Property


            Public Property VALUEINFOCONDPARAM() As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(Value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
               End Set
            End Property


            Public Property VALUEDB() As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
               End Get
               Set(Value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).VALUEDBColumn, Value)
               End Set
            End Property


         End Class

      End Class

      Partial Public Class S018RowView
         Inherits ObroFen.Data.ModelRowView

         ''' <summary>
         ''' S018RowView accessors cast _container to S018View and call the generic [Get](Of
         ''' T)/[Set](Of T) with an explicit type argument matching each property's type.
         ''' DisplayName supplies the label that System.ComponentModel consumers, such as property
         ''' grids and data binding, show instead of the property name; here the label drops the
         ''' S018_ prefix.
         ''' </summary>
         <System.ComponentModel.DisplayName("ATRTYPE")>
         Public Property S018_ATRTYPE() As Integer
            Get
               Return [Get](Of Integer)(CType(_container, S018View).S018_ATRTYPEColumn)
            End Get
            Set(Value As Integer)
               ' The value goes straight to the column with no range check, so any Integer,
               ' including a negative one, reaches the view.
               [Set](Of Integer)(CType(_container, S018View).S018_ATRTYPEColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("BEZEICHNUNG")>
         Public Property S018_BEZEICHNUNG() As String
            Get
               Return [Get](Of String)(CType(_container, S018View).S018_BEZEICHNUNGColumn)
            End Get
            Set(Value As String)
               [Set](Of String)(CType(_container, S018View).S018_BEZEICHNUNGColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("CAPTIONVALUE")>
         Public Property S018_CAPTIONVALUE() As String
            Get
               Return [Get](Of String)(CType(_container, S018View).S018_CAPTIONVALUEColumn)
            End Get
            Set(Value As String)
               [Set](Of String)(CType(_container, S018View).S018_CAPTIONVALUEColumn, Value)
            End Set
         End Property


         ''' <summary>
         ''' The S018_ properties mix Integer, String, Boolean and Decimal types. The (Of T)
         ''' argument in each getter and setter must match the property's declared type.
         ''' </summary>
         <System.ComponentModel.DisplayName("COLORGRADIENT")>
         Public Property S018_COLORGRADIENT() As Boolean
            Get
               Return [Get](Of Boolean)(CType(_container, S018View).S018_COLORGRADIENTColumn)
            End Get
            Set(Value As Boolean)
               [Set](Of Boolean)(CType(_container, S018View).S018_COLORGRADIENTColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("COPYMODE")>
         Public Property S018_COPYMODE() As Integer
            Get
               Return [Get](Of Integer)(CType(_container, S018View).S018_COPYMODEColumn)
            End Get
            Set(Value As Integer)
               [Set](Of Integer)(CType(_container, S018View).S018_COPYMODEColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("DOMAINRESTRICTION")>
         Public Property S018_DOMAINRESTRICTION() As Integer
            Get
               Return [Get](Of Integer)(CType(_container, S018View).S018_DOMAINRESTRICTIONColumn)
            End Get
            Set(Value As Integer)
               [Set](Of Integer)(CType(_container, S018View).S018_DOMAINRESTRICTIONColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("ISATTRIBUTE")>
         Public Property S018_ISATTRIBUTE() As Boolean
            Get
               Return [Get](Of Boolean)(CType(_container, S018View).S018_ISATTRIBUTEColumn)
            End Get
            Set(Value As Boolean)
               [Set](Of Boolean)(CType(_container, S018View).S018_ISATTRIBUTEColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("MUSTSETDATE")>
         Public Property S018_MUSTSETDATE() As Integer
            Get
               Return [Get](Of Integer)(CType(_container, S018View).S018_MUSTSETDATEColumn)
            End Get
            Set(Value As Integer)
               [Set](Of Integer)(CType(_container, S018View).S018_MUSTSETDATEColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("NULLVALUEALLOWED")>
         Public Property S018_NULLVALUEALLOWED() As Integer
            Get
               Return [Get](Of Integer)(CType(_container, S018View).S018_NULLVALUEALLOWEDColumn)
            End Get
            Set(Value As Integer)
               [Set](Of Integer)(CType(_container, S018View).S018_NULLVALUEALLOWEDColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("ONLYONCE")>
         Public Property S018_ONLYONCE() As Boolean
            Get
               Return [Get](Of Boolean)(CType(_container, S018View).S018_ONLYONCEColumn)
            End Get
            Set(Value As Boolean)
               [Set](Of Boolean)(CType(_container, S018View).S018_ONLYONCEColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("PATTERN")>
         Public Property S018_PATTERN() As Integer
            Get
               Return [Get](Of Integer)(CType(_container, S018View).S018_PATTERNColumn)
            End Get
            Set(Value As Integer)
               [Set](Of Integer)(CType(_container, S018View).S018_PATTERNColumn, Value)
            End Set
         End Property


         ''' <summary>
         ''' Reads the view's S018_PKEYColumn, which is a different column object from the nested
         ''' table's PKEYColumn; nothing in these classes links the two.
         ''' </summary>
         <System.ComponentModel.DisplayName("PKEY")>
         Public Property S018_PKEY() As String
            Get
               Return [Get](Of String)(CType(_container, S018View).S018_PKEYColumn)
            End Get
            Set(Value As String)
               [Set](Of String)(CType(_container, S018View).S018_PKEYColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("PROTECT")>
         Public Property S018_PROTECT() As Boolean
            Get
               Return [Get](Of Boolean)(CType(_container, S018View).S018_PROTECTColumn)
            End Get
            Set(Value As Boolean)
               [Set](Of Boolean)(CType(_container, S018View).S018_PROTECTColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("TOOLTIPTEXT")>
         Public Property S018_TOOLTIPTEXT() As String
            Get
               Return [Get](Of String)(CType(_container, S018View).S018_TOOLTIPTEXTColumn)
            End Get
            Set(Value As String)
               [Set](Of String)(CType(_container, S018View).S018_TOOLTIPTEXTColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("UNITDECIMAL")>
         Public Property S018_UNITDECIMAL() As Integer
            Get
               Return [Get](Of Integer)(CType(_container, S018View).S018_UNITDECIMALColumn)
            End Get
            Set(Value As Integer)
               [Set](Of Integer)(CType(_container, S018View).S018_UNITDECIMALColumn, Value)
            End Set
         End Property


         ''' <summary>
         ''' UNITMAX and UNITMIN are the only Decimal accessors. Nothing here enforces UNITMIN ≤
         ''' UNITMAX, and neither getter looks at S018_USEUNITMAX or S018_USEUNITMIN before
         ''' returning a value.
         ''' </summary>
         <System.ComponentModel.DisplayName("UNITMAX")>
         Public Property S018_UNITMAX() As Decimal
            Get
               Return [Get](Of Decimal)(CType(_container, S018View).S018_UNITMAXColumn)
            End Get
            Set(Value As Decimal)
               [Set](Of Decimal)(CType(_container, S018View).S018_UNITMAXColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("UNITMIN")>
         Public Property S018_UNITMIN() As Decimal
            Get
               Return [Get](Of Decimal)(CType(_container, S018View).S018_UNITMINColumn)
            End Get
            Set(Value As Decimal)
               [Set](Of Decimal)(CType(_container, S018View).S018_UNITMINColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("")>
         Public Property S018_USEUNITMAX() As Boolean
            Get
               Return [Get](Of Boolean)(CType(_container, S018View).S018_USEUNITMAXColumn)
            End Get
            Set(Value As Boolean)
               [Set](Of Boolean)(CType(_container, S018View).S018_USEUNITMAXColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("")>
         Public Property S018_USEUNITMIN() As Boolean
            Get
               Return [Get](Of Boolean)(CType(_container, S018View).S018_USEUNITMINColumn)
            End Get
            Set(Value As Boolean)
               [Set](Of Boolean)(CType(_container, S018View).S018_USEUNITMINColumn, Value)
            End Set
         End Property


         ''' <summary>
         ''' A String accessor, unlike the Integer WITH… and MUSTSETDATE accessors around it; its
         ''' (Of String) argument must stay in step with the property type.
         ''' </summary>
         <System.ComponentModel.DisplayName("VARFIELDQMODE")>
         Public Property S018_VARFIELDQMODE() As String
            Get
               Return [Get](Of String)(CType(_container, S018View).S018_VARFIELDQMODEColumn)
            End Get
            Set(Value As String)
               [Set](Of String)(CType(_container, S018View).S018_VARFIELDQMODEColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("WITHCOLORSCALE")>
         Public Property S018_WITHCOLORSCALE() As Integer
            Get
               Return [Get](Of Integer)(CType(_container, S018View).S018_WITHCOLORSCALEColumn)
            End Get
            Set(Value As Integer)
               [Set](Of Integer)(CType(_container, S018View).S018_WITHCOLORSCALEColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("WITHDATE")>
         Public Property S018_WITHDATE() As Integer
            Get
               Return [Get](Of Integer)(CType(_container, S018View).S018_WITHDATEColumn)
            End Get
            Set(Value As Integer)
               [Set](Of Integer)(CType(_container, S018View).S018_WITHDATEColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("WITHREFERENCE")>
         Public Property S018_WITHREFERENCE() As Boolean
            Get
               Return [Get](Of Boolean)(CType(_container, S018View).S018_WITHREFERENCEColumn)
            End Get
            Set(Value As Boolean)
               [Set](Of Boolean)(CType(_container, S018View).S018_WITHREFERENCEColumn, Value)
            End Set
         End Property


         ''' <summary>
         ''' For the CURRENCYID, INSTEADOFNULL and UNITID groups, X_VALUE is displayed as X_DESC and
         ''' X_VALUEDB is displayed as plain X, while the FIC, INFOCONDPARAM and QMODE accessors
         ''' show their own property names. The five suffixes match the VALUE columns of
         ''' USERDATZUIDBERTable by name only.
         ''' </summary>
         <System.ComponentModel.DisplayName("CURRENCYID_DESC")>
         Public Property CURRENCYID_VALUE() As String
            Get
               Return [Get](Of String)(CType(_container, S018View).CURRENCYID_VALUEColumn)
            End Get
            Set(Value As String)
               [Set](Of String)(CType(_container, S018View).CURRENCYID_VALUEColumn, Value)
            End Set
         End Property


         ''' <summary>
         ''' Setting this changes only CURRENCYID_VALUEDBColumn; the CURRENCYID_VALUE text shown as
         ''' CURRENCYID_DESC is a separate column and is not updated along with it.
         ''' </summary>
         <System.ComponentModel.DisplayName("CURRENCYID")>
         Public Property CURRENCYID_VALUEDB() As String
            Get
               Return [Get](Of String)(CType(_container, S018View).CURRENCYID_VALUEDBColumn)
            End Get
            Set(Value As String)
               [Set](Of String)(CType(_container, S018View).CURRENCYID_VALUEDBColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("CURRENCYID_VALUEFIC")>
         Public Property CURRENCYID_VALUEFIC() As String
            Get
               Return [Get](Of String)(CType(_container, S018View).CURRENCYID_VALUEFICColumn)
            End Get
            Set(Value As String)
               [Set](Of String)(CType(_container, S018View).CURRENCYID_VALUEFICColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("CURRENCYID_VALUEINFOCONDPARAM")>
         Public Property CURRENCYID_VALUEINFOCONDPARAM() As String
            Get
               Return [Get](Of String)(CType(_container, S018View).CURRENCYID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(Value As String)
               [Set](Of String)(CType(_container, S018View).CURRENCYID_VALUEINFOCONDPARAMColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("CURRENCYID_VALUEQMODE")>
         Public Property CURRENCYID_VALUEQMODE() As String
            Get
               Return [Get](Of String)(CType(_container, S018View).CURRENCYID_VALUEQMODEColumn)
            End Get
            Set(Value As String)
               [Set](Of String)(CType(_container, S018View).CURRENCYID_VALUEQMODEColumn, Value)
            End Set
         End Property


         ''' <summary>
         ''' The INSTEADOFNULL group repeats the five-accessor layout of CURRENCYID, each accessor
         ''' backed by its own S018View column object.
         ''' </summary>
         <System.ComponentModel.DisplayName("INSTEADOFNULL_DESC")>
         Public Property INSTEADOFNULL_VALUE() As String
            Get
               Return [Get](Of String)(CType(_container, S018View).INSTEADOFNULL_VALUEColumn)
            End Get
            Set(Value As String)
               [Set](Of String)(CType(_container, S018View).INSTEADOFNULL_VALUEColumn, Value)
            End Set
         End Property


         ''' <summary>
         ''' As with CURRENCYID, the property ending in VALUEDB is the one labelled with the plain
         ''' group name.
         ''' </summary>
         <System.ComponentModel.DisplayName("INSTEADOFNULL")>
         Public Property INSTEADOFNULL_VALUEDB() As String
            Get
               Return [Get](Of String)(CType(_container, S018View).INSTEADOFNULL_VALUEDBColumn)
            End Get
            Set(Value As String)
               [Set](Of String)(CType(_container, S018View).INSTEADOFNULL_VALUEDBColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("INSTEADOFNULL_VALUEFIC")>
         Public Property INSTEADOFNULL_VALUEFIC() As String
            Get
               Return [Get](Of String)(CType(_container, S018View).INSTEADOFNULL_VALUEFICColumn)
            End Get
            Set(Value As String)
               [Set](Of String)(CType(_container, S018View).INSTEADOFNULL_VALUEFICColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("INSTEADOFNULL_VALUEINFOCONDPARAM")>
         Public Property INSTEADOFNULL_VALUEINFOCONDPARAM() As String
            Get
               Return [Get](Of String)(CType(_container, S018View).INSTEADOFNULL_VALUEINFOCONDPARAMColumn)
            End Get
            Set(Value As String)
               [Set](Of String)(CType(_container, S018View).INSTEADOFNULL_VALUEINFOCONDPARAMColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("INSTEADOFNULL_VALUEQMODE")>
         Public Property INSTEADOFNULL_VALUEQMODE() As String
            Get
               Return [Get](Of String)(CType(_container, S018View).INSTEADOFNULL_VALUEQMODEColumn)
            End Get
            Set(Value As String)
               [Set](Of String)(CType(_container, S018View).INSTEADOFNULL_VALUEQMODEColumn, Value)
            End Set
         End Property


         ''' <summary>
         ''' The UNITID group also has all five accessors; none of them reads or checks
         ''' S018_UNITDECIMAL, S018_UNITMIN or S018_UNITMAX.
         ''' </summary>
         <System.ComponentModel.DisplayName("UNITID_DESC")>
         Public Property UNITID_VALUE() As String
            Get
               Return [Get](Of String)(CType(_container, S018View).UNITID_VALUEColumn)
            End Get
            Set(Value As String)
               [Set](Of String)(CType(_container, S018View).UNITID_VALUEColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("UNITID")>
         Public Property UNITID_VALUEDB() As String
            Get
               Return [Get](Of String)(CType(_container, S018View).UNITID_VALUEDBColumn)
            End Get
            Set(Value As String)
               [Set](Of String)(CType(_container, S018View).UNITID_VALUEDBColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("UNITID_VALUEFIC")>
         Public Property UNITID_VALUEFIC() As String
            Get
               Return [Get](Of String)(CType(_container, S018View).UNITID_VALUEFICColumn)
            End Get
            Set(Value As String)
               [Set](Of String)(CType(_container, S018View).UNITID_VALUEFICColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("UNITID_VALUEINFOCONDPARAM")>
         Public Property UNITID_VALUEINFOCONDPARAM() As String
            Get
               Return [Get](Of String)(CType(_container, S018View).UNITID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(Value As String)
               [Set](Of String)(CType(_container, S018View).UNITID_VALUEINFOCONDPARAMColumn, Value)
            End Set
         End Property


         <System.ComponentModel.DisplayName("UNITID_VALUEQMODE")>
         Public Property UNITID_VALUEQMODE() As String
            Get
               Return [Get](Of String)(CType(_container, S018View).UNITID_VALUEQMODEColumn)
            End Get
            Set(Value As String)
               [Set](Of String)(CType(_container, S018View).UNITID_VALUEQMODEColumn, Value)
            End Set
         End Property


         ''' <summary>
         ''' VARFIELDCONTEXT appears only with this VALUE accessor, displayed as
         ''' VARFIELDCONTEXT_DESC, with no VALUEDB, FIC, INFOCONDPARAM or QMODE companions such as
         ''' the other three groups have.
         ''' </summary>
         <System.ComponentModel.DisplayName("VARFIELDCONTEXT_DESC")>
         Public Property VARFIELDCONTEXT_VALUE() As String
            Get
               Return [Get](Of String)(CType(_container, S018View).VARFIELDCONTEXT_VALUEColumn)
            End Get
            Set(Value As String)
               [Set](Of String)(CType(_container, S018View).VARFIELDCONTEXT_VALUEColumn, Value)
            End Set
         End Property


      End Class

   End Class

End Namespace
