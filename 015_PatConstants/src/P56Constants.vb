''' <summary>
''' Changing this value leaves anything already encrypted with the old key undecryptable.
''' </summary>
Public Class P56Constants

    ''' <summary>
    ''' WICHTIG: Dieser Key muss auch zwischen P5 und Mig-Tool 
    ''' übereinstimmen, damit eine Entschlüsselung möglich ist. 
    ''' Jener im Mig-Tool muss aber derzeit dann auch gleich mit jenem
    ''' in der config-File übereinstimmen, weil er nicht verschlüsselt in
    ''' der conf Datei abgelegt ist.
    ''' </summary>
    Public Const csDBSchemePassword_EncryptionKey As String = "ENCRYPTION_KEY_PLACEHOLDER"

End Class
