Imports DalteVik.Mails

Namespace Manipulation
''' <summary>
''' Declares the Manipulation namespace's Mail class, which has no members.
''' </summary>
Public Class Mail

End Class
End Namespace
