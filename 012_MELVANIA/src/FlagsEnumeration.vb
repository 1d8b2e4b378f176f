Imports Microsoft.VisualBasic

''' <summary>
''' Creates a public enumation-class as immutable alternative to c# enumerations, including safty methods to clean up strings to typesafty
''' </summary>
Public Class FlagsEnumeration
    Inherits FlagsEnumeration(Of Integer)

#Region " Static "

#End Region

  ''' <summary>
  ''' HasFlag tests Ids bitwise, so single flags need Ids that are powers of two, e.g. 1, 2, 4.
  ''' </summary>
  Protected Sub New(id As Integer, name As String)
    MyBase.New(id, name)
  End Sub

#Region " Equals "

#End Region

#Region " IConvertible "

#End Region

End Class
