Imports PatConstants
Imports ObroFen.Collections

Namespace Data.Specialized

    Partial Public MustInherit Class ModelTable

        ''' <summary>
        ''' A table living in dataEnvironment (sharing its tables and relations), of its document.
        ''' </summary>
        Protected Sub New(ByVal name As String, ByVal dataEnvironment As Global.ObroFen.Interfaces.IDataEnvironment)
            MyBase.New(name, dataEnvironment)
            Me._document = dataEnvironment?.Document
            Me._supportedMULIds = If(Me._document?.SupportedMULIds, New MULIdCollection())
            SetStatusView(Me._document)
        End Sub

        ''' <summary>
        ''' The kind of table (a typed table says which); Undefined where it says none.
        ''' </summary>
        Public Overridable ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Undefined
            End Get
        End Property

    End Class

End Namespace
