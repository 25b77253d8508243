''' <summary>
''' The login window's constants: names, the release window of the expiry check, the login
''' server's address and reply markers, links and messages.
''' </summary>
Module s
    Public Const appname As String = "BrateRio"
    Public Const sessionname As String = "BrateRio"

    ' The release window: month1 in year only, months 2 to 4 in any year.
    Public Const year As Integer = 2014
    Public Const month1 As Integer = 12
    Public Const month2 As Integer = 1
    Public Const month3 As Integer = 2
    Public Const month4 As Integer = 3

    Public Const yes As String = "yes"
    Public Const no As String = "no"

    ' The account states Form1 compares before it connects.
    Public ReadOnly loggedin As String = ResourceLookup.bs(854466949)
    Public ReadOnly tabat As String = ResourceLookup.bs(854468329)
    Public Const banned As String = "Banned"
    Public Const bannedcaption As String = "Account banned:"
    Public Const currentmessage As String = "Ban code:"
    Public Const lesson As String = " - contact support"

    Public Const url As String = "https://login.example.com/login.php?user="
    Public Const phppass As String = "&pass="
    Public Const appver As String = "version="
    Public Const latestversion As String = "newversion"
    Public Const expiredreply As String = "expired"

    Public Const signupon As String = "https://www.example.com/signup"
    Public Const forgetit As String = "https://www.example.com/forgot-password"
    Public Const deletecache As String = "https://www.example.com/delete-cache"

    Public Const expired As String = "This version has expired."
    Public Const connecting As String = "Connecting..."
    Public Const errorhere As String = "Connection error"
    Public Const badconnection As String = "The login server could not be reached."
    Public Const updating As String = "A new version is out. Please update."
    Public Const errorcontact As String = "Login failed. Please contact support."
    Public Const upds As String = "Trial"
    Public Const cantconnect As String = "Cannot connect to the login server."
End Module
