' Stand-in for the desktop shell that Process.Start hands a document, a web address or a mail link
' to: Mono 6.8's shell-execute opens none of them. Declared in System.Diagnostics, so the program's
' Process.Start calls come here; it hands the target to xdg-open, the desktop's opener, a file that
' exists as its full path (xdg-open takes "C:\..." for a web address).
Namespace Global.System.Diagnostics

    Friend Class Process

        Public Shared Sub Start(ByVal fileName As String)
            If IO.File.Exists(fileName) Then fileName = IO.Path.GetFullPath(fileName)
            Dim Abrir As New ProcessStartInfo("xdg-open", """" & fileName & """") With {.UseShellExecute = False}
            GetType(ProcessStartInfo).Assembly.GetType("System.Diagnostics.Process").GetMethod("Start", {GetType(ProcessStartInfo)}).Invoke(Nothing, {Abrir})
        End Sub

    End Class

End Namespace
