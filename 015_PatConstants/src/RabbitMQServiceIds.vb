''' <summary>
''' Each id names a service. For DoClassify, the class holding its argument names has the same name
''' as the id.
''' </summary>
Public Class RabbitMQServiceIds
    Public Const csDoClassify As String = "DoClassify"
    Public Const csDoTrain As String = "DoTrain"
End Class

''' <summary>
''' Argument names for the service named by RabbitMQServiceIds.csDoClassify. Input names carry
''' InArg, while output names carry OutArg, except csOutError.
''' </summary>
Public Class DoClassify
    Public Class RabbitMQServiceArguments
        ''' <summary> Name des Input Arguments 'Message' </summary>
        Public Const csInArgMessage As String = "Message"
        ''' <summary> Name des Input Arguments 'Sender' </summary>
        Public Const csInArgSender As String = "Sender"
        ''' <summary> Name des Input Arguments 'DoclPKey' </summary>
        Public Const csInArgDoclPKey As String = "DoclPKey"
        ''' <summary> Name des Input Arguments 'DovePKey' </summary>
        Public Const csInArgDovePKey As String = "DovePKey"
        ''' <summary> Name des Input Arguments 'DovePKeyToClassify' </summary>
        Public Const csInArgDovePKeyToClassify As String = "DovePKeyToClassify"

        ''' <summary> Name des Output Arguments 'Reply' </summary>
        Public Const csOutArgReply As String = "Reply"
        ''' <summary> Name des Output Arguments 'Identifier' </summary>
        Public Const csOutArgIdentifier As String = "Identifier"
        ''' <summary> Name des Output Arguments 'DetermineResult' </summary>
        Public Const csOutArgDetermineResult As String = "DetermineResult"
        ''' <summary> Name des Output Arguments 'Text' </summary>
        Public Const csOutArgText As String = "Text"
        ''' <summary> Name des Output Arguments 'Error' </summary>
        Public Const csOutError As String = "Error"
    End Class
End Class
