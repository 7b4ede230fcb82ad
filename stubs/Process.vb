' Stand-in for the shell's "open this file" behind System.Diagnostics.Process.Start(fileName).
' Mono 6.8's ShellExecute finds xdg-open and then returns before running it, so the file is
' handed to xdg-open here, which opens it with the desktop's program for its type. The program
' compiles this file, so Form1's call binds to it ahead of System's Process.
Namespace Global.System.Diagnostics

    Friend Class Process
        Public Shared Sub Start(ByVal fileName As String)
            If fileName Is Nothing Then Throw New ArgumentNullException("fileName")
            Dim startInfo As New ProcessStartInfo("xdg-open", """" + fileName + """")
            startInfo.UseShellExecute = False
            GetType(ProcessStartInfo).Assembly.GetType("System.Diagnostics.Process").GetMethod("Start", New Type() {GetType(ProcessStartInfo)}).Invoke(Nothing, New Object() {startInfo})
        End Sub
    End Class

End Namespace
