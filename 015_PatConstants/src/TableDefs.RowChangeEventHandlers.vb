' Declares the handler delegates for typed row-change notifications as nested types of the
' TableDefs dataset, one per table prefix, each taking the sending object and the RowChangeEvent
' class with that same prefix. Because the class is Partial and inherits System.Data.DataSet,
' these declarations merge with the rest of TableDefs into a single type. Option Strict Off
' permits implicit narrowing conversions and late binding anywhere in this file, though the
' delegate signatures here rely on neither.
Option Strict Off
Option Explicit On

Partial Public Class TableDefs
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' A method can be attached to one of these delegates only if it accepts exactly Object and
    ''' that table's own event class, so a handler written for one table cannot be bound to another
    ''' table's delegate without an explicit conversion.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub PTMGPRRTCHARTRowChangeEventHandler(ByVal sender As Object, ByVal e As PTMGPRRTCHARTRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub QUERYPNLRowChangeEventHandler(ByVal sender As Object, ByVal e As QUERYPNLRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub QUERYRowChangeEventHandler(ByVal sender As Object, ByVal e As QUERYRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub SHIFTNOTATIONERRORRowChangeEventHandler(ByVal sender As Object, ByVal e As SHIFTNOTATIONERRORRowChangeEvent)

    ''' <summary>
    ''' These three declarations omit the trailing underscore after the attribute. Visual Basic's
    ''' implicit line continuation still applies the attribute to the delegate on the next line, so
    ''' they behave the same as the others.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Delegate Sub SNOTRowChangeEventHandler(ByVal sender As Object, ByVal e As SNOTRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Delegate Sub SNOTST01RowChangeEventHandler(ByVal sender As Object, ByVal e As SNOTST01RowChangeEvent)
                
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Delegate Sub TABMESSAGESRowChangeEventHandler(ByVal sender As Object, ByVal e As TABMESSAGESRowChangeEvent)

    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TARGETINFORowChangeEventHandler(ByVal sender As Object, ByVal e As TARGETINFORowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TARGETSRowChangeEventHandler(ByVal sender As Object, ByVal e As TARGETSRowChangeEvent)
                
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TNOTRowChangeEventHandler(ByVal sender As Object, ByVal e As TNOTRowChangeEvent)
                
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub USERFILTRowChangeEventHandler(ByVal sender As Object, ByVal e As USERFILTRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub USERINFORowChangeEventHandler(ByVal sender As Object, ByVal e As USERINFORowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub VALUESRowChangeEventHandler(ByVal sender As Object, ByVal e As VALUESRowChangeEvent)
    
    ''' <summary>
    ''' The GeneratedCode attribute is metadata only and has no effect on how the delegate is
    ''' created or invoked.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub WORKSTATUSRowChangeEventHandler(ByVal sender As Object, ByVal e As WORKSTATUSRowChangeEvent)
    
End Class
