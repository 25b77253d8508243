''' <summary>
''' The windows the main window and the server picker hand on to each other: each member is the
''' form's default instance, so Form2 is the login window the program started with and dt() is the
''' main window that the login shows.
''' </summary>
Public NotInheritable Class AppHost
    Private Shared ReadOnly host As New AppHost

    Public Shared ReadOnly Property MainWindow() As AppHost
        Get
            Return host
        End Get
    End Property

    Public ReadOnly Property Form2() As Global.BrateRio.Form2
        Get
            Return My.Forms.Form2
        End Get
    End Property

    Public ReadOnly Property OptionsForm() As form4
        Get
            Return My.Forms.form4
        End Get
    End Property

    Public ReadOnly Property ProfileForm() As Form7
        Get
            Return My.Forms.Form7
        End Get
    End Property

    ''' <summary>The setup instructions on the server picker are the help the program has.</summary>
    Public ReadOnly Property SupportForm() As form4
        Get
            Return My.Forms.form4
        End Get
    End Property

    Public Function dt() As Form1
        Return My.Forms.Form1
    End Function
End Class
