Option Strict On
Option Explicit On 

Imports Microsoft.VisualBasic

''' <summary>
''' Base interface which defines a part of the API for managing toolbar, menus, elements of the client 
''' screen. 
''' </summary>
''' <remarks>
''' This structure is intended for use in implementing interface functionality which extends 
''' the baseclass <see cref="T:Int01Clt.BaseView">BaseView</see> or classes which are included in inheritance 
''' structur.<br/>
''' </remarks>
Public Interface IToolManager
    ''' <summary>
    ''' bar is typed Object, so handlers must cast it to the concrete toolbar type they expect.
    ''' </summary>
    Delegate Sub CommandBarHandler(ByVal bar As Object)

End Interface
