' Event argument types for asynchronous web service calls, each built on AsyncCompletedEventArgs.
' A constructor visible only inside this assembly stores the results array together with the
' error, the cancellation flag and the user state. The Result property checks for failure first
' and then casts the first array element to the call's return type. Reading Result on a failed or
' cancelled call therefore throws instead of returning a value, so handlers should test Error and
' Cancelled before reading it.
Namespace PatWebService

    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these members, and DesignerCategory "code"
    ''' keeps designers from opening the class as a visual component.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class InitServiceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the raw results of the call; only element 0 is ever read.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend keeps construction inside this assembly; the base constructor records exception,
        ''' cancelled and userState for Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Lib02.Communication.Protocol
            Get
                ' Throws TargetInvocationException wrapping Error when the call failed, or
                ' InvalidOperationException when it was cancelled, before any cast happens.
                Me.RaiseExceptionIfNecessary()
                ' A direct cast: an element of another reference type throws InvalidCastException,
                ' while Nothing passes through as Nothing.
                Return CType(Me.results(0), Lib02.Communication.Protocol)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same shape as InitServiceCompletedEventArgs, for the exit call; Result is again a Protocol.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class ExitServiceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps the array reference it was given, so later changes to that array show through
            ' Result.
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Lib02.Communication.Protocol
            Get
                ' Same guard, so a failed or cancelled exit call throws here.
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), Lib02.Communication.Protocol)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result here is a ContentStream rather than a Protocol; otherwise the pattern is unchanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GenContentStreamRequestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Stores results like the other classes; Error and Cancelled come from the base.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Lib02.Communication.IO.ContentStream
            Get
                Me.RaiseExceptionIfNecessary()
                ' Casts element 0 to ContentStream, so a Protocol or any other type in that slot
                ' throws.
                Return CType(Me.results(0), Lib02.Communication.IO.ContentStream)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data for the query call, returning a Protocol.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GenQueryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Lib02.Communication.Protocol
            Get
                Me.RaiseExceptionIfNecessary()
                ' Element 0 holds the query's Protocol reply.
                Return CType(Me.results(0), Lib02.Communication.Protocol)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The only class here whose Result is a value type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetMaxChunkSizeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' userState is the object supplied when the asynchronous call started, letting a handler
        ''' match this completion to its call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Long
            Get
                Me.RaiseExceptionIfNecessary()
                ' CType from Object to Long uses the runtime conversion of Visual Basic: a boxed
                ' Integer or a numeric string converts, and Nothing yields 0 instead of throwing.
                Return CType(Me.results(0), Long)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Certificate import completion; Result is a Protocol.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class ImportCertificationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Lib02.Communication.Protocol
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), Lib02.Communication.Protocol)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Client certificate registration completion; Result is a Protocol.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class RegisterClientCertificationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Lib02.Communication.Protocol
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), Lib02.Communication.Protocol)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result is a String, not a Protocol.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class TestPatWinServiceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                ' CType to String converts a non-string element at run time instead of failing a
                ' cast; Nothing stays Nothing.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Ping completion; Result is a Protocol.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class PingCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Lib02.Communication.Protocol
            Get
                ' A failed or cancelled ping makes this throw, so a handler that reads Result
                ' without checking Error must expect an exception.
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), Lib02.Communication.Protocol)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Record structure completion; Result is a Protocol.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetRecordStructureCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Lib02.Communication.Protocol
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), Lib02.Communication.Protocol)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Server configuration check completion; like TestPatWinServiceCompletedEventArgs it returns a
    ''' String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class CheckPatServerConfigurationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                ' Same String conversion as TestPatWinServiceCompletedEventArgs.Result.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class
End Namespace
