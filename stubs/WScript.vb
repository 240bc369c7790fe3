' Stand-in for the Windows Script Host's "wscript.shell" object (CreateObject): run opens the
' address or file it is given with xdg-open where that is installed, else writes it on standard
' output.
Namespace Global.WScript
    <System.Runtime.InteropServices.ProgId("wscript.shell")>
    Public Class Shell
        Public Sub run(ByVal command As String)
            Try
                Process.Start(New ProcessStartInfo("xdg-open", """" & command & """") With {.UseShellExecute = False})
            Catch ex As System.ComponentModel.Win32Exception
                Console.WriteLine("wscript.shell: run " & command)
            End Try
        End Sub
    End Class
End Namespace
