' Stand-in for the outside helper programs that the main window starts (dnsEngine, CHMODcsr, the
' tunnel helpers and the browser helper), which command other machines. Each copy appends one line,
' its own process name and its arguments, to helpers.log in its own folder. As CHMODcsr it returns
' at once; under any other name it stays up until it is ended.
Imports System.IO

Module Helper
    Sub Main(ByVal args As String())
        Dim name As String = Process.GetCurrentProcess().ProcessName
        Using log As New FileStream(Path.Combine(AppContext.BaseDirectory, "helpers.log"), FileMode.Append, FileAccess.Write, FileShare.ReadWrite)
            Dim line As Byte() = Text.Encoding.UTF8.GetBytes(name & " " & String.Join(" ", args) & vbLf)
            log.Write(line, 0, line.Length)
        End Using
        If Not name.StartsWith("CHMODcsr") Then Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
