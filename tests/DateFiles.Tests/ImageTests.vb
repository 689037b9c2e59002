''' <summary>
''' Covers showing, turning, flipping, saving and cropping pictures. Picture and Grid write known
''' images: Picture's coloured corners show where a corner went after a turn or flip, and Grid's
''' pixel colours encode their own position, so one pixel of a cut tells where it came from. The
''' save tests fill the save form's controls and press its buttons inside the dialog hook, then
''' check the written file or the form's state. Cut drives the crop form through its mouse steps,
''' turning image pixels into control positions with the form's own frame and scale.
''' </summary>
Public Class ImageTests

    ' A 40×20 picture: red top-left corner, blue bottom-right corner, white elsewhere.
    Private Shared Function Picture(ByVal folder As String) As String
        ' 40×20 is not square, so a quarter turn shows as a swapped size, and each coloured corner
        ' marks where that corner went.
        Dim b As New Bitmap(40, 20)
        Using g = Graphics.FromImage(b)
            g.Clear(Color.White)
            g.FillRectangle(Brushes.Red, 0, 0, 10, 5)
            g.FillRectangle(Brushes.Blue, 30, 15, 10, 5)
        End Using
        Dim p = Path.Combine(folder, "pic.png")
        b.Save(p, Imaging.ImageFormat.Png)
        Return p
    End Function

    Private Shared Function Shown(ByVal f As Form1) As Bitmap
        Return DirectCast(f.PictureBox1.Image, Bitmap)
    End Function

    <Fact>
    Public Sub PictureKeysAndMenuTurnAndFlipIt()
        Dim d = NewFolder()
        Picture(d)
        UI.Run(Sub()
                   Dim f = UI.Open(d, "pic.png")
                   f.Activate()
                   ' the window manager makes the window active in its own time
                   Dim activeBy = DateTime.Now.AddSeconds(5)
                   ' SendKeys goes to the active window, so the keys below wait up to 5 seconds
                   ' for the form to become active.
                   Do While Form.ActiveForm IsNot f AndAlso DateTime.Now < activeBy
                       UI.Pump(50)
                   Loop
                   ' A left click at (5, 5) must give the picture box focus before any keys are
                   ' sent.
                   UI.Raise(f.PictureBox1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                   Assert.True(f.PictureBox1.Focused)
                   SendKeys.SendWait("x")
                   UI.Pump(300)
                   ' After x the picture is 20×40, and red, once at the top-left, sits at the
                   ' bottom-left (0, 39): a quarter turn counter-clockwise.
                   Assert.Equal(New Size(20, 40), Shown(f).Size)
                   Assert.Equal(Color.Red.ToArgb(), Shown(f).GetPixel(0, 39).ToArgb())
                   SendKeys.SendWait("v")
                   UI.Pump(300)
                   SendKeys.SendWait("c")
                   UI.Pump(300)
                   ' After v and c, blue, once at the bottom-right, is at (0, 0).
                   Assert.Equal(Color.Blue.ToArgb(), Shown(f).GetPixel(0, 0).ToArgb())
                   Assert.True(f.Visible AndAlso f.SplitContainer1.Width < f.ClientSize.Width)
                   f.上下反転CToolStripMenuItem.PerformClick()
                   ' Red at (39, 0) shows the picture is 40 wide; the horizontal flip then maps x
                   ' 39 to 0 and puts red back at the top-left.
                   Assert.Equal(Color.Red.ToArgb(), Shown(f).GetPixel(39, 0).ToArgb())
                   f.左右反転GToolStripMenuItem.PerformClick()
                   Assert.Equal(Color.Red.ToArgb(), Shown(f).GetPixel(0, 0).ToArgb())
                   ' The menu clicks must leave focus on the picture box, so its keys keep
                   ' working.
                   Assert.True(f.PictureBox1.Focused)
               End Sub)
        ' The buttons' Alt keys still work: Alt+A goes up. They come from the X server (Mono's SendKeys
        ' sends no Alt) and are handled by the program's own message loop, with Alt held.
        Process.Start("xdotool", "keydown alt key a").WaitForExit()
        Dim until = DateTime.Now.AddSeconds(5)
        ' Polls every 100 ms until the main form's folder differs from d or 5 seconds pass; Alt is
        ' released afterwards even when the loop times out.
        Do While UI.Run(Function() UI.Field(UI.Main, "対象フォルダ")) = d AndAlso DateTime.Now < until
            Threading.Thread.Sleep(100)
        Loop
        Process.Start("xdotool", "keyup alt").WaitForExit()
        UI.Run(Sub() Assert.Equal(Path.GetDirectoryName(d), UI.Field(UI.Main, "対象フォルダ")))
    End Sub

    <Fact>
    Public Sub SaveWritesTheChosenFormatShrunkToTheFrame()
        Dim d = NewFolder(), outDir = NewFolder()
        Picture(d)
        UI.Run(Sub()
                   Dim f = UI.Open(d, "pic.png")
                   UI.OnDialog(Of Form画像保存)(Sub(s)
                                                s.ComboBoxフォルダ.Text = outDir
                                                s.TextBoxファイル名.Text = "out"
                                                s.ComboBox出力画像種別.SelectedItem = "png"
                                                ' Without shrinking, the png keeps the full 40×20.
                                                s.CheckBox縮小指示.Checked = False
                                                s.Button保存.PerformClick()
                                            End Sub)
                   f.保存ToolStripMenuItem.PerformClick()
                   Using img = Image.FromFile(Path.Combine(outDir, "out.png"))
                       Assert.Equal(New Size(40, 20), img.Size)
                   End Using
                   UI.OnDialog(Of Form画像保存)(Sub(s)
                                                s.ComboBoxフォルダ.Text = outDir
                                                ' The typed .png is not kept: with jpg chosen, the
                                                ' file is written as out.jpg.
                                                s.TextBoxファイル名.Text = "out.png"
                                                s.ComboBox出力画像種別.SelectedItem = "jpg"
                                                s.jpg画像品質.Text = "90"
                                                s.CheckBox縮小指示.Checked = True
                                                s.ComboBox縮小枠型.SelectedItem = "横幅指定"
                                                ' 横幅指定 with frame 20 scales the width 40 to 20, a
                                                ' ratio of 0.5, so the height 20 becomes 10.
                                                s.ComboBox縮小枠.Text = "20"
                                                s.Button保存.PerformClick()
                                            End Sub)
                   f.保存ToolStripMenuItem.PerformClick()
                   Using img = Image.FromFile(Path.Combine(outDir, "out.jpg"))
                       Assert.Equal(New Size(20, 10), img.Size)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveAsksBeforeOverwritingAndStopsOnAMissingFolderEmptyFrameOrFailedWrite()
        Dim d = NewFolder()
        Picture(d)
        Dim existing = Path.Combine(d, "pic.png")
        Dim before = File.ReadAllBytes(existing)
        UI.Run(Sub()
                   Dim f = UI.Open(d, "pic.png")
                   ' stillOpen records Visible after each refused save; four True values show that
                   ' none of them closed the form.
                   Dim stillOpen As New List(Of Boolean)
                   UI.OnDialog(Of Form画像保存)(Sub(s)
                                                s.ComboBoxフォルダ.Text = d
                                                s.TextBoxファイル名.Text = "pic"
                                                s.ComboBox出力画像種別.SelectedItem = "bmp"
                                                s.CheckBox縮小指示.Checked = False
                                                s.CheckBox上書き確認.Checked = True
                                                ' pic.bmp is a byte copy of pic.png created so the
                                                ' overwrite check has something to ask about, and
                                                ' Cancel must leave it unchanged.
                                                File.Copy(existing, Path.Combine(d, "pic.bmp"))
                                                UI.Answer("Cancel")
                                                s.Button保存.PerformClick()
                                                stillOpen.Add(s.Visible)
                                                s.ComboBoxフォルダ.Text = Path.Combine(d, "missing")
                                                UI.Answer("OK")
                                                s.Button保存.PerformClick()
                                                stillOpen.Add(s.Visible)
                                                s.ComboBoxフォルダ.Text = d
                                                s.CheckBox縮小指示.Checked = True
                                                ' Shrinking into a frame of 0 must be refused, with
                                                ' the form left open.
                                                s.ComboBox縮小枠.Text = "0"
                                                UI.Answer("OK")
                                                s.Button保存.PerformClick()
                                                stillOpen.Add(s.Visible)
                                                ' a file that cannot be written, here a folder's name, keeps the form open
                                                Directory.CreateDirectory(Path.Combine(d, "taken.bmp"))
                                                s.TextBoxファイル名.Text = "taken"
                                                s.CheckBox縮小指示.Checked = False
                                                UI.Answer("OK")
                                                s.Button保存.PerformClick()
                                                stillOpen.Add(s.Visible)
                                                s.Buttonキャンセル.PerformClick()
                                            End Sub)
                   f.保存ToolStripMenuItem.PerformClick()
                   Assert.Equal({True, True, True, True}, stillOpen)
                   ' The bytes still equal the png's, so no attempt overwrote pic.bmp.
                   Assert.Equal(before, File.ReadAllBytes(Path.Combine(d, "pic.bmp")))
               End Sub)
    End Sub

    <Fact>
    Public Sub ShrinkRatioFollowsTheFrameKindAndNeverEnlargesUnlessAsked()
        UI.Run(Sub()
                   Dim s As New Form画像保存
                   Dim ratio = Function(kind As String, enlarge As Boolean, x As Integer, y As Integer, frame As Integer) As Double
                                   UI.SetField(s, "縮小枠型", kind)
                                   UI.SetField(s, "拡大指示", enlarge)
                                   ' Each call sets the private 縮小枠型 and 拡大指示 fields, then calls
                                   ' 縮小率計算 with width x, height y and the frame.
                                   Return CDbl(UI.CallPrivate(s, "縮小率計算", x, y, frame))
                               End Function
                   ' The last argument, 6, is the number of decimal places. 正方形内 fits the longer
                   ' side: 1200 / 4000 = 0.3; 横幅指定 uses the width, also 0.3; 縦幅指定 uses the height,
                   ' 1200 / 3000 = 0.4.
                   Assert.Equal(0.3, ratio("正方形内", False, 4000, 3000, 1200), 6)
                   Assert.Equal(0.3, ratio("横幅指定", False, 4000, 3000, 1200), 6)
                   Assert.Equal(0.4, ratio("縦幅指定", False, 4000, 3000, 1200), 6)
                   ' 対角線長 uses the diagonal: 3000 by 4000 gives 5000, and 1000 / 5000 = 0.2.
                   Assert.Equal(0.2, ratio("対角線長", False, 3000, 4000, 1000), 6)
                   ' 100×50 already fits in 1200, so without enlarging the ratio stays 1.0; with
                   ' enlarging it is 1200 / 100 = 12.
                   Assert.Equal(1.0, ratio("正方形内", False, 100, 50, 1200), 6)
                   Assert.Equal(12.0, ratio("正方形内", True, 100, 50, 1200), 6)
                   s.Dispose()
               End Sub)
    End Sub

    ' A 200×100 picture whose pixel at (x, y) has red x and green y.
    Private Shared Function Grid(ByVal folder As String) As String
        ' 200×100 keeps x and y within 0 to 255, so each fits in a colour channel and a pixel read
        ' gives back its own position.
        Dim b As New Bitmap(200, 100)
        For x = 0 To 199
            For y = 0 To 99
                b.SetPixel(x, y, Color.FromArgb(x, y, 0))
            Next
        Next
        Dim p = Path.Combine(folder, "grid.png")
        b.Save(p, Imaging.ImageFormat.Png)
        Return p
    End Function

    ' Drives the crop form's own mouse steps, in image pixels: a frame at (x, y), tilted toward
    ' (x, y) + to1, sized to corner (x, y) + to2, then cut; returns the picture the save form was handed.
    Private Shared Function Cut(ByVal c As Form画像回転切取, ByVal x As Double, ByVal y As Double, ByVal to1 As SizeF, ByVal to2 As SizeF, ByVal saveTo As String, Optional ByRef angle As Double = 0) As Bitmap
        Dim cutImage As Bitmap = Nothing
        ' 表現枠 is where the picture sits on PictureBox0 and img表示率 is its scale, so image point
        ' (px, py) goes to (box.X + px × rate, box.Y + py × rate); CInt rounding is why the checks
        ' allow a pixel of slack.
        Dim box = CType(UI.Field(c, "表現枠"), Rectangle)
        Dim rate = CDbl(UI.Field(c, "img表示率"))
        Dim move = Sub(px As Double, py As Double) UI.Raise(c.PictureBox0, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, box.X + CInt(px * rate), box.Y + CInt(py * rate), 0))
        ' Clicks carry (0, 0), so the form must act on the point set by the preceding move.
        Dim click = Sub() UI.Raise(c.PictureBox0, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        move(x, y) : click()
        move(x + to1.Width, y + to1.Height)
        ' The tilt is read between the move toward the direction point and the next click; 基準傾斜角
        ' is in radians and is converted here to degrees.
        angle = CDbl(UI.Field(c, "基準傾斜角")) * 180 / Math.PI
        click()
        move(x + to2.Width, y + to2.Height)
        ' The save form is hooked before the final click, and its image is copied into a new
        ' Bitmap that the test owns.
        UI.OnDialog(Of Form画像保存)(Sub(s)
                                     cutImage = New Bitmap(s.PictureBox1.Image)
                                     s.ComboBoxフォルダ.Text = saveTo
                                     s.TextBoxファイル名.Text = "cut"
                                     s.ComboBox出力画像種別.SelectedItem = "png"
                                     s.CheckBox縮小指示.Checked = False
                                     s.Button保存.PerformClick()
                                 End Sub)
        click()
        Return cutImage
    End Function

    <Fact>
    Public Sub CropCutsTheFrameSavesItAndHandsThePictureBack()
        Dim d = NewFolder()
        Grid(d)
        UI.Run(Sub()
                   Dim f = UI.Open(d, "grid.png")
                   Dim result As Bitmap = Nothing
                   Dim closed As Boolean
                   UI.OnDialog(Of Form画像回転切取)(Sub(c)
                                                   ' A flat tilt toward (120, 10) and corner 2 at (80,
                                                   ' 40) give a 60×30 cut starting at (20, 10), so
                                                   ' pixel (1, 1) reads about red 21 and green 11.
                                                   result = Cut(c, 20, 10, New SizeF(100, 0), New SizeF(60, 30), d)
                                                   closed = Not c.Visible
                                               End Sub)
                   f.切取保存ToolStripMenuItem.PerformClick()
                   Assert.True(closed)
                   Assert.Equal(New Size(60, 30), result.Size)
                   Dim corner = result.GetPixel(1, 1)
                   Assert.InRange(CInt(corner.R), 20, 22)
                   Assert.InRange(CInt(corner.G), 10, 12)
                   Using saved = Image.FromFile(Path.Combine(d, "cut.png"))
                       Assert.Equal(New Size(60, 30), saved.Size)
                   End Using
                   ' The main form's picture is still the full 200×100 after the cut.
                   Assert.Equal(New Size(200, 100), f.PictureBox1.Image.Size)
                   ' a corner dragged above and left of the first one still cuts one image pixel
                   UI.OnDialog(Of Form画像回転切取)(Sub(c) result = Cut(c, 20, 10, New SizeF(100, 0), New SizeF(-10, -10), NewFolder()))
                   f.切取保存ToolStripMenuItem.PerformClick()
                   Assert.Equal(New Size(1, 1), result.Size)
               End Sub)
    End Sub

    <Fact>
    Public Sub ATiltedFrameCutsItsOwnSizeAndTheFormsKeysTurnAndStretch()
        Dim d = NewFolder()
        Grid(d)
        UI.Run(Sub()
                   Dim f = UI.Open(d, "grid.png")
                   Dim result As Bitmap = Nothing
                   Dim sizes As New List(Of Size)
                   UI.OnDialog(Of Form画像回転切取)(Sub(c)
                                                   ' 45 degrees; corner 2 at (60, 30) along the tilted sides
                                                   Dim angle As Double
                                                   ' A tilt toward (+40, +40) is 45°; corner 2 is 60
                                                   ' along the tilted width and 30 along the tilted
                                                   ' height, so its offset is ((60 − 30)/√2, (60 +
                                                   ' 30)/√2).
                                                   result = Cut(c, 50, 20, New SizeF(40, 40), New SizeF(CSng((60 - 30) / Math.Sqrt(2)), CSng((60 + 30) / Math.Sqrt(2))), NewFolder(), angle)
                                                   ' Precision 0 compares the angle rounded to whole
                                                   ' degrees.
                                                   Assert.Equal(45.0, angle, 0)
                                                   c.右90度回転ToolStripMenuItem.PerformClick()
                                                   ' A right quarter turn of the 200×100 picture gives
                                                   ' 100×200.
                                                   sizes.Add(c.PictureBox0.Image.Size)
                                                   UI.Raise(c, "OnKeyPress", New KeyPressEventArgs("W"c))
                                                   sizes.Add(c.PictureBox0.Image.Size)
                                                   c.中止XToolStripMenuItem.PerformClick()
                                               End Sub)
                   f.切取保存ToolStripMenuItem.PerformClick()
                   Assert.InRange(result.Width, 59, 61)
                   Assert.InRange(result.Height, 29, 31)
                   Assert.Equal(New Size(100, 200), sizes(0))
                   Assert.NotEqual(New Size(100, 200), sizes(1))
                   ' After 中止 the main form shows the size that W left, so the turned and
                   ' stretched picture goes back even though the cut was abandoned.
                   Assert.Equal(sizes(1), f.PictureBox1.Image.Size)
               End Sub)
    End Sub
End Class
