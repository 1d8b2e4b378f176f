' Defines the typed model for LIST data: a LIST table, four single-row relation tables tied to a
' LIST row through REFPKEY, and a flattened view that shows LIST values together with CONTEXT and
' QUICKVIEW values as one row. LISTTable, when built from a LISTDocument, creates its columns,
' then its six child tables, then a relation from its PKEY to each child's REFPKEY. LISTRow reads
' and writes cells through the column fields of its containing table. It finds child rows by
' looking up its own PKEY in the child table's REFPKEY index, and some getters create child rows
' that are missing. LISTView's CreateColumns maps view columns onto those table columns, turning
' several Int16 and Int32 flags into Booleans, and LISTRowView reads and writes through the
' resulting view columns.
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Common.CommonFunctions.ThrowExceptionChecks


Namespace BaseTypes.PS.LIST


    Partial Public Class LISTView
        Inherits ObroFen.Data.Specialized.ModelView


        ''' <summary>
        ''' Table named "LIST" whose rows are LISTRow objects. It can be built in two ways: the
        ''' public constructor takes a LISTDocument and builds columns, child tables and relations,
        ''' while the protected parameterless one builds only the columns and is used by Clone.
        ''' Every column field is ReadOnly and is assigned in both constructors. A new column
        ''' therefore needs a field, a creation line in each constructor, a line in AddColumns and
        ''' an accessor in LISTRow, plus a view column in LISTView.CreateColumns if the view should
        ''' show it.
        ''' </summary>
        Public Class LISTTable
            Inherits ObroFen.Data.Specialized.ModelTable


            ''' <summary>
            ''' Primary key column, flagged with IsPKey in both constructors. InitRow fills it for
            ''' every new row with the shared initialPrimaryKeyValue, so new LISTRows all begin with
            ''' the same key until one is assigned. LISTRow's child getters search by the current
            ''' value of this column, so child rows created while a row still has the initial key
            ''' carry that same initial key as their REFPKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)                           'PK
            ''' <summary>
            ''' String columns such as this one are created with a name only, while every numeric
            ''' column passes an explicit default. A string cell's value before it is first set
            ''' therefore comes from ModelColumn's own handling, not from this file.
            ''' </summary>
            Public ReadOnly BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String)                    'BEZEICHNUNG
            Public ReadOnly QMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)                          'QMODE
            Public ReadOnly LFDNRColumn As ObroFen.Data.Generic.ModelColumn(Of String)                          'LFDNR
            Public ReadOnly TABLESELECTORSColumn As ObroFen.Data.Generic.ModelColumn(Of String)                 'TABLESELECTORS
            Public ReadOnly PRECONDITIONColumn As ObroFen.Data.Generic.ModelColumn(Of String)                   'PRECONDITION
            Public ReadOnly VALUELISTCONDITIONColumn As ObroFen.Data.Generic.ModelColumn(Of String)             'VALUELISTCONDITION
            ''' <summary>
            ''' The USAGE columns are Int16 with default 0 and stay Int16 in the view. The intUsage
            ''' columns further down are also stored as Int16, but the view shows them as Booleans,
            ''' so two similarly named columns reach LISTRowView callers as different types.
            ''' </summary>
            Public ReadOnly USAGEINFIColumn As ObroFen.Data.Generic.ModelColumn(Of Int16)                      'USAGEINFI
            Public ReadOnly USAGEAPDFColumn As ObroFen.Data.Generic.ModelColumn(Of Int16)                       'USAGEAPDF
            Public ReadOnly USAGEDETAILColumn As ObroFen.Data.Generic.ModelColumn(Of Int16)                     'USAGEDETAIL
            ''' <summary>
            ''' Int32 column with default 0. The view exposes it as an Integer without a converter,
            ''' so any stored number passes through unchanged.
            ''' </summary>
            Public ReadOnly COPYMODEColumn As ObroFen.Data.Generic.ModelColumn(Of Int32)                        'COPYMODE
            Public ReadOnly DOMAINRESTRICTIONColumn As ObroFen.Data.Generic.ModelColumn(Of Int32)               'DOMAINRESTRICTION
            Public ReadOnly USAGESYSTEMColumn As ObroFen.Data.Generic.ModelColumn(Of Int16)                     'USAGESYSTEM
            Public ReadOnly FIINSERTMODEMAINColumn As ObroFen.Data.Generic.ModelColumn(Of Int32)                'FIINSERTMODEMAIN
            Public ReadOnly INDCNTXCOLFUNCColumn As ObroFen.Data.Generic.ModelColumn(Of String)                 'INDCNTXCOLFUNC
            Public ReadOnly INDQMODECOLFUNCColumn As ObroFen.Data.Generic.ModelColumn(Of String)                'INDQMODECOLFUNC
            Public ReadOnly INDICPARAMCOLFUNCColumn As ObroFen.Data.Generic.ModelColumn(Of String)              'INDICPARAMCOLFUNC
            Public ReadOnly INDHIDDENColumn As ObroFen.Data.Generic.ModelColumn(Of Int16)                       'INDHIDDEN
            ''' <summary>
            ''' Stored as Int16 with default 0. LISTView.CreateColumns wraps it in an
            ''' Int16BooleanConverter, so LISTRowView.LIST_EDITABLE sees a Boolean while
            ''' LISTRow.EDITABLE sees the raw number.
            ''' </summary>
            Public ReadOnly EDITABLEColumn As ObroFen.Data.Generic.ModelColumn(Of Int16)                        'EDITABLE
            Public ReadOnly ALLOWNEWROWColumn As ObroFen.Data.Generic.ModelColumn(Of Int16)                     'ALLOWNEWROW
            Public ReadOnly NEWROWPATTERNColumn As ObroFen.Data.Generic.ModelColumn(Of String)                 'NEWROWPATTERN
            Public ReadOnly ROWCOLORDEFColumn As ObroFen.Data.Generic.ModelColumn(Of String)                    'ROWCOLORDEF
            Public ReadOnly LOCKOPENRECORDColumn As ObroFen.Data.Generic.ModelColumn(Of Int16)                  'LOCKOPENRECORD
            Public ReadOnly BROWSABLEColumn As ObroFen.Data.Generic.ModelColumn(Of Int16)                       'BROWSABLE
            ''' <summary>
            ''' Plain string column. The table attaches no meaning to its content; the view passes
            ''' it through as String with no converter.
            ''' </summary>
            Public ReadOnly SERIALIZATIONColumn As ObroFen.Data.Generic.ModelColumn(Of String)                  'SERIALIZATION
            Public ReadOnly COLUMNAUTOWIDTHColumn As ObroFen.Data.Generic.ModelColumn(Of Int16)                 'COLUMNAUTOWIDTH
            Public ReadOnly HIDEVERTICALLINESColumn As ObroFen.Data.Generic.ModelColumn(Of Int16)               'HIDEVERTICALLINES
            Public ReadOnly HIDEHORIZONTALLINESColumn As ObroFen.Data.Generic.ModelColumn(Of Int16)             'HIDEHORIZONTALLINES
            Public ReadOnly SHOWSEARCHPANELColumn As ObroFen.Data.Generic.ModelColumn(Of Int16)                 'SHOWSEARCHPANEL
            Public ReadOnly SCROLLANIMATIONColumn As ObroFen.Data.Generic.ModelColumn(Of Int16)                 'SCROLLANIMATION
            Public ReadOnly USEROWTEMPLATEColumn As ObroFen.Data.Generic.ModelColumn(Of Int16)                  'USEROWTEMPLATE
            Public ReadOnly ROWTEMPLATEColumn As ObroFen.Data.Generic.ModelColumn(Of String)                    'ROWTEMPLATE
            ''' <summary>
            ''' Stored as Int16 default 0 like USAGEINFI, but shown in the view as Boolean through
            ''' an Int16BooleanConverter, unlike USAGEINFI, which the view keeps numeric.
            ''' </summary>
            Public ReadOnly intUsageINFIColumn As ObroFen.Data.Generic.ModelColumn(Of Int16)                    'intUsageINFI
            Public ReadOnly intUsageAPDFColumn As ObroFen.Data.Generic.ModelColumn(Of Int16)                    'intUsageAPDF
            Public ReadOnly intUsageDetailColumn As ObroFen.Data.Generic.ModelColumn(Of Int16)                 'intUsageDetail
            Public ReadOnly ROWTEMPLATEALLROWSColumn As ObroFen.Data.Generic.ModelColumn(Of Int16)              'ROWTEMPLATEALLROWS
            Public ReadOnly USEROWHEIGHTColumn As ObroFen.Data.Generic.ModelColumn(Of Int16)                    'USEROWHEIGHT
            ''' <summary>
            ''' MINROWHEIGHT and MAXROWHEIGHT are Double columns with default 0.0. The table stores
            ''' the two independently, and no code here relates one to the other.
            ''' </summary>
            Public ReadOnly MINROWHEIGHTColumn As ObroFen.Data.Generic.ModelColumn(Of Double)                   'MINROWHEIGHT
            Public ReadOnly MAXROWHEIGHTColumn As ObroFen.Data.Generic.ModelColumn(Of Double)                   'MAXROWHEIGHT
            ''' <summary>
            ''' Default 400, and FILEVIEWERWIDTH is the only other column with a nonzero default.
            ''' The matching view columns in CreateColumns repeat the 400, so both layers report the
            ''' same value for an unset cell.
            ''' </summary>
            Public ReadOnly QUICKVIEWWIDTHColumn As ObroFen.Data.Generic.ModelColumn(Of Int32)                  'QUICKVIEWWIDTH
            Public ReadOnly SELECTMODUSColumn As ObroFen.Data.Generic.ModelColumn(Of Int32)                     'SELECTMODUS
            ''' <summary>
            ''' The HIDEFUNCTIONGROUP columns are stored as Int32 rather than Int16. That is why
            ''' CreateColumns pairs them with Int32BooleanConverter instead of the Int16 converter
            ''' used for the other flags.
            ''' </summary>
            Public ReadOnly HIDEFUNCTIONGROUP1Column As ObroFen.Data.Generic.ModelColumn(Of Int32)              'HIDEFUNCTIONGROUP1
            Public ReadOnly HIDEFUNCTIONGROUP2Column As ObroFen.Data.Generic.ModelColumn(Of Int32)              'HIDEFUNCTIONGROUP2
            Public ReadOnly FILEVIEWERWIDTHColumn As ObroFen.Data.Generic.ModelColumn(Of Int32)                 'FILEVIEWERWIDTH
            ''' <summary>
            ''' Stored as Int32 and shown in the view as Boolean through Int32BooleanConverter.
            ''' SELECTMODUS, also Int32, stays an Integer in the view.
            ''' </summary>
            Public ReadOnly MULTISELECTMODEColumn As ObroFen.Data.Generic.ModelColumn(Of Int32)                 'MULTISELECTMODE
            ''' <summary>
            ''' Int16 with default 0. Like INDHIDDEN and the USAGE columns, the view keeps it as
            ''' Int16 rather than converting it to Boolean.
            ''' </summary>
            Public ReadOnly SHOWAPPENDIXColumn As ObroFen.Data.Generic.ModelColumn(Of Int16)                    'SHOWAPPENDIX



            ''' <summary>
            ''' Parameterless constructor; in the shown code only Clone calls it. It passes just the
            ''' table name to the base, and creates and adds the same columns as the document
            ''' constructor. It creates no child tables and no relations itself; anything beyond
            ''' columns comes from InitClone. Its column list must match the public constructor's,
            ''' or clones differ in shape from the tables they copy.
            ''' </summary>
            Protected Sub New()
                MyBase.New("LIST")

                ' The With block sets IsPKey before the column is stored in the field. The flag is
                ' therefore in place by the time AddColumns hands the column to the Columns
                ' collection.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
                QMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("QMODE")
                LFDNRColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("LFDNR")
                TABLESELECTORSColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("TABLESELECTORS")
                PRECONDITIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PRECONDITION")
                VALUELISTCONDITIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUELISTCONDITION")
                ' Numeric columns take their default as the second constructor argument. For these
                ' Int16 flags the literal 0 becomes the Int16 default, so a new row reads 0 until
                ' set.
                USAGEINFIColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("USAGEINFI", 0)
                USAGEAPDFColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("USAGEAPDF", 0)
                USAGEDETAILColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("USAGEDETAIL", 0)
                COPYMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("COPYMODE", 0)
                DOMAINRESTRICTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("DOMAINRESTRICTION", 0)
                USAGESYSTEMColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("USAGESYSTEM", 0)
                FIINSERTMODEMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("FIINSERTMODEMAIN", 0)
                INDCNTXCOLFUNCColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("INDCNTXCOLFUNC")
                INDQMODECOLFUNCColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("INDQMODECOLFUNC")
                INDICPARAMCOLFUNCColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("INDICPARAMCOLFUNC")
                INDHIDDENColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("INDHIDDEN", 0)
                EDITABLEColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("EDITABLE", 0)
                ALLOWNEWROWColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("ALLOWNEWROW", 0)
                NEWROWPATTERNColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("NEWROWPATTERN")
                ROWCOLORDEFColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ROWCOLORDEF")
                LOCKOPENRECORDColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("LOCKOPENRECORD", 0)
                BROWSABLEColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("BROWSABLE", 0)
                SERIALIZATIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("SERIALIZATION")
                COLUMNAUTOWIDTHColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("COLUMNAUTOWIDTH", 0)
                HIDEVERTICALLINESColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("HIDEVERTICALLINES", 0)
                HIDEHORIZONTALLINESColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("HIDEHORIZONTALLINES", 0)
                SHOWSEARCHPANELColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("SHOWSEARCHPANEL", 0)
                SCROLLANIMATIONColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("SCROLLANIMATION", 0)
                USEROWTEMPLATEColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("USEROWTEMPLATE", 0)
                ROWTEMPLATEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ROWTEMPLATE")
                intUsageINFIColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("intUsageINFI", 0)
                intUsageAPDFColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("intUsageAPDF", 0)
                intUsageDetailColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("intUsageDetail", 0)
                ROWTEMPLATEALLROWSColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("ROWTEMPLATEALLROWS", 0)
                USEROWHEIGHTColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("USEROWHEIGHT", 0)
                ' The Double defaults are written as 0.0 so the literal matches the column's type
                ' argument.
                MINROWHEIGHTColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("MINROWHEIGHT", 0.0)
                MAXROWHEIGHTColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("MAXROWHEIGHT", 0.0)
                ' One of the two columns with the nonzero default 400. The view column created in
                ' LISTView.CreateColumns passes the same 400.
                QUICKVIEWWIDTHColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("QUICKVIEWWIDTH", 400)
                SELECTMODUSColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("SELECTMODUS", 0)
                HIDEFUNCTIONGROUP1Column = New ObroFen.Data.Generic.ModelColumn(Of Int32)("HIDEFUNCTIONGROUP1", 0)
                HIDEFUNCTIONGROUP2Column = New ObroFen.Data.Generic.ModelColumn(Of Int32)("HIDEFUNCTIONGROUP2", 0)
                FILEVIEWERWIDTHColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("FILEVIEWERWIDTH", 400)
                MULTISELECTMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("MULTISELECTMODE", 0)
                SHOWAPPENDIXColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("SHOWAPPENDIX", 0)


                ' AddColumns reads every column field, so it has to follow all the assignments
                ' above. Called earlier, it would pass Nothing for each column not yet created.
                AddColumns()
                ' InitClass comes from the base class and is the last step in both LISTTable
                ' constructors, run once all columns exist.
                InitClass()

            End Sub


            ''' <summary>
            ''' Builds the complete LIST table for a document in a fixed order: columns, child
            ''' tables, relations, then InitClass. The relations look up this table's PKEY with
            ''' Columns.Column and each child's REFPKEY with Column(table, column). Both lookups
            ''' need the columns already added and the child tables already created, so reordering
            ''' these steps breaks relation creation.
            ''' </summary>
            Public Sub New(ByVal document As LISTDocument)
                MyBase.New("LIST", document)

                ' Same column list, types and defaults as the protected constructor. A change to
                ' either block has to be mirrored in the other, because Clone builds through the
                ' protected one.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
                QMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("QMODE")
                LFDNRColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("LFDNR")
                TABLESELECTORSColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("TABLESELECTORS")
                PRECONDITIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PRECONDITION")
                VALUELISTCONDITIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUELISTCONDITION")
                USAGEINFIColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("USAGEINFI", 0)
                USAGEAPDFColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("USAGEAPDF", 0)
                USAGEDETAILColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("USAGEDETAIL", 0)
                COPYMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("COPYMODE", 0)
                DOMAINRESTRICTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("DOMAINRESTRICTION", 0)
                USAGESYSTEMColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("USAGESYSTEM", 0)
                FIINSERTMODEMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("FIINSERTMODEMAIN", 0)
                INDCNTXCOLFUNCColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("INDCNTXCOLFUNC")
                INDQMODECOLFUNCColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("INDQMODECOLFUNC")
                INDICPARAMCOLFUNCColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("INDICPARAMCOLFUNC")
                INDHIDDENColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("INDHIDDEN", 0)
                EDITABLEColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("EDITABLE", 0)
                ALLOWNEWROWColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("ALLOWNEWROW", 0)
                NEWROWPATTERNColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("NEWROWPATTERN")
                ROWCOLORDEFColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ROWCOLORDEF")
                LOCKOPENRECORDColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("LOCKOPENRECORD", 0)
                BROWSABLEColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("BROWSABLE", 0)
                SERIALIZATIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("SERIALIZATION")
                COLUMNAUTOWIDTHColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("COLUMNAUTOWIDTH", 0)
                HIDEVERTICALLINESColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("HIDEVERTICALLINES", 0)
                HIDEHORIZONTALLINESColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("HIDEHORIZONTALLINES", 0)
                SHOWSEARCHPANELColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("SHOWSEARCHPANEL", 0)
                SCROLLANIMATIONColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("SCROLLANIMATION", 0)
                USEROWTEMPLATEColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("USEROWTEMPLATE", 0)
                ROWTEMPLATEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ROWTEMPLATE")
                intUsageINFIColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("intUsageINFI", 0)
                intUsageAPDFColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("intUsageAPDF", 0)
                intUsageDetailColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("intUsageDetail", 0)
                ROWTEMPLATEALLROWSColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("ROWTEMPLATEALLROWS", 0)
                USEROWHEIGHTColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("USEROWHEIGHT", 0)
                MINROWHEIGHTColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("MINROWHEIGHT", 0.0)
                MAXROWHEIGHTColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("MAXROWHEIGHT", 0.0)
                QUICKVIEWWIDTHColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("QUICKVIEWWIDTH", 400)
                SELECTMODUSColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("SELECTMODUS", 0)
                HIDEFUNCTIONGROUP1Column = New ObroFen.Data.Generic.ModelColumn(Of Int32)("HIDEFUNCTIONGROUP1", 0)
                HIDEFUNCTIONGROUP2Column = New ObroFen.Data.Generic.ModelColumn(Of Int32)("HIDEFUNCTIONGROUP2", 0)
                FILEVIEWERWIDTHColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("FILEVIEWERWIDTH", 400)
                MULTISELECTMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("MULTISELECTMODE", 0)
                SHOWAPPENDIXColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16)("SHOWAPPENDIX", 0)

                ' Adding the columns first makes PKEY available to the Columns.Column("PKEY")
                ' lookups in the CreateRelation calls below.
                AddColumns()
                ' Creates the six child tables that the relations below name. CreateChildTables is
                ' Overridable, but the relation calls here always name the same six tables and
                ' their REFPKEY columns, so an override must still provide tables with those
                ' names.
                CreateChildTables()

                ' Each relation links this table's PKEY to one child table's REFPKEY and is named
                ' "LIST_" plus the child table name. All six calls pass the same final True.
                ' LISTRow treats LISTST02 and LISTST01 as indexed lists of child rows, and the
                ' other four as a single row each.
                CreateRelation("LIST_LISTST02", Columns.Column("PKEY"), Column("LISTST02", "REFPKEY"), True)
                ' Relation for LISTST01; LISTRow reaches it through LISTST01_Row and
                ' LISTST01_Rows.
                CreateRelation("LIST_LISTST01", Columns.Column("PKEY"), Column("LISTST01", "REFPKEY"), True)
                ' Relation for the table behind LISTRow.Author, which stores its value in VALUEDB
                ' and VALUE of the single matching row.
                CreateRelation("LIST_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
                ' Relation for the table behind LISTRow.LastModifiedBy, which uses the same
                ' single-row pattern as Author.
                CreateRelation("LIST_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
                ' Relation for CONTEXT. Besides LISTRow.CONTEXT, the view flattens seven of that
                ' table's columns into LISTView.
                CreateRelation("LIST_CONTEXT", Columns.Column("PKEY"), Column("CONTEXT", "REFPKEY"), True)
                ' Relation for QUICKVIEW. The view flattens five of that table's columns into
                ' LISTView.
                CreateRelation("LIST_QUICKVIEW", Columns.Column("PKEY"), Column("QUICKVIEW", "REFPKEY"), True)
                ' InitClass runs after the relations, so whatever it does sees the finished
                ' structure of columns, child tables and relations.
                InitClass()

            End Sub


            ''' <summary>
            ''' Builds the copy with the protected parameterless constructor and passes it to the
            ''' base InitClone. No document is given, and the constructor used creates no child
            ''' tables or relations; what InitClone adds is decided by the base class.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New LISTTable())
            End Function


            ''' <summary>
            ''' Adds the column fields to Columns in a fixed order, with PKEY first; that order is
            ''' the column order of the table. Both constructors call it, and it is not Overridable.
            ''' A new column field needs one line here, or it is never part of the table.
            ''' </summary>
            Protected Sub AddColumns()
                ' PKEY is added first, matching its role as primary key and the order used in the
                ' child tables.
                Columns.Add(PKEYColumn)
                Columns.Add(BEZEICHNUNGColumn)
                Columns.Add(QMODEColumn)
                Columns.Add(LFDNRColumn)
                Columns.Add(TABLESELECTORSColumn)
                Columns.Add(PRECONDITIONColumn)
                Columns.Add(VALUELISTCONDITIONColumn)
                Columns.Add(USAGEINFIColumn)
                Columns.Add(USAGEAPDFColumn)
                Columns.Add(USAGEDETAILColumn)
                Columns.Add(COPYMODEColumn)
                Columns.Add(DOMAINRESTRICTIONColumn)
                Columns.Add(USAGESYSTEMColumn)
                Columns.Add(FIINSERTMODEMAINColumn)
                Columns.Add(INDCNTXCOLFUNCColumn)
                Columns.Add(INDQMODECOLFUNCColumn)
                Columns.Add(INDICPARAMCOLFUNCColumn)
                Columns.Add(INDHIDDENColumn)
                Columns.Add(EDITABLEColumn)
                Columns.Add(ALLOWNEWROWColumn)
                Columns.Add(NEWROWPATTERNColumn)
                Columns.Add(ROWCOLORDEFColumn)
                Columns.Add(LOCKOPENRECORDColumn)
                Columns.Add(BROWSABLEColumn)
                Columns.Add(SERIALIZATIONColumn)
                Columns.Add(COLUMNAUTOWIDTHColumn)
                Columns.Add(HIDEVERTICALLINESColumn)
                Columns.Add(HIDEHORIZONTALLINESColumn)
                Columns.Add(SHOWSEARCHPANELColumn)
                Columns.Add(SCROLLANIMATIONColumn)
                Columns.Add(USEROWTEMPLATEColumn)
                Columns.Add(ROWTEMPLATEColumn)
                Columns.Add(intUsageINFIColumn)
                Columns.Add(intUsageAPDFColumn)
                Columns.Add(intUsageDetailColumn)
                Columns.Add(ROWTEMPLATEALLROWSColumn)
                Columns.Add(USEROWHEIGHTColumn)
                Columns.Add(MINROWHEIGHTColumn)
                Columns.Add(MAXROWHEIGHTColumn)
                Columns.Add(QUICKVIEWWIDTHColumn)
                Columns.Add(SELECTMODUSColumn)
                Columns.Add(HIDEFUNCTIONGROUP1Column)
                Columns.Add(HIDEFUNCTIONGROUP2Column)
                Columns.Add(FILEVIEWERWIDTHColumn)
                Columns.Add(MULTISELECTMODEColumn)
                Columns.Add(SHOWAPPENDIXColumn)

            End Sub


            ''' <summary>
            ''' Creates the six child tables, passing this table to each constructor as parent. The
            ''' local variables are never read again; after this method the tables remain reachable
            ''' only through what their constructors do with Me. The document constructor then
            ''' refers to them by table name in CreateRelation.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                ' LISTST02Table is defined in LISTST02View. LISTRow.LISTST02_Row relies on its
                ' REFPKEYColumn index and its PKEY, REFPKEY and IDX columns.
                Dim childLISTST02 As New LISTST02View.LISTST02Table(Me)
                ' LISTST01Table comes from LISTST01View and is used the same way as LISTST02 by
                ' LISTST01_Row.
                Dim childLISTST01 As New LISTST01View.LISTST01Table(Me)
                ' USERDATZUIDBERTable's public constructor accepts only a LISTTable, so it can be
                ' created only as a child of a LIST table.
                Dim childUSERDATZUIDBER As New LISTView.USERDATZUIDBERTable(Me)
                Dim childUSERDATAENIDBER As New LISTView.USERDATAENIDBERTable(Me)
                ' CONTEXTTable is nested in LISTView. Its AddColumns tags VALUE1 and VALUE2 with
                ' ColFunction values.
                Dim childCONTEXT As New CONTEXTTable(Me)
                ' QUICKVIEWTable has the same layout as CONTEXTTable minus VALUE1 and VALUE2.
                Dim childQUICKVIEW As New QUICKVIEWTable(Me)

            End Sub


            ''' <summary>
            ''' Ignores parentRelation and parentRow and returns a view built with
            ''' LISTView(LISTTable). The relation and parent row passed in therefore never reach the
            ''' view; the relation-based LISTView constructors are not used here.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Return New LISTView(Me)
            End Function


            ''' <summary>
            ''' Gives every new LIST row the base class's shared initialPrimaryKeyValue as its key.
            ''' The four relation tables below instead use the row's own RowIdentifier, so only LIST
            ''' rows start out sharing one key value.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
                Return result
            End Function


            ''' <summary>
            ''' Creates a LISTRow bound to this table and runs it through InitRow. Nothing here adds
            ''' the row to the table; the child-row getters in LISTRow show the pattern of following
            ''' NewRow with AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New LISTRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class that NewRow creates, or code that relies on RowType sees a
            ''' type different from the rows it actually gets.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(LISTRow)
                End Get
            End Property

            ''' <summary>
            ''' LIST reports NORMAL, while each of its four nested child tables reports RELATION.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.NORMAL
                End Get
            End Property


            ''' <summary>
            ''' Typed row of the LIST table. Each column property casts _container to LISTTable and
            ''' reads or writes through that table's column field with the generic Get and Set, so a
            ''' LISTRow works only inside a LISTTable. Child access uses the current PKEY as the key
            ''' in the child table's REFPKEY index. The single-row getters create a child row when
            ''' none exists, so even reading them can add data.
            ''' </summary>
            Public Class LISTRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Binds the row to its table through the base constructor; _container, used by
                ''' every accessor, comes from there.
                ''' </summary>
                Public Sub New(ByVal table As LISTTable)
                    MyBase.new(table)
                End Sub

                ''' <summary>
                ''' Every child lookup below searches by the value this property returns. The setter
                ''' only writes the PKEY cell, so child rows added earlier keep the REFPKEY they
                ''' were given.
                ''' </summary>
                Public Property PKEY As String                                                    'PK
                    Get
                        ' DirectCast throws InvalidCastException if _container is not a LISTTable.
                        ' Every accessor in this class uses the same cast.
                        Return [Get](Of String)(DirectCast(_container, LISTTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, LISTTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG As String                                             'BEZEICHNUNG
                    Get
                        Return [Get](Of String)(DirectCast(_container, LISTTable).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, LISTTable).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                Public Property QMODE As String                                                   'QMODE
                    Get
                        Return [Get](Of String)(DirectCast(_container, LISTTable).QMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, LISTTable).QMODEColumn, value)
                    End Set
                End Property

                Public Property LFDNR As String                                                   'LFDNR
                    Get
                        Return [Get](Of String)(DirectCast(_container, LISTTable).LFDNRColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, LISTTable).LFDNRColumn, value)
                    End Set
                End Property

                Public Property TABLESELECTORS As String                                          'TABLESELECTORS
                    Get
                        Return [Get](Of String)(DirectCast(_container, LISTTable).TABLESELECTORSColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, LISTTable).TABLESELECTORSColumn, value)
                    End Set
                End Property

                Public Property PRECONDITION As String                                            'PRECONDITION
                    Get
                        Return [Get](Of String)(DirectCast(_container, LISTTable).PRECONDITIONColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, LISTTable).PRECONDITIONColumn, value)
                    End Set
                End Property

                Public Property VALUELISTCONDITION As String                                      'VALUELISTCONDITION
                    Get
                        Return [Get](Of String)(DirectCast(_container, LISTTable).VALUELISTCONDITIONColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, LISTTable).VALUELISTCONDITIONColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Raw Int16 value. The view shows this column as Int16 as well, so both layers
                ''' give the same number.
                ''' </summary>
                Public Property USAGEINFI As Int16                                                'USAGEINFI
                    Get
                        Return [Get](Of Int16)(DirectCast(_container, LISTTable).USAGEINFIColumn)
                    End Get
                    Set(ByVal value As Int16)
                        [Set](Of Int16)(DirectCast(_container, LISTTable).USAGEINFIColumn, value)
                    End Set
                End Property

                Public Property USAGEAPDF As Int16                                                'USAGEAPDF
                    Get
                        Return [Get](Of Int16)(DirectCast(_container, LISTTable).USAGEAPDFColumn)
                    End Get
                    Set(ByVal value As Int16)
                        [Set](Of Int16)(DirectCast(_container, LISTTable).USAGEAPDFColumn, value)
                    End Set
                End Property

                Public Property USAGEDETAIL As Int16                                              'USAGEDETAIL
                    Get
                        Return [Get](Of Int16)(DirectCast(_container, LISTTable).USAGEDETAILColumn)
                    End Get
                    Set(ByVal value As Int16)
                        [Set](Of Int16)(DirectCast(_container, LISTTable).USAGEDETAILColumn, value)
                    End Set
                End Property

                Public Property COPYMODE As Int32                                                 'COPYMODE
                    Get
                        Return [Get](Of Int32)(DirectCast(_container, LISTTable).COPYMODEColumn)
                    End Get
                    Set(ByVal value As Int32)
                        [Set](Of Int32)(DirectCast(_container, LISTTable).COPYMODEColumn, value)
                    End Set
                End Property

                Public Property DOMAINRESTRICTION As Int32                                        'DOMAINRESTRICTION
                    Get
                        Return [Get](Of Int32)(DirectCast(_container, LISTTable).DOMAINRESTRICTIONColumn)
                    End Get
                    Set(ByVal value As Int32)
                        [Set](Of Int32)(DirectCast(_container, LISTTable).DOMAINRESTRICTIONColumn, value)
                    End Set
                End Property

                Public Property USAGESYSTEM As Int16                                              'USAGESYSTEM
                    Get
                        Return [Get](Of Int16)(DirectCast(_container, LISTTable).USAGESYSTEMColumn)
                    End Get
                    Set(ByVal value As Int16)
                        [Set](Of Int16)(DirectCast(_container, LISTTable).USAGESYSTEMColumn, value)
                    End Set
                End Property

                Public Property FIINSERTMODEMAIN As Int32                                         'FIINSERTMODEMAIN
                    Get
                        Return [Get](Of Int32)(DirectCast(_container, LISTTable).FIINSERTMODEMAINColumn)
                    End Get
                    Set(ByVal value As Int32)
                        [Set](Of Int32)(DirectCast(_container, LISTTable).FIINSERTMODEMAINColumn, value)
                    End Set
                End Property

                Public Property INDCNTXCOLFUNC As String                                          'INDCNTXCOLFUNC
                    Get
                        Return [Get](Of String)(DirectCast(_container, LISTTable).INDCNTXCOLFUNCColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, LISTTable).INDCNTXCOLFUNCColumn, value)
                    End Set
                End Property

                Public Property INDQMODECOLFUNC As String                                         'INDQMODECOLFUNC
                    Get
                        Return [Get](Of String)(DirectCast(_container, LISTTable).INDQMODECOLFUNCColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, LISTTable).INDQMODECOLFUNCColumn, value)
                    End Set
                End Property

                Public Property INDICPARAMCOLFUNC As String                                       'INDICPARAMCOLFUNC
                    Get
                        Return [Get](Of String)(DirectCast(_container, LISTTable).INDICPARAMCOLFUNCColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, LISTTable).INDICPARAMCOLFUNCColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Int16 with default 0, kept numeric in the view.
                ''' </summary>
                Public Property INDHIDDEN As Int16                                                'INDHIDDEN
                    Get
                        Return [Get](Of Int16)(DirectCast(_container, LISTTable).INDHIDDENColumn)
                    End Get
                    Set(ByVal value As Int16)
                        [Set](Of Int16)(DirectCast(_container, LISTTable).INDHIDDENColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Raw Int16 value. LISTRowView.LIST_EDITABLE exposes the same cell as a Boolean
                ''' through the view's converter.
                ''' </summary>
                Public Property EDITABLE As Int16                                                 'EDITABLE
                    Get
                        Return [Get](Of Int16)(DirectCast(_container, LISTTable).EDITABLEColumn)
                    End Get
                    Set(ByVal value As Int16)
                        [Set](Of Int16)(DirectCast(_container, LISTTable).EDITABLEColumn, value)
                    End Set
                End Property

                Public Property ALLOWNEWROW As Int16                                              'ALLOWNEWROW
                    Get
                        Return [Get](Of Int16)(DirectCast(_container, LISTTable).ALLOWNEWROWColumn)
                    End Get
                    Set(ByVal value As Int16)
                        [Set](Of Int16)(DirectCast(_container, LISTTable).ALLOWNEWROWColumn, value)
                    End Set
                End Property

                Public Property NEWROWPATTERN As String                                           'NEWROWPATTERN
                    Get
                        Return [Get](Of String)(DirectCast(_container, LISTTable).NEWROWPATTERNColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, LISTTable).NEWROWPATTERNColumn, value)
                    End Set
                End Property

                Public Property ROWCOLORDEF As String                                             'ROWCOLORDEF
                    Get
                        Return [Get](Of String)(DirectCast(_container, LISTTable).ROWCOLORDEFColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, LISTTable).ROWCOLORDEFColumn, value)
                    End Set
                End Property

                Public Property LOCKOPENRECORD As Int16                                           'LOCKOPENRECORD
                    Get
                        Return [Get](Of Int16)(DirectCast(_container, LISTTable).LOCKOPENRECORDColumn)
                    End Get
                    Set(ByVal value As Int16)
                        [Set](Of Int16)(DirectCast(_container, LISTTable).LOCKOPENRECORDColumn, value)
                    End Set
                End Property

                Public Property BROWSABLE As Int16                                                'BROWSABLE
                    Get
                        Return [Get](Of Int16)(DirectCast(_container, LISTTable).BROWSABLEColumn)
                    End Get
                    Set(ByVal value As Int16)
                        [Set](Of Int16)(DirectCast(_container, LISTTable).BROWSABLEColumn, value)
                    End Set
                End Property

                Public Property SERIALIZATION As String                                           'SERIALIZATION
                    Get
                        Return [Get](Of String)(DirectCast(_container, LISTTable).SERIALIZATIONColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, LISTTable).SERIALIZATIONColumn, value)
                    End Set
                End Property

                Public Property COLUMNAUTOWIDTH As Int16                                          'COLUMNAUTOWIDTH
                    Get
                        Return [Get](Of Int16)(DirectCast(_container, LISTTable).COLUMNAUTOWIDTHColumn)
                    End Get
                    Set(ByVal value As Int16)
                        [Set](Of Int16)(DirectCast(_container, LISTTable).COLUMNAUTOWIDTHColumn, value)
                    End Set
                End Property

                Public Property HIDEVERTICALLINES As Int16                                        'HIDEVERTICALLINES
                    Get
                        Return [Get](Of Int16)(DirectCast(_container, LISTTable).HIDEVERTICALLINESColumn)
                    End Get
                    Set(ByVal value As Int16)
                        [Set](Of Int16)(DirectCast(_container, LISTTable).HIDEVERTICALLINESColumn, value)
                    End Set
                End Property

                Public Property HIDEHORIZONTALLINES As Int16                                      'HIDEHORIZONTALLINES
                    Get
                        Return [Get](Of Int16)(DirectCast(_container, LISTTable).HIDEHORIZONTALLINESColumn)
                    End Get
                    Set(ByVal value As Int16)
                        [Set](Of Int16)(DirectCast(_container, LISTTable).HIDEHORIZONTALLINESColumn, value)
                    End Set
                End Property

                Public Property SHOWSEARCHPANEL As Int16                                          'SHOWSEARCHPANEL
                    Get
                        Return [Get](Of Int16)(DirectCast(_container, LISTTable).SHOWSEARCHPANELColumn)
                    End Get
                    Set(ByVal value As Int16)
                        [Set](Of Int16)(DirectCast(_container, LISTTable).SHOWSEARCHPANELColumn, value)
                    End Set
                End Property

                Public Property SCROLLANIMATION As Int16                                          'SCROLLANIMATION
                    Get
                        Return [Get](Of Int16)(DirectCast(_container, LISTTable).SCROLLANIMATIONColumn)
                    End Get
                    Set(ByVal value As Int16)
                        [Set](Of Int16)(DirectCast(_container, LISTTable).SCROLLANIMATIONColumn, value)
                    End Set
                End Property

                Public Property USEROWTEMPLATE As Int16                                           'USEROWTEMPLATE
                    Get
                        Return [Get](Of Int16)(DirectCast(_container, LISTTable).USEROWTEMPLATEColumn)
                    End Get
                    Set(ByVal value As Int16)
                        [Set](Of Int16)(DirectCast(_container, LISTTable).USEROWTEMPLATEColumn, value)
                    End Set
                End Property

                Public Property ROWTEMPLATE As String                                             'ROWTEMPLATE
                    Get
                        Return [Get](Of String)(DirectCast(_container, LISTTable).ROWTEMPLATEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, LISTTable).ROWTEMPLATEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the stored Int16. LISTRowView.LIST_intUsageINFI reads the same cell as a
                ''' Boolean, so code that mixes the two layers sees different types for one value.
                ''' </summary>
                Public Property intUsageINFI As Int16                                             'intUsageINFI
                    Get
                        Return [Get](Of Int16)(DirectCast(_container, LISTTable).intUsageINFIColumn)
                    End Get
                    Set(ByVal value As Int16)
                        [Set](Of Int16)(DirectCast(_container, LISTTable).intUsageINFIColumn, value)
                    End Set
                End Property

                Public Property intUsageAPDF As Int16                                             'intUsageAPDF
                    Get
                        Return [Get](Of Int16)(DirectCast(_container, LISTTable).intUsageAPDFColumn)
                    End Get
                    Set(ByVal value As Int16)
                        [Set](Of Int16)(DirectCast(_container, LISTTable).intUsageAPDFColumn, value)
                    End Set
                End Property

                Public Property intUsageDetail As Int16                                           'intUsageDetail
                    Get
                        Return [Get](Of Int16)(DirectCast(_container, LISTTable).intUsageDetailColumn)
                    End Get
                    Set(ByVal value As Int16)
                        [Set](Of Int16)(DirectCast(_container, LISTTable).intUsageDetailColumn, value)
                    End Set
                End Property

                Public Property ROWTEMPLATEALLROWS As Int16                                       'ROWTEMPLATEALLROWS
                    Get
                        Return [Get](Of Int16)(DirectCast(_container, LISTTable).ROWTEMPLATEALLROWSColumn)
                    End Get
                    Set(ByVal value As Int16)
                        [Set](Of Int16)(DirectCast(_container, LISTTable).ROWTEMPLATEALLROWSColumn, value)
                    End Set
                End Property

                Public Property USEROWHEIGHT As Int16                                             'USEROWHEIGHT
                    Get
                        Return [Get](Of Int16)(DirectCast(_container, LISTTable).USEROWHEIGHTColumn)
                    End Get
                    Set(ByVal value As Int16)
                        [Set](Of Int16)(DirectCast(_container, LISTTable).USEROWHEIGHTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Double with default 0.0; this setter writes any value without checking it
                ''' against MAXROWHEIGHT.
                ''' </summary>
                Public Property MINROWHEIGHT As Double                                            'MINROWHEIGHT
                    Get
                        Return [Get](Of Double)(DirectCast(_container, LISTTable).MINROWHEIGHTColumn)
                    End Get
                    Set(ByVal value As Double)
                        [Set](Of Double)(DirectCast(_container, LISTTable).MINROWHEIGHTColumn, value)
                    End Set
                End Property

                Public Property MAXROWHEIGHT As Double                                            'MAXROWHEIGHT
                    Get
                        Return [Get](Of Double)(DirectCast(_container, LISTTable).MAXROWHEIGHTColumn)
                    End Get
                    Set(ByVal value As Double)
                        [Set](Of Double)(DirectCast(_container, LISTTable).MAXROWHEIGHTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Reads 400 on a row where the cell was never set, because that is the column
                ''' default given in both constructors.
                ''' </summary>
                Public Property QUICKVIEWWIDTH As Int32                                           'QUICKVIEWWIDTH
                    Get
                        Return [Get](Of Int32)(DirectCast(_container, LISTTable).QUICKVIEWWIDTHColumn)
                    End Get
                    Set(ByVal value As Int32)
                        [Set](Of Int32)(DirectCast(_container, LISTTable).QUICKVIEWWIDTHColumn, value)
                    End Set
                End Property

                Public Property SELECTMODUS As Int32                                              'SELECTMODUS
                    Get
                        Return [Get](Of Int32)(DirectCast(_container, LISTTable).SELECTMODUSColumn)
                    End Get
                    Set(ByVal value As Int32)
                        [Set](Of Int32)(DirectCast(_container, LISTTable).SELECTMODUSColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Int32 here; the view turns it into a Boolean with Int32BooleanConverter.
                ''' </summary>
                Public Property HIDEFUNCTIONGROUP1 As Int32                                       'HIDEFUNCTIONGROUP1
                    Get
                        Return [Get](Of Int32)(DirectCast(_container, LISTTable).HIDEFUNCTIONGROUP1Column)
                    End Get
                    Set(ByVal value As Int32)
                        [Set](Of Int32)(DirectCast(_container, LISTTable).HIDEFUNCTIONGROUP1Column, value)
                    End Set
                End Property

                Public Property HIDEFUNCTIONGROUP2 As Int32                                       'HIDEFUNCTIONGROUP2
                    Get
                        Return [Get](Of Int32)(DirectCast(_container, LISTTable).HIDEFUNCTIONGROUP2Column)
                    End Get
                    Set(ByVal value As Int32)
                        [Set](Of Int32)(DirectCast(_container, LISTTable).HIDEFUNCTIONGROUP2Column, value)
                    End Set
                End Property

                Public Property FILEVIEWERWIDTH As Int32                                          'FILEVIEWERWIDTH
                    Get
                        Return [Get](Of Int32)(DirectCast(_container, LISTTable).FILEVIEWERWIDTHColumn)
                    End Get
                    Set(ByVal value As Int32)
                        [Set](Of Int32)(DirectCast(_container, LISTTable).FILEVIEWERWIDTHColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Int32 here; the view shows it as a Boolean, unlike SELECTMODUS, which stays
                ''' numeric.
                ''' </summary>
                Public Property MULTISELECTMODE As Int32                                          'MULTISELECTMODE
                    Get
                        Return [Get](Of Int32)(DirectCast(_container, LISTTable).MULTISELECTMODEColumn)
                    End Get
                    Set(ByVal value As Int32)
                        [Set](Of Int32)(DirectCast(_container, LISTTable).MULTISELECTMODEColumn, value)
                    End Set
                End Property

                Public Property SHOWAPPENDIX As Int16                                             'SHOWAPPENDIX
                    Get
                        Return [Get](Of Int16)(DirectCast(_container, LISTTable).SHOWAPPENDIXColumn)
                    End Get
                    Set(ByVal value As Int16)
                        [Set](Of Int16)(DirectCast(_container, LISTTable).SHOWAPPENDIXColumn, value)
                    End Set
                End Property


                ' ModelRelation
                ' Direction   : FORWARD - Extension
                ' Description : LISTST02
                Public Default ReadOnly Property LISTST02_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As LISTST02View.LISTST02Table.LISTST02Row
                    Get
                        ' Default property that returns the LISTST02 child row at position
                        ' rowIndex for this row's PKEY. It can create missing rows when ensureRow
                        ' is True. The cast to LISTST02Table throws InvalidCastException if the
                        ' child table registered under "LISTST02" has another type.
                        Dim safeChildTableProperties As LISTST02View.LISTST02Table = DirectCast(GetSafeChildTableProperties("LISTST02"), LISTST02View.LISTST02Table)
                        ' Rows(PKEY) yields the child rows whose REFPKEY equals this row's current
                        ' PKEY, taken from the index on REFPKEYColumn. rowIndex is a position in
                        ' that collection, not a value of the IDX column.
                        Dim dstRows As ObroFen.Data.Collections.ModelRowCollection = safeChildTableProperties.IndexContainer.GetIndex(safeChildTableProperties.REFPKEYColumn).Rows(PKEY)
                        Dim result As LISTST02View.LISTST02Table.LISTST02Row
                        ' With three matching children, rowIndex 0, 1 or 2 takes this branch and
                        ' returns an existing row without changing data.
                        If dstRows.Count > rowIndex Then
                            result = DirectCast(dstRows(rowIndex), LISTST02View.LISTST02Table.LISTST02Row)
                        ElseIf ensureRow Then
                            ' Appends rows until position rowIndex exists. For example, with 2
                            ' existing rows and rowIndex 4, it creates rows with IDX 2, 3 and 4,
                            ' and stops once the count reaches 5. The loop condition reads only
                            ' dstRows.Count, so it ends only because each AddRow makes the new row
                            ' appear in dstRows.
                            Do
                                result = DirectCast(safeChildTableProperties.NewRow(), LISTST02View.LISTST02Table.LISTST02Row)
                                ' Replaces the key set by the child table's InitRow with a new
                                ' GUID in "N" format, 32 hex digits without hyphens, so each
                                ' created child row gets a distinct key.
                                result.PKEY = Guid.NewGuid().ToString("N")
                                ' Setting REFPKEY to this row's PKEY is what puts the new row into
                                ' the index bucket that dstRows reads.
                                result.REFPKEY = PKEY
                                ' IDX takes the count before the add, so rows created here are
                                ' numbered upward from the current count. The IDX values of
                                ' existing rows are not consulted.
                                result.IDX = dstRows.Count
                                ' Adds the row to the child table. The loop's exit test depends on
                                ' this add raising dstRows.Count.
                                safeChildTableProperties.AddRow(result)
                            Loop Until dstRows.Count > rowIndex
                        Else
                            ' With ensureRow False and rowIndex at or past the count, the getter
                            ' returns Nothing and creates nothing, so callers must check for
                            ' Nothing.
                            result = Nothing
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Returns every LISTST02 row under the current PKEY, in the order of the index
                ''' collection. Unlike LISTST02_Row it never creates rows.
                ''' </summary>
                Public ReadOnly Property LISTST02_Rows As IEnumerable(Of LISTST02View.LISTST02Table.LISTST02Row)
                    Get
                        Dim safeChildTableProperties As LISTST02View.LISTST02Table = DirectCast(GetSafeChildTableProperties("LISTST02"), LISTST02View.LISTST02Table)
                        Dim dstRows As ObroFen.Data.Collections.ModelRowCollection = safeChildTableProperties.IndexContainer.GetIndex(safeChildTableProperties.REFPKEYColumn).Rows(PKEY)
                        Return dstRows.AsEnumerable(Of LISTST02View.LISTST02Table.LISTST02Row)
                    End Get
                End Property


                ' ModelRelation
                ' Direction   : FORWARD - Extension
                ' Description : LISTST01
                Public ReadOnly Property LISTST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As LISTST01View.LISTST01Table.LISTST01Row
                    Get
                        ' Same lookup and create-on-demand logic as LISTST02_Row, but for
                        ' LISTST01. It is not the Default property, so it has to be called by
                        ' name.
                        Dim safeChildTableProperties As LISTST01View.LISTST01Table = DirectCast(GetSafeChildTableProperties("LISTST01"), LISTST01View.LISTST01Table)
                        Dim dstRows As ObroFen.Data.Collections.ModelRowCollection = safeChildTableProperties.IndexContainer.GetIndex(safeChildTableProperties.REFPKEYColumn).Rows(PKEY)
                        Dim result As LISTST01View.LISTST01Table.LISTST01Row
                        ' An index below the current count of LISTST01 children for this PKEY
                        ' returns the existing row and changes nothing.
                        If dstRows.Count > rowIndex Then
                            result = DirectCast(dstRows(rowIndex), LISTST01View.LISTST01Table.LISTST01Row)
                        ElseIf ensureRow Then
                            ' Appends LISTST01 rows with new GUID keys, REFPKEY set to this PKEY,
                            ' and IDX equal to the count before each add, until position rowIndex
                            ' exists.
                            Do
                                result = DirectCast(safeChildTableProperties.NewRow(), LISTST01View.LISTST01Table.LISTST01Row)
                                result.PKEY = Guid.NewGuid().ToString("N")
                                result.REFPKEY = PKEY
                                result.IDX = dstRows.Count
                                ' The loop's exit test relies on AddRow making the new row visible
                                ' in dstRows.
                                safeChildTableProperties.AddRow(result)
                            Loop Until dstRows.Count > rowIndex
                        Else
                            ' Nothing is returned when ensureRow is False and the index is beyond
                            ' the existing children.
                            result = Nothing
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' All LISTST01 rows for the current PKEY; reading this property never adds rows.
                ''' </summary>
                Public ReadOnly Property LISTST01_Rows As IEnumerable(Of LISTST01View.LISTST01Table.LISTST01Row)
                    Get
                        Dim safeChildTableProperties As LISTST01View.LISTST01Table = DirectCast(GetSafeChildTableProperties("LISTST01"), LISTST01View.LISTST01Table)
                        Dim dstRows As ObroFen.Data.Collections.ModelRowCollection = safeChildTableProperties.IndexContainer.GetIndex(safeChildTableProperties.REFPKEYColumn).Rows(PKEY)
                        Return dstRows.AsEnumerable(Of LISTST01View.LISTST01Table.LISTST01Row)
                    End Get
                End Property

                ' RefKey Properties
                ' ModelRelation
                ' Direction   : FORWARD - Extension
                ' Description : USERDATZUIDBER
                Public ReadOnly Property USERDATZUIDBER_Row As LISTView.USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        ' Returns the single USERDATZUIDBER row for this PKEY, creating it if none
                        ' exists, so every read of this property can add a row. The cast throws
                        ' InvalidCastException if the table registered under that name has another
                        ' type.
                        Dim safeChildTableProperties As LISTView.USERDATZUIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), LISTView.USERDATZUIDBERTable)
                        Dim dstRows As ObroFen.Data.Collections.ModelRowCollection = safeChildTableProperties.IndexContainer.GetIndex(safeChildTableProperties.REFPKEYColumn).Rows(PKEY)
                        Dim result As LISTView.USERDATZUIDBERTable.USERDATZUIDBERRow
                        ' Only the first matching row is used. If several child rows carried this
                        ' REFPKEY, this getter would ignore all but the first.
                        If dstRows.Count <> 0 Then
                            result = DirectCast(dstRows(0), LISTView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else  '  Get a new row
                            ' A row is created when none is found. The child table's InitRow gives
                            ' it its RowIdentifier as key, which the next line replaces with a
                            ' GUID.
                            result = DirectCast(safeChildTableProperties.NewRow(), LISTView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                            ' The "N" format GUID gives the created row a key of 32 hex digits
                            ' without hyphens.
                            result.PKEY = Guid.NewGuid().ToString("N")
                            ' REFPKEY ties the new row to this LIST row, so the next read of this
                            ' property finds it at position 0 instead of creating another.
                            result.REFPKEY = PKEY
                            ' IDX is not set on this path and keeps its column default of 0.
                            safeChildTableProperties.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Author is kept in the USERDATZUIDBER child row, not in a LIST column. The getter
                ''' returns that row's VALUEDB. Because it goes through USERDATZUIDBER_Row, even
                ''' reading Author adds a child row when none exists.
                ''' </summary>
                Public Property Author As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' Fetches the relation row once, so both writes below go to the same row
                        ' and the create-on-miss in the getter runs at most once per set.
                        Dim relationRow = USERDATZUIDBER_Row
                        ' Writes only when Compare.String reports the stored VALUEDB and the new
                        ' value as different. Setting the current value again leaves both cells
                        ' unchanged.
                        If Not Compare.String(relationRow.VALUEDB, value) Then
                            ' VALUEDB and VALUE receive the same text. After a set through this
                            ' property, Author and Author_DESC therefore return the same string.
                            relationRow.VALUEDB = value
                            relationRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE rather than VALUEDB. The two differ only if one of them was
                ''' written directly on the child row instead of through Author. Reading this can
                ''' also create the child row.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property


                ' RefKey Properties
                ' ModelRelation
                ' Direction   : FORWARD - Extension
                ' Description : USERDATAENIDBER
                Public ReadOnly Property USERDATAENIDBER_Row As LISTView.USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        ' Same single-row pattern as USERDATZUIDBER_Row, for the USERDATAENIDBER
                        ' table behind LastModifiedBy. A read creates the row if it is missing.
                        Dim safeChildTableProperties As LISTView.USERDATAENIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), LISTView.USERDATAENIDBERTable)
                        Dim dstRows As ObroFen.Data.Collections.ModelRowCollection = safeChildTableProperties.IndexContainer.GetIndex(safeChildTableProperties.REFPKEYColumn).Rows(PKEY)
                        Dim result As LISTView.USERDATAENIDBERTable.USERDATAENIDBERRow
                        ' Takes the first row for this PKEY and ignores any others.
                        If dstRows.Count <> 0 Then
                            result = DirectCast(dstRows(0), LISTView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else  '  Get a new row
                            ' The new row starts with its RowIdentifier as key; the next line
                            ' overwrites it with a GUID.
                            result = DirectCast(safeChildTableProperties.NewRow(), LISTView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                            result.PKEY = Guid.NewGuid().ToString("N")
                            ' REFPKEY makes later reads find this row instead of creating another.
                            ' IDX stays at its default of 0.
                            result.REFPKEY = PKEY
                            safeChildTableProperties.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' LastModifiedBy lives in VALUEDB of the USERDATAENIDBER child row; reading it
                ''' creates that row when none exists.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' One fetch of the relation row serves both writes and triggers at most
                        ' one creation.
                        Dim relationRow = USERDATAENIDBER_Row
                        ' No write happens when Compare.String reports the values as equal.
                        If Not Compare.String(relationRow.VALUEDB, value) Then
                            relationRow.VALUEDB = value
                            relationRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE, which LastModifiedBy's setter keeps equal to VALUEDB; a direct
                ''' write to either cell can make them differ.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property


                ' RefKey Properties
                ' ModelRelation
                ' Direction   : FORWARD - Extension
                ' Description : CONTEXT
                Public ReadOnly Property CONTEXT_Row As LISTView.CONTEXTTable.CONTEXTRow
                    Get
                        ' Single CONTEXT row for this PKEY, created on first read if missing,
                        ' using the same pattern as the other single-row getters.
                        Dim safeChildTableProperties As LISTView.CONTEXTTable = DirectCast(GetSafeChildTableProperties("CONTEXT"), LISTView.CONTEXTTable)
                        Dim dstRows As ObroFen.Data.Collections.ModelRowCollection = safeChildTableProperties.IndexContainer.GetIndex(safeChildTableProperties.REFPKEYColumn).Rows(PKEY)
                        Dim result As LISTView.CONTEXTTable.CONTEXTRow
                        ' Only the first CONTEXT row under this PKEY is used.
                        If dstRows.Count <> 0 Then
                            result = DirectCast(dstRows(0), LISTView.CONTEXTTable.CONTEXTRow)
                        Else  '  Get a new row
                            ' Creates the CONTEXT row with VALUE1 and VALUE2 unset;
                            ' LISTRow.CONTEXT's setter later clears them again whenever the
                            ' context changes.
                            result = DirectCast(safeChildTableProperties.NewRow(), LISTView.CONTEXTTable.CONTEXTRow)
                            result.PKEY = Guid.NewGuid().ToString("N")
                            result.REFPKEY = PKEY
                            ' After this add, reads of CONTEXT, CONTEXT_DESC and the view's
                            ' CONTEXT columns for this row all refer to the same child row.
                            safeChildTableProperties.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' The context is kept in VALUEDB of the CONTEXT child row. Reading it creates that
                ''' row if none exists.
                ''' </summary>
                Public Property CONTEXT As String
                    Get
                        Return CONTEXT_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The single fetched row receives all four writes: VALUEDB, VALUE and the
                        ' resets of VALUE1 and VALUE2.
                        Dim relationRow = CONTEXT_Row
                        ' The whole block, including the resets, depends on Compare.String
                        ' reporting a difference.
                        If Not Compare.String(relationRow.VALUEDB, value) Then
                            relationRow.VALUEDB = value
                            relationRow.VALUE = value
                            ' A changed context clears VALUE1 and VALUE2, the two CONTEXT columns
                            ' tagged with ColFunction "GALBETO" and "QMODE". The values left over
                            ' from the previous context therefore do not survive. When the value
                            ' is unchanged, both are kept.
                            relationRow.VALUE1 = Nothing
                            relationRow.VALUE2 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, which the CONTEXT setter keeps equal to VALUEDB. Reading it may
                ''' create the CONTEXT row.
                ''' </summary>
                Public ReadOnly Property CONTEXT_DESC As String
                    Get
                        Return CONTEXT_Row.VALUE
                    End Get
                End Property


                ' RefKey Properties
                ' ModelRelation
                ' Direction   : FORWARD - Extension
                ' Description : QUICKVIEW
                Public ReadOnly Property QUICKVIEW_Row As LISTView.QUICKVIEWTable.QUICKVIEWRow
                    Get
                        ' Single QUICKVIEW row for this PKEY, created on first read if missing.
                        Dim safeChildTableProperties As LISTView.QUICKVIEWTable = DirectCast(GetSafeChildTableProperties("QUICKVIEW"), LISTView.QUICKVIEWTable)
                        Dim dstRows As ObroFen.Data.Collections.ModelRowCollection = safeChildTableProperties.IndexContainer.GetIndex(safeChildTableProperties.REFPKEYColumn).Rows(PKEY)
                        Dim result As LISTView.QUICKVIEWTable.QUICKVIEWRow
                        ' Uses the first matching QUICKVIEW row only.
                        If dstRows.Count <> 0 Then
                            result = DirectCast(dstRows(0), LISTView.QUICKVIEWTable.QUICKVIEWRow)
                        Else  '  Get a new row
                            ' The created row gets a GUID key and this PKEY as REFPKEY; its IDX
                            ' remains 0.
                            result = DirectCast(safeChildTableProperties.NewRow(), LISTView.QUICKVIEWTable.QUICKVIEWRow)
                            result.PKEY = Guid.NewGuid().ToString("N")
                            result.REFPKEY = PKEY
                            safeChildTableProperties.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Stored in VALUEDB of the QUICKVIEW child row. Unlike CONTEXT, its setter resets
                ''' no other cells, because QUICKVIEWTable has no VALUE1 or VALUE2.
                ''' </summary>
                Public Property QUICKVIEW As String
                    Get
                        Return QUICKVIEW_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim relationRow = QUICKVIEW_Row
                        ' Both cells are written only when Compare.String finds the old and new
                        ' values different.
                        If Not Compare.String(relationRow.VALUEDB, value) Then
                            relationRow.VALUEDB = value
                            relationRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the QUICKVIEW row, kept equal to VALUEDB by the QUICKVIEW
                ''' setter.
                ''' </summary>
                Public ReadOnly Property QUICKVIEW_DESC As String
                    Get
                        Return QUICKVIEW_Row.VALUE
                    End Get
                End Property


            End Class  '  LISTRow

        End Class  '  LISTTable


        ''' <summary>
        ''' Child table "USERDATZUIDBER" holding the row behind LISTRow.Author, linked to a LIST row
        ''' by REFPKEY. It has thirteen columns, all strings except IDX, and reports TableKind
        ''' RELATION. Its constructors add columns and call InitClass but create no relations; the
        ''' link to LIST is made in LISTTable's document constructor.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable



            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)       'PK
            ''' <summary>
            ''' Holds the PKEY of the owning LIST row. LISTRow looks up this column's index to find
            ''' the row.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)    'REFPKEY
            ''' <summary>
            ''' Integer with default 0. The single-row getter in LISTRow never sets it, so rows
            ''' created there read 0.
            ''' </summary>
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)       'IDX
            Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)          'ID
            Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)       'IDFIC
            Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)     'IDQMODE
            Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)  'IDINFOCONDPARAM
            Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)        'IDDB
            ''' <summary>
            ''' VALUE is what Author_DESC returns; Author's setter writes it together with VALUEDB.
            ''' </summary>
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)       'VALUE
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)    'VALUEFIC
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)  'VALUEQMODE
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)  'VALUEINFOCONDPARAM
            ''' <summary>
            ''' VALUEDB is what LISTRow.Author reads and writes.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)     'VALUEDB


            ''' <summary>
            ''' Parameterless constructor used by Clone. It passes no parent table to the base.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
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
            ''' Constructor used by LISTTable.CreateChildTables. It passes the parent LISTTable to
            ''' the base and otherwise builds the same columns as the parameterless one.
            ''' </summary>
            Public Sub New(ByVal parentTable As LISTTable)
                MyBase.new("USERDATZUIDBER", parentTable)

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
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


                ' Columns are added before InitClass, the same order LISTTable uses.
                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' Clones through the parameterless constructor, so the copy is created without a
            ''' parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable())
            End Function


            ''' <summary>
            ''' Adds the thirteen columns in declaration order, PKEY first.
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
            ''' Uses the row's RowIdentifier as initial key, unlike LISTTable's shared initial
            ''' value. LISTRow's single-row getter then overwrites it with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function


            ''' <summary>
            ''' Creates a typed row and sets its key; adding it to the table is left to the caller,
            ''' as LISTRow does with AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' RELATION marks this as a child table, as opposed to LIST's NORMAL.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.RELATION
                End Get
            End Property


            ''' <summary>
            ''' Typed row of USERDATZUIDBERTable. Each accessor casts _container to that table type
            ''' and goes through its column fields.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.new(table)
                End Sub

                Public Property PKEY As String                                                    'PK
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Set by LISTRow to the LIST row's PKEY when it creates this row.
                ''' </summary>
                Public Property REFPKEY As String                                                 'REFPKEY
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Left at 0 by the single-row getter in LISTRow.
                ''' </summary>
                Public Property IDX As Integer                                                    'IDX
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property


                Public Property ID As String                                                      'ID
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property


                Public Property IDFIC As String                                                   'IDFIC
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property


                Public Property IDQMODE As String                                                 'IDQMODE
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property


                Public Property IDINFOCONDPARAM As String                                         'IDINFOCONDPARAM
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property


                Public Property IDDB As String                                                    'IDDB
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' VALUE mirrors VALUEDB when written through LISTRow.Author.
                ''' </summary>
                Public Property VALUE As String                                                   'VALUE
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property


                Public Property VALUEFIC As String                                                'VALUEFIC
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property


                Public Property VALUEQMODE As String                                              'VALUEQMODE
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String                                      'VALUEINFOCONDPARAM
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' VALUEDB is the cell behind LISTRow.Author.
                ''' </summary>
                Public Property VALUEDB As String                                                 'VALUEDB
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class  '  USERDATZUIDBERRow

        End Class  '  USERDATZUIDBERTable


        ''' <summary>
        ''' Child table "USERDATAENIDBER" behind LISTRow.LastModifiedBy. Its layout is identical to
        ''' USERDATZUIDBERTable's thirteen columns, and it too reports RELATION.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable



            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)       'PK
            ''' <summary>
            ''' REFPKEY holds the owning LIST row's PKEY and is the column LISTRow looks up.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)    'REFPKEY
            ''' <summary>
            ''' Integer with default 0, left unset by LISTRow's single-row getter.
            ''' </summary>
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)       'IDX
            Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)          'ID
            Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)       'IDFIC
            Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)     'IDQMODE
            Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)  'IDINFOCONDPARAM
            Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)        'IDDB
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)       'VALUE
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)    'VALUEFIC
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)  'VALUEQMODE
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)  'VALUEINFOCONDPARAM
            ''' <summary>
            ''' VALUEDB is read and written by LISTRow.LastModifiedBy.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)     'VALUEDB


            ''' <summary>
            ''' Parameterless constructor for Clone; no parent table is passed.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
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
            ''' Constructor called from LISTTable.CreateChildTables with the LIST table as parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As LISTTable)
                MyBase.new("USERDATAENIDBER", parentTable)

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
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
            ''' The clone starts from the parameterless constructor and is finished by InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable())
            End Function


            ''' <summary>
            ''' Adds the columns in declaration order, PKEY first, matching USERDATZUIDBERTable.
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
            ''' The RowIdentifier becomes the initial key; LISTRow replaces it with a GUID when it
            ''' creates the row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function


            ''' <summary>
            ''' Returns the initialised typed row without adding it to the table.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' RELATION kind, like the other tables nested in LISTView.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.RELATION
                End Get
            End Property


            ''' <summary>
            ''' Typed row of USERDATAENIDBERTable; its accessors cast _container to that table type.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.new(table)
                End Sub

                Public Property PKEY As String                                                    'PK
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Filled with the LIST row's PKEY when LISTRow creates this row.
                ''' </summary>
                Public Property REFPKEY As String                                                 'REFPKEY
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property


                Public Property IDX As Integer                                                    'IDX
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property


                Public Property ID As String                                                      'ID
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property


                Public Property IDFIC As String                                                   'IDFIC
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property


                Public Property IDQMODE As String                                                 'IDQMODE
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property


                Public Property IDINFOCONDPARAM As String                                         'IDINFOCONDPARAM
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property


                Public Property IDDB As String                                                    'IDDB
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' VALUE is returned by LastModifiedBy_DESC.
                ''' </summary>
                Public Property VALUE As String                                                   'VALUE
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property


                Public Property VALUEFIC As String                                                'VALUEFIC
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property


                Public Property VALUEQMODE As String                                              'VALUEQMODE
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String                                      'VALUEINFOCONDPARAM
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' VALUEDB is returned by LastModifiedBy.
                ''' </summary>
                Public Property VALUEDB As String                                                 'VALUEDB
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class  '  USERDATAENIDBERRow

        End Class  '  USERDATAENIDBERTable


        ''' <summary>
        ''' Child table "CONTEXT" behind LISTRow.CONTEXT. It has ten columns: the shared PKEY,
        ''' REFPKEY and IDX, five VALUE columns, and VALUE1 and VALUE2, which carry ColFunction tags
        ''' and are cleared when the context changes. It has none of the ID columns of the two user
        ''' tables.
        ''' </summary>
        Public Class CONTEXTTable
            Inherits ObroFen.Data.Specialized.ModelTable



            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)       'PK
            ''' <summary>
            ''' REFPKEY is the lookup column LISTRow uses to find this table's row for a given LIST
            ''' PKEY.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)    'REFPKEY
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)       'IDX
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)       'VALUE
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)    'VALUEFIC
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)  'VALUEQMODE
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)  'VALUEINFOCONDPARAM
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)     'VALUEDB
            ''' <summary>
            ''' Tagged "GALBETO" in AddColumns. LISTRow.CONTEXT sets it to Nothing whenever VALUEDB
            ''' changes.
            ''' </summary>
            Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)      'VALUE1
            ''' <summary>
            ''' Tagged "QMODE" in AddColumns and cleared together with VALUE1 when the context
            ''' changes.
            ''' </summary>
            Public ReadOnly VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String)      'VALUE2


            ''' <summary>
            ''' Parameterless constructor for Clone. Because it calls AddColumns, clones also get
            ''' the ColFunction tags.
            ''' </summary>
            Protected Sub New()
                MyBase.New("CONTEXT")

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1")
                VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2")


                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' Parent-taking constructor used by LISTTable.CreateChildTables.
            ''' </summary>
            Public Sub New(ByVal parentTable As LISTTable)
                MyBase.new("CONTEXT", parentTable)

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1")
                VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2")


                AddColumns()
                ' InitClass runs after AddColumns, so the ColFunction tags are already on the
                ' columns when it runs.
                InitClass()
            End Sub


            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy is built through the parameterless constructor and finished by
                ' InitClone.
                Return InitClone(New CONTEXTTable())
            End Function


            ''' <summary>
            ''' Adds the ten columns in declaration order and tags VALUE1 and VALUE2 with a
            ''' ColFunction extended property. Each tag is set on the column object right after it
            ''' is added. Both constructors call this method, so every CONTEXTTable carries the
            ''' tags.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
                Columns.Add(VALUE1Column)
                ' The cast to the non-generic ModelColumn reaches ExtendedProperties. The string
                ' "GALBETO" is stored as given under the key "ColFunction".
                DirectCast(VALUE1Column, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "GALBETO"
                Columns.Add(VALUE2Column)
                ' VALUE2 receives the ColFunction tag "QMODE" in the same way.
                DirectCast(VALUE2Column, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "QMODE"

            End Sub


            ''' <summary>
            ''' Initial key from RowIdentifier, replaced by a GUID when LISTRow creates the CONTEXT
            ''' row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function


            ''' <summary>
            ''' Returns a typed CONTEXTRow with its key set; adding it is up to the caller.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New CONTEXTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(CONTEXTRow)
                End Get
            End Property

            ''' <summary>
            ''' RELATION, like the other nested child tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.RELATION
                End Get
            End Property


            ''' <summary>
            ''' Typed row of CONTEXTTable; every accessor casts _container to CONTEXTTable.
            ''' </summary>
            Public Class CONTEXTRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As CONTEXTTable)
                    MyBase.new(table)
                End Sub

                Public Property PKEY As String                                                    'PK
                    Get
                        Return [Get](Of String)(DirectCast(_container, CONTEXTTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, CONTEXTTable).PKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' REFPKEY is written by LISTRow when it creates the row and is then used for every
                ''' lookup.
                ''' </summary>
                Public Property REFPKEY As String                                                 'REFPKEY
                    Get
                        Return [Get](Of String)(DirectCast(_container, CONTEXTTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, CONTEXTTable).REFPKEYColumn, value)
                    End Set
                End Property


                Public Property IDX As Integer                                                    'IDX
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, CONTEXTTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, CONTEXTTable).IDXColumn, value)
                    End Set
                End Property


                Public Property VALUE As String                                                   'VALUE
                    Get
                        Return [Get](Of String)(DirectCast(_container, CONTEXTTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, CONTEXTTable).VALUEColumn, value)
                    End Set
                End Property


                Public Property VALUEFIC As String                                                'VALUEFIC
                    Get
                        Return [Get](Of String)(DirectCast(_container, CONTEXTTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, CONTEXTTable).VALUEFICColumn, value)
                    End Set
                End Property


                Public Property VALUEQMODE As String                                              'VALUEQMODE
                    Get
                        Return [Get](Of String)(DirectCast(_container, CONTEXTTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, CONTEXTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String                                      'VALUEINFOCONDPARAM
                    Get
                        Return [Get](Of String)(DirectCast(_container, CONTEXTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, CONTEXTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property


                Public Property VALUEDB As String                                                 'VALUEDB
                    Get
                        Return [Get](Of String)(DirectCast(_container, CONTEXTTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, CONTEXTTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Direct accessor for the "GALBETO" column. Writes here bypass LISTRow.CONTEXT, so
                ''' they survive only until the next context change.
                ''' </summary>
                Public Property VALUE1 As String                                                  'VALUE1
                    Get
                        Return [Get](Of String)(DirectCast(_container, CONTEXTTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, CONTEXTTable).VALUE1Column, value)
                    End Set
                End Property


                ''' <summary>
                ''' Direct accessor for the "QMODE"-tagged column. It is also set to Nothing by
                ''' LISTRow.CONTEXT on a context change.
                ''' </summary>
                Public Property VALUE2 As String                                                  'VALUE2
                    Get
                        Return [Get](Of String)(DirectCast(_container, CONTEXTTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, CONTEXTTable).VALUE2Column, value)
                    End Set
                End Property

            End Class  '  CONTEXTRow

        End Class  '  CONTEXTTable


        ''' <summary>
        ''' Child table "QUICKVIEW" behind LISTRow.QUICKVIEW. It has eight columns, CONTEXTTable's
        ''' layout without VALUE1 and VALUE2, and reports TableKind RELATION.
        ''' </summary>
        Public Class QUICKVIEWTable
            Inherits ObroFen.Data.Specialized.ModelTable



            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)       'PK
            ''' <summary>
            ''' REFPKEY links each QUICKVIEW row to the PKEY of its LIST row.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)    'REFPKEY
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)       'IDX
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)       'VALUE
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)    'VALUEFIC
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)  'VALUEQMODE
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)  'VALUEINFOCONDPARAM
            ''' <summary>
            ''' VALUEDB backs LISTRow.QUICKVIEW and the view column displayed as "QUICKVIEW".
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)     'VALUEDB


            ''' <summary>
            ''' Parameterless constructor used by Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("QUICKVIEW")

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")


                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' Constructor used by LISTTable.CreateChildTables with the LIST table as parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As LISTTable)
                MyBase.new("QUICKVIEW", parentTable)

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")


                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' Clones through the parameterless constructor and InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New QUICKVIEWTable())
            End Function


            ''' <summary>
            ''' Adds the eight columns in declaration order, with no ColFunction tags.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)

            End Sub


            ''' <summary>
            ''' RowIdentifier as the initial key, later replaced by a GUID in LISTRow's getter.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function


            ''' <summary>
            ''' Creates and initialises a QUICKVIEWRow without adding it.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New QUICKVIEWRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(QUICKVIEWRow)
                End Get
            End Property

            ''' <summary>
            ''' RELATION table kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.RELATION
                End Get
            End Property


            ''' <summary>
            ''' Typed row of QUICKVIEWTable; every accessor casts _container to QUICKVIEWTable.
            ''' </summary>
            Public Class QUICKVIEWRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As QUICKVIEWTable)
                    MyBase.new(table)
                End Sub

                Public Property PKEY As String                                                    'PK
                    Get
                        Return [Get](Of String)(DirectCast(_container, QUICKVIEWTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, QUICKVIEWTable).PKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Set to the LIST row's PKEY when the row is created by LISTRow.QUICKVIEW_Row.
                ''' </summary>
                Public Property REFPKEY As String                                                 'REFPKEY
                    Get
                        Return [Get](Of String)(DirectCast(_container, QUICKVIEWTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, QUICKVIEWTable).REFPKEYColumn, value)
                    End Set
                End Property


                Public Property IDX As Integer                                                    'IDX
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, QUICKVIEWTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, QUICKVIEWTable).IDXColumn, value)
                    End Set
                End Property


                Public Property VALUE As String                                                   'VALUE
                    Get
                        Return [Get](Of String)(DirectCast(_container, QUICKVIEWTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, QUICKVIEWTable).VALUEColumn, value)
                    End Set
                End Property


                Public Property VALUEFIC As String                                                'VALUEFIC
                    Get
                        Return [Get](Of String)(DirectCast(_container, QUICKVIEWTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, QUICKVIEWTable).VALUEFICColumn, value)
                    End Set
                End Property


                Public Property VALUEQMODE As String                                              'VALUEQMODE
                    Get
                        Return [Get](Of String)(DirectCast(_container, QUICKVIEWTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, QUICKVIEWTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String                                      'VALUEINFOCONDPARAM
                    Get
                        Return [Get](Of String)(DirectCast(_container, QUICKVIEWTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, QUICKVIEWTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' The cell LISTRow.QUICKVIEW reads and writes.
                ''' </summary>
                Public Property VALUEDB As String                                                 'VALUEDB
                    Get
                        Return [Get](Of String)(DirectCast(_container, QUICKVIEWTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, QUICKVIEWTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class  '  QUICKVIEWRow

        End Class  '  QUICKVIEWTable


        ''' <summary>primary RowView of Table "LIST".</summary>
        Partial Public Class LISTRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>Ref. <see cref="LISTTable.ALLOWNEWROWColumn">ALLOWNEWROWColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("ALLOWNEWROW")>
            Public Property LIST_ALLOWNEWROW As Boolean
                Get
                    ' Reads through LIST_ALLOWNEWROWColumn, which CreateColumns built over
                    ' LISTTable.ALLOWNEWROWColumn with an Int16BooleanConverter. The Int16 stored
                    ' in the table is therefore seen here as a Boolean. Like every property of
                    ' LISTRowView, it casts _container to LISTView, which throws
                    ' InvalidCastException inside any other view.
                    Return [Get](Of Boolean)(CType(_container, LISTView).LIST_ALLOWNEWROWColumn)
                End Get
                Set(ByVal value As Boolean)
                    ' The Boolean written here goes back to the table's Int16 cell through the
                    ' same converter attached to the view column.
                    [Set](Of Boolean)(CType(_container, LISTView).LIST_ALLOWNEWROWColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.BEZEICHNUNGColumn">BEZEICHNUNGColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("BEZEICHNUNG")>
            Public Property LIST_BEZEICHNUNG As String
                Get
                    ' String over String with no converter, so the value passes through unchanged.
                    Return [Get](Of String)(CType(_container, LISTView).LIST_BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LISTView).LIST_BEZEICHNUNGColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.BROWSABLEColumn">BROWSABLEColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("BROWSABLE")>
            Public Property LIST_BROWSABLE As Boolean
                Get
                    ' Boolean view of an Int16 table cell, converted by Int16BooleanConverter.
                    Return [Get](Of Boolean)(CType(_container, LISTView).LIST_BROWSABLEColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](Of Boolean)(CType(_container, LISTView).LIST_BROWSABLEColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.COLUMNAUTOWIDTHColumn">COLUMNAUTOWIDTHColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("COLUMNAUTOWIDTH")>
            Public Property LIST_COLUMNAUTOWIDTH As Boolean
                Get
                    Return [Get](Of Boolean)(CType(_container, LISTView).LIST_COLUMNAUTOWIDTHColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](Of Boolean)(CType(_container, LISTView).LIST_COLUMNAUTOWIDTHColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.COPYMODEColumn">COPYMODEColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("COPYMODE")>
            Public Property LIST_COPYMODE As Integer
                Get
                    ' Integer over Integer with no converter; the view column's default matches
                    ' the table's 0.
                    Return [Get](Of Integer)(CType(_container, LISTView).LIST_COPYMODEColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(CType(_container, LISTView).LIST_COPYMODEColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.DOMAINRESTRICTIONColumn">DOMAINRESTRICTIONColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("DOMAINRESTRICTION")>
            Public Property LIST_DOMAINRESTRICTION As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, LISTView).LIST_DOMAINRESTRICTIONColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(CType(_container, LISTView).LIST_DOMAINRESTRICTIONColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.EDITABLEColumn">EDITABLEColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("EDITABLE")>
            Public Property LIST_EDITABLE As Boolean
                Get
                    ' Same stored Int16 cell as LISTRow.EDITABLE, seen here as a Boolean.
                    Return [Get](Of Boolean)(CType(_container, LISTView).LIST_EDITABLEColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](Of Boolean)(CType(_container, LISTView).LIST_EDITABLEColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.FIINSERTMODEMAINColumn">FIINSERTMODEMAINColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("FIINSERTMODEMAIN")>
            Public Property LIST_FIINSERTMODEMAIN As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, LISTView).LIST_FIINSERTMODEMAINColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(CType(_container, LISTView).LIST_FIINSERTMODEMAINColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.FILEVIEWERWIDTHColumn">FILEVIEWERWIDTHColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("FILEVIEWERWIDTH")>
            Public Property LIST_FILEVIEWERWIDTH As Integer
                Get
                    ' Reads 400 for an unset cell, matching the default given both in the table
                    ' and in the view column.
                    Return [Get](Of Integer)(CType(_container, LISTView).LIST_FILEVIEWERWIDTHColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(CType(_container, LISTView).LIST_FILEVIEWERWIDTHColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.HIDEFUNCTIONGROUP1Column">HIDEFUNCTIONGROUP1Column</see> for details.</summary>
            <System.ComponentModel.DisplayName("HIDEFUNCTIONGROUP1")>
            Public Property LIST_HIDEFUNCTIONGROUP1 As Boolean
                Get
                    ' Backed by an Int32 table column, so the view column uses
                    ' Int32BooleanConverter rather than the Int16 one.
                    Return [Get](Of Boolean)(CType(_container, LISTView).LIST_HIDEFUNCTIONGROUP1Column)
                End Get
                Set(ByVal value As Boolean)
                    [Set](Of Boolean)(CType(_container, LISTView).LIST_HIDEFUNCTIONGROUP1Column, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.HIDEFUNCTIONGROUP2Column">HIDEFUNCTIONGROUP2Column</see> for details.</summary>
            <System.ComponentModel.DisplayName("HIDEFUNCTIONGROUP2")>
            Public Property LIST_HIDEFUNCTIONGROUP2 As Boolean
                Get
                    ' Also an Int32 cell shown as Boolean through Int32BooleanConverter.
                    Return [Get](Of Boolean)(CType(_container, LISTView).LIST_HIDEFUNCTIONGROUP2Column)
                End Get
                Set(ByVal value As Boolean)
                    [Set](Of Boolean)(CType(_container, LISTView).LIST_HIDEFUNCTIONGROUP2Column, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.HIDEHORIZONTALLINESColumn">HIDEHORIZONTALLINESColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("HIDEHORIZONTALLINES")>
            Public Property LIST_HIDEHORIZONTALLINES As Boolean
                Get
                    Return [Get](Of Boolean)(CType(_container, LISTView).LIST_HIDEHORIZONTALLINESColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](Of Boolean)(CType(_container, LISTView).LIST_HIDEHORIZONTALLINESColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.HIDEVERTICALLINESColumn">HIDEVERTICALLINESColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("HIDEVERTICALLINES")>
            Public Property LIST_HIDEVERTICALLINES As Boolean
                Get
                    Return [Get](Of Boolean)(CType(_container, LISTView).LIST_HIDEVERTICALLINESColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](Of Boolean)(CType(_container, LISTView).LIST_HIDEVERTICALLINESColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.INDCNTXCOLFUNCColumn">INDCNTXCOLFUNCColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("INDCNTXCOLFUNC")>
            Public Property LIST_INDCNTXCOLFUNC As String
                Get
                    Return [Get](Of String)(CType(_container, LISTView).LIST_INDCNTXCOLFUNCColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LISTView).LIST_INDCNTXCOLFUNCColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.INDHIDDENColumn">INDHIDDENColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("INDHIDDEN")>
            Public Property LIST_INDHIDDEN As Int16
                Get
                    ' Int16 over Int16; unlike most flags this column is not turned into a
                    ' Boolean.
                    Return [Get](Of Int16)(CType(_container, LISTView).LIST_INDHIDDENColumn)
                End Get
                Set(ByVal value As Int16)
                    [Set](Of Int16)(CType(_container, LISTView).LIST_INDHIDDENColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.INDICPARAMCOLFUNCColumn">INDICPARAMCOLFUNCColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("INDICPARAMCOLFUNC")>
            Public Property LIST_INDICPARAMCOLFUNC As String
                Get
                    Return [Get](Of String)(CType(_container, LISTView).LIST_INDICPARAMCOLFUNCColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LISTView).LIST_INDICPARAMCOLFUNCColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.INDQMODECOLFUNCColumn">INDQMODECOLFUNCColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("INDQMODECOLFUNC")>
            Public Property LIST_INDQMODECOLFUNC As String
                Get
                    Return [Get](Of String)(CType(_container, LISTView).LIST_INDQMODECOLFUNCColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LISTView).LIST_INDQMODECOLFUNCColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.intUsageAPDFColumn">intUsageAPDFColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("intUsageAPDF")>
            Public Property LIST_intUsageAPDF As Boolean
                Get
                    ' Boolean view of intUsageAPDF. The separate USAGEAPDF column stays numeric in
                    ' LIST_USAGEAPDF.
                    Return [Get](Of Boolean)(CType(_container, LISTView).LIST_intUsageAPDFColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](Of Boolean)(CType(_container, LISTView).LIST_intUsageAPDFColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.intUsageDetailColumn">intUsageDetailColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("intUsageDetail")>
            Public Property LIST_intUsageDetail As Boolean
                Get
                    Return [Get](Of Boolean)(CType(_container, LISTView).LIST_intUsageDetailColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](Of Boolean)(CType(_container, LISTView).LIST_intUsageDetailColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.intUsageINFIColumn">intUsageINFIColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("intUsageINFI")>
            Public Property LIST_intUsageINFI As Boolean
                Get
                    ' Shows the Int16 cell that LISTRow.intUsageINFI returns as a raw number, here
                    ' converted to Boolean.
                    Return [Get](Of Boolean)(CType(_container, LISTView).LIST_intUsageINFIColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](Of Boolean)(CType(_container, LISTView).LIST_intUsageINFIColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.LFDNRColumn">LFDNRColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("LFDNR")>
            Public Property LIST_LFDNR As String
                Get
                    Return [Get](Of String)(CType(_container, LISTView).LIST_LFDNRColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LISTView).LIST_LFDNRColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.LOCKOPENRECORDColumn">LOCKOPENRECORDColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("LOCKOPENRECORD")>
            Public Property LIST_LOCKOPENRECORD As Boolean
                Get
                    Return [Get](Of Boolean)(CType(_container, LISTView).LIST_LOCKOPENRECORDColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](Of Boolean)(CType(_container, LISTView).LIST_LOCKOPENRECORDColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.MAXROWHEIGHTColumn">MAXROWHEIGHTColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("MAXROWHEIGHT")>
            Public Property LIST_MAXROWHEIGHT As Double
                Get
                    ' Double over Double with default 0.0 and no converter.
                    Return [Get](Of Double)(CType(_container, LISTView).LIST_MAXROWHEIGHTColumn)
                End Get
                Set(ByVal value As Double)
                    [Set](Of Double)(CType(_container, LISTView).LIST_MAXROWHEIGHTColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.MINROWHEIGHTColumn">MINROWHEIGHTColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("MINROWHEIGHT")>
            Public Property LIST_MINROWHEIGHT As Double
                Get
                    Return [Get](Of Double)(CType(_container, LISTView).LIST_MINROWHEIGHTColumn)
                End Get
                Set(ByVal value As Double)
                    [Set](Of Double)(CType(_container, LISTView).LIST_MINROWHEIGHTColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.MULTISELECTMODEColumn">MULTISELECTMODEColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("MULTISELECTMODE")>
            Public Property LIST_MULTISELECTMODE As Boolean
                Get
                    ' Int32 storage shown as a Boolean through Int32BooleanConverter.
                    Return [Get](Of Boolean)(CType(_container, LISTView).LIST_MULTISELECTMODEColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](Of Boolean)(CType(_container, LISTView).LIST_MULTISELECTMODEColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.NEWROWPATTERNColumn">NEWROWPATTERNColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("NEWROWPATTERN")>
            Public Property LIST_NEWROWPATTERN As String
                Get
                    Return [Get](Of String)(CType(_container, LISTView).LIST_NEWROWPATTERNColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LISTView).LIST_NEWROWPATTERNColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.PKEYColumn">PKEYColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("PKEY")>
            Public Property LIST_PKEY As String
                Get
                    ' Writes through the view column mapped to LISTTable.PKEYColumn. This is the
                    ' key that LISTRow's child getters search with.
                    Return [Get](Of String)(CType(_container, LISTView).LIST_PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LISTView).LIST_PKEYColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.PRECONDITIONColumn">PRECONDITIONColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("PRECONDITION")>
            Public Property LIST_PRECONDITION As String
                Get
                    Return [Get](Of String)(CType(_container, LISTView).LIST_PRECONDITIONColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LISTView).LIST_PRECONDITIONColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.QMODEColumn">QMODEColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("QMODE")>
            Public Property LIST_QMODE As String
                Get
                    Return [Get](Of String)(CType(_container, LISTView).LIST_QMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LISTView).LIST_QMODEColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.QUICKVIEWWIDTHColumn">QUICKVIEWWIDTHColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("QUICKVIEWWIDTH")>
            Public Property LIST_QUICKVIEWWIDTH As Integer
                Get
                    ' Integer column whose view default, 400, matches the table default.
                    Return [Get](Of Integer)(CType(_container, LISTView).LIST_QUICKVIEWWIDTHColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(CType(_container, LISTView).LIST_QUICKVIEWWIDTHColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.ROWCOLORDEFColumn">ROWCOLORDEFColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("ROWCOLORDEF")>
            Public Property LIST_ROWCOLORDEF As String
                Get
                    Return [Get](Of String)(CType(_container, LISTView).LIST_ROWCOLORDEFColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LISTView).LIST_ROWCOLORDEFColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.ROWTEMPLATEColumn">ROWTEMPLATEColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("ROWTEMPLATE")>
            Public Property LIST_ROWTEMPLATE As String
                Get
                    Return [Get](Of String)(CType(_container, LISTView).LIST_ROWTEMPLATEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LISTView).LIST_ROWTEMPLATEColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.ROWTEMPLATEALLROWSColumn">ROWTEMPLATEALLROWSColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("ROWTEMPLATEALLROWS")>
            Public Property LIST_ROWTEMPLATEALLROWS As Boolean
                Get
                    ' Boolean over Int16 through Int16BooleanConverter.
                    Return [Get](Of Boolean)(CType(_container, LISTView).LIST_ROWTEMPLATEALLROWSColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](Of Boolean)(CType(_container, LISTView).LIST_ROWTEMPLATEALLROWSColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.SCROLLANIMATIONColumn">SCROLLANIMATIONColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("SCROLLANIMATION")>
            Public Property LIST_SCROLLANIMATION As Boolean
                Get
                    Return [Get](Of Boolean)(CType(_container, LISTView).LIST_SCROLLANIMATIONColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](Of Boolean)(CType(_container, LISTView).LIST_SCROLLANIMATIONColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.SELECTMODUSColumn">SELECTMODUSColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("SELECTMODUS")>
            Public Property LIST_SELECTMODUS As Integer
                Get
                    ' Kept as Integer in the view, unlike MULTISELECTMODE, which becomes Boolean.
                    Return [Get](Of Integer)(CType(_container, LISTView).LIST_SELECTMODUSColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(CType(_container, LISTView).LIST_SELECTMODUSColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.SERIALIZATIONColumn">SERIALIZATIONColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("SERIALIZATION")>
            Public Property LIST_SERIALIZATION As String
                Get
                    Return [Get](Of String)(CType(_container, LISTView).LIST_SERIALIZATIONColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LISTView).LIST_SERIALIZATIONColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.SHOWAPPENDIXColumn">SHOWAPPENDIXColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("SHOWAPPENDIX")>
            Public Property LIST_SHOWAPPENDIX As Int16
                Get
                    ' Int16 over Int16 with default 0 and no converter.
                    Return [Get](Of Int16)(CType(_container, LISTView).LIST_SHOWAPPENDIXColumn)
                End Get
                Set(ByVal value As Int16)
                    [Set](Of Int16)(CType(_container, LISTView).LIST_SHOWAPPENDIXColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.SHOWSEARCHPANELColumn">SHOWSEARCHPANELColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("SHOWSEARCHPANEL")>
            Public Property LIST_SHOWSEARCHPANEL As Boolean
                Get
                    Return [Get](Of Boolean)(CType(_container, LISTView).LIST_SHOWSEARCHPANELColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](Of Boolean)(CType(_container, LISTView).LIST_SHOWSEARCHPANELColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.TABLESELECTORSColumn">TABLESELECTORSColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("TABLESELECTORS")>
            Public Property LIST_TABLESELECTORS As String
                Get
                    Return [Get](Of String)(CType(_container, LISTView).LIST_TABLESELECTORSColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LISTView).LIST_TABLESELECTORSColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.USAGEAPDFColumn">USAGEAPDFColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("USAGEAPDF")>
            Public Property LIST_USAGEAPDF As Int16
                Get
                    ' Numeric Int16 value; compare LIST_intUsageAPDF, which shows a separate
                    ' column as Boolean.
                    Return [Get](Of Int16)(CType(_container, LISTView).LIST_USAGEAPDFColumn)
                End Get
                Set(ByVal value As Int16)
                    [Set](Of Int16)(CType(_container, LISTView).LIST_USAGEAPDFColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.USAGEDETAILColumn">USAGEDETAILColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("USAGEDETAIL")>
            Public Property LIST_USAGEDETAIL As Int16
                Get
                    Return [Get](Of Int16)(CType(_container, LISTView).LIST_USAGEDETAILColumn)
                End Get
                Set(ByVal value As Int16)
                    [Set](Of Int16)(CType(_container, LISTView).LIST_USAGEDETAILColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.USAGEINFIColumn">USAGEINFIColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("USAGEINFI")>
            Public Property LIST_USAGEINFI As Int16
                Get
                    Return [Get](Of Int16)(CType(_container, LISTView).LIST_USAGEINFIColumn)
                End Get
                Set(ByVal value As Int16)
                    [Set](Of Int16)(CType(_container, LISTView).LIST_USAGEINFIColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.USAGESYSTEMColumn">USAGESYSTEMColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("USAGESYSTEM")>
            Public Property LIST_USAGESYSTEM As Int16
                Get
                    ' Int16 over Int16 with default 0.
                    Return [Get](Of Int16)(CType(_container, LISTView).LIST_USAGESYSTEMColumn)
                End Get
                Set(ByVal value As Int16)
                    [Set](Of Int16)(CType(_container, LISTView).LIST_USAGESYSTEMColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.USEROWHEIGHTColumn">USEROWHEIGHTColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("USEROWHEIGHT")>
            Public Property LIST_USEROWHEIGHT As Boolean
                Get
                    ' Boolean view of an Int16 cell through Int16BooleanConverter.
                    Return [Get](Of Boolean)(CType(_container, LISTView).LIST_USEROWHEIGHTColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](Of Boolean)(CType(_container, LISTView).LIST_USEROWHEIGHTColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.USEROWTEMPLATEColumn">USEROWTEMPLATEColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("USEROWTEMPLATE")>
            Public Property LIST_USEROWTEMPLATE As Boolean
                Get
                    Return [Get](Of Boolean)(CType(_container, LISTView).LIST_USEROWTEMPLATEColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](Of Boolean)(CType(_container, LISTView).LIST_USEROWTEMPLATEColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.VALUELISTCONDITIONColumn">VALUELISTCONDITIONColumn</see> for details.</summary>
            <System.ComponentModel.DisplayName("VALUELISTCONDITION")>
            Public Property LIST_VALUELISTCONDITION As String
                Get
                    Return [Get](Of String)(CType(_container, LISTView).LIST_VALUELISTCONDITIONColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LISTView).LIST_VALUELISTCONDITIONColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.LISTRow.CONTEXT_Row">CONTEXT</see> for details.</summary>
            <System.ComponentModel.DisplayName("CONTEXT_DESC")>
            Public Property CONTEXT_VALUE As String
                Get
                    ' Maps to CONTEXTTable.VALUE. Its display name "CONTEXT_DESC" matches
                    ' LISTRow.CONTEXT_DESC, which reads the same cell. Setting it here does not
                    ' call LISTRow.CONTEXT's setter, so VALUEDB is not written along with it.
                    Return [Get](Of String)(CType(_container, LISTView).CONTEXT_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes only CONTEXT's VALUE cell through the view column.
                    [Set](Of String)(CType(_container, LISTView).CONTEXT_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.LISTRow.CONTEXT_Row">CONTEXT</see> for details.</summary>
            <System.ComponentModel.DisplayName("CONTEXT_VALUE1")>
            Public Property CONTEXT_VALUE1 As String
                Get
                    ' This reads the VALUE1 column tagged "GALBETO". LISTRow.CONTEXT clears it
                    ' whenever VALUEDB changes.
                    Return [Get](Of String)(CType(_container, LISTView).CONTEXT_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    ' Writes the "GALBETO" cell directly through the view column; LISTRow.CONTEXT
                    ' clears it again on the next context change.
                    [Set](Of String)(CType(_container, LISTView).CONTEXT_VALUE1Column, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.LISTRow.CONTEXT_Row">CONTEXT</see> for details.</summary>
            <System.ComponentModel.DisplayName("CONTEXT_VALUE2")>
            Public Property CONTEXT_VALUE2 As String
                Get
                    ' Reads the VALUE2 cell that CONTEXTTable tags "QMODE"; LISTRow.CONTEXT sets
                    ' it to Nothing when the context changes.
                    Return [Get](Of String)(CType(_container, LISTView).CONTEXT_VALUE2Column)
                End Get
                Set(ByVal value As String)
                    ' Written directly through the view column, without the context-change
                    ' handling in LISTRow.CONTEXT.
                    [Set](Of String)(CType(_container, LISTView).CONTEXT_VALUE2Column, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.LISTRow.CONTEXT_Row">CONTEXT</see> for details.</summary>
            <System.ComponentModel.DisplayName("CONTEXT")>
            Public Property CONTEXT_VALUEDB As String
                Get
                    ' Maps to CONTEXT's VALUEDB, the cell LISTRow.CONTEXT reads, hence the display
                    ' name "CONTEXT". This setter does not call LISTRow.CONTEXT, so VALUE, VALUE1
                    ' and VALUE2 are not touched when it is used.
                    Return [Get](Of String)(CType(_container, LISTView).CONTEXT_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LISTView).CONTEXT_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.LISTRow.CONTEXT_Row">CONTEXT</see> for details.</summary>
            <System.ComponentModel.DisplayName("CONTEXT_VALUEFIC")>
            Public Property CONTEXT_VALUEFIC As String
                Get
                    ' String pass-through of CONTEXT's VALUEFIC cell.
                    Return [Get](Of String)(CType(_container, LISTView).CONTEXT_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LISTView).CONTEXT_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.LISTRow.CONTEXT_Row">CONTEXT</see> for details.</summary>
            <System.ComponentModel.DisplayName("CONTEXT_VALUEINFOCONDPARAM")>
            Public Property CONTEXT_VALUEINFOCONDPARAM As String
                Get
                    ' String pass-through of CONTEXT's VALUEINFOCONDPARAM cell.
                    Return [Get](Of String)(CType(_container, LISTView).CONTEXT_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LISTView).CONTEXT_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.LISTRow.CONTEXT_Row">CONTEXT</see> for details.</summary>
            <System.ComponentModel.DisplayName("CONTEXT_VALUEQMODE")>
            Public Property CONTEXT_VALUEQMODE As String
                Get
                    ' String pass-through of CONTEXT's VALUEQMODE cell.
                    Return [Get](Of String)(CType(_container, LISTView).CONTEXT_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LISTView).CONTEXT_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.LISTRow.QUICKVIEW_Row">QUICKVIEW</see> for details.</summary>
            <System.ComponentModel.DisplayName("QUICKVIEW_DESC")>
            Public Property QUICKVIEW_VALUE As String
                Get
                    ' Maps to QUICKVIEW's VALUE and is displayed as "QUICKVIEW_DESC", matching
                    ' LISTRow.QUICKVIEW_DESC, which reads the same cell.
                    Return [Get](Of String)(CType(_container, LISTView).QUICKVIEW_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LISTView).QUICKVIEW_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.LISTRow.QUICKVIEW_Row">QUICKVIEW</see> for details.</summary>
            <System.ComponentModel.DisplayName("QUICKVIEW")>
            Public Property QUICKVIEW_VALUEDB As String
                Get
                    ' Maps to QUICKVIEW's VALUEDB and is displayed as "QUICKVIEW", matching
                    ' LISTRow.QUICKVIEW. A set here writes only this cell, not VALUE.
                    Return [Get](Of String)(CType(_container, LISTView).QUICKVIEW_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LISTView).QUICKVIEW_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.LISTRow.QUICKVIEW_Row">QUICKVIEW</see> for details.</summary>
            <System.ComponentModel.DisplayName("QUICKVIEW_VALUEFIC")>
            Public Property QUICKVIEW_VALUEFIC As String
                Get
                    ' String pass-through of QUICKVIEW's VALUEFIC cell.
                    Return [Get](Of String)(CType(_container, LISTView).QUICKVIEW_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LISTView).QUICKVIEW_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.LISTRow.QUICKVIEW_Row">QUICKVIEW</see> for details.</summary>
            <System.ComponentModel.DisplayName("QUICKVIEW_VALUEINFOCONDPARAM")>
            Public Property QUICKVIEW_VALUEINFOCONDPARAM As String
                Get
                    ' String pass-through of QUICKVIEW's VALUEINFOCONDPARAM cell.
                    Return [Get](Of String)(CType(_container, LISTView).QUICKVIEW_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LISTView).QUICKVIEW_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>Ref. <see cref="LISTTable.LISTRow.QUICKVIEW_Row">QUICKVIEW</see> for details.</summary>
            <System.ComponentModel.DisplayName("QUICKVIEW_VALUEQMODE")>
            Public Property QUICKVIEW_VALUEQMODE As String
                Get
                    ' String pass-through of QUICKVIEW's VALUEQMODE cell.
                    Return [Get](Of String)(CType(_container, LISTView).QUICKVIEW_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LISTView).QUICKVIEW_VALUEQMODEColumn, value)
                End Set
            End Property

        End Class  '  LISTRowView


        ''' <summary>
        ''' View column fields, one per flattened column, assigned only in CreateColumns and read
        ''' through the ReadOnly properties below. The first type argument is the type seen through
        ''' the view and the second the stored type, here a Boolean over an Int16 table column.
        ''' </summary>
        Protected _LIST_ALLOWNEWROWColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
        Protected _LIST_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _LIST_BROWSABLEColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
        Protected _LIST_COLUMNAUTOWIDTHColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
        ''' <summary>
        ''' Integer over Integer: stored and shown types match, so CreateColumns passes no
        ''' converter.
        ''' </summary>
        Protected _LIST_COPYMODEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Protected _LIST_DOMAINRESTRICTIONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Protected _LIST_EDITABLEColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
        Protected _LIST_FIINSERTMODEMAINColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Protected _LIST_FILEVIEWERWIDTHColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' Boolean over Integer, because the table stores HIDEFUNCTIONGROUP1 as Int32.
        ''' </summary>
        Protected _LIST_HIDEFUNCTIONGROUP1Column As ObroFen.Data.Generic.ModelColumn(Of Boolean, Integer)
        Protected _LIST_HIDEFUNCTIONGROUP2Column As ObroFen.Data.Generic.ModelColumn(Of Boolean, Integer)
        Protected _LIST_HIDEHORIZONTALLINESColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
        Protected _LIST_HIDEVERTICALLINESColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
        Protected _LIST_INDCNTXCOLFUNCColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' Int16 over Int16: this flag keeps its numeric form in the view.
        ''' </summary>
        Protected _LIST_INDHIDDENColumn As ObroFen.Data.Generic.ModelColumn(Of Int16, Int16)
        Protected _LIST_INDICPARAMCOLFUNCColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _LIST_INDQMODECOLFUNCColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _LIST_intUsageAPDFColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
        Protected _LIST_intUsageDetailColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
        Protected _LIST_intUsageINFIColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
        Protected _LIST_LFDNRColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _LIST_LOCKOPENRECORDColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
        ''' <summary>
        ''' Double over Double for the row-height bounds.
        ''' </summary>
        Protected _LIST_MAXROWHEIGHTColumn As ObroFen.Data.Generic.ModelColumn(Of Double, Double)
        Protected _LIST_MINROWHEIGHTColumn As ObroFen.Data.Generic.ModelColumn(Of Double, Double)
        ''' <summary>
        ''' Boolean over Integer, matching MULTISELECTMODE's Int32 storage.
        ''' </summary>
        Protected _LIST_MULTISELECTMODEColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Integer)
        Protected _LIST_NEWROWPATTERNColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _LIST_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _LIST_PRECONDITIONColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _LIST_QMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _LIST_QUICKVIEWWIDTHColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Protected _LIST_ROWCOLORDEFColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _LIST_ROWTEMPLATEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _LIST_ROWTEMPLATEALLROWSColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
        Protected _LIST_SCROLLANIMATIONColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
        Protected _LIST_SELECTMODUSColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Protected _LIST_SERIALIZATIONColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _LIST_SHOWAPPENDIXColumn As ObroFen.Data.Generic.ModelColumn(Of Int16, Int16)
        Protected _LIST_SHOWSEARCHPANELColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
        Protected _LIST_TABLESELECTORSColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _LIST_USAGEAPDFColumn As ObroFen.Data.Generic.ModelColumn(Of Int16, Int16)
        Protected _LIST_USAGEDETAILColumn As ObroFen.Data.Generic.ModelColumn(Of Int16, Int16)
        Protected _LIST_USAGEINFIColumn As ObroFen.Data.Generic.ModelColumn(Of Int16, Int16)
        Protected _LIST_USAGESYSTEMColumn As ObroFen.Data.Generic.ModelColumn(Of Int16, Int16)
        Protected _LIST_USEROWHEIGHTColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
        Protected _LIST_USEROWTEMPLATEColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
        Protected _LIST_VALUELISTCONDITIONColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' CONTEXT fields: seven of CONTEXTTable's ten columns, leaving out PKEY, REFPKEY and IDX.
        ''' </summary>
        Protected _CONTEXT_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' View field for the "GALBETO"-tagged VALUE1 column of CONTEXT.
        ''' </summary>
        Protected _CONTEXT_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _CONTEXT_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _CONTEXT_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _CONTEXT_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _CONTEXT_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _CONTEXT_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' QUICKVIEW fields: five of QUICKVIEWTable's eight columns, again without PKEY, REFPKEY
        ''' and IDX.
        ''' </summary>
        Protected _QUICKVIEW_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _QUICKVIEW_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _QUICKVIEW_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _QUICKVIEW_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _QUICKVIEW_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)


        ''' <summary>Ref. <see cref="LISTTable.ALLOWNEWROWColumn">ALLOWNEWROWColumn</see>.</summary>
        Public ReadOnly Property LIST_ALLOWNEWROWColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
            Get
                ' Returns the field that CreateColumns assigns; before CreateColumns has run it is
                ' Nothing.
                Return _LIST_ALLOWNEWROWColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.BEZEICHNUNGColumn">BEZEICHNUNGColumn</see>.</summary>
        Public ReadOnly Property LIST_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' Plain accessor for the String view column; LISTRowView.LIST_BEZEICHNUNG reads
                ' and writes through it.
                Return _LIST_BEZEICHNUNGColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.BROWSABLEColumn">BROWSABLEColumn</see>.</summary>
        Public ReadOnly Property LIST_BROWSABLEColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
            Get
                Return _LIST_BROWSABLEColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.COLUMNAUTOWIDTHColumn">COLUMNAUTOWIDTHColumn</see>.</summary>
        Public ReadOnly Property LIST_COLUMNAUTOWIDTHColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
            Get
                Return _LIST_COLUMNAUTOWIDTHColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.COPYMODEColumn">COPYMODEColumn</see>.<para />Default      : 0</summary>
        Public ReadOnly Property LIST_COPYMODEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _LIST_COPYMODEColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.DOMAINRESTRICTIONColumn">DOMAINRESTRICTIONColumn</see>.<para />Default      : 0</summary>
        Public ReadOnly Property LIST_DOMAINRESTRICTIONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _LIST_DOMAINRESTRICTIONColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.EDITABLEColumn">EDITABLEColumn</see>.</summary>
        Public ReadOnly Property LIST_EDITABLEColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
            Get
                Return _LIST_EDITABLEColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.FIINSERTMODEMAINColumn">FIINSERTMODEMAINColumn</see>.<para />Default      : 0</summary>
        Public ReadOnly Property LIST_FIINSERTMODEMAINColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _LIST_FIINSERTMODEMAINColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.FILEVIEWERWIDTHColumn">FILEVIEWERWIDTHColumn</see>.<para />Default      : 400</summary>
        Public ReadOnly Property LIST_FILEVIEWERWIDTHColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _LIST_FILEVIEWERWIDTHColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.HIDEFUNCTIONGROUP1Column">HIDEFUNCTIONGROUP1Column</see>.</summary>
        Public ReadOnly Property LIST_HIDEFUNCTIONGROUP1Column As ObroFen.Data.Generic.ModelColumn(Of Boolean, Integer)
            Get
                ' Accessor for the Int32-backed Boolean column;
                ' LISTRowView.LIST_HIDEFUNCTIONGROUP1 uses it.
                Return _LIST_HIDEFUNCTIONGROUP1Column
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.HIDEFUNCTIONGROUP2Column">HIDEFUNCTIONGROUP2Column</see>.</summary>
        Public ReadOnly Property LIST_HIDEFUNCTIONGROUP2Column As ObroFen.Data.Generic.ModelColumn(Of Boolean, Integer)
            Get
                Return _LIST_HIDEFUNCTIONGROUP2Column
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.HIDEHORIZONTALLINESColumn">HIDEHORIZONTALLINESColumn</see>.</summary>
        Public ReadOnly Property LIST_HIDEHORIZONTALLINESColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
            Get
                Return _LIST_HIDEHORIZONTALLINESColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.HIDEVERTICALLINESColumn">HIDEVERTICALLINESColumn</see>.</summary>
        Public ReadOnly Property LIST_HIDEVERTICALLINESColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
            Get
                Return _LIST_HIDEVERTICALLINESColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.INDCNTXCOLFUNCColumn">INDCNTXCOLFUNCColumn</see>.</summary>
        Public ReadOnly Property LIST_INDCNTXCOLFUNCColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _LIST_INDCNTXCOLFUNCColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.INDHIDDENColumn">INDHIDDENColumn</see>.<para />Default      : 0</summary>
        Public ReadOnly Property LIST_INDHIDDENColumn As ObroFen.Data.Generic.ModelColumn(Of Int16, Int16)
            Get
                ' Accessor for the Int16 column that stays numeric in the view.
                Return _LIST_INDHIDDENColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.INDICPARAMCOLFUNCColumn">INDICPARAMCOLFUNCColumn</see>.</summary>
        Public ReadOnly Property LIST_INDICPARAMCOLFUNCColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _LIST_INDICPARAMCOLFUNCColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.INDQMODECOLFUNCColumn">INDQMODECOLFUNCColumn</see>.</summary>
        Public ReadOnly Property LIST_INDQMODECOLFUNCColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _LIST_INDQMODECOLFUNCColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.intUsageAPDFColumn">intUsageAPDFColumn</see>.</summary>
        Public ReadOnly Property LIST_intUsageAPDFColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
            Get
                Return _LIST_intUsageAPDFColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.intUsageDetailColumn">intUsageDetailColumn</see>.</summary>
        Public ReadOnly Property LIST_intUsageDetailColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
            Get
                Return _LIST_intUsageDetailColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.intUsageINFIColumn">intUsageINFIColumn</see>.</summary>
        Public ReadOnly Property LIST_intUsageINFIColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
            Get
                Return _LIST_intUsageINFIColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.LFDNRColumn">LFDNRColumn</see>.</summary>
        Public ReadOnly Property LIST_LFDNRColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _LIST_LFDNRColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.LOCKOPENRECORDColumn">LOCKOPENRECORDColumn</see>.</summary>
        Public ReadOnly Property LIST_LOCKOPENRECORDColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
            Get
                Return _LIST_LOCKOPENRECORDColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.MAXROWHEIGHTColumn">MAXROWHEIGHTColumn</see>.<para />Default      : 0</summary>
        Public ReadOnly Property LIST_MAXROWHEIGHTColumn As ObroFen.Data.Generic.ModelColumn(Of Double, Double)
            Get
                Return _LIST_MAXROWHEIGHTColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.MINROWHEIGHTColumn">MINROWHEIGHTColumn</see>.<para />Default      : 0</summary>
        Public ReadOnly Property LIST_MINROWHEIGHTColumn As ObroFen.Data.Generic.ModelColumn(Of Double, Double)
            Get
                Return _LIST_MINROWHEIGHTColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.MULTISELECTMODEColumn">MULTISELECTMODEColumn</see>.</summary>
        Public ReadOnly Property LIST_MULTISELECTMODEColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Integer)
            Get
                Return _LIST_MULTISELECTMODEColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.NEWROWPATTERNColumn">NEWROWPATTERNColumn</see>.</summary>
        Public ReadOnly Property LIST_NEWROWPATTERNColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _LIST_NEWROWPATTERNColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.PKEYColumn">PKEYColumn</see>.</summary>
        Public ReadOnly Property LIST_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' Accessor for the view column over LISTTable's PKEY, the key that child rows
                ' reference through REFPKEY.
                Return _LIST_PKEYColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.PRECONDITIONColumn">PRECONDITIONColumn</see>.</summary>
        Public ReadOnly Property LIST_PRECONDITIONColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _LIST_PRECONDITIONColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.QMODEColumn">QMODEColumn</see>.</summary>
        Public ReadOnly Property LIST_QMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _LIST_QMODEColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.QUICKVIEWWIDTHColumn">QUICKVIEWWIDTHColumn</see>.<para />Default      : 400</summary>
        Public ReadOnly Property LIST_QUICKVIEWWIDTHColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                ' Accessor for the width column whose default is 400 in both layers.
                Return _LIST_QUICKVIEWWIDTHColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.ROWCOLORDEFColumn">ROWCOLORDEFColumn</see>.</summary>
        Public ReadOnly Property LIST_ROWCOLORDEFColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _LIST_ROWCOLORDEFColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.ROWTEMPLATEColumn">ROWTEMPLATEColumn</see>.</summary>
        Public ReadOnly Property LIST_ROWTEMPLATEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _LIST_ROWTEMPLATEColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.ROWTEMPLATEALLROWSColumn">ROWTEMPLATEALLROWSColumn</see>.</summary>
        Public ReadOnly Property LIST_ROWTEMPLATEALLROWSColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
            Get
                Return _LIST_ROWTEMPLATEALLROWSColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.SCROLLANIMATIONColumn">SCROLLANIMATIONColumn</see>.</summary>
        Public ReadOnly Property LIST_SCROLLANIMATIONColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
            Get
                Return _LIST_SCROLLANIMATIONColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.SELECTMODUSColumn">SELECTMODUSColumn</see>.<para />Default      : 0</summary>
        Public ReadOnly Property LIST_SELECTMODUSColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _LIST_SELECTMODUSColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.SERIALIZATIONColumn">SERIALIZATIONColumn</see>.</summary>
        Public ReadOnly Property LIST_SERIALIZATIONColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _LIST_SERIALIZATIONColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.SHOWAPPENDIXColumn">SHOWAPPENDIXColumn</see>.<para />Default      : 0</summary>
        Public ReadOnly Property LIST_SHOWAPPENDIXColumn As ObroFen.Data.Generic.ModelColumn(Of Int16, Int16)
            Get
                Return _LIST_SHOWAPPENDIXColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.SHOWSEARCHPANELColumn">SHOWSEARCHPANELColumn</see>.</summary>
        Public ReadOnly Property LIST_SHOWSEARCHPANELColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
            Get
                Return _LIST_SHOWSEARCHPANELColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.TABLESELECTORSColumn">TABLESELECTORSColumn</see>.</summary>
        Public ReadOnly Property LIST_TABLESELECTORSColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _LIST_TABLESELECTORSColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.USAGEAPDFColumn">USAGEAPDFColumn</see>.<para />Default      : 0</summary>
        Public ReadOnly Property LIST_USAGEAPDFColumn As ObroFen.Data.Generic.ModelColumn(Of Int16, Int16)
            Get
                Return _LIST_USAGEAPDFColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.USAGEDETAILColumn">USAGEDETAILColumn</see>.<para />Default      : 0</summary>
        Public ReadOnly Property LIST_USAGEDETAILColumn As ObroFen.Data.Generic.ModelColumn(Of Int16, Int16)
            Get
                Return _LIST_USAGEDETAILColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.USAGEINFIColumn">USAGEINFIColumn</see>.<para />Default      : 0</summary>
        Public ReadOnly Property LIST_USAGEINFIColumn As ObroFen.Data.Generic.ModelColumn(Of Int16, Int16)
            Get
                Return _LIST_USAGEINFIColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.USAGESYSTEMColumn">USAGESYSTEMColumn</see>.<para />Default      : 0</summary>
        Public ReadOnly Property LIST_USAGESYSTEMColumn As ObroFen.Data.Generic.ModelColumn(Of Int16, Int16)
            Get
                Return _LIST_USAGESYSTEMColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.USEROWHEIGHTColumn">USEROWHEIGHTColumn</see>.</summary>
        Public ReadOnly Property LIST_USEROWHEIGHTColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
            Get
                Return _LIST_USEROWHEIGHTColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.USEROWTEMPLATEColumn">USEROWTEMPLATEColumn</see>.</summary>
        Public ReadOnly Property LIST_USEROWTEMPLATEColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)
            Get
                Return _LIST_USEROWTEMPLATEColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.VALUELISTCONDITIONColumn">VALUELISTCONDITIONColumn</see>.</summary>
        Public ReadOnly Property LIST_VALUELISTCONDITIONColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _LIST_VALUELISTCONDITIONColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.LISTRow.CONTEXT_Row">CONTEXT</see> for details.</summary>
        Public ReadOnly Property CONTEXT_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' Accessor for CONTEXT's VALUE view column, used by LISTRowView.CONTEXT_VALUE.
                Return _CONTEXT_VALUEColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.LISTRow.CONTEXT_Row">CONTEXT</see> for details.</summary>
        Public ReadOnly Property CONTEXT_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' Accessor for the view column over CONTEXT's "GALBETO"-tagged VALUE1.
                Return _CONTEXT_VALUE1Column
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.LISTRow.CONTEXT_Row">CONTEXT</see> for details.</summary>
        Public ReadOnly Property CONTEXT_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CONTEXT_VALUE2Column
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.LISTRow.CONTEXT_Row">CONTEXT</see> for details.</summary>
        Public ReadOnly Property CONTEXT_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' Accessor for CONTEXT's VALUEDB view column, the value LISTRow exposes as
                ' CONTEXT.
                Return _CONTEXT_VALUEDBColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.LISTRow.CONTEXT_Row">CONTEXT</see> for details.</summary>
        Public ReadOnly Property CONTEXT_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CONTEXT_VALUEFICColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.LISTRow.CONTEXT_Row">CONTEXT</see> for details.</summary>
        Public ReadOnly Property CONTEXT_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CONTEXT_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.LISTRow.CONTEXT_Row">CONTEXT</see> for details.</summary>
        Public ReadOnly Property CONTEXT_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CONTEXT_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.LISTRow.QUICKVIEW_Row">QUICKVIEW</see> for details.</summary>
        Public ReadOnly Property QUICKVIEW_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' Accessor for QUICKVIEW's VALUE view column, displayed in the row view as
                ' "QUICKVIEW_DESC".
                Return _QUICKVIEW_VALUEColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.LISTRow.QUICKVIEW_Row">QUICKVIEW</see> for details.</summary>
        Public ReadOnly Property QUICKVIEW_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' Accessor for QUICKVIEW's VALUEDB view column, displayed in the row view as
                ' "QUICKVIEW".
                Return _QUICKVIEW_VALUEDBColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.LISTRow.QUICKVIEW_Row">QUICKVIEW</see> for details.</summary>
        Public ReadOnly Property QUICKVIEW_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _QUICKVIEW_VALUEFICColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.LISTRow.QUICKVIEW_Row">QUICKVIEW</see> for details.</summary>
        Public ReadOnly Property QUICKVIEW_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _QUICKVIEW_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>Ref. <see cref="LISTTable.LISTRow.QUICKVIEW_Row">QUICKVIEW</see> for details.</summary>
        Public ReadOnly Property QUICKVIEW_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _QUICKVIEW_VALUEQMODEColumn
            End Get
        End Property





        ''' <summary>
        ''' Builds a new LISTTable for the document and passes it to the table constructor. Each
        ''' call therefore creates a fresh table with its own child tables and relations rather than
        ''' sharing an existing one.
        ''' </summary>
        Public Sub New(ByVal document As LISTDocument)
            Me.New(New LISTTable(document))

        End Sub

        ''' <summary>
        ''' Passes "LIST" and the given table to the base ModelView. This is also the constructor
        ''' LISTTable.CreateView uses.
        ''' </summary>
        Public Sub New(ByVal mt As LISTTable)
            MyBase.New("LIST", mt)

        End Sub

        ''' <summary>
        ''' Relation-based constructor for a view under a parent LISTRowView. LISTTable.CreateView
        ''' does not use it.
        ''' </summary>
        Public Sub New(ByVal parentRow As LISTRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("LIST", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Relation-based constructor taking a parent LISTRow directly; it passes the same "LIST"
        ''' name and relation to the base.
        ''' </summary>
        Public Sub New(ByVal parentRow As LISTTable.LISTRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("LIST", parentRow, relation)
        End Sub


        ''' <summary>
        ''' Builds the flattened columns from three tables fetched by name from _tables: all 46 LIST
        ''' columns, sorted by name, then seven CONTEXT and five QUICKVIEW columns. Each view column
        ''' gets a name, its source column, an optional converter and, for value types, a default.
        ''' Add order sets the view's column order, and the fields assigned here back the
        ''' LISTRowView properties.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The keys "LIST", "CONTEXT" and "QUICKVIEW" must match the table names passed to the
            ' table constructors. DirectCast throws InvalidCastException if a table of another
            ' type is stored under one of them.
            Dim listTbl As LISTTable = DirectCast(_tables.Value("LIST"), LISTTable)
            ' CONTEXT is fetched so its VALUE columns, including the tagged VALUE1 and VALUE2, can
            ' be flattened into the view.
            Dim contextTbl As CONTEXTTable = DirectCast(_tables.Value("CONTEXT"), CONTEXTTable)
            ' QUICKVIEW is fetched for its five value columns. The two user tables behind Author
            ' and LastModifiedBy are not fetched, and none of their columns appear in the view.
            Dim quickViewTbl As QUICKVIEWTable = DirectCast(_tables.Value("QUICKVIEW"), QUICKVIEWTable)

            ' Int16BooleanConverter turns the stored Int16 into a Boolean, and False is the view
            ' default, matching the table's 0.
            _LIST_ALLOWNEWROWColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)("LIST_ALLOWNEWROW", listTbl.ALLOWNEWROWColumn, New ObroFen.ValueConverter.Int16BooleanConverter, False)
            Columns.Add(_LIST_ALLOWNEWROWColumn)

            ' String columns pass Nothing as converter and no default argument, mirroring the
            ' table columns, which have no default either.
            _LIST_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LIST_BEZEICHNUNG", listTbl.BEZEICHNUNGColumn, Nothing)
            Columns.Add(_LIST_BEZEICHNUNGColumn)

            _LIST_BROWSABLEColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)("LIST_BROWSABLE", listTbl.BROWSABLEColumn, New ObroFen.ValueConverter.Int16BooleanConverter, False)
            Columns.Add(_LIST_BROWSABLEColumn)

            _LIST_COLUMNAUTOWIDTHColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)("LIST_COLUMNAUTOWIDTH", listTbl.COLUMNAUTOWIDTHColumn, New ObroFen.ValueConverter.Int16BooleanConverter, False)
            Columns.Add(_LIST_COLUMNAUTOWIDTHColumn)

            ' Integer over Integer with Nothing as converter and 0 as default, the same default as
            ' the table.
            _LIST_COPYMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("LIST_COPYMODE", listTbl.COPYMODEColumn, Nothing, 0)
            Columns.Add(_LIST_COPYMODEColumn)

            _LIST_DOMAINRESTRICTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("LIST_DOMAINRESTRICTION", listTbl.DOMAINRESTRICTIONColumn, Nothing, 0)
            Columns.Add(_LIST_DOMAINRESTRICTIONColumn)

            _LIST_EDITABLEColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)("LIST_EDITABLE", listTbl.EDITABLEColumn, New ObroFen.ValueConverter.Int16BooleanConverter, False)
            Columns.Add(_LIST_EDITABLEColumn)

            _LIST_FIINSERTMODEMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("LIST_FIINSERTMODEMAIN", listTbl.FIINSERTMODEMAINColumn, Nothing, 0)
            Columns.Add(_LIST_FIINSERTMODEMAINColumn)

            ' The 400 default repeats the table column's default, so an unset cell reads 400 in
            ' both layers.
            _LIST_FILEVIEWERWIDTHColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("LIST_FILEVIEWERWIDTH", listTbl.FILEVIEWERWIDTHColumn, Nothing, 400)
            Columns.Add(_LIST_FILEVIEWERWIDTHColumn)

            ' The table stores this flag as Int32, so the Int32 converter is needed here; the
            ' Int16 converter used for the other flags would not match the source column.
            _LIST_HIDEFUNCTIONGROUP1Column = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Integer)("LIST_HIDEFUNCTIONGROUP1", listTbl.HIDEFUNCTIONGROUP1Column, New ObroFen.ValueConverter.Int32BooleanConverter, False)
            Columns.Add(_LIST_HIDEFUNCTIONGROUP1Column)

            _LIST_HIDEFUNCTIONGROUP2Column = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Integer)("LIST_HIDEFUNCTIONGROUP2", listTbl.HIDEFUNCTIONGROUP2Column, New ObroFen.ValueConverter.Int32BooleanConverter, False)
            Columns.Add(_LIST_HIDEFUNCTIONGROUP2Column)

            _LIST_HIDEHORIZONTALLINESColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)("LIST_HIDEHORIZONTALLINES", listTbl.HIDEHORIZONTALLINESColumn, New ObroFen.ValueConverter.Int16BooleanConverter, False)
            Columns.Add(_LIST_HIDEHORIZONTALLINESColumn)

            _LIST_HIDEVERTICALLINESColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)("LIST_HIDEVERTICALLINES", listTbl.HIDEVERTICALLINESColumn, New ObroFen.ValueConverter.Int16BooleanConverter, False)
            Columns.Add(_LIST_HIDEVERTICALLINESColumn)

            _LIST_INDCNTXCOLFUNCColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LIST_INDCNTXCOLFUNC", listTbl.INDCNTXCOLFUNCColumn, Nothing)
            Columns.Add(_LIST_INDCNTXCOLFUNCColumn)

            ' Kept as Int16 with no converter, so the view passes INDHIDDEN's number through
            ' unchanged.
            _LIST_INDHIDDENColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16, Int16)("LIST_INDHIDDEN", listTbl.INDHIDDENColumn, Nothing, 0)
            Columns.Add(_LIST_INDHIDDENColumn)

            _LIST_INDICPARAMCOLFUNCColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LIST_INDICPARAMCOLFUNC", listTbl.INDICPARAMCOLFUNCColumn, Nothing)
            Columns.Add(_LIST_INDICPARAMCOLFUNCColumn)

            _LIST_INDQMODECOLFUNCColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LIST_INDQMODECOLFUNC", listTbl.INDQMODECOLFUNCColumn, Nothing)
            Columns.Add(_LIST_INDQMODECOLFUNCColumn)

            ' The intUsage columns get a Boolean view, while the USAGE columns further down stay
            ' Int16.
            _LIST_intUsageAPDFColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)("LIST_intUsageAPDF", listTbl.intUsageAPDFColumn, New ObroFen.ValueConverter.Int16BooleanConverter, False)
            Columns.Add(_LIST_intUsageAPDFColumn)

            _LIST_intUsageDetailColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)("LIST_intUsageDetail", listTbl.intUsageDetailColumn, New ObroFen.ValueConverter.Int16BooleanConverter, False)
            Columns.Add(_LIST_intUsageDetailColumn)

            _LIST_intUsageINFIColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)("LIST_intUsageINFI", listTbl.intUsageINFIColumn, New ObroFen.ValueConverter.Int16BooleanConverter, False)
            Columns.Add(_LIST_intUsageINFIColumn)

            _LIST_LFDNRColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LIST_LFDNR", listTbl.LFDNRColumn, Nothing)
            Columns.Add(_LIST_LFDNRColumn)

            _LIST_LOCKOPENRECORDColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)("LIST_LOCKOPENRECORD", listTbl.LOCKOPENRECORDColumn, New ObroFen.ValueConverter.Int16BooleanConverter, False)
            Columns.Add(_LIST_LOCKOPENRECORDColumn)

            ' Double over Double, default 0.0, no converter.
            _LIST_MAXROWHEIGHTColumn = New ObroFen.Data.Generic.ModelColumn(Of Double, Double)("LIST_MAXROWHEIGHT", listTbl.MAXROWHEIGHTColumn, Nothing, 0.0)
            Columns.Add(_LIST_MAXROWHEIGHTColumn)

            _LIST_MINROWHEIGHTColumn = New ObroFen.Data.Generic.ModelColumn(Of Double, Double)("LIST_MINROWHEIGHT", listTbl.MINROWHEIGHTColumn, Nothing, 0.0)
            Columns.Add(_LIST_MINROWHEIGHTColumn)

            ' Int32 storage, hence Int32BooleanConverter for this Boolean view column.
            _LIST_MULTISELECTMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Integer)("LIST_MULTISELECTMODE", listTbl.MULTISELECTMODEColumn, New ObroFen.ValueConverter.Int32BooleanConverter, False)
            Columns.Add(_LIST_MULTISELECTMODEColumn)

            _LIST_NEWROWPATTERNColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LIST_NEWROWPATTERN", listTbl.NEWROWPATTERNColumn, Nothing)
            Columns.Add(_LIST_NEWROWPATTERNColumn)

            ' View column over LIST's PKEY. It is not a relation column; it exposes the key value
            ' for reading and writing.
            _LIST_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LIST_PKEY", listTbl.PKEYColumn, Nothing)
            Columns.Add(_LIST_PKEYColumn)

            _LIST_PRECONDITIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LIST_PRECONDITION", listTbl.PRECONDITIONColumn, Nothing)
            Columns.Add(_LIST_PRECONDITIONColumn)

            _LIST_QMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LIST_QMODE", listTbl.QMODEColumn, Nothing)
            Columns.Add(_LIST_QMODEColumn)

            ' Second column with default 400, matching the table's QUICKVIEWWIDTH.
            _LIST_QUICKVIEWWIDTHColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("LIST_QUICKVIEWWIDTH", listTbl.QUICKVIEWWIDTHColumn, Nothing, 400)
            Columns.Add(_LIST_QUICKVIEWWIDTHColumn)

            _LIST_ROWCOLORDEFColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LIST_ROWCOLORDEF", listTbl.ROWCOLORDEFColumn, Nothing)
            Columns.Add(_LIST_ROWCOLORDEFColumn)

            _LIST_ROWTEMPLATEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LIST_ROWTEMPLATE", listTbl.ROWTEMPLATEColumn, Nothing)
            Columns.Add(_LIST_ROWTEMPLATEColumn)

            _LIST_ROWTEMPLATEALLROWSColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)("LIST_ROWTEMPLATEALLROWS", listTbl.ROWTEMPLATEALLROWSColumn, New ObroFen.ValueConverter.Int16BooleanConverter, False)
            Columns.Add(_LIST_ROWTEMPLATEALLROWSColumn)

            _LIST_SCROLLANIMATIONColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)("LIST_SCROLLANIMATION", listTbl.SCROLLANIMATIONColumn, New ObroFen.ValueConverter.Int16BooleanConverter, False)
            Columns.Add(_LIST_SCROLLANIMATIONColumn)

            ' SELECTMODUS stays Integer, with no converter and default 0.
            _LIST_SELECTMODUSColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("LIST_SELECTMODUS", listTbl.SELECTMODUSColumn, Nothing, 0)
            Columns.Add(_LIST_SELECTMODUSColumn)

            _LIST_SERIALIZATIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LIST_SERIALIZATION", listTbl.SERIALIZATIONColumn, Nothing)
            Columns.Add(_LIST_SERIALIZATIONColumn)

            ' Int16 over Int16 with default 0, so SHOWAPPENDIX keeps its numeric form.
            _LIST_SHOWAPPENDIXColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16, Int16)("LIST_SHOWAPPENDIX", listTbl.SHOWAPPENDIXColumn, Nothing, 0)
            Columns.Add(_LIST_SHOWAPPENDIXColumn)

            _LIST_SHOWSEARCHPANELColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)("LIST_SHOWSEARCHPANEL", listTbl.SHOWSEARCHPANELColumn, New ObroFen.ValueConverter.Int16BooleanConverter, False)
            Columns.Add(_LIST_SHOWSEARCHPANELColumn)

            _LIST_TABLESELECTORSColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LIST_TABLESELECTORS", listTbl.TABLESELECTORSColumn, Nothing)
            Columns.Add(_LIST_TABLESELECTORSColumn)

            ' The four USAGE columns are Int16 over Int16 with default 0 and no converter.
            _LIST_USAGEAPDFColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16, Int16)("LIST_USAGEAPDF", listTbl.USAGEAPDFColumn, Nothing, 0)
            Columns.Add(_LIST_USAGEAPDFColumn)

            _LIST_USAGEDETAILColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16, Int16)("LIST_USAGEDETAIL", listTbl.USAGEDETAILColumn, Nothing, 0)
            Columns.Add(_LIST_USAGEDETAILColumn)

            _LIST_USAGEINFIColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16, Int16)("LIST_USAGEINFI", listTbl.USAGEINFIColumn, Nothing, 0)
            Columns.Add(_LIST_USAGEINFIColumn)

            _LIST_USAGESYSTEMColumn = New ObroFen.Data.Generic.ModelColumn(Of Int16, Int16)("LIST_USAGESYSTEM", listTbl.USAGESYSTEMColumn, Nothing, 0)
            Columns.Add(_LIST_USAGESYSTEMColumn)

            ' Boolean over Int16 for USEROWHEIGHT, with False as default.
            _LIST_USEROWHEIGHTColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)("LIST_USEROWHEIGHT", listTbl.USEROWHEIGHTColumn, New ObroFen.ValueConverter.Int16BooleanConverter, False)
            Columns.Add(_LIST_USEROWHEIGHTColumn)

            _LIST_USEROWTEMPLATEColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, Int16)("LIST_USEROWTEMPLATE", listTbl.USEROWTEMPLATEColumn, New ObroFen.ValueConverter.Int16BooleanConverter, False)
            Columns.Add(_LIST_USEROWTEMPLATEColumn)

            ' Last LIST column; every view column added after it comes from CONTEXT or QUICKVIEW.
            _LIST_VALUELISTCONDITIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LIST_VALUELISTCONDITION", listTbl.VALUELISTCONDITIONColumn, Nothing)
            Columns.Add(_LIST_VALUELISTCONDITIONColumn)

            ' First CONTEXT column. The names take a "CONTEXT_" prefix so they cannot clash with
            ' the "LIST_" names of the LIST columns.
            _CONTEXT_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CONTEXT_VALUE", contextTbl.VALUEColumn, Nothing)
            Columns.Add(_CONTEXT_VALUEColumn)

            ' This is the column tagged "GALBETO" in CONTEXTTable.
            _CONTEXT_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CONTEXT_VALUE1", contextTbl.VALUE1Column, Nothing)
            Columns.Add(_CONTEXT_VALUE1Column)

            ' View column over VALUE2, which CONTEXTTable tags "QMODE".
            _CONTEXT_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CONTEXT_VALUE2", contextTbl.VALUE2Column, Nothing)
            Columns.Add(_CONTEXT_VALUE2Column)

            ' View column over the VALUEDB cell that LISTRow.CONTEXT reads and writes.
            _CONTEXT_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CONTEXT_VALUEDB", contextTbl.VALUEDBColumn, Nothing)
            Columns.Add(_CONTEXT_VALUEDBColumn)

            _CONTEXT_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CONTEXT_VALUEFIC", contextTbl.VALUEFICColumn, Nothing)
            Columns.Add(_CONTEXT_VALUEFICColumn)

            _CONTEXT_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CONTEXT_VALUEINFOCONDPARAM", contextTbl.VALUEINFOCONDPARAMColumn, Nothing)
            Columns.Add(_CONTEXT_VALUEINFOCONDPARAMColumn)

            _CONTEXT_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CONTEXT_VALUEQMODE", contextTbl.VALUEQMODEColumn, Nothing)
            Columns.Add(_CONTEXT_VALUEQMODEColumn)

            ' First QUICKVIEW column, named with a "QUICKVIEW_" prefix like the CONTEXT ones.
            _QUICKVIEW_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("QUICKVIEW_VALUE", quickViewTbl.VALUEColumn, Nothing)
            Columns.Add(_QUICKVIEW_VALUEColumn)

            ' View column over the VALUEDB cell behind LISTRow.QUICKVIEW.
            _QUICKVIEW_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("QUICKVIEW_VALUEDB", quickViewTbl.VALUEDBColumn, Nothing)
            Columns.Add(_QUICKVIEW_VALUEDBColumn)

            _QUICKVIEW_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("QUICKVIEW_VALUEFIC", quickViewTbl.VALUEFICColumn, Nothing)
            Columns.Add(_QUICKVIEW_VALUEFICColumn)

            _QUICKVIEW_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("QUICKVIEW_VALUEINFOCONDPARAM", quickViewTbl.VALUEINFOCONDPARAMColumn, Nothing)
            Columns.Add(_QUICKVIEW_VALUEINFOCONDPARAMColumn)

            ' Last view column added. QUICKVIEW has no VALUE1 or VALUE2, so this completes the
            ' flattened set.
            _QUICKVIEW_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("QUICKVIEW_VALUEQMODE", quickViewTbl.VALUEQMODEColumn, Nothing)
            Columns.Add(_QUICKVIEW_VALUEQMODEColumn)

        End Sub


        ''' <summary>
        ''' Wraps the inner row in a LISTRowView bound to this view. DirectCast throws
        ''' InvalidCastException if innerRow is not a LISTTable.LISTRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New LISTRowView(Me, DirectCast(innerRow, LISTTable.LISTRow))
        End Function

        ''' <summary>
        ''' Names LISTRowView, the type NewRow creates, as this view's row type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(LISTRowView)
            End Get
        End Property


    End Class  '  LISTView


End Namespace  '  PO7DataClassLibrary.BaseTypes.PS.LIST
