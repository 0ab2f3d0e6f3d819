''' <summary>
''' What the program knows about itself and about its licence, shared by every window.
''' </summary>
Public Class AppState
    Public Shared HomepageUrl As String = "https://www.example.org/"
    Public Shared WEBSITE_URL As String = "https://www.example.org/project/"
    Public Shared SUBSCRIPTION_CODE As String = "STANDARD"
    Public Shared AFFILIATION_CODE As String = "NONE"
    Public Shared MACHINE_CONSTANT_ID As String = Environment.MachineName
    Public Shared APP_VERSION As String = "1.0"
    Public Shared CURRENT_REVISION As Integer = 1
    ''' <summary>
    ''' The registration key sent with the licence request; empty until the user registers.
    ''' </summary>
    Public Shared STANDARD_LICENSING_ADDRESS As String = ""
    ''' <summary>
    ''' Set by the licence request when the server's reply grants a licence.
    ''' </summary>
    Public Shared LICENSE_CHECK_DONE As Boolean = False
    Public Shared REGD_A As String = ""
    Public Shared PROCEED_W As String = ""

    Public Shared ReadOnly Property IsLicensed As Boolean
        Get
            Return LICENSE_CHECK_DONE
        End Get
    End Property
End Class
