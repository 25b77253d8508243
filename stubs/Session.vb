' Stand-in for the product-activation client and its licence server, which cannot be had here.
' It always refuses: the licence is never active, and activating or deactivating fails.
Public Module Session
    Private productName As String

    Public Sub Initialize(ByVal name As String)
        productName = name
    End Sub

    ''' <summary>Loads nothing: no licence data is on record.</summary>
    Public Sub LoadData()
    End Sub

    ''' <summary>0: no ban on record.</summary>
    Public Function GetLoginStatus() As Integer
        Return 0
    End Function

    Public ReadOnly Property IsActive As Boolean
        Get
            Return False
        End Get
    End Property

    Public Sub ActivateUser(ByVal productKey As String)
        Throw New InvalidOperationException(productName & ": the licence server refused the activation.")
    End Sub

    Public Sub DeactivateUser(ByVal keepData As Boolean)
        Throw New InvalidOperationException(productName & ": the licence server refused the deactivation.")
    End Sub

    ''' <summary>The program's own version, which the login reply is compared with.</summary>
    Public Function GetMyVersion() As String
        Return GetType(Session).Assembly.GetName().Version.ToString()
    End Function
End Module
