' Stand-in for the SpinsoKey licensing library (a licence server that no registry serves). It
' always refuses: the licence is never activated, so LicenseType stays "" and the program runs its
' Trial path. No key, setting, date or file changes that. Declared as a module in the program's own
' namespace so that modConfig.vb finds this License ahead of System.ComponentModel.License.
Public Module SpinsoKey

    Public Class License

        Public Enum edbtype
            MicrosoftAccess
        End Enum

        Public Sub New(ByVal ProductName As String, ByVal DBPath As String, ByVal ProductVersion As String,
                       ByVal DBPassword As String, ByVal DBType As edbtype, ByVal LicenseKey As String)
        End Sub

        Public Sub LoadValues()
        End Sub

        Public ReadOnly Property LicenseType As String = ""
        Public ReadOnly Property IsRegistered As Boolean = False
        Public ReadOnly Property IsActive As Boolean = False
        Public ReadOnly Property IsExpired As Boolean = True
        Public ReadOnly Property Status As String = "not activated"
        Public ReadOnly Property ExpiryDate As String = ""
        Public ReadOnly Property ProID As String = ""
        Public ReadOnly Property CusID As String = ""
        Public ReadOnly Property Customername As String = ""
        Public ReadOnly Property Productname As String = ""
        Public ReadOnly Property ProductVersion As String = ""
        Public ReadOnly Property ProductEdition As String = ""

        Public Function IsValid() As Boolean
            Return False
        End Function

        Public Function GetExpiryDays() As Integer
            Return 0
        End Function
    End Class

End Module
