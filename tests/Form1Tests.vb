Public Class Form1Tests

    <Runtime.InteropServices.DllImport("__Internal")>
    Private Shared Function mono_runtime_set_main_args(argc As Integer, argv As String()) As Integer
    End Function

    Shared Sub New()
        ' dotnet test starts Mono's testhost from the SDK's folder, and Application.StartupPath is
        ' the folder of the command line's first argument: point it at this output folder, where
        ' the build copies the tables and Readme.txt, as when the program runs from its own.
        mono_runtime_set_main_args(1, {Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Tests.dll")})
        ' GDI+ opens and closes an X connection as it starts, and the forms open theirs just after;
        ' Xvfb can drop a connection opened so soon after another one closed. Start GDI+ first.
        Dim font = SystemFonts.DefaultFont
        Threading.Thread.Sleep(100)
    End Sub

    Private Shared Function Open() As Form1
        Dim f As New Form1
        f.Show()
        Return f
    End Function

    ' Runs the action and returns the text of each message box that it opens, closing them.
    Private Shared Function Messages(action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick,
            Sub()
                For Each m As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If m.GetType().Name = "MessageBoxForm" Then
                        texts.Add(CStr(m.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(m)))
                        m.Close()
                    End If
                Next
            End Sub
        t.Start()
        action()
        t.Dispose()
        Return texts
    End Function

    ' Fills 呼び径, 首下長さ and 材料コード, clicks 確定 and returns the messages shown.
    Private Shared Function Draw(f As Form1, diameter As String, length As String, Optional material As String = "A") As List(Of String)
        f.TextBox1.Text = diameter
        f.TextBox2.Text = length
        f.TextBox3.Text = material
        ' Fonts that no one disposed go to the finalizer; libgdiplus has been seen to free a font
        ' family twice when the finalizer deletes one while 確定 disposes its own: finalize first.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Return Messages(AddressOf f.Button1.PerformClick)
    End Function

    ' Calls one of Form1's private table look-ups.
    Private Shared Function LookUp(f As Form1, name As String) As Object
        Return GetType(Form1).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
    End Function

    ' True where something is drawn within a pixel of (x, y) on the transparent sheet.
    Private Shared Function Drawn(f As Form1, x As Double, y As Double) As Boolean
        Dim b = CType(f.PictureBox1.Image, Bitmap)
        For i = -1 To 1
            For j = -1 To 1
                If b.GetPixel(CInt(x) + i, CInt(y) + j).A > 127 Then Return True
            Next
        Next
        Return False
    End Function

    <Fact>
    Public Sub MainWindowOpensWithItsDefaults()
        Dim f = Open()
        Assert.Equal("Hexagon Bolt", f.Text)
        Assert.Equal({"50", "95", "4", "0", "0"}, {f.TextBox6.Text, f.TextBox7.Text, f.TextBox8.Text, f.TextBox9.Text, f.TextBox10.Text})
        Assert.False(f.TextBox4.Enabled)
        Assert.False(f.TextBox5.Enabled)
    End Sub

    <Fact>
    Public Sub EnterMovesToTheNextBoxWithoutReachingIt()
        Dim f = Open()
        Dim reached = False
        AddHandler f.TextBox1.KeyPress, Sub() reached = True
        f.TextBox1.Focus()
        ' Enter as the window system delivers it to the focused box: WM_CHAR with 13.
        GetType(TextBox).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.TextBox1, {Message.Create(f.TextBox1.Handle, &H102, New IntPtr(13), IntPtr.Zero)})
        Assert.Same(f.TextBox2, f.ActiveControl)
        Assert.False(reached)
    End Sub

    <Fact>
    Public Sub FileEditAndViewAreNotReady()
        Dim f = Open()
        For Each item In {f.ファイルFToolStripMenuItem, f.編集EToolStripMenuItem, f.表示VToolStripMenuItem}
            Assert.Equal({"現在開発中" & vbNewLine & "使用できません。"}, Messages(AddressOf item.PerformClick))
        Next
    End Sub

    <Fact>
    Public Sub VersionAndMakerAreShown()
        Dim f = Open()
        Dim program = GetType(Form1).Assembly
        Dim version = program.GetCustomAttribute(Of AssemblyInformationalVersionAttribute)().InformationalVersion
        Dim name = program.GetCustomAttribute(Of AssemblyProductAttribute)().Product
        Assert.Equal({version & vbNewLine & name}, Messages(AddressOf f.バージョンToolStripMenuItem.PerformClick))
        Dim maker = Messages(AddressOf f.制作著作ToolStripMenuItem.PerformClick).Single().Split({vbNewLine}, StringSplitOptions.None)
        Assert.Equal("制作", maker(0))
        Assert.NotEqual("", maker(1))
    End Sub

    <Fact>
    Public Sub ManualOpensInTheSecondForm()
        Dim f = Open()
        f.説明書ToolStripMenuItem.PerformClick()
        Dim manual = Assert.IsType(Of Form2)(f.OwnedForms.Single())
        Assert.StartsWith("六角ボルト図面作成　説明書", manual.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub ConfirmDrawsAndSavesTheBolt()
        Dim f = Open()
        Dim saved = Application.StartupPath & "\hexagonholt.bmp"
        ' Image.Save writes the name as savepic does: overwrite any earlier picture.
        Dim blank As New Bitmap(1, 1)
        blank.Save(saved)
        Draw(f, "3/8", "45")
        Assert.Equal(New Size(840, 1188), f.PictureBox1.Image.Size)
        Assert.True(Drawn(f, 48, 600) And Drawn(f, 792, 600) And Drawn(f, 400, 1140))
        ' 3/8 row: k 6.35, d 9.53, end face 13.6; head end face at 95 mm, 4 px per mm.
        Dim xus = 95 * 4, yus = 120 * 4, k = 6.35 * 4, d = 9.53 * 4, dk = 13.6 * 4
        Assert.True(Drawn(f, xus, yus - dk / 2 + 2))
        Assert.True(Drawn(f, xus + k, yus - d / 2 - 4))
        Assert.True(Drawn(f, xus + k + 90, yus - d / 2) And Drawn(f, xus + k + 90, yus + d / 2))
        Assert.True(Drawn(f, xus + k + 45 * 4, yus))
        Assert.False(Drawn(f, xus + k + 45 * 4 + 12, yus))
        Using picture As New Bitmap(saved)
            Assert.Equal(New Size(840, 1188), picture.Size)
        End Using
    End Sub

    <Fact>
    Public Sub BoltOver100mmIsDrawn100mmLongWithBreakLines()
        Dim f = Open()
        f.TextBox7.Text = "30"
        Draw(f, "3/8", "150")
        Dim shaft = 30 * 4 + 6.35 * 4, top = 480 - 9.53 * 2
        Assert.True(Drawn(f, shaft + 100 * 4, 480))
        Assert.False(Drawn(f, shaft + 104 * 4, top))
        ' the first break line crosses the centre half-way along the unthreaded part
        Assert.True(Drawn(f, shaft + (400 - 25.4 * 4) / 2 - 1.2 * 4, 480))
    End Sub

    <Fact>
    Public Sub FullThreadUnderThreadLengthPlusThreeChamfers()
        ' 3/8: b 25.4, C 1.2, so lengths under 29 are threaded to the head.
        ' The thread's start line stands a chamfer (1.2 mm) from the head.
        Dim threadStart = 95 * 4 + 6.35 * 4 + 1.2 * 4
        Dim f = Open()
        Draw(f, "3/8", "28")
        Assert.True(Drawn(f, threadStart, 480))
        Draw(f, "3/8", "30")
        Assert.False(Drawn(f, threadStart, 480))
    End Sub

    <Fact>
    Public Sub ThreadLengthTakesColumn2From160()
        Dim f = Open()
        f.TextBox1.Text = "3/8"
        f.TextBox2.Text = "159"
        Assert.Equal(Tuple.Create("25.4", "+0.84", "0"), LookUp(f, "readthreadlength"))
        f.TextBox2.Text = "160"
        Assert.Equal(Tuple.Create("31.75", "+1.0", "0"), LookUp(f, "readthreadlength"))
    End Sub

    <Fact>
    Public Sub ToleranceRowIncludesItsUpperBound()
        Dim f = Open()
        f.TextBox2.Text = "50"
        Assert.Equal("±0.5", LookUp(f, "readlengthmargin"))
        f.TextBox2.Text = "50.5"
        Assert.Equal("±0.6", LookUp(f, "readlengthmargin"))
    End Sub

    <Fact>
    Public Sub LowerCaseMaterialCodeFindsItsRow()
        Dim f = Open()
        f.TextBox3.Text = "a"
        Assert.Equal("SCM435", CType(LookUp(f, "readmaterial"), Tuple(Of String, String)).Item1)
    End Sub

    <Fact>
    Public Sub EmptyDiameterOrLengthIsRefused()
        Dim f = Open()
        Assert.Equal({"呼び径を入力してください。"}, Draw(f, "", "45"))
        Assert.Equal({"Lの長さを入力してください。"}, Draw(f, "3/8", ""))
        Assert.Null(f.PictureBox1.Image)
    End Sub

    <Fact>
    Public Sub LengthThatIsNotANumberShowsTheErrorBox()
        Dim f = Open()
        Assert.StartsWith("エラー　入力文字を確認してください。", Draw(f, "3/8", "abc").Single())
    End Sub

    <Fact>
    Public Sub EndViewStaysAtTextBox6TimesFourAt8PxPerMm()
        Dim f = Open()
        f.TextBox8.Text = "8"
        Draw(f, "3/8", "45")
        ' end face circle of 13.6 mm about 50 × 4 px
        Assert.True(Drawn(f, 200 - 13.6 * 4, 480) And Drawn(f, 200 + 13.6 * 4, 480))
    End Sub

End Class
