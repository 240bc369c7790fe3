' Edits the alarm task list held by Form1. On load it copies Form1's parallel task arrays into
' this form's own arrays and shows tasks 1 to Length-2 in ListView1, where list row r is array
' index r+1. The user can add, edit, delete, enable, disable, reorder and search tasks, but every
' change touches only the local arrays. Saving copies the arrays back to Form1 and calls
' Form1.WriteTask. Add and Edit open Form6 and disable this form, and each Enabled change rebuilds
' the list. An optional one-second timer also rebuilds it so countdown remainders stay current.
Imports VistaControls.Dwm
Imports VistaControls.TaskDialog
Public Class Form5
    ''' <summary>
    ''' Weekday captions from index 0 (Sunday) to 6, matching the seven flag characters of a weekly
    ''' task's Often string; slot 7 is never filled.
    ''' </summary>
    Dim WeekDays(7) '使用Object类型数组，避免出现length属性无法访问的问题
    ''' <summary>
    ''' Each index is one task across all thirteen public arrays, so they must always change
    ''' together. Index 0 is the main-screen alarm and is never listed. Indexes 1 to Length-2 are
    ''' the listed tasks, and load and save never copy the last slot. Alert holds the time as six
    ''' digits, hhmmss, read by position.
    ''' </summary>
    Public Alert() As String
    Public Tip() As String
    Public MusicPath() As String
    Public LoopTime() As Integer
    ''' <summary>
    ''' Frequency type 0 to 4: weekly, monthly days, period, one-time and countdown. ReadTask uses
    ''' it to decide how to decode Often.
    ''' </summary>
    Public FreqType() As String
    ''' <summary>
    ''' Fixed-position digit string whose layout depends on FreqType; ReadTask documents each
    ''' layout.
    ''' </summary>
    Public Often() As String
    ''' <summary>
    ''' 1 means enabled and 0 disabled; ReadTask rewrites a stored -1 to 1.
    ''' </summary>
    Public Enable() As Integer
    Public IsAutoX() As Integer
    ''' <summary>
    ''' Seconds before the prompt window closes itself, or -1 to close after ringing; shown only
    ''' when IsAutoX is 1.
    ''' </summary>
    Public AutoCloseTime() As String
    Public IsExec() As Integer
    Public ExecPath() As String
    ''' <summary>
    ''' 0 turns TTS reading off, 1 reads while ringing, 2 reads after ringing.
    ''' </summary>
    Public TReadOrder() As Integer
    Public PicturePath() As String
    ''' <summary>
    ''' Set before Form6 is shown: -1 for a new task, otherwise the selected zero-based list row,
    ''' which is one less than the task's array index.
    ''' </summary>
    Public SelectedIndex As Integer
    ''' <summary>
    ''' Scratch value for countdown rows; after a rebuild it holds the end time of the last
    ''' countdown task listed.
    ''' </summary>
    Public FreqFour As Date
    ''' <summary>
    ''' Fires both when Add or Edit disables the form and when it is enabled again, so the list
    ''' always reflects the current arrays and the state is marked unsaved.
    ''' </summary>
    Private Sub Form5_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged
        ReFreshList()
        RedIt()
        ' Columns are sized to the rows again, as at the end of Load, so added text shows.
        ListView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
    End Sub
    ''' <summary>
    ''' Turns ThemedLabel5 red after any change; saving sets it light green, so its colour shows
    ''' whether a change has been made since the last save.
    ''' </summary>
    Public Sub RedIt()
        ThemedLabel5.ForeColor = Color.Red
    End Sub
    Private Sub Form5_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Any failing step below is skipped instead of aborting the load.
        On Error Resume Next
        Form1.SetColor(sender)
        ThemedLabel10.ForeColor = Color.Red
        ToolTip1.IsBalloon = True
        ToolTip1.ShowAlways = True
        ToolTip1.UseAnimation = True
        ToolTip1.SetToolTip(PictureBox1, "添加一个任务。")
        ToolTip1.SetToolTip(PictureBox2, "删除一个任务。")
        ToolTip1.SetToolTip(PictureBox3, "编辑一个任务。")
        ToolTip1.SetToolTip(PictureBox9, "选中任务上移一位。")
        ToolTip1.SetToolTip(PictureBox10, "选中任务下移一位。")
        ToolTip1.SetToolTip(PictureBox5, "启用一个任务。")
        ToolTip1.SetToolTip(PictureBox6, "禁用一个任务。")
        ToolTip1.SetToolTip(PictureBox11, "按自定义提示语搜索任务。")
        ToolTip1.SetToolTip(PictureBox4, "保存设置。")
        ToolTip1.SetToolTip(PictureBox8, "刷新任务列表。")
        ToolTip1.SetToolTip(PictureBox7, "程序配置设置。")
        ' Twelve columns in the order ReadTask adds each row's item text and its eleven subitems;
        ' width -1 autosizes each column.
        ListView1.Columns.Add("#", -1, HorizontalAlignment.Left)
        ListView1.Columns.Add("状态", -1, HorizontalAlignment.Left)
        ListView1.Columns.Add("任务时间", -1, HorizontalAlignment.Left)
        ListView1.Columns.Add("任务类型", -1, HorizontalAlignment.Left)
        ListView1.Columns.Add("任务特性", -1, HorizontalAlignment.Left)
        ListView1.Columns.Add("铃声路径", -1, HorizontalAlignment.Left)
        ListView1.Columns.Add("循环播放", -1, HorizontalAlignment.Left)
        ListView1.Columns.Add("图片路径", -1, HorizontalAlignment.Left)
        ListView1.Columns.Add("响铃提示语", -1, HorizontalAlignment.Left)
        ListView1.Columns.Add("TTS阅读", -1, HorizontalAlignment.Left)
        ListView1.Columns.Add("自动关闭提示窗口", -1, HorizontalAlignment.Left)
        ListView1.Columns.Add("自动执行程序", -1, HorizontalAlignment.Left)
        ' Index 0 is the main-screen alarm; while its time is empty the editor refuses to open.
        If Form1.Alert(0) = "" Then
            TaskDialog.Show("主界面闹铃未设置或者未保存", "错误", "请先设置好主界面上的闹铃设置并保存后，再打开该编辑器。", TaskDialogButton.OK, TaskDialogIcon.SecurityError)
            Me.Close()
        End If
        ' Extends glass 80 pixels into the top, 34 into the bottom and 10 into each side;
        ' Form5_Paint fills these same bands.
        DwmManager.EnableGlassFrame(Me, New Margins(10, 10, 80, 34))
        GlassHelper.HandleFormMovementOnGlass(Me, New Margins(9999, 0, 9999, 0))
        WeekDays(0) = "日"
        WeekDays(1) = "一"
        WeekDays(2) = "二"
        WeekDays(3) = "三"
        WeekDays(4) = "四"
        WeekDays(5) = "五"
        WeekDays(6) = "六"
        If Form1.IsCountDown Then
            ThemedLabel11.Text = "注意：倒计时模式下所有任务均不可用，倒计时任务完成后恢复正常。"
        Else
            ThemedLabel11.Text = "注意：正常情况下，若任务弹出提示后未及时关闭提示，则下一次任务提示将被自动忽略(包括主界面设置)。"
        End If
        ' Each local array takes the length of Form1's, including the spare last slot.
        ReDim Alert(0 To Form1.Alert.Length - 1)
        ReDim Tip(0 To Form1.Tip.Length - 1)
        ReDim MusicPath(0 To Form1.MusicPath.Length - 1)
        ReDim LoopTime(0 To Form1.LoopTime.Length - 1)
        ReDim FreqType(0 To Form1.Often.Length - 1)
        ReDim Often(0 To Form1.Often.Length - 1)
        ReDim Enable(0 To Form1.Enable.Length - 1)
        ReDim IsAutoX(0 To Form1.IsAutoX.Length - 1)
        ReDim AutoCloseTime(0 To Form1.AutoCloseTime.Length - 1)
        ReDim IsExec(0 To Form1.IsExec.Length - 1)
        ReDim ExecPath(0 To Form1.ExecPath.Length - 1)
        ReDim TReadOrder(0 To Form1.TReadOrder.Length - 1)
        ReDim PicturePath(0 To Form1.PicturePath.Length - 1)
        ' Copies indexes 0 to Length-2 only, so the last slot of each local array keeps its
        ' default value.
        For I As Integer = 0 To Form1.Alert.Length - 2
            Alert(I) = Form1.Alert(I)
            Tip(I) = Form1.Tip(I)
            MusicPath(I) = Form1.MusicPath(I)
            LoopTime(I) = Form1.LoopTime(I)
            FreqType(I) = Form1.FreqType(I)
            Often(I) = Form1.Often(I)
            Enable(I) = Form1.Enable(I)
            IsAutoX(I) = Form1.IsAutoX(I)
            AutoCloseTime(I) = Form1.AutoCloseTime(I)
            IsExec(I) = Form1.IsExec(I)
            ExecPath(I) = Form1.ExecPath(I)
            TReadOrder(I) = Form1.TReadOrder(I)
            PicturePath(I) = Form1.PicturePath(I)
        Next
        ' ReadTask reads the copied arrays, so it must run after the loop.
        ReadTask()
        ' The timer starts stopped; PictureBox8 toggles it.
        Timer1.Enabled = False
        Timer1.Interval = 1000
        ListView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)

    End Sub

    ''' <summary>
    ''' Paints black over the same four bands given to EnableGlassFrame (top 80, bottom 34, 10 on
    ''' each side), which the desktop compositor then shows as glass.
    ''' </summary>
    Public Sub Form5_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Dim g As Graphics = e.Graphics
        g.FillRectangle(Brushes.Black, 0, 0, Me.ClientSize.Width, 80)
        g.FillRectangle(Brushes.Black, Me.ClientSize.Width - 10, 0, 10, Me.ClientSize.Height)
        g.FillRectangle(Brushes.Black, 0, Me.ClientSize.Height - 34, Me.ClientSize.Width, 34)
        g.FillRectangle(Brushes.Black, 0, 0, 10, Me.ClientSize.Height)
    End Sub
    ''' <summary>
    ''' Appends one row per task to ListView1 without clearing it, so ReFreshList clears first. Row
    ''' Q-1 shows task index Q. Values are added in header order, and the feature column is decoded
    ''' from Often according to FreqType.
    ''' </summary>
    Private Sub ReadTask()
        For Q As Integer = 1 To Alert.Length - 2
            ListView1.Items.Add(Q)
            ' A stored -1 counts as enabled and is rewritten in the array itself, so a later save
            ' writes 1.
            If Enable(Q) = -1 Then Enable(Q) = 1
            If Enable(Q) = 1 Then
                ListView1.Items(Q - 1).SubItems.Add("启用")
            Else
                ListView1.Items(Q - 1).SubItems.Add("禁用")
            End If
            ' Period and countdown tasks show their start time inside the feature text, so this
            ' column gets a dash. For example, Alert 073000 shows 07:30:00.
            If FreqType(Q) <> 4 And FreqType(Q) <> 2 Then
                ListView1.Items(Q - 1).SubItems.Add(Mid(Alert(Q), 1, 2) & ":" & Mid(Alert(Q), 3, 2) & ":" & Mid(Alert(Q), 5, 2))
            Else
                ListView1.Items(Q - 1).SubItems.Add("-")
            End If
            Select Case (FreqType(Q))
                Case 0
                    ListView1.Items(Q - 1).SubItems.Add("按星期几")
                    Dim Feature As String = ""
                    If Often(Q) = "0000000000000000000" Then
                        Feature = "从不闹铃"
                    Else
                        Feature &= "每周"
                        For I As Integer = 0 To 6
                            If Mid(Often(Q), (I + 1), 1) = "1" Then
                                Feature = Feature + WeekDays(I) + "、"
                            End If
                        Next
                    End If
                    ' Drops the separator after the last weekday; the never text has none, so it
                    ' is left unchanged.
                    If Mid(Feature, Len(Feature), 1) = "、" Then
                        Feature = Mid(Feature, 1, Len(Feature) - 1)
                    End If
                    ListView1.Items(Q - 1).SubItems.Add(Feature)
                Case 1
                    ListView1.Items(Q - 1).SubItems.Add("按月选择")
                    Dim Feature As String = ""
                    Dim I As Integer
                    ' Monthly: nine two-digit day numbers sit at positions 1, 3 and so on up to
                    ' 17. Only values 01 to 31 are kept, zero-padded as stored. For example, 0515
                    ' followed by zeros lists 05,15.
                    For I = 1 To 18 Step 2
                        If Mid(Often(Q), I, 2) <> "00" And Val(Mid(Often(Q), I, 2)) > 0 And Val(Mid(Often(Q), I, 2)) < 32 Then

                            Feature &= Mid(Often(Q), I, 2) & ","
                        End If
                    Next I
                    ' The Length check stops Mid from getting start 0 when no day was kept, which
                    ' it would reject.
                    If Feature.Length > 0 AndAlso Mid(Feature, Feature.Length) = "," Then
                        Feature = Mid(Feature, 1, Feature.Length - 1)
                    End If
                    ListView1.Items(Q - 1).SubItems.Add("每月" & Feature & "日")
                Case 2
                    ListView1.Items(Q - 1).SubItems.Add("按周期")
                    ' Period: the first ten digits are the interval in seconds. For example,
                    ' 0000005430 gives h 1, m Fix(1830/60) = 30 and s 1830 Mod 60 = 30.
                    Dim h As Integer = Fix(Val(Mid(Often(Q), 1, 10)) / 3600)
                    Dim m As Integer = Fix((Val(Mid(Often(Q), 1, 10)) Mod 3600) / 60)
                    Dim s As Integer = Fix(Val(Mid(Often(Q), 1, 10)) Mod 3600 Mod 60)
                    ' Start date: characters 11-13 are a year offset added to 1900, 14-15 the
                    ' month and 16-17 the day; the start time comes from Alert.
                    ListView1.Items(Q - 1).SubItems.Add("从" & Trim(Str(Val(Mid(Often(Q), 11, 3)) + 1900)) & "年" & Trim(Mid(Often(Q), 14, 2)) & "月" & Trim(Mid(Often(Q), 16, 2)) & "日" & Mid(Alert(Q), 1, 2) & ":" & Mid(Alert(Q), 3, 2) & ":" & Mid(Alert(Q), 5, 2) & "起，每隔" & Trim(Str(h)) & "时" & Trim(Str(m)) & "分" & Trim(Str(s)) & "秒")
                Case 3
                    ListView1.Items(Q - 1).SubItems.Add("一次性")
                    Dim Feature As String = ""
                    ' One-time: characters 5-7 are the year offset from 1900, 8-9 the month and
                    ' 10-11 the day. A 1 in character 1 flags the task for automatic deletion.
                    Feature = Trim(Str(Val(Mid(Often(Q), 5, 3)) + 1900)) & "年" & Trim(Mid(Often(Q), 8, 2)) & "月" & Trim(Mid(Often(Q), 10, 2)) & "日"
                    If (Val(Mid(Often(Q), 1, 1))) = 1 Then
                        Feature &= "，已设置自动删除该项"
                    End If
                    ListView1.Items(Q - 1).SubItems.Add(Feature)
                Case 4
                    ListView1.Items(Q - 1).SubItems.Add("倒计时")
                    ' Countdown: characters 1-4 are the full year, 5-6 the month and 7-8 the day.
                    ' Together with Alert's time they form the start, parsed by Convert.ToDateTime
                    ' under the current culture.
                    FreqFour = Convert.ToDateTime(Trim(Str(Mid(Often(Q), 1, 4))) & "-" & Trim(Mid(Often(Q), 5, 2)) & "-" & Trim(Mid(Often(Q), 7, 2)) & " " & Mid(Alert(Q), 1, 2) & ":" & Mid(Alert(Q), 3, 2) & ":" & Mid(Alert(Q), 5, 2))
                    ' Characters 9-18 are the duration in seconds, so FreqFour becomes the end
                    ' time. The remainder shown runs from Now to that end and goes negative once
                    ' it has passed. For example, a 600-second countdown started 100 seconds ago
                    ' shows 500 / 600.
                    FreqFour = DateAdd(DateInterval.Second, Val(Mid(Often(Q), 9, 10)), FreqFour)
                    ListView1.Items(Q - 1).SubItems.Add("从" & Trim(Str(Mid(Often(Q), 1, 4))) & "年" & Trim(Mid(Often(Q), 5, 2)) & "月" & Trim(Mid(Often(Q), 7, 2)) & "日" & Mid(Alert(Q), 1, 2) & ":" & Mid(Alert(Q), 3, 2) & ":" & Mid(Alert(Q), 5, 2) & "起计时，剩余 " & Trim(Str(DateDiff(DateInterval.Second, Now, FreqFour))) & " / " & Trim(Str(Val(Mid(Often(Q), 9, 10)))) & " 秒")
            End Select
            ' An empty path and the placeholder both display as the placeholder.
            If MusicPath(Q) <> "" And MusicPath(Q) <> "(未设置)" Then
                ListView1.Items(Q - 1).SubItems.Add(MusicPath(Q))
            Else
                ListView1.Items(Q - 1).SubItems.Add("(未设置)")
            End If
            ListView1.Items(Q - 1).SubItems.Add(Trim(Str(LoopTime(Q))) & "次")
            If PicturePath(Q) = "" Or PicturePath(Q) = "(默认)" Then
                ListView1.Items(Q - 1).SubItems.Add("(默认)")
            Else
                ListView1.Items(Q - 1).SubItems.Add(PicturePath(Q))
            End If
            If Tip(Q) = "" Then
                ListView1.Items(Q - 1).SubItems.Add("(未启用自定义响铃提示)")
            Else
                ListView1.Items(Q - 1).SubItems.Add("""" & Tip(Q) & """")
            End If
            If TReadOrder(Q) = 0 Then
                ListView1.Items(Q - 1).SubItems.Add("未启用")
            ElseIf TReadOrder(Q) = 1 Then
                ListView1.Items(Q - 1).SubItems.Add("响铃时阅读")
            ElseIf TReadOrder(Q) = 2 Then
                ListView1.Items(Q - 1).SubItems.Add("响铃后阅读")
            End If
            If IsAutoX(Q) = 1 Then
                ' AutoCloseTime is a string; comparing it with -1 converts it to a number, and -1
                ' means closing after ringing.
                If AutoCloseTime(Q) <> -1 Then
                    ListView1.Items(Q - 1).SubItems.Add("是，" & Str(Val(AutoCloseTime(Q))) & "秒后")
                Else
                    ListView1.Items(Q - 1).SubItems.Add("是，响铃后自动关闭")
                End If
            Else
                ListView1.Items(Q - 1).SubItems.Add("未启用")
            End If
            ' A nonzero IsExec shows ExecPath as stored.
            If IsExec(Q) = 0 Then
                ListView1.Items(Q - 1).SubItems.Add("不执行任何程序")
            Else
                ListView1.Items(Q - 1).SubItems.Add(ExecPath(Q))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clears the selection and stores -1 in SelectedIndex, which distinguishes adding from
    ''' editing, where a row index is stored. This form stays disabled until it is enabled again,
    ''' and that triggers the EnabledChanged rebuild.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click
        For I As Integer = 0 To ListView1.Items.Count - 1
            ListView1.Items(I).Selected = False
        Next
        SelectedIndex = -1
        Form6.Show()
        RedIt()
        Me.Enabled = False
    End Sub

    Private Sub PictureBox5_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox5.Click
        If ListView1.SelectedItems.Count = 0 Then
            TaskDialog.Show("请选择要启用的任务", "错误", "您还未选择要启用的任务，请先选择一个任务", TaskDialogButton.OK, TaskDialogIcon.SecurityError)
        Else
            ' The selected row's index plus one is the task's array index.
            Enable(ListView1.SelectedItems.Item(0).Index + 1) = 1
            ReFreshList()
            RedIt()
        End If
    End Sub

    Private Sub PictureBox6_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox6.Click
        If ListView1.SelectedItems.Count = 0 Then
            TaskDialog.Show("请选择要禁用的任务", "错误", "您还未选择要禁用的任务，请先选择一个任务", TaskDialogButton.OK, TaskDialogIcon.SecurityError)
        Else
            ' Same mapping as enabling: row plus one gives the array index.
            Enable(ListView1.SelectedItems.Item(0).Index + 1) = 0
            ReFreshList()
            RedIt()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the list from the arrays and reselects the previously selected row if it still
    ''' exists. With no selection, the failing read on the next lines is skipped.
    ''' </summary>
    Public Sub ReFreshList()
        On Error Resume Next
        ' The index is read before Clear, which drops the selection; it stays -1 with none.
        Dim SelectedRow As Integer = -1
        SelectedRow = ListView1.SelectedItems.Item(0).Index
        ListView1.Items.Clear()
        ReadTask()
        ' After the last row is deleted, the old index is past the end, so the selection is
        ' cleared instead.
        If SelectedRow = -1 Or SelectedRow > ListView1.Items.Count - 1 Then
            For I As Integer = 0 To ListView1.Items.Count - 1
                ListView1.Items(I).Selected = False
            Next
        Else
            ListView1.Items(SelectedRow).Selected = True
        End If
    End Sub

    Private Sub PictureBox4_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox4.Click
        ' Each Form1 array is resized without Preserve to the local length, discarding its
        ' contents, so deletions shrink Form1's arrays too. Indexes 0 to Length-2 are then copied
        ' back before the file is written.
        ReDim Form1.Alert(0 To Alert.Length - 1)
        ReDim Form1.Tip(0 To Tip.Length - 1)
        ReDim Form1.MusicPath(0 To MusicPath.Length - 1)
        ReDim Form1.LoopTime(0 To LoopTime.Length - 1)
        ReDim Form1.FreqType(0 To FreqType.Length - 1)
        ReDim Form1.Often(0 To Often.Length - 1)
        ReDim Form1.Enable(0 To Enable.Length - 1)
        ReDim Form1.IsAutoX(0 To IsAutoX.Length - 1)
        ReDim Form1.AutoCloseTime(0 To AutoCloseTime.Length - 1)
        ReDim Form1.IsExec(0 To IsExec.Length - 1)
        ReDim Form1.ExecPath(0 To ExecPath.Length - 1)
        ReDim Form1.TReadOrder(0 To TReadOrder.Length - 1)
        ReDim Form1.PicturePath(0 To PicturePath.Length - 1)

        For I As Integer = 0 To Alert.Length - 2
            Form1.Alert(I) = Alert(I)
            Form1.Tip(I) = Tip(I)
            Form1.MusicPath(I) = MusicPath(I)
            Form1.LoopTime(I) = LoopTime(I)
            Form1.FreqType(I) = FreqType(I)
            Form1.Often(I) = Often(I)
            Form1.Enable(I) = Enable(I)
            Form1.IsAutoX(I) = IsAutoX(I)
            Form1.AutoCloseTime(I) = AutoCloseTime(I)
            Form1.IsExec(I) = IsExec(I)
            Form1.ExecPath(I) = ExecPath(I)
            Form1.TReadOrder(I) = TReadOrder(I)
            Form1.PicturePath(I) = PicturePath(I)
        Next

        ' Writes Task.db in the executable's folder.
        Form1.WriteTask(Application.StartupPath & "\Task.db")
        ' Light green shows that nothing has changed since this save.
        ThemedLabel5.ForeColor = Color.LightGreen
    End Sub

    Private Sub PictureBox3_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox3.Click
        If ListView1.SelectedItems.Count = 0 Then
            TaskDialog.Show("请选择要编辑的任务", "错误", "您还未选择要编辑的任务，请先选择一个任务", TaskDialogButton.OK, TaskDialogIcon.SecurityError)
        Else
            ' Stores the zero-based row, one less than the task's array index, before Form6 opens.
            SelectedIndex = ListView1.SelectedItems.Item(0).Index
            Form6.Show()
            RedIt()
            Me.Enabled = False
        End If
    End Sub

    Private Sub PictureBox7_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox7.Click
        ' Opens the settings form without disabling this one.
        Form4.Show()
    End Sub

    Private Sub PictureBox8_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox8.Click
        ' Toggles the once-a-second refresh. The label turns red here and each Timer1_Tick turns
        ' it green, so it stays red while the timer is stopped.
        Timer1.Enabled = Not Timer1.Enabled
        ThemedLabel10.ForeColor = Color.Red
        RedIt()
    End Sub

    Private Sub 保存修改SToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 保存修改SToolStripMenuItem.Click
        ' Menu entries reuse the toolbar handlers so both paths behave the same.
        PictureBox4_Click(sender, e)
    End Sub

    Private Sub 程序设置CToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 程序设置CToolStripMenuItem.Click
        Form4.Show()
    End Sub

    Private Sub 退出程序XToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 退出程序XToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub 添加任务AToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 添加任务AToolStripMenuItem.Click
        PictureBox1_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Shifts every later task down one slot over the selected one, then shortens all thirteen
    ''' arrays by one. For example, with Length 5 the tasks are at 1-3. Deleting row 0 copies 2 into
    ''' 1 and 3 into 2, then trims to Length 4. The new last slot still holds the old task 3 but is
    ''' neither listed nor saved.
    ''' </summary>
    Private Sub 删除选中任务DToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 删除选中任务DToolStripMenuItem.Click
        If ListView1.SelectedItems.Count = 0 Then
            TaskDialog.Show("请选择要删除的任务", "错误", "您还未选择要删除的任务，请先选择一个任务", TaskDialogButton.OK, TaskDialogIcon.SecurityError)
        Else
            ' The loop stops at Length-3 because I+1 must stay within the listed tasks, the last
            ' of which is at Length-2.
            For I As Integer = ListView1.SelectedItems.Item(0).Index + 1 To Alert.Length - 3
                Alert(I) = Alert(I + 1)
                Tip(I) = Tip(I + 1)
                MusicPath(I) = MusicPath(I + 1)
                LoopTime(I) = LoopTime(I + 1)
                FreqType(I) = FreqType(I + 1)
                Often(I) = Often(I + 1)
                Enable(I) = Enable(I + 1)
                IsAutoX(I) = IsAutoX(I + 1)
                AutoCloseTime(I) = AutoCloseTime(I + 1)
                IsExec(I) = IsExec(I + 1)
                ExecPath(I) = ExecPath(I + 1)
                TReadOrder(I) = TReadOrder(I + 1)
                PicturePath(I) = PicturePath(I + 1)
            Next
            ReDim Preserve Alert(0 To Alert.Length - 2)
            ReDim Preserve Tip(0 To Tip.Length - 2)
            ReDim Preserve MusicPath(0 To MusicPath.Length - 2)
            ReDim Preserve LoopTime(0 To LoopTime.Length - 2)
            ReDim Preserve FreqType(0 To FreqType.Length - 2)
            ReDim Preserve Often(0 To Often.Length - 2)
            ReDim Preserve Enable(0 To Enable.Length - 2)
            ReDim Preserve IsAutoX(0 To IsAutoX.Length - 2)
            ReDim Preserve AutoCloseTime(0 To AutoCloseTime.Length - 2)
            ReDim Preserve IsExec(0 To IsExec.Length - 2)
            ReDim Preserve ExecPath(0 To ExecPath.Length - 2)
            ReDim Preserve TReadOrder(0 To TReadOrder.Length - 2)
            ReDim Preserve PicturePath(0 To PicturePath.Length - 2)
            ' ReFreshList keeps the same row index selected, which now shows the following task.
            ReFreshList()
            RedIt()
        End If
    End Sub

    Private Sub 编辑选中任务EToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 编辑选中任务EToolStripMenuItem.Click
        PictureBox3_Click(sender, e)
    End Sub

    Private Sub 启用选中任务QToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 启用选中任务QToolStripMenuItem.Click
        PictureBox5_Click(sender, e)
    End Sub

    Private Sub 禁用选中任务XToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 禁用选中任务XToolStripMenuItem.Click
        PictureBox6_Click(sender, e)
    End Sub

    Private Sub PictureBox2_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox2.Click
        删除选中任务DToolStripMenuItem_Click(sender, e)
    End Sub
    '交换index=SelectedIndex1-1的行和index=SelectedIndex2-1的行，请注意这里的索引算法问题
    Private Sub Swap(ByVal SelectedIndex1 As Integer, ByVal SelectedIndex2 As Integer)
        ' All thirteen fields are exchanged through temporaries; swapping fewer would split a
        ' task's fields across two rows.
        Dim SavedAlert As String = Alert(SelectedIndex1)
        Dim SavedTip As String = Tip(SelectedIndex1)
        Dim SavedMusicPath As String = MusicPath(SelectedIndex1)
        Dim SavedLoopTime As Integer = LoopTime(SelectedIndex1)
        Dim SavedFreqType As String = FreqType(SelectedIndex1)
        Dim SavedOften As String = Often(SelectedIndex1)
        Dim SavedEnable As Integer = Enable(SelectedIndex1)
        Dim SavedIsAutoX As Integer = IsAutoX(SelectedIndex1)
        Dim SavedAutoCloseTime As String = AutoCloseTime(SelectedIndex1)
        Dim SavedIsExec As Integer = IsExec(SelectedIndex1)
        Dim SavedExecPath As String = ExecPath(SelectedIndex1)
        Dim SavedTReadOrder As Integer = TReadOrder(SelectedIndex1)
        Dim SavedPicturePath As String = PicturePath(SelectedIndex1)

        Alert(SelectedIndex1) = Alert(SelectedIndex2)
        Tip(SelectedIndex1) = Tip(SelectedIndex2)
        MusicPath(SelectedIndex1) = MusicPath(SelectedIndex2)
        LoopTime(SelectedIndex1) = LoopTime(SelectedIndex2)
        FreqType(SelectedIndex1) = FreqType(SelectedIndex2)
        Often(SelectedIndex1) = Often(SelectedIndex2)
        Enable(SelectedIndex1) = Enable(SelectedIndex2)
        IsAutoX(SelectedIndex1) = IsAutoX(SelectedIndex2)
        AutoCloseTime(SelectedIndex1) = AutoCloseTime(SelectedIndex2)
        IsExec(SelectedIndex1) = IsExec(SelectedIndex2)
        ExecPath(SelectedIndex1) = ExecPath(SelectedIndex2)
        TReadOrder(SelectedIndex1) = TReadOrder(SelectedIndex2)
        PicturePath(SelectedIndex1) = PicturePath(SelectedIndex2)

        Alert(SelectedIndex2) = SavedAlert
        Tip(SelectedIndex2) = SavedTip
        MusicPath(SelectedIndex2) = SavedMusicPath
        LoopTime(SelectedIndex2) = SavedLoopTime
        FreqType(SelectedIndex2) = SavedFreqType
        Often(SelectedIndex2) = SavedOften
        Enable(SelectedIndex2) = SavedEnable
        IsAutoX(SelectedIndex2) = SavedIsAutoX
        AutoCloseTime(SelectedIndex2) = SavedAutoCloseTime
        IsExec(SelectedIndex2) = SavedIsExec
        ExecPath(SelectedIndex2) = SavedExecPath
        TReadOrder(SelectedIndex2) = SavedTReadOrder
        PicturePath(SelectedIndex2) = SavedPicturePath
    End Sub

    ''' <summary>
    ''' Move up: row r swaps array indexes r+1 and r, which are rows r and r-1. Row 0 cannot move,
    ''' but the list is still rebuilt and marked changed.
    ''' </summary>
    Private Sub PictureBox9_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox9.Click
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        Dim saveIndex As Integer = ListView1.SelectedItems.Item(0).Index
        If ListView1.SelectedItems.Item(0).Index > 0 Then
            Swap(ListView1.SelectedItems.Item(0).Index + 1, ListView1.SelectedItems.Item(0).Index)
        End If
        ReFreshList()
        RedIt()
        ' Rebuilding the list selects the same row again, so the selection moves to the moved row.
        If saveIndex > 0 Then ListView1.Items(saveIndex - 1).Selected = True
    End Sub

    ''' <summary>
    ''' Move down: row r swaps indexes r+1 and r+2, which are rows r and r+1; the last row stays in
    ''' place.
    ''' </summary>
    Private Sub PictureBox10_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox10.Click
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        Dim saveIndex As Integer = ListView1.SelectedItems.Item(0).Index
        If ListView1.SelectedItems.Item(0).Index < ListView1.Items.Count - 1 Then
            Swap(ListView1.SelectedItems.Item(0).Index + 1, ListView1.SelectedItems.Item(0).Index + 2)
        End If
        ReFreshList()
        RedIt()
        ' The rebuilt count equals the old one because a swap keeps the array length.
        If saveIndex < ListView1.Items.Count - 1 Then ListView1.Items(saveIndex + 1).Selected = True
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem1.Click
        PictureBox9_Click(sender, e)
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem2.Click
        PictureBox10_Click(sender, e)
    End Sub

    Private Sub PictureBox11_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox11.Click
        ' Searches only Tip, starting at the selected row itself (row r is array index r+1) or at
        ' the first row, and stops at the end without wrapping.
        Dim Keyword As String = InputBox("目前仅支持从自定义响铃提示中查找关键字。" & vbCrLf & "从当前选定项开始向下查找。" & vbCrLf & "请输入要查找的关键字：", "关键字查找")
        If Keyword <> "" Then
            Dim startIndex As Integer = 1
            If ListView1.SelectedItems.Count > 0 Then
                startIndex = ListView1.SelectedItems.Item(0).Index + 1
            End If
            For I As Integer = startIndex To ListView1.Items.Count
                ' The match test comes before the end test, so a match on the last row is selected
                ' without the not-found message. Because the scan includes the selected row,
                ' repeating a search after a match finds the same row again.
                If Tip(I).IndexOf(Keyword) <> -1 Then
                    ListView1.Items(I - 1).Selected = True
                    Exit For
                End If
                If I = ListView1.Items.Count Then
                    TaskDialog.Show("未找到关键字", "关键字查找", "查找完毕，没有找到指定的关键字。", TaskDialogButton.OK, TaskDialogIcon.Information)
                End If
            Next
        End If
    End Sub

    Private Sub 关键字搜索SToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 关键字搜索SToolStripMenuItem.Click
        PictureBox11_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Rebuilds the list each second so countdown remainders advance, and turns ThemedLabel10 green
    ''' while the timer runs.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        On Error Resume Next
        ThemedLabel10.ForeColor = Color.Green
        ' With no selection this read fails and is skipped, so SelectedRow keeps 0 and the first
        ' row ends up selected.
        Dim SelectedRow As Integer = ListView1.SelectedItems.Item(0).Index
        ReFreshList()
        ListView1.Items(SelectedRow).Selected = True
    End Sub

    Private Sub PictureBox1_MouseHover(sender As System.Object, e As System.EventArgs) Handles PictureBox1.MouseHover
        ' Each toolbar icon shows its caption label in bold while the pointer is over it and
        ' returns it to regular on leave; the handlers below follow this pattern.
        ThemedLabel1.Font = New Font(ThemedLabel1.Font, FontStyle.Bold)
    End Sub

    Private Sub PictureBox1_MouseLeave(sender As System.Object, e As System.EventArgs) Handles PictureBox1.MouseLeave
        ThemedLabel1.Font = New Font(ThemedLabel1.Font, FontStyle.Regular)
    End Sub

    Private Sub PictureBox2_MouseHover(sender As System.Object, e As System.EventArgs) Handles PictureBox2.MouseHover
        ThemedLabel3.Font = New Font(ThemedLabel3.Font, FontStyle.Bold)
    End Sub

    Private Sub PictureBox2_MouseLeave(sender As System.Object, e As System.EventArgs) Handles PictureBox2.MouseLeave
        ThemedLabel3.Font = New Font(ThemedLabel3.Font, FontStyle.Regular)
    End Sub

    Private Sub PictureBox3_MouseHover(sender As System.Object, e As System.EventArgs) Handles PictureBox3.MouseHover
        ThemedLabel4.Font = New Font(ThemedLabel4.Font, FontStyle.Bold)
    End Sub

    Private Sub PictureBox3_MouseLeave(sender As System.Object, e As System.EventArgs) Handles PictureBox3.MouseLeave
        ThemedLabel4.Font = New Font(ThemedLabel4.Font, FontStyle.Regular)
    End Sub

    Private Sub PictureBox9_MouseHover(sender As System.Object, e As System.EventArgs) Handles PictureBox9.MouseHover
        ThemedLabel12.Font = New Font(ThemedLabel12.Font, FontStyle.Bold)
    End Sub

    Private Sub PictureBox9_MouseLeave(sender As System.Object, e As System.EventArgs) Handles PictureBox9.MouseLeave
        ThemedLabel12.Font = New Font(ThemedLabel12.Font, FontStyle.Regular)
    End Sub

    Private Sub PictureBox10_MouseHover(sender As System.Object, e As System.EventArgs) Handles PictureBox10.MouseHover
        ThemedLabel13.Font = New Font(ThemedLabel13.Font, FontStyle.Bold)
    End Sub

    Private Sub PictureBox10_MouseLeave(sender As System.Object, e As System.EventArgs) Handles PictureBox10.MouseLeave
        ThemedLabel13.Font = New Font(ThemedLabel13.Font, FontStyle.Regular)
    End Sub

    Private Sub PictureBox5_MouseHover(sender As System.Object, e As System.EventArgs) Handles PictureBox5.MouseHover
        ThemedLabel7.Font = New Font(ThemedLabel7.Font, FontStyle.Bold)
    End Sub

    Private Sub PictureBox5_MouseLeave(sender As System.Object, e As System.EventArgs) Handles PictureBox5.MouseLeave
        ThemedLabel7.Font = New Font(ThemedLabel7.Font, FontStyle.Regular)
    End Sub

    Private Sub PictureBox6_MouseHover(sender As System.Object, e As System.EventArgs) Handles PictureBox6.MouseHover
        ThemedLabel8.Font = New Font(ThemedLabel8.Font, FontStyle.Bold)
    End Sub

    Private Sub PictureBox6_MouseLeave(sender As System.Object, e As System.EventArgs) Handles PictureBox6.MouseLeave
        ThemedLabel8.Font = New Font(ThemedLabel8.Font, FontStyle.Regular)
    End Sub

    Private Sub PictureBox11_MouseHover(sender As System.Object, e As System.EventArgs) Handles PictureBox11.MouseHover
        ThemedLabel14.Font = New Font(ThemedLabel14.Font, FontStyle.Bold)
    End Sub

    Private Sub PictureBox11_MouseLeave(sender As System.Object, e As System.EventArgs) Handles PictureBox11.MouseLeave
        ThemedLabel14.Font = New Font(ThemedLabel14.Font, FontStyle.Regular)
    End Sub

    Private Sub PictureBox4_MouseHover(sender As System.Object, e As System.EventArgs) Handles PictureBox4.MouseHover
        ' PictureBox4's caption is ThemedLabel5, the same label RedIt and save colour.
        ThemedLabel5.Font = New Font(ThemedLabel5.Font, FontStyle.Bold)
    End Sub

    Private Sub PictureBox4_MouseLeave(sender As System.Object, e As System.EventArgs) Handles PictureBox4.MouseLeave
        ThemedLabel5.Font = New Font(ThemedLabel5.Font, FontStyle.Regular)
    End Sub

    Private Sub PictureBox8_MouseHover(sender As System.Object, e As System.EventArgs) Handles PictureBox8.MouseHover
        ' PictureBox8's caption is ThemedLabel10, the label the refresh timer colours.
        ThemedLabel10.Font = New Font(ThemedLabel10.Font, FontStyle.Bold)
    End Sub

    Private Sub PictureBox8_MouseLeave(sender As System.Object, e As System.EventArgs) Handles PictureBox8.MouseLeave
        ThemedLabel10.Font = New Font(ThemedLabel10.Font, FontStyle.Regular)
    End Sub

    Private Sub PictureBox7_MouseHover(sender As System.Object, e As System.EventArgs) Handles PictureBox7.MouseHover
        ThemedLabel9.Font = New Font(ThemedLabel9.Font, FontStyle.Bold)
    End Sub

    Private Sub PictureBox7_MouseLeave(sender As System.Object, e As System.EventArgs) Handles PictureBox7.MouseLeave
        ThemedLabel9.Font = New Font(ThemedLabel9.Font, FontStyle.Regular)
    End Sub
End Class
