' Defines a model view over K067 data by deriving from ModelView and declaring one protected,
' typed ModelColumn field per column. A view is built at top level, either from a K067Document
' (wrapped in a new K067Table) or from an existing K067Table, or as a child view under a parent
' row reached through a ModelRelation. Every constructor hands the fixed name "K067" to the base
' class, so that string must stay the same across all four constructors.
Option Explicit On


Imports ObroFen.Data
Imports ObroFen.Data.Base
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Schema
Imports ObroFen.Data.Generic
Imports PatConstants
Imports ObroFen.SharedConstants
Imports ObroFen.SharedConstants.K067

Namespace BaseTypes.P6.K067

    Partial Public Class K067View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Fields for Columns"
        ''' <summary>
        ''' The K067_ fields declare each column with the same .NET type for both type arguments of
        ''' ModelColumn. A column's value type can only change by editing both arguments together.
        ''' </summary>
        Protected _K067_BEAGRUColumn As ModelColumn(Of System.String, System.String)
        Protected _K067_BEZEICHNUNGColumn As ModelColumn(Of System.String, System.String)
        Protected _K067_BÜROBEREICHColumn As ModelColumn(Of System.String, System.String)
        ''' <summary>
        ''' These four columns are typed DateTime rather than String, so they hold date values
        ''' instead of text.
        ''' </summary>
        Protected _K067_DATUMÄN1Column As ModelColumn(Of System.DateTime, System.DateTime)
        Protected _K067_DATUMÄN2Column As ModelColumn(Of System.DateTime, System.DateTime)
        Protected _K067_DATUMÄN3Column As ModelColumn(Of System.DateTime, System.DateTime)
        Protected _K067_DATUMZUColumn As ModelColumn(Of System.DateTime, System.DateTime)
        ''' <summary>
        ''' This is the only Int32 column in the view.
        ''' </summary>
        Protected _K067_ERLAUBTINC01Column As ModelColumn(Of System.Int32, System.Int32)
        Protected _K067_EXTERNIDColumn As ModelColumn(Of System.String, System.String)
        Protected _K067_PKEYColumn As ModelColumn(Of System.String, System.String)
        Protected _K067_RT_FIPACURRENCYBEZEICHNUNGColumn As ModelColumn(Of System.String, System.String)
        Protected _K067_RT_FIPACURRENCYIDColumn As ModelColumn(Of System.String, System.String)
        Protected _K067_STANDORTColumn As ModelColumn(Of System.String, System.String)
        Protected _K067_STATUSColumn As ModelColumn(Of System.String, System.String)
        ''' <summary>
        ''' These four numbered columns are the only Decimal columns in the view.
        ''' </summary>
        Protected _K067_STUNDENSATZ1Column As ModelColumn(Of System.Decimal, System.Decimal)
        Protected _K067_STUNDENSATZ2Column As ModelColumn(Of System.Decimal, System.Decimal)
        Protected _K067_STUNDENSATZ3Column As ModelColumn(Of System.Decimal, System.Decimal)
        Protected _K067_STUNDENSATZ4Column As ModelColumn(Of System.Decimal, System.Decimal)
        Protected _K067_USERÄN1Column As ModelColumn(Of System.String, System.String)
        Protected _K067_USERÄN2Column As ModelColumn(Of System.String, System.String)
        Protected _K067_USERÄN3Column As ModelColumn(Of System.String, System.String)
        Protected _K067_USERZUColumn As ModelColumn(Of System.String, System.String)
        Protected _K067_VERTRETERColumn As ModelColumn(Of System.String, System.String)
        ''' <summary>
        ''' From here on, fields come in groups that share a stem: the bare column followed by DB,
        ''' FIC, INFOCONDPARAM and QMODE variants, all typed String. Adding a new stem means
        ''' declaring every variant so that it matches the existing groups.
        ''' </summary>
        Protected _ADRSID_VALUEColumn As ModelColumn(Of System.String, System.String)
        Protected _ADRSID_VALUEDBColumn As ModelColumn(Of System.String, System.String)
        Protected _ADRSID_VALUEFICColumn As ModelColumn(Of System.String, System.String)
        Protected _ADRSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
        Protected _ADRSID_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
        Protected _AMTLVOLLM_IDColumn As ModelColumn(Of System.String, System.String)
        Protected _AMTLVOLLM_IDDBColumn As ModelColumn(Of System.String, System.String)
        Protected _AMTLVOLLM_IDFICColumn As ModelColumn(Of System.String, System.String)
        Protected _AMTLVOLLM_IDINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
        Protected _AMTLVOLLM_IDQMODEColumn As ModelColumn(Of System.String, System.String)
        Protected _AMTLVOLLM_VALUEColumn As ModelColumn(Of System.String, System.String)
        Protected _AMTLVOLLM_VALUEDBColumn As ModelColumn(Of System.String, System.String)
        Protected _AMTLVOLLM_VALUEFICColumn As ModelColumn(Of System.String, System.String)
        Protected _AMTLVOLLM_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
        Protected _AMTLVOLLM_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
        Protected _FUNKTION_VALUEColumn As ModelColumn(Of System.String, System.String)
        Protected _FUNKTION_VALUEDBColumn As ModelColumn(Of System.String, System.String)
        Protected _FUNKTION_VALUEFICColumn As ModelColumn(Of System.String, System.String)
        Protected _FUNKTION_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
        Protected _FUNKTION_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
        Protected _KSTNR_VALUEColumn As ModelColumn(Of System.String, System.String)
        Protected _KSTNR_VALUEDBColumn As ModelColumn(Of System.String, System.String)
        Protected _KSTNR_VALUEFICColumn As ModelColumn(Of System.String, System.String)
        Protected _KSTNR_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
        Protected _KSTNR_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
        Protected _RANGKE_VALUEColumn As ModelColumn(Of System.String, System.String)
        Protected _RANGKE_VALUEDBColumn As ModelColumn(Of System.String, System.String)
        Protected _RANGKE_VALUEFICColumn As ModelColumn(Of System.String, System.String)
        Protected _RANGKE_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
        Protected _RANGKE_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
        ''' <summary>
        ''' The REINPKEY_VALUE group also has numbered VALUE1 and VALUE2 columns, giving it seven
        ''' fields instead of the usual five.
        ''' </summary>
        Protected _REINPKEY_VALUEColumn As ModelColumn(Of System.String, System.String)
        Protected _REINPKEY_VALUE1Column As ModelColumn(Of System.String, System.String)
        Protected _REINPKEY_VALUE2Column As ModelColumn(Of System.String, System.String)
        Protected _REINPKEY_VALUEDBColumn As ModelColumn(Of System.String, System.String)
        Protected _REINPKEY_VALUEFICColumn As ModelColumn(Of System.String, System.String)
        Protected _REINPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
        Protected _REINPKEY_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
#End Region

#Region "Construktors"

        ''' <summary>
        ''' Each call creates a new K067Table around the document. Two views built this way from the
        ''' same document therefore get separate table instances.
        ''' </summary>
        Public Sub New(
                    ByVal document As K067Document
                )
            ' This passes the work to the table constructor, so the base-class setup happens only
            ' in that one place.
            Me.New(New K067Table(document))

        End Sub

        Public Sub New(
                ByVal mt As K067Table
            )
            ' The name "K067" and the table are passed to ModelView, which does all of the
            ' initialisation. This class adds no setup logic of its own.
            MyBase.New("K067", mt)

        End Sub


        ''' <summary>
        ''' Builds a child view under a row that is already wrapped in a K067RowView, following the
        ''' given relation. The parent row type is K067, so the relation links K067 rows to K067
        ''' rows.
        ''' </summary>
        Public Sub New(
                    ByVal parentRow As K067RowView,
                    ByVal relation As ModelRelation
                )
            MyBase.New("K067", parentRow, relation)

        End Sub

        ''' <summary>
        ''' This overload works like the one above but takes the raw K067Table.K067Row. Callers can
        ''' use it to create a child view without first wrapping the row in a row view.
        ''' </summary>
        Public Sub New(
                    ByVal parentRow As K067Table.K067Row,
                    ByVal relation As ModelRelation
                )
            MyBase.New("K067", parentRow, relation)

        End Sub
#End Region

    End Class


End Namespace
