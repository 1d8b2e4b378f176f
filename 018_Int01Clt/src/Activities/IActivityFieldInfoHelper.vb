' Declares a helper that returns activity names as string lists, optionally filtered by a
' predicate on Type, and writes activity and parameter data into field-info rows of documents. The
' field-info fill and the parameter-into-subtable steps each come in two parallel forms. One works
' on DataRow, DataColumn and DataSet, the other on ModelRowView and ModelColumn, and both take the
' same column-name parameters and assembly-resolve callback in the same order. Implementers must
' also be disposable and usable as an IServiceProvider.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen

Namespace Activities

    ''' <summary>
    ''' Inheriting IDisposable makes whoever obtains a helper responsible for disposing it, and
    ''' IServiceProvider adds GetService(Type), so callers can also ask the helper for services by
    ''' type.
    ''' </summary>
    Public Interface IActivityFieldInfoHelper
        Inherits IDisposable
        Inherits IServiceProvider

        Overloads Function GetActivities() As List(Of String)

        ''' <summary>
        ''' The callback is a predicate that receives a Type and answers True or False, which the
        ''' implementation can use to decide which activity names go into the returned list.
        ''' </summary>
        Overloads Function GetActivities(ByVal callback As Func(Of Type, Boolean)) As List(Of String)

        ''' <summary>
        ''' docs and returnCode are ByRef, so an implementation may replace the caller's array or
        ''' status value, not only change the documents inside it. activities maps each string key
        ''' to a list of strings.
        ''' </summary>
        Sub SetActivitiesIntoFieldInfoList(ByRef docs() As IDocument, ByRef returnCode As enumReturnCode, ByVal qMode As String, ByVal baseContext As String, ByVal activities As Dictionary(Of String, List(Of String)), ByVal assembly As String)

        ''' <summary>
        ''' The many ...ColumnName parameters pass column names, not values. _assemblyResolveMethod
        ''' has the shape of an AppDomain.AssemblyResolve handler, taking sender and
        ''' ResolveEventArgs and returning an Assembly. ParamArray underlyingTypes accepts zero or
        ''' more Types, and a call with none receives an empty array rather than Nothing.
        ''' </summary>
        Overloads Sub FillFieldinfoInfos(ByVal zrow As DataRow, ByVal wrapWoflRow As DataRow,
                                    ByVal RawData As DataSet,
                                    ByVal _assemblyResolveMethod As Func(Of Object, ResolveEventArgs, System.Reflection.Assembly),
                                    ByVal doc As IDocument,
                                    ByVal restriction As String,
                                    ByVal tableName As String,
                                    ByVal subtableName As String,
                                    ByVal contextColumnName As String,
                                    ByVal qmodeColumnname As String,
                                    ByVal infoCondParamColumnName As String,
                                    ByVal paramNameColumnName As String,
                                    ByVal requiredColumnName As String,
                                    ByVal paramTypeColumnName As String,
                                    ParamArray underlyingTypes() As Type)

        ''' <summary>
        ''' Takes the same column-name parameters and underlyingTypes as FillFieldinfoInfos, in the
        ''' same order, plus the target row and column, the value, an object identifier and a
        ''' qualified name, so one method can hand its arguments on to the other unchanged.
        ''' </summary>
        Sub GetParameterIntoSubTable(ByVal targetRow As DataRow,
                                      ByVal targetColumn As DataColumn,
                                      ByVal value As Object, ByVal objectIdentifier As String,
                                      ByVal RawData As DataSet,
                                      ByVal _assemblyResolveMethod As Func(Of Object, ResolveEventArgs, System.Reflection.Assembly),
                                      ByVal doc As IDocument,
                                      ByVal qualifiedName As String,
                                      ByVal restriction As String,
                                      ByVal tableName As String,
                                      ByVal subtableName As String,
                                      ByVal contextColumnName As String,
                                      ByVal qmodeColumnname As String,
                                      ByVal infoCondParamColumnName As String,
                                      ByVal paramNameColumnName As String,
                                      ByVal requiredColumnName As String,
                                      ByVal paramTypeColumnName As String,
                                      ParamArray underlyingTypes() As Type)


        ''' <summary>
        ''' ModelRowView counterpart of the DataRow overload above: one row view plus woflColName
        ''' takes the place of the two DataRows and the RawData DataSet, and every later parameter
        ''' keeps its position.
        ''' </summary>
        Overloads Sub FillFieldinfoInfos(ByVal mRV As ModelRowView,
                                ByVal woflColName As String,
                                ByVal _assemblyResolveMethod As Func(Of Object, ResolveEventArgs, System.Reflection.Assembly),
                                ByVal doc As IDocument,
                                ByVal restriction As String,
                                ByVal tableName As String,
                                ByVal subtableName As String,
                                ByVal contextColumnName As String,
                                ByVal qmodeColumnname As String,
                                ByVal infoCondParamColumnName As String,
                                ByVal paramNameColumnName As String,
                                ByVal requiredColumnName As String,
                                ByVal paramTypeColumnName As String,
                                ParamArray underlyingTypes() As Type)

        ''' <summary>
        ''' Model-based twin of the DataRow version above; it drops the RawData DataSet argument and
        ''' otherwise keeps the same parameters in the same order.
        ''' </summary>
        Sub GetParameterIntoSubTable(ByVal targetRow As ModelRowView,
                                     ByVal targetColumn As ModelColumn,
                                     ByVal value As Object, ByVal objectIdentifier As String,
                                     ByVal _assemblyResolveMethod As Func(Of Object, ResolveEventArgs, System.Reflection.Assembly),
                                     ByVal doc As IDocument,
                                     ByVal qualifiedName As String,
                                     ByVal restriction As String,
                                     ByVal tableName As String,
                                     ByVal subtableName As String,
                                     ByVal contextColumnName As String,
                                     ByVal qmodeColumnname As String,
                                     ByVal infoCondParamColumnName As String,
                                     ByVal paramNameColumnName As String,
                                     ByVal requiredColumnName As String,
                                     ByVal paramTypeColumnName As String,
                                     ParamArray underlyingTypes() As Type)


    End Interface

End Namespace
