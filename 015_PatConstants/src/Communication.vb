''' <summary>
''' All three are Integer seconds: 300 s is five minutes. An API taking milliseconds needs 300 *
''' 1000 = 300000.
''' </summary>
Public Class Communication
    ''' <summary>
    ''' Gibt die maximale Wartezeit an, wie z.B. die maximale Zeit um einen Rechercheauftrag bei RESURS abzusetzen in Sekunden 
    ''' </summary>
    Public Const csMaxWaitingTime As Integer = 300
    ''' <summary>
    ''' Gibt die mittlere Wartezeit an, wie z.B. die mittlere Zeit um einen Rechercheauftrag bei RESURS abzusetzen in Sekunden 
    ''' </summary>
    Public Const csMidWaitingTime As Integer = 60
    ''' <summary>
    ''' Gibt die minimale Wartezeit an, wie z.B. die minomale Zeit um einen Rechercheauftrag bei RESURS abzusetzen in Sekunden 
    ''' </summary>
    Public Const csMinWaitingTime As Integer = 10
End Class
