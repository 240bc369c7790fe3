' Loads Config.db from the startup folder, cuts it into Settings sections at marker text, then
' reads the close mode and before-time from fixed positions and the needle colors from comma
' fields.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "关闭" 'Close'
    Private Sub ReadConfig()
        Dim Reader As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath & "\Config.db")
        Settings(0) = Reader.ReadToEnd
        Reader.Close()
        ' Markers are peeled from the end, so each later split sees only the text before the
        ' previous marker; a missing marker makes index 1 throw.
        Settings(5) = Split(Settings(0), "M|")(1)
        Settings(0) = Split(Settings(0), "M|")(0)
        Settings(4) = Split(Settings(0), "Z|")(1)
        Settings(0) = Split(Settings(0), "Z|")(0)
        Settings(3) = Split(Settings(0), "K|")(1)
        Settings(0) = Split(Settings(0), "K|")(0)
        Settings(1) = Split(Settings(0), "P|")(1)
        Settings(0) = Split(Settings(0), "P|")(0)
        Settings(2) = Split(Settings(1), "Q|")(1)
        Settings(1) = Split(Settings(1), "Q|")(0)
        ' Settings(0) is positional: character 5 is the close mode, and a "1" at character 8
        ' enables the minutes at 10–11 and seconds at 12–13.
        CloseMode = Val(Trim(Mid(Settings(0), 5, 1)))
        If CloseMode = 2 Then RealClose = 1 Else RealClose = 0
        If Mid(Settings(0), 8, 1) = "1" Then
            BeforeMinute = Val(Trim(Mid(Settings(0), 10, 2)))
            BeforeSecond = Val(Trim(Mid(Settings(0), 12, 2)))
        Else
            BeforeMinute = 0
            BeforeSecond = 0
        End If

        Dim Colors As String() = Split(Settings(5), ",")
        ' Each group of four fields is alpha, red, green, blue; a nonzero field 12 shows the
        ' second needle.
        NeedleColor(0) = Color.FromArgb(Val(Colors(0)), Val(Colors(1)), Val(Colors(2)), Val(Colors(3)))
        NeedleColor(1) = Color.FromArgb(Val(Colors(4)), Val(Colors(5)), Val(Colors(6)), Val(Colors(7)))
        NeedleColor(2) = Color.FromArgb(Val(Colors(8)), Val(Colors(9)), Val(Colors(10)), Val(Colors(11)))
        ShowSecondNeedle = Not Val(Colors(12)) = 0
    End Sub

#End Region 'Close'

End Class
