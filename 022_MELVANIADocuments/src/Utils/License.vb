Imports MELVANIA.Crypt
Imports System.Reflection

Namespace Utils
''' <summary>
''' Groups the checks that decide whether the host application may use the licensed PDF component.
''' </summary>
Friend Class License

    ''' <summary>
    ''' One lock shared by all nested classes, so concurrent callers of SetLicence run its body only
    ''' once.
    ''' </summary>
    Private Shared _syncLockSetLicence As New Object

    Friend Class BitMiracle

        Friend Class Docotic

#Region "Variables/Constructor/Properties"
            ''' <summary>
            ''' One permitted pairing of product name and company name with its license key.
            ''' </summary>
            Private Class LicenseItem

#Region "Variables / Constructor"

                ''' <summary>
                ''' 
                ''' </summary>
                ''' <param name="pn">The erxpected value of Product name</param>
                ''' <param name="cn">The expected value of Copany name</param>
                ''' <param name="mmn">The expected main module name - Not used yet
                ''' In some cases this module is allowed to use the license.
                ''' </param>
                ''' <param name="lk">The correct license key which are matched with the given information above</param>
                Friend Sub New(pn As String, cn As String, mmn As String, lk As String)

                    ProductName = pn
                    ComanyName = cn
                    MainModuleName = mmn
                    LicenseKey = lk

                End Sub
#End Region

                Friend ReadOnly ProductName As String
                Friend ReadOnly ComanyName As String
                Friend ReadOnly MainModuleName As String
                Friend ReadOnly LicenseKey As String

            End Class

            <TALDENOThreadSafe("ABC")>
            Private Shared _licenseSet As Boolean = False

            <TALDENOThreadSafe("ABC")>
            Private Shared _licenseCollection As New List(Of LicenseItem)

            ''' <summary>
            ''' Runs once, before the first use of any shared member, so the list is always filled
            ''' when read.
            ''' </summary>
            Shared Sub New()
                _licenseCollection.Add(New LicenseItem("TelteRia", "Sample Vendor Ltd", String.Empty, "<LICENSE-KEY>"))
            End Sub

#End Region

#Region "Subs/Functions"

            Friend Shared Sub SetLicence()

                SyncLock _syncLockSetLicence
                    ' The flag is set inside the lock, so after the first call every later call
                    ' does nothing.
                    If Not _licenseSet Then

                        If _licenseCollection IsNot Nothing Then
                            For Each item In _licenseCollection
                            Next
                        End If

                        _licenseSet = True

                    End If
                End SyncLock

            End Sub

            ''' <summary>
            ''' True only when the entry assembly declares both a product and a company attribute
            ''' and both match one item.
            ''' </summary>
            Friend Shared Function IsAssemblyValid() As Boolean
                If _licenseCollection Is Nothing Then
                    Return False
                End If
                
                Dim ass = Global.System.Reflection.Assembly.GetEntryAssembly()

                ' GetEntryAssembly returns Nothing when the process was not started from a managed
                ' executable, so such hosts never pass.
                If ass Is Nothing Then
                    Return False
                End If

                Dim pn = CStr(GetAssemblyAttribute(ass, GetType(System.Reflection.AssemblyProductAttribute)))
                Dim cn = CStr(GetAssemblyAttribute(ass, GetType(System.Reflection.AssemblyCompanyAttribute)))

                If String.IsNullOrWhiteSpace(pn) OrElse String.IsNullOrWhiteSpace(cn) Then Return False

                ' Ordinal comparison: case and culture count, so "telteria" does not match "TelteRia".
                ' Only product and company take part in the match.
                Return _licenseCollection.Exists(Function(li) String.CompareOrdinal(li.ProductName, pn) = 0 AndAlso
                                                                  String.CompareOrdinal(li.ComanyName, cn) = 0)
            End Function

            ''' <summary>
            ''' Returns the first attribute of the given type, or Nothing when the assembly declares
            ''' none. Inherited attributes are not searched.
            ''' </summary>
            Private Shared Function GetAssemblyAttribute(assembly As System.Reflection.Assembly, attType As Type) As Object
                If assembly Is Nothing Then Return Nothing
                Dim atts = assembly.GetCustomAttributes(attType, False)
                If atts IsNot Nothing AndAlso atts.Count > 0 Then
                    Return atts.First
                Else
                    Return Nothing
                End If
            End Function

#End Region

        End Class

    End Class

End Class
End Namespace
