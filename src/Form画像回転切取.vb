' Lets the user mark a rotatable rectangle over an image shown zoomed in PictureBox0, then crops
' that rectangle at image resolution and either saves it through Form画像保存 or makes it the
' displayed image. 作業手順状態 drives the work: MouseMove sends each move to 方式0 to 方式3 (size, move,
' rotate, resize), while left clicks, keys and menu items change the state and move the cursor to
' the matching corner. Corners are kept in display pixels relative to 表現枠, which 変数設定 must
' recompute whenever the box or the image changes. The frame is drawn with reversible XOR lines,
' so each draw must be paired with an erase of the same corners, and a repaint of the box wipes
' them.
Imports System.Runtime.InteropServices

Public Class Form画像回転切取

    Public 保存用フォルダ As String
    Public 選択ファイル名 As String

    Dim 作業手順状態 As Integer
    Dim 前回pos As Point
    Dim 表示img As Bitmap
    Dim BM As Bitmap
    Dim Z表現 As Boolean = False
    Dim 今回位置 As Point

    ''' <summary>
    ''' Frame corners in display pixels relative to 表現枠: 0 is the anchor, 1 ends the width edge, 2
    ''' is opposite 0, and 3 ends the height edge.
    ''' </summary>
    Dim 四角位置() As Point = New Point(3) {}
    ''' <summary>
    ''' The corners as last drawn, so an erase retraces exactly the lines on screen.
    ''' </summary>
    Dim 四角位置sv() As Point = New Point(3) {}

    Dim box幅 As Size
    Dim img幅 As Size
    Dim 選択枠サイズ As Size
    ''' <summary>
    ''' Where the zoomed image actually sits inside PictureBox0; subtracting its Location turns box
    ''' coordinates into frame-relative ones.
    ''' </summary>
    Dim 表現枠 As Rectangle
    Dim img位置 As Point
    Dim imgTAN As Double
    Dim boxTAN As Double
    Const 縦に接触 As Integer = 0
    Const 横に接触 As Integer = -1


    Dim 接触辺 As Integer
    ''' <summary>
    ''' Display pixels per image pixel; img実体率 is its inverse and turns display lengths into image
    ''' pixels.
    ''' </summary>
    Dim img表示率 As Double
    Dim img実体率 As Double
    Dim 基準点 As Point
    Dim 移動点 As Point
    Dim 縦率 As Double

    Dim 基準傾斜角 As Double
    Dim 傾width As Integer
    Dim 傾height As Integer

    ''' <summary>
    ''' A double click on the title bar is swallowed so it cannot maximize or restore the window,
    ''' and a right press there opens ContextMenuStrip1 instead of the system menu; a left press
    ''' falls through to the base handler.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        Const WM_NCLBUTTONDOWN As Integer = &HA1
        Const WM_NCLBUTTONDBLCLK As Integer = &HA3
        Const WM_NCRBUTTONDOWN As Integer = &HA4

        Dim wParam As Integer = m.WParam.ToInt32()
        Select Case m.Msg
            Case WM_NCLBUTTONDBLCLK
                Exit Sub
            Case WM_NCLBUTTONDOWN
            Case WM_NCRBUTTONDOWN
                ContextMenuStrip1.Show(Me, PointToClient(Cursor.Position))
                Exit Sub
        End Select
        MyBase.WndProc(m)
    End Sub

    Private Sub Form画像回転切取_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        変数設定()
    End Sub

    ' Mono maximizes the window only after Load, so the box's new size is read here too.
    Private Sub PictureBox0_SizeChanged(sender As Object, e As EventArgs) Handles PictureBox0.SizeChanged
        If PictureBox0.Image IsNot Nothing Then 変数設定()
    End Sub

    Private Sub Form画像回転切取_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

    End Sub

    Private Sub Form画像回転切取_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint

    End Sub

    Private Sub img位置計算()
        Dim Wa As Single

        With Me.PictureBox0
            Wa = Math.Max(img幅.Width, img幅.Height)
        End With
    End Sub

    Private Sub PictureBox0_MouseClick(sender As Object, e As MouseEventArgs) Handles PictureBox0.MouseClick

        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                左クリック()
            Case Windows.Forms.MouseButtons.Right
                pos保存 = e.Location
                メニュー中 = True
                ContextMenuStrip1.Show(PictureBox0, pos保存)
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' A click while the menu flag is set only ends the menu. Otherwise state 0 jumps to 2,
    ''' skipping the move step, and later states advance by one; the cursor is placed on corner 1 or
    ''' 2 so the next move continues from the current frame, and step 4 crops and saves, closing
    ''' only when the save ran.
    ''' </summary>
    Private Sub 左クリック()
        If メニュー中 Then
            メニュー終了()
            Exit Sub
        End If

        If 作業手順状態 = 0 Then
            作業手順状態 = 2
        Else
            作業手順状態 += 1
        End If

        Select Case 作業手順状態
            Case 2
                マウス位置設定(1)
            Case 3
                マウス位置設定(2)
            Case 4
                If 画像切出保存() Then
                    Me.Close()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Resize goes back to rotate and rotate back to move; the cursor lands on the corner the new
    ''' state follows, so 2 to 1 puts it on corner 0.
    ''' </summary>
    Private Sub 戻る()
        Select Case 作業手順状態
            Case 3, 2
                作業手順状態 -= 1
                マウス位置設定(作業手順状態 - 1)
            Case Else
        End Select

    End Sub

    Dim pos保存 As Point


    ''' <summary>
    ''' Adds 表現枠.Location because the corners are frame-relative while the cursor is placed in
    ''' PictureBox0 coordinates.
    ''' </summary>
    Private Sub マウス位置設定(ByVal 四角ix)
        マウスカーソル位置指定(PictureBox0, 表現枠.Location + 四角位置(四角ix))
    End Sub

    ''' <summary>
    ''' The old frame is erased before any corner changes and the new one drawn afterwards, keeping
    ''' the XOR pairs balanced.
    ''' </summary>
    Private Sub PictureBox0_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox0.MouseMove
        四角描画消去()
        今回位置 = e.Location - 表現枠.Location

        Select Case 作業手順状態
            Case 0
                MouseMove方式0()
            Case 1
                MouseMove方式1()
            Case 2
                MouseMove方式2()
            Case 3
                MouseMove方式3()
            Case Else
        End Select
        四角描画表示()
    End Sub

    ''' <summary>
    ''' Anchors corner 0 at the cursor and sizes an upright frame with the image's aspect ratio.
    ''' With a 800×600 frame and the cursor at (100,50), width is |800−200|=600 and height
    ''' |600−100|=500; no clamp changes them.
    ''' </summary>
    Private Sub MouseMove方式0()

        Dim 表現枠tmp As Rectangle
        表現枠tmp.Width = Math.Abs(表現枠.Width - 今回位置.X * 2)
        表現枠tmp.Height = Math.Abs(表現枠.Height - 今回位置.Y * 2)
        表現枠tmp.Width = Math.Max(表現枠tmp.Width, 表現枠.Width / 2)
        表現枠tmp.Height = Math.Max(表現枠tmp.Height, 表現枠.Height / 2)

        表現枠tmp.Width = Math.Min(表現枠tmp.Width, Math.Abs(表現枠.Width - 今回位置.X))
        表現枠tmp.Height = Math.Min(表現枠tmp.Height, Math.Abs(表現枠.Height - 今回位置.Y))

        ' The longer side is cut back to the image ratio: 500/600 exceeds 0.75, so height becomes
        ' 600×0.75=450, giving 600×450.
        If (表現枠tmp.Height / 表現枠tmp.Width) > imgTAN Then
            表現枠tmp.Height = 表現枠tmp.Width * imgTAN
        Else
            表現枠tmp.Width = 表現枠tmp.Height / imgTAN
        End If

        表現枠tmp.Location = 今回位置
        四角位置(0) = 表現枠tmp.Location
        四角位置(1) = 表現枠tmp.Location + New Point(表現枠tmp.Width, 0)
        四角位置(2) = 表現枠tmp.Location + New Point(表現枠tmp.Width, 表現枠tmp.Height)
        四角位置(3) = 表現枠tmp.Location + New Point(0, 表現枠tmp.Height)
        基準点 = 四角位置(0)

        縦率 = 表現枠tmp.Height / 表現枠tmp.Width
        選択枠サイズ = 表現枠tmp.Size
        情報表示()
    End Sub


    ''' <summary>
    ''' Moves all four corners by the same offset so corner 0 follows the cursor and size and angle
    ''' stay unchanged.
    ''' </summary>
    Private Sub MouseMove方式1()
        Dim po As Point
        po = 今回位置 - 四角位置(0)
        四角位置(0) += po
        四角位置(1) += po
        四角位置(2) += po
        四角位置(3) += po

        基準点 = 四角位置(0)
        情報表示()
    End Sub

    ''' <summary>
    ''' 傾き調整: 基準点(角0)を軸に、角1がカーソルを向くまで枠を回す。枠の大きさは変えない。
    ''' </summary>
    Private Sub MouseMove方式2()
        傾width = 選択枠サイズ.Width
        傾height = 選択枠サイズ.Height
        基準傾斜角 = Math.Atan2(今回位置.Y - 基準点.Y, 今回位置.X - 基準点.X)
        傾斜枠設定()
        情報表示()
    End Sub

    ''' <summary>
    ''' 枠幅調整: カーソルを角2とし、基準点から基準傾斜角の向きの枠の幅と高さを決める。
    ''' </summary>
    Private Sub MouseMove方式3()
        ' Projects the cursor offset onto the frame's rotated axes. At angle 0 with the anchor at
        ' (100,50) and the cursor at (300,200), width is 200 and height 150.
        Dim dx As Double = 今回位置.X - 基準点.X
        Dim dy As Double = 今回位置.Y - 基準点.Y
        Dim cos As Double = Math.Cos(基準傾斜角)
        Dim sin As Double = Math.Sin(基準傾斜角)
        ' 枠は画像の1ピクセルより小さくしない。拡大表示では画面の1点が画像の1ピクセルに満たない
        Dim 最小 As Integer = CInt(Math.Ceiling(Math.Max(1, img表示率)))
        傾width = Math.Max(最小, CInt(dx * cos + dy * sin))
        傾height = Math.Max(最小, CInt(-dx * sin + dy * cos))
        傾斜枠設定()
        縦率 = 傾height / 傾width
        情報表示()
    End Sub

    ''' <summary>
    ''' 基準点・基準傾斜角・傾width・傾heightから四隅と選択枠サイズを決める。
    ''' </summary>
    Private Sub 傾斜枠設定()
        ' Builds the edges by rotating (width,0) and (0,height). At 90° a 200×150 frame gives
        ' width edge (0,200) and height edge (−150,0). Each edge is rounded separately, so corners
        ' may be a pixel off while 選択枠サイズ keeps the exact lengths.
        Dim cos As Double = Math.Cos(基準傾斜角)
        Dim sin As Double = Math.Sin(基準傾斜角)
        Dim 幅方向 As New Point(CInt(傾width * cos), CInt(傾width * sin))
        Dim 高さ方向 As New Point(CInt(-傾height * sin), CInt(傾height * cos))
        四角位置(0) = 基準点
        四角位置(1) = 基準点 + 幅方向
        四角位置(2) = 基準点 + 幅方向 + 高さ方向
        四角位置(3) = 基準点 + 高さ方向
        選択枠サイズ = New Size(傾width, 傾height)
    End Sub

    ''' <summary>
    ''' PictureBox0 (Zoom) の大きさと画像から、表示倍率と画像が表示される枠を求める。
    ''' </summary>
    Private Sub 変数設定()
        box幅 = PictureBox0.ClientSize
        img幅 = PictureBox0.Image.Size
        imgTAN = img幅.Height / img幅.Width
        boxTAN = box幅.Height / box幅.Width
        ' Whichever side of the image is relatively longer fills the box. A 4000×2000 image in an
        ' 800×600 box has ratio 0.5 below 0.75, so width fits: scale 0.2, 表現枠 800×400 at (0,100).
        If imgTAN > boxTAN Then
            接触辺 = 縦に接触
            img表示率 = box幅.Height / img幅.Height
        Else
            接触辺 = 横に接触
            img表示率 = box幅.Width / img幅.Width
        End If
        img実体率 = 1.0 / img表示率
        表現枠.Size = New Size(CInt(img幅.Width * img表示率), CInt(img幅.Height * img表示率))
        表現枠.Location = New Point((box幅.Width - 表現枠.Width) \ 2, (box幅.Height - 表現枠.Height) \ 2)
        img位置 = 表現枠.Location
    End Sub

    ''' <summary>
    ''' The title shows image size and ratios, the angle in degrees, the frame size and ratios, and
    ''' the cursor position, with lengths converted to image pixels.
    ''' </summary>
    Private Sub 情報表示()
        Me.Text = "" & img幅.Width & "×" & img幅.Height _
                & "(" & (1.0 / imgTAN).ToString("F3") & "/" & imgTAN.ToString("F3") & ")　傾斜角:" & (基準傾斜角 * 180 / Math.PI).ToString("F2") _
                & "　選択枠:" & fmt実体(選択枠サイズ.Width, 選択枠サイズ.Height) _
                & "(" & (選択枠サイズ.Width / 選択枠サイズ.Height).ToString("F3") _
                & "/" & (選択枠サイズ.Height / 選択枠サイズ.Width).ToString("F3") & ")　位置:" & fmt実体(今回位置.X) & "," & fmt実体(今回位置.Y) & ""

    End Sub

    Private Function fmt実体(ByVal x As Double, ByVal y As Double) As String
        Return fmt実体(x) & "×" & fmt実体(y)
    End Function

    Private Function fmt実体(ByVal d As Double) As String
        Return (d * img実体率).ToString("F0")
    End Function

    Dim 四角表示フラグ As Boolean = False

    ''' <summary>
    ''' Saves the drawn corners so the matching erase uses them even if 四角位置 changes in between.
    ''' </summary>
    Private Sub 四角描画表示()
        四角描画()
        四角表示フラグ = True
        For i = 0 To 四角位置.Length - 1
            四角位置sv(i) = 四角位置(i)
        Next
    End Sub
    ''' <summary>
    ''' Skipped when nothing is on screen, since XORing again would draw the frame instead of
    ''' removing it. Restoring from the saved copy also undoes any corner change made since the last
    ''' draw.
    ''' </summary>
    Private Sub 四角描画消去()
        If 四角表示フラグ = False Then Exit Sub

        For i = 0 To 四角位置.Length - 1
            四角位置(i) = 四角位置sv(i)
        Next

        四角描画()
        四角表示フラグ = False
    End Sub
    ''' <summary>
    ''' Draws the closed outline, linking corner 3 back to 0 through the Mod.
    ''' </summary>
    Private Sub 四角描画()
        Dim pen As New Pen(Color.White)
        Dim p1, p2 As Point
        For i = 0 To 3
            p1 = 四角位置(i) + 表現枠.Location
            p2 = 四角位置((i + 1) Mod 4) + 表現枠.Location
            Xor線(p1, p2)
        Next
        pen.Dispose()
    End Sub
    ''' <summary>
    ''' Reversible lines are drawn in screen coordinates, hence PointToScreen; drawing the same line
    ''' twice restores the pixels.
    ''' </summary>
    Private Sub Xor線(ByVal p1 As Point, ByVal p2 As Point)
        ControlPaint.DrawReversibleLine(PictureBox0.PointToScreen(p1), PictureBox0.PointToScreen(p2),
            Color.White)
    End Sub

    ''' <summary>
    ''' Renders the frame's content into a new bitmap whose origin is corner 0 and whose x axis runs
    ''' along the width edge.
    ''' </summary>
    Private Function 画像切出(ByVal 命令 As String) As Boolean

        Dim 拡大率 As Double

        拡大率 = 1.0 / img表示率


        Dim w, h As Integer
        Dim img As Bitmap

        ' Scales the frame to image pixels; a 200×150 frame at scale 0.2 gives a 1000×750 bitmap.
        w = 選択枠サイズ.Width * 拡大率
        h = 選択枠サイズ.Height * 拡大率

        img = New Bitmap(w, h)


        Dim g As Graphics
        g = Graphics.FromImage(img)

        g.ResetTransform()          '初期化
        Dim rr As Double
        rr = -基準傾斜角 * 180 / Math.PI
        ' Each Transform call prepends, so points are first shifted so the anchor in image pixels
        ' lands on the origin and then rotated back by the frame angle.
        g.RotateTransform(rr)
        g.TranslateTransform((基準点.X * -拡大率), (基準点.Y * -拡大率))
        g.DrawImage(PictureBox0.Image, 0, 0)
        g.Dispose()
        Z表現 = False
        Me.Text = "" & w & "x" & h & " 角度" & rr
        ' Saving disposes the bitmap once the dialog returns; extending hands it to PictureBox0
        ' and disposes the old image instead, returning False.
        Select Case 命令
            Case "保存"
                Using img
                    Return 画像保存(img)
                End Using
            Case "拡張"
                Dim 前の画像 As Image = PictureBox0.Image
                PictureBox0.Image = img
                前の画像.Dispose()
        End Select
        Return False
    End Function

    ''' <summary>
    ''' Shows the save dialog modally with the current folder and the source name without extension,
    ''' keeps the folder chosen there, and returns whether it saved.
    ''' </summary>
    Private Function 画像保存(ByVal img As Bitmap) As Boolean
        With New Form画像保存
            .FoldersBindingSource.DataSource = C設定.DS
            .フォルダ = 保存用フォルダ
            .TextBoxファイル名.Text = IO.Path.GetFileNameWithoutExtension(選択ファイル名)
            .PictureBox1.Image = img
            .StartPosition = FormStartPosition.CenterParent
            .ShowDialog()
            保存用フォルダ = .フォルダ
            .Dispose()
            Return .保存実行
        End With
    End Function

    ''' <summary>
    ''' Afterwards the state returns to moving with the cursor on corner 0, and the frame counts as
    ''' not drawn so the next move does not XOR stale lines back in.
    ''' </summary>
    Private Function 画像切出保存() As Boolean
        Dim f As Boolean = 画像切出("保存")
        位置調整()
        四角表示フラグ = False
        Return f
    End Function

    ''' <summary>
    ''' A repaint wipes the XOR lines, so the flag must drop or the next erase would draw them
    ''' again.
    ''' </summary>
    Private Sub PictureBox0_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox0.Paint
        四角表示フラグ = False
    End Sub

    ''' <summary>
    ''' Draws the frame permanently into the image itself, scaling the frame-relative corners by the
    ''' inverse display scale to reach image pixels.
    ''' </summary>
    Private Sub s四角描画()
        Dim g As Graphics
        g = Graphics.FromImage(PictureBox0.Image)
        Dim pen As Pen

        Dim t As Double
        t = 1.0 / img表示率

        pen = New Pen(Color.White)

        Dim p1, p2 As Point
        For i = 0 To 3
            p1 = multiPoint(四角位置(i), t)
            p2 = multiPoint(四角位置((i + 1) Mod 4), t)
            g.DrawLine(pen, p1, p2)
        Next
        g.Dispose()
    End Sub

    Private Function multiPoint(ByVal po As Point, ByVal k As Double) As Point
        Return New Point(po.X * k, po.Y * k)
    End Function

    Dim メニュー中 As Boolean = False

    Private Sub 前全面ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        If Z表現 = False Then
        Else
            PictureBox0.BringToFront()
        End If
        Z表現 = Not Z表現
    End Sub

    Private Sub 中止XToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 中止XToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub Form画像回転切取_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        変数設定()
        四角描画表示()
    End Sub

    Private Sub 戻るBToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 戻るBToolStripMenuItem.Click
        メニュー終了()
        戻る()
    End Sub

    ''' <summary>
    ''' Moves the cursor back to where the menu was opened and repaints, which clears the old lines,
    ''' before drawing the frame anew.
    ''' </summary>
    Private Sub メニュー終了()
        If メニュー中 = False Then Exit Sub
        マウスカーソル位置指定(pos保存)
        PictureBox0.Refresh()
        四角描画表示()
        メニュー中 = False
    End Sub

    Private Sub 位置調整AToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 位置調整AToolStripMenuItem.Click
        メニュー終了()
        位置調整()
    End Sub

    Private Sub 傾き調整DToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 傾き調整DToolStripMenuItem.Click
        メニュー終了()
        傾き調整()
    End Sub

    Private Sub 位置調整()
        作業手順状態 = 1
        マウス位置設定(0)
    End Sub

    Private Sub 傾き調整()
        作業手順状態 = 2
        マウス位置設定(1)
    End Sub


    Private Sub 枠幅調整()
        作業手順状態 = 3
        マウス位置設定(2)
    End Sub

    ''' <summary>
    ''' Keys are matched case-insensitively through ToUpper; unlisted keys do nothing.
    ''' </summary>
    Private Sub Form画像回転切取_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        Select Case e.KeyChar.ToString.ToUpper
            Case "Z"
                戻る()
            Case "A"
                位置調整()
            Case "F"
                傾き調整()
            Case "B"
                枠幅調整()
            Case "Q"
                Me.Close()
            Case "X"
                画像左回転()
            Case "V"
                画像右回転()
            Case "C"
                リセット()
            Case "S"
                画像切出保存()
            Case "W"
                選択範囲引き伸ばし()
            Case Else
        End Select
    End Sub

    Private Sub 画像右回転()
        画像回転(RotateFlipType.Rotate90FlipNone)
    End Sub

    Private Sub 画像左回転()
        画像回転(RotateFlipType.Rotate270FlipNone)
    End Sub

    Private Sub 画像半回転()
        画像回転(RotateFlipType.Rotate180FlipNone)
    End Sub

    Private Sub 画像上下反転()
        画像回転(RotateFlipType.Rotate180FlipX)
    End Sub

    Private Sub 画像左右反転()
        画像回転(RotateFlipType.RotateNoneFlipX)
    End Sub

    ''' <summary>
    ''' RotateFlip changes the image in place, and a quarter turn swaps width and height, so the
    ''' scale and 表現枠 are recomputed; the frame corners are left as they were.
    ''' </summary>
    Private Sub 画像回転(ByVal 回転方式 As RotateFlipType)
        With PictureBox0
            .Image.RotateFlip(回転方式)
            .Refresh()
        End With
        変数設定()
    End Sub

    Private Sub 左90度ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 左90度ToolStripMenuItem.Click
        画像左回転()
        メニュー中 = False
    End Sub

    Private Sub 右90度回転ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 右90度回転ToolStripMenuItem.Click
        画像右回転()
        メニュー中 = False
    End Sub

    Private Sub PictureBox0_Click(sender As Object, e As EventArgs) Handles PictureBox0.Click

    End Sub

    Private Sub 角度リセットToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 角度リセットToolStripMenuItem.Click
        リセット()
        メニュー中 = False
    End Sub

    ''' <summary>
    ''' Makes the frame upright by reapplying the resize step at angle 0 with the cursor on the old
    ''' corner 2. With the anchor at (100,50) and corner 2 at (250,300), the frame becomes 150×250.
    ''' </summary>
    Public Sub リセット()
        四角描画消去()
        今回位置 = 四角位置(2)
        基準傾斜角 = 0
        MouseMove方式3()
        位置調整()
        四角表示フラグ = False

    End Sub

    Private Sub 切り出しSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 切り出しSToolStripMenuItem.Click
        選択範囲引き伸ばし()
        メニュー中 = False
    End Sub

    ''' <summary>
    ''' The cropped bitmap replaces the shown image, so the scale and 表現枠 must be rebuilt for its
    ''' size.
    ''' </summary>
    Public Sub 選択範囲引き伸ばし()
        画像切出("拡張")
        変数設定()
    End Sub

    Private Sub 保存SToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 保存SToolStripMenuItem.Click
        画像切出保存()
    End Sub

    Private Sub 枠幅調整FToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 枠幅調整FToolStripMenuItem.Click
        枠幅調整()
    End Sub
End Class
