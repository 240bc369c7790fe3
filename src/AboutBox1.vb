' Runs an about window on a glass background that shows version and build text and hides extra
' text behind Button1. Load resets both counters, sets up glass painting and hides ThemedLabel67.
' Button1 counts consecutive clicks in ClickCount, while LostFocus sets that count back to zero.
' Every sixth click draws one of three text blocks straight onto the window, with ShowCount
' tracking how many times this has happened. After the fourth showing the window shrinks back.
Imports MultiLineGlassText
Imports VistaControls.Dwm

Public NotInheritable Class AboutBox1
  ''' <summary>
  ''' Counts Button1 clicks in one run. It climbs 1 to 7 and goes back to 0 on the next click, so a
  ''' full cycle is eight clicks and only a value of 6 shows text.
  ''' </summary>
  Dim ClickCount As Integer
  ''' <summary>
  ''' Counts how many times text was drawn. Values 0 and 1 draw blocks 0 and 1, values 2 and 3 draw
  ''' block 2, and from 4 the window collapses.
  ''' </summary>
  Dim ShowCount As Integer
  ''' <summary>
  ''' Three text blocks, indexes 0 to 2, which Button1 rebuilds on every click.
  ''' </summary>
  Dim CaiDanText(2) As String
  Private Sub AboutBox1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Form1.SetColor(sender)
    ThemedLabel6.ForeColor = Color.Red
    ThemedLabel5.ForeColor = Color.Red
    ClickCount = 0
    ShowCount = 0
    ' Widens the painted glass area with the given margins before glass is turned on for the whole
    ' form.
    GlassHelper.HandleBackgroundPainting(Me, New Margins(2048, 0, 1536, 0))
    DwmManager.EnableGlassSheet(Me)
    ThemedLabel67.Visible = False
    ' Joins the product version with Form1.BuildTime into a single label.
    ThemedLabel2.Text = "技术计划预览版 版本 " + Application.ProductVersion + " Build " + Form1.BuildTime
  End Sub

  Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Me.Close()
  End Sub

  Private Sub AboutBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
  End Sub

  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    ' Each block is reset to a single line break before appending, so repeated clicks rebuild the
    ' text instead of making it grow.
    For NO = 0 To 2
      CaiDanText(NO) = vbCrLf
    Next
    CaiDanText(0) += vbCrLf + "  　　　　　　　　　　　　　（一）"
    CaiDanText(0) += vbCrLf + "        ……COD6，禁止俄语，一开始看到那个敏感提示就不敢玩了，"
    CaiDanText(0) += vbCrLf + "  但又想知道它是什么，于是鼓起勇气玩了一下，网友们玩过后都说"
    CaiDanText(0) += vbCrLf + "  很有罪恶感，我怎么没有啊，看见那些人我是一点没犹豫就开枪了"
    CaiDanText(0) += vbCrLf + "  ……天啊，我才16岁，还小，不要让这些游戏把我麻木的思维引导"
    CaiDanText(0) += vbCrLf + "  到不好的地方去啊，我长大之后不想变成杀人狂被拉进青山啊……"
    CaiDanText(0) += vbCrLf
    CaiDanText(0) += vbCrLf + "  　　　　　　　　　　　　　（二）"
    CaiDanText(0) += vbCrLf + "        哎，衰仔Z中考结束了，不知他有没有不舍得以前的同学呢，"
    CaiDanText(0) += vbCrLf + "  我也快迈进新时代了，还有两个星期就要分班了……虽然跟现在这"
    CaiDanText(0) += vbCrLf + "  个班里的同学的关系不太好，但也不太坏啊，说实话还是狠舍不得"
    CaiDanText(0) += vbCrLf + "  现在班里的童鞋的……天啊，初中三年对于我来说简直就是炼狱。"
    CaiDanText(0) += vbCrLf + "  我花了那三年积累下来的RP好不容易才进了个班风比较好的班，没"
    CaiDanText(0) += vbCrLf + "  想到时光飞逝，眨眼间一个学年就这么完了，下学期就分文理班"
    CaiDanText(0) += vbCrLf + "  了，如果RP已经用完，又遇到像初中那样的炼狱，……天啊，不敢"
    CaiDanText(0) += vbCrLf + "  想象……"
    CaiDanText(1) += vbCrLf + "  　　　　　　　　　　　　　　　　　（三）"
    CaiDanText(1) += vbCrLf + "        虽然我跟班里童鞋们相处还不错，但是老师却不那么理想了。再缩小范围，科任"
    CaiDanText(1) += vbCrLf + "  们都很理想，就是班主任不理想。这个可恶的家伙，公然在课堂上发脾气骂我，到头"
    CaiDanText(1) += vbCrLf + "  来家长找他理论，结果他还会诬蔑家长、扭曲事实而转告级长，级长无论如何绝对是"
    CaiDanText(1) += vbCrLf + "  对他袒护有加。我现在才知道什么叫做世道，黑暗的世道，可恶的世道。"
    CaiDanText(1) += vbCrLf + "        于是乎级长找我""喝咖啡""，竟然对我说什么无论是老师错还是我错都是属于我"
    CaiDanText(1) += vbCrLf + "  错，因为老师永远不会错，学生必须尊重老师而老师可以不尊重学生等等，一堆废话"
    CaiDanText(1) += vbCrLf + "  无非就是想把错误都归咎在我身上。我究其原因，他就说因为在学校里，老师是绝对"
    CaiDanText(1) += vbCrLf + "  比学生高一级的阶级，学生是最下层，是无论如何也不能冒犯老师的，就像是打工仔"
    CaiDanText(1) += vbCrLf + "  冒犯老板会被炒鱿鱼一样。而事实上我并没有冒犯老师，是那个家伙先发脾气的，而"
    CaiDanText(1) += vbCrLf + "  且还要跟级长扭曲说我不尊重他，我对他实在是太无言……"
    CaiDanText(1) += vbCrLf + "        古代的封建制度，虽然表面上看是绝对的阶级性，但实际上这里面隐藏着平等，"
    CaiDanText(1) += vbCrLf + "  所以封建制度才能在我国纵横上下五千年；而现在呢？当今社会，虽然有法律，法律"
    CaiDanText(1) += vbCrLf + "  法律大局下平等社会的许多局部性的不平等。"
    CaiDanText(1) += vbCrLf + "        唉，谁让我是学生呢？还有两星期就分班了，我希望快点分班，以免甩掉这个骂"
    CaiDanText(1) += vbCrLf + "  我不是东西的鬼东西，但我又不想这么快就告别与我相处一年的同学，如果没有他的"
    CaiDanText(1) += vbCrLf + "  话，我的心情也不会如此矛盾。这种人应该被斩成七七四十九块然后一块一块地扔到"
    CaiDanText(1) += vbCrLf + "  厕所里面去然后哗一声冲到下水道里去。"
    CaiDanText(1) += vbCrLf + "        太黑暗了，这个社会。"
    CaiDanText(2) += vbCrLf + "  　　　　　　　　　　　　　　　　　（四）"
    CaiDanText(2) += vbCrLf + "        哈哈，Clock.Net终于准备正式版了，不过最爽的还是ZXZ，中考完毕，六七十天"
    CaiDanText(2) += vbCrLf + "  假，E版的小闹钟也可以出2.0了。唉，我的七十天老早就已经过去了哟……"
    CaiDanText(2) += vbCrLf + "        话说我天天对着电脑写程序（不只是这个啊，还有很多的，没发出来而已），是"
    CaiDanText(2) += vbCrLf + "  不是因为辐射的原因，脑子变笨了呢？因为写程序，我的数学和英语成绩稳步上升后"
    CaiDanText(2) += vbCrLf + "  就从未掉过，就算掉了也可以爬起来，可理化生三科成绩偏偏就不好，尤其是到了高"
    CaiDanText(2) += vbCrLf + "  一，连数学和英语都有些松动了。你知道理化生对于我来说有多重要吗？数英就更重"
    CaiDanText(2) += vbCrLf + "  要了。"
    CaiDanText(2) += vbCrLf + "        我承认，我上了高一之后在学业方面是颓废了许多、懒了许多，化学四十几分的"
    CaiDanText(2) += vbCrLf + "  成绩还是差了点了，化学方程式怎么背也背不进去，还有化学性质，总是有一种想知"
    CaiDanText(2) += vbCrLf + "  道为什么这种物质是这种性质的冲动，又好像无从考究，导致我一看化学资料就头晕，"
    CaiDanText(2) += vbCrLf + "  最后什么都没看进去，导致考试成绩超级无敌差的杯具，尤其是刚开学，现在还好一"
    CaiDanText(2) += vbCrLf + "  点。"
    CaiDanText(2) += vbCrLf + "        阿明已经意识到自己的颓废了，他的成绩还比我高出几十分，却也已经认识到颓"
    CaiDanText(2) += vbCrLf + "  废了；而以我的能力，像Athlon 5000开核超频秒掉Phenom II X4 955一样，成绩一"
    CaiDanText(2) += vbCrLf + "  定可以超过大多数人乃至登峰造极的地步的（这不是我说的，是这么多年来教我的老"
    CaiDanText(2) += vbCrLf + "  师说的；只包括语数英+理化生，文科全部出局），但是我却不能，通常这种现象有"
    CaiDanText(2) += vbCrLf + "  两种可能：要么是因为电脑辐射，我变笨了；要么是因为我颓废了，懒了，什么也不"
    CaiDanText(2) += vbCrLf + "  想干了，学业荒废了。"
    CaiDanText(2) += vbCrLf + "        No. 我已经忍受了四年了。不能再忍受了。我要爆发了。"
    CaiDanText(2) += vbCrLf + "        其实，我是——小小过关斩将！努力再努力，把成绩赶上去，包括杯具的化学和"
    CaiDanText(2) += vbCrLf + "  生物。"
    CaiDanText(2) += vbCrLf + "        做极品强人，流极品强汗。信春哥，开四核。双核5000超超频，性能赶上940。"
    CaiDanText(2) += vbCrLf + "  要想永处不败地，就俩字儿——努力！"
    ' The small size is the 377x160 ClientSize: the outer size around it depends on the
    ' platform's frame. The window grows on the sixth click (ClickCount is still 5 here) and only
    ' from the small size, so it stays large until ShowCount passes 3.
    If Me.ClientSize = New Size(377, 160) AndAlso ClickCount = 5 Then
      Me.Width = 383 + 541
      Me.Height = 186 + 435
    End If
    ' On a click where ClickCount is already 7, this sends it to 0, which starts a new eight-click
    ' cycle.
    If ClickCount <= 6 Then
      ClickCount += 1
    Else
      ClickCount = 0
    End If
    ' Example: on the sixth click ClickCount goes from 5 to 6. With ShowCount 0 the text is drawn
    ' and ShowCount becomes 1.
    If ClickCount = 6 And ShowCount < 4 Then
      ThemedLabel67.Visible = True
      If ShowCount < 2 Then
        ' Draws onto the form's own handle and uses each RichTextBox only for its font and bounds.
        ' Nothing is written into the boxes.
        ShowGlass.DrawMultiLineThemeText(Handle, CaiDanText(0), RichTextBox1.Font, RichTextBox1.Bounds, 10, 4)
        ShowGlass.DrawMultiLineThemeText(Handle, CaiDanText(1), RichTextBox2.Font, RichTextBox2.Bounds, 10, 4)
      Else
        ' Third and fourth showings draw only the last block, placed in RichTextBox2's area.
        ShowGlass.DrawMultiLineThemeText(Handle, CaiDanText(2), RichTextBox2.Font, RichTextBox2.Bounds, 10, 4)
      End If
      ShowCount += 1
    End If
    ' On the click that raises ShowCount to 4, ClickCount is 6, so the window returns to 377x160
    ' right away. Later runs reach 7 and are cleared here.
    If ShowCount > 3 Then
      If ClickCount <= 6 Then
        Me.ClientSize = New Size(377, 160)
        ThemedLabel67.Visible = False
      ElseIf ClickCount > 6 Then
        ClickCount = 0
      End If
    End If
  End Sub

  Private Sub Button1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.LostFocus
    ' Focus leaving the button drops the count, so only an unbroken run of clicks reaches six.
    ' ShowCount is kept.
    ClickCount = 0
  End Sub
End Class
