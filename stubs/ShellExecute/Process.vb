' Stand-in for Process.Start(String), whose shell execute fails under Mono 6.8 ("Cannot find the
' specified file", even where xdg-open exists): a file is started as it is, and anything else, a
' folder or a URL, is handed to the desktop's opener, xdg-open. That runs past MONO_IOMAP, so the
' backslashes of a folder become this machine's separator.
Namespace Global.System.Diagnostics

    Public Class Process

        Private Shared ReadOnly Runtime As Type = GetType(ProcessStartInfo).Assembly.GetType("System.Diagnostics.Process")

        Public Shared Sub Start(fileName As String)
            Dim info As New ProcessStartInfo(fileName)
            If Not IO.File.Exists(fileName) Then info = New ProcessStartInfo("xdg-open", """" & fileName.Replace("\"c, IO.Path.DirectorySeparatorChar) & """")
            Runtime.GetMethod("Start", New Type() {GetType(ProcessStartInfo)}).Invoke(Nothing, New Object() {info})
        End Sub

    End Class

End Namespace
