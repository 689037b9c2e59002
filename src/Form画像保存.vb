' A dialog that saves the image held by PictureBox1 into a chosen folder as jpg, bmp, gif, tif or
' png, optionally rescaled to fit a frame. Load and Shown restore the window size and combo
' choices from My.Settings, and FormClosed writes them back. Button保存_Click copies the control
' values into the form's fields, validates them and builds the path, then MakeFile reads those
' fields through 縮小率計算 and get補完種別, so the fields must be filled before MakeFile runs. The caller
' sets フォルダ before showing the form and reads 保存実行 and フォルダ after it closes.
Imports System.Drawing.Imaging

Public Class Form画像保存
    ''' <summary>
    ''' Set by the caller before the form is shown; FormClosed overwrites it with whatever folder
    ''' the combo holds at close.
    ''' </summary>
    Public フォルダ As String
    ''' <summary>
    ''' Becomes True only after MakeFile succeeds; Cancel sets it False.
    ''' </summary>
    Public 保存実行 As Boolean
    ''' <summary>
    ''' These fields are snapshots of the controls taken in Button保存_Click; the resize and encode
    ''' code reads them, not the controls.
    ''' </summary>
    Dim 補完方法 As String
    Dim 縮小枠型 As String
    Dim 表示率 As Single
    Dim jpg品質 As Integer
    Dim 縮小指示 As Boolean
    Dim 拡大指示 As Boolean
    Dim 縮小枠 As Integer
    Dim 実行中 As Boolean = False
    Dim 中断指示 As Boolean
    Dim 画像種別 As String

    Private Sub Form画像保存_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim str As String

        Me.Size = My.Settings.gsSize
        ' Mid(str, 2) drops the leading dot, so a path ending in ".PNG" selects "png".
        str = IO.Path.GetExtension(ComboBoxフォルダ.Text)
        ComboBox出力画像種別.SelectedItem = Mid(str, 2).ToLower
        ComboBox縮小枠型.SelectedItem = My.Settings.gs縮小枠型
        ComboBox補完方法.SelectedItem = My.Settings.gs補完方法
        ComboBoxフォルダ.Text = フォルダ
        Dim img_output As Image = PictureBox1.Image
        ' The title shows the pixel size and both aspect ratios; an 800×600 image gives 縦率 0.750
        ' and 横率 1.333.
        Text = "画像 file 保存　" & _
            img_output.Width & "×" & _
            img_output.Height & _
            " pixels　縦率: " & (img_output.Height / img_output.Width).ToString("F3") & _
        "　横率:" & (img_output.Width / img_output.Height).ToString("F3")
        ' This only clears the local reference; the image stays owned by PictureBox1 and is saved
        ' later.
        img_output = Nothing
        Visible設定()
        Button保存.Select()
        マウスカーソル位置指定(Me.Button保存)
        Me.TextBoxファイル名.Select()
    End Sub

    ''' <summary>
    ''' Runs after both Save and Cancel, since each ends with Me.Close.
    ''' </summary>
    Private Sub Form画像保存_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        My.Settings.gs補完方法 = CStr(ComboBox補完方法.SelectedItem)
        My.Settings.gs縮小枠型 = CStr(ComboBox縮小枠型.SelectedItem)
        My.Settings.gs出力画像種別 = CStr(ComboBox出力画像種別.SelectedItem)
        My.Settings.gsSize = Me.Size
        フォルダ = Me.ComboBoxフォルダ.Text
    End Sub

    Private Sub Button保存_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles Button保存.Click
        Dim output_file_path As String
        ' Val reads leading digits and yields 0 for text with none, so "85%" gives 85.
        jpg品質 = Val(jpg画像品質.Text)
        画像種別 = ComboBox出力画像種別.Text
        縮小指示 = CheckBox縮小指示.Checked
        縮小枠 = Val(ComboBox縮小枠.Text)
        補完方法 = ComboBox補完方法.Text
        拡大指示 = CheckBox枠内拡大.Checked
        縮小枠型 = ComboBox縮小枠型.Text
        Dim フォルダパス As String
        ' A frame of 0 or less is rejected only when scaling is requested; otherwise 縮小枠 is
        ' ignored.
        If 縮小指示 And 縮小枠 <= 0 Then
            ComboBox縮小枠.Select()
            MessageBox.Show("縮小枠を指定してください", "画像保存", _
            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        フォルダパス = ComboBoxフォルダ.Text
        If Not System.IO.Directory.Exists(フォルダパス) Then
            MessageBox.Show(フォルダパス & vbCrLf & "が存在しません", _
            "保存フォルダ不在", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim file_name = TextBoxファイル名.Text
        ' File名に拡張子があればそれを除外する.(カレント拡張子続行)
        If 画像拡張子です(System.IO.Path.GetExtension(file_name)) Then
            file_name = System.IO.Path.GetFileNameWithoutExtension(file_name)
        End If
        ' For folder "D:\img", name "photo" and type "png" this gives "D:\img\photo.png".
        output_file_path = System.IO.Path.Combine(フォルダパス, file_name) & "." & 画像種別
        ' 上書き確認有り時, 既存ファイルの存在を確認し抵抗.
        If CheckBox上書き確認.Checked AndAlso System.IO.File.Exists(output_file_path) Then
            If MessageBox.Show("既にファイル、" & output_file_path & vbCrLf & "が存在しま" _
            & "す。上書きしますか？", "画像保存", MessageBoxButtons.OKCancel, _
                    MessageBoxIcon.Exclamation, _
                    MessageBoxDefaultButton.Button2) _
                    = System.Windows.Forms.DialogResult.Cancel Then Exit Sub
        End If
        ' 書けなかった時は、画面を開いたまま別の保存先を選べるようにする
        If Not MakeFile(output_file_path) Then Exit Sub
        保存実行 = True
        Me.Close() ' 終了
    End Sub

    Private Sub Buttonキャンセル_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles Buttonキャンセル.Click
        ' キャンセル指示
        保存実行 = False
        Me.Close()
    End Sub

    Private Sub ComboBox出力画像種別_SelectedIndexChanged(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ComboBox出力画像種別.SelectedIndexChanged
        Visible設定()
    End Sub

    Private Sub CheckBox縮小指示_CheckedChanged(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles CheckBox縮小指示.CheckedChanged
        Visible設定()
    End Sub

    ''' <summary>
    ''' Called from Load and from both change handlers; the quality box appears only for "jpg", and
    ''' every scaling control follows the scale checkbox.
    ''' </summary>
    Private Sub Visible設定()
        jpg画像品質.Visible = (ComboBox出力画像種別.Text = "jpg")
        Labeljpg画像品質.Visible = jpg画像品質.Visible
        Dim vis As Boolean = CheckBox縮小指示.Checked
        ComboBox縮小枠.Visible = vis
        Labelピクセル.Visible = vis
        ComboBox縮小枠型.Visible = vis
        ComboBox補完方法.Visible = vis
        CheckBox枠内拡大.Visible = vis
    End Sub

    ''' <summary>
    ''' Maps the display names to GDI+ modes; an unrecognised or empty name falls back to High, the
    ''' same as "高品質補間".
    ''' </summary>
    Private Function get補完種別() As Drawing2D.InterpolationMode
        Select Case 補完方法
            Case "低品質補間" : Return Drawing2D.InterpolationMode.Low
            Case "最近傍補間" : Return Drawing2D.InterpolationMode.NearestNeighbor
            Case "Default" : Return Drawing2D.InterpolationMode.Default
            Case "Bilinear" : Return Drawing2D.InterpolationMode.Bilinear
            Case "Bicubic" : Return Drawing2D.InterpolationMode.Bicubic
            Case "高品質Bilinear" : Return Drawing2D.InterpolationMode.HighQualityBilinear
            Case "高品質Bicubic" : Return Drawing2D.InterpolationMode.HighQualityBicubic
            Case "高品質補間" : Return Drawing2D.InterpolationMode.High
            Case Else : Return Drawing2D.InterpolationMode.High
        End Select
    End Function

    ''' <summary>
    ''' Returns the factor that fits x×y to 枠幅 under the chosen frame type. For 4000×3000 and a
    ''' frame of 1200: 横幅指定 gives 0.3, 縦幅指定 0.4, 対角線長 1200/5000 = 0.24, and any other type fits the
    ''' longer side, 1200/4000 = 0.3.
    ''' </summary>
    Private Function 縮小率計算(ByVal x As Integer, ByVal y As Integer, ByVal 枠幅 As Integer) As Double
        Dim 縮小率 As Double
        Select Case 縮小枠型
            Case "横幅指定" : 縮小率 = 枠幅 / x
            Case "縦幅指定" : 縮小率 = 枠幅 / y
            Case "対角線長" : 縮小率 = Math.Sqrt((枠幅 * 枠幅) / (x * x + y * y))
            Case Else : 縮小率 = 枠幅 / Math.Max(x, y)
        End Select
        ' Unless enlargement is allowed the factor is capped at 1; an 800×600 image with a 1200
        ' frame computes 1.5 but returns 1.
        Return If(拡大指示, 縮小率, Math.Min(1, 縮小率))
    End Function

    ''' <summary>
    ''' Returns True once the save completes, or False after showing the error, which keeps the
    ''' dialog open for another choice.
    ''' </summary>
    Private Function MakeFile(ByVal MakeFilePath As String) As Boolean
        Dim img As Image = Me.PictureBox1.Image
        Dim 幅 As Integer = img.Width
        Dim 高 As Integer = img.Height
        ' tn is built at a 120-pixel frame and is only disposed at the end; the file is written
        ' from img or image_file.
        Dim tn As Image = img.GetThumbnailImage( _
                            幅 * 縮小率計算(幅, 高, 120), 高 * 縮小率計算(幅, 高, 120), Nothing, IntPtr.Zero)
        Dim image_file As Bitmap
        Dim To幅 As Integer
        Dim To高 As Integer
        Dim 縮小率 As Double
        ' The title shows the target path while saving.
        Me.Text = MakeFilePath
        If 縮小指示 Then
            To幅 = 幅
            To高 = 高
            縮小率 = 縮小率計算(To幅, To高, 縮小枠)
        Else
            縮小率 = 1
        End If
        ' A factor of exactly 1 saves the original image as it is; any other factor first draws a
        ' resized copy.
        If Not 縮小率 = 1 Then
            ' The Double result is converted back to Integer by rounding, so 4000 × 0.3 gives
            ' 1200.
            To幅 = To幅 * 縮小率
            To高 = To高 * 縮小率
            image_file = New Bitmap(To幅, To高)
            Dim g As Graphics = Graphics.FromImage(image_file)

            g.InterpolationMode = get補完種別()
            g.DrawImage(img, 0, 0, To幅, To高)
            g.Dispose()
        Else
            image_file = Nothing
        End If
        Try
            ' Assumed true up front; only the Catch turns it False.
            MakeFile = True
            If 画像種別 = "jpg" Then
                ' パラメータオブジェクト作成
                Dim encPrms As New EncoderParameters(1)
                ' 品質設定
                Dim encPrm As New EncoderParameter( _
                                        System.Drawing.Imaging.Encoder.Quality, jpg品質)
                ' 品質設定
                encPrms.Param(0) = encPrm
                ' Uses the first installed encoder whose MIME type is image/jpeg, passing the
                ' chosen quality as its parameter.
                For Each codeinfo As ImageCodecInfo In System.Drawing.Imaging.ImageCodecInfo.GetImageEncoders()
                    If codeinfo.MimeType = "image/jpeg" Then
                        If 縮小率 = 1 Then
                            img.Save(MakeFilePath, codeinfo, encPrms)
                        Else
                            image_file.Save(MakeFilePath, codeinfo, encPrms)
                        End If
                        Exit For
                    End If
                Next
                ' Leaves the jpg branch without reaching the format switch; the dispose lines
                ' after End Try still run.
                Exit Try
            End If
            Dim ifmt As ImageFormat
            Select Case 画像種別
                Case "bmp" : ifmt = ImageFormat.Bmp
                Case "gif" : ifmt = ImageFormat.Gif
                Case "tif" : ifmt = ImageFormat.Tiff
                Case "png" : ifmt = ImageFormat.Png
                ' An unlisted type writes nothing and MakeFile still returns True.
                Case Else : ifmt = Nothing
            End Select
            If Not IsNothing(ifmt) Then
                If 縮小率 = 1 Then
                    img.Save(MakeFilePath, ifmt)
                Else
                    image_file.Save(MakeFilePath, ifmt)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "画像保存エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MakeFile = False
        End Try
        ' Only the bitmaps made here are disposed; the displayed image stays with the PictureBox.
        ' This runs after a caught save error as well.
        If Not 縮小率 = 1 Then image_file.Dispose()
        tn.Dispose()
    End Function

    ''' <summary>
    ''' Non-numeric input is reset to 85 and e.Cancel keeps focus in the box.
    ''' </summary>
    Private Sub jpg画像品質_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles jpg画像品質.Validating
        If Not IsNumeric(jpg画像品質.Text) Then
            jpg画像品質.Text = 85
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Non-numeric input is reset to 1200 and focus stays in the box.
    ''' </summary>
    Private Sub ComboBox縮小枠_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ComboBox縮小枠.Validating
        If Not IsNumeric(ComboBox縮小枠.Text) Then
            ComboBox縮小枠.Text = 1200
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Reapplies the saved choices after Load; this includes the output type, which Load set from
    ''' the folder text's extension, and that change triggers Visible設定 again.
    ''' </summary>
    Private Sub Form画像保存_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ComboBox補完方法.SelectedItem = My.Settings.gs補完方法
        ComboBox縮小枠型.SelectedItem = My.Settings.gs縮小枠型
        ComboBox出力画像種別.SelectedItem = My.Settings.gs出力画像種別
    End Sub

    ''' <summary>
    ''' The dialog's result isn't checked; only a change of SelectedPath against the combo text
    ''' moves to the register button.
    ''' </summary>
    Private Sub Buttonフォルダ選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonフォルダ選択.Click
        With Me.FolderBrowserDialog1
            .Description = "保存フォルダ指定"
            .SelectedPath = ComboBoxフォルダ.Text
            .ShowDialog()
            Dim folder As String = .SelectedPath
            If Not folder = ComboBoxフォルダ.Text Then
                ComboBoxフォルダ.Text = folder
                Button登録.Visible = True
                マウスカーソル位置指定(Button登録)
            Else
                マウスカーソル位置指定(Button保存)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Adds the folder through C設定.addFolder and writes the text back so the combo still shows it,
    ''' then hides the button.
    ''' </summary>
    Private Sub Button登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button登録.Click
        Dim folder As String = ComboBoxフォルダ.Text
        C設定.addFolder(folder)
        ComboBoxフォルダ.Text = folder
        マウスカーソル位置指定(Button保存)
        Button登録.Visible = False
    End Sub

    Private Sub Button開_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button開.Click
        Dim folder As String = ComboBoxフォルダ.Text
        ' When フォルダを開く reports "不在" the folder is removed from the stored list.
        If フォルダを開く(folder) = "不在" Then
            C設定.delFolder(folder)
        End If
    End Sub

    Private Sub ComboBoxフォルダ_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Button登録.Visible = False
    End Sub

    Private Sub ComboBoxフォルダ_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ComboBoxフォルダ.DragEnter
        DragDropEffectSet(e)
    End Sub

    ''' <summary>
    ''' A dropped path becomes the target folder and offers registration.
    ''' </summary>
    Private Sub ComboBoxフォルダ_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ComboBoxフォルダ.DragDrop
        ComboBoxフォルダ.Text = DragDropGetPath(e)
        Button登録.Visible = True
    End Sub

    Private Sub ComboBoxフォルダ_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxフォルダ.SelectedIndexChanged
        Button編集.Visible = False
        Dim folder As String = ComboBoxフォルダ.Text
        ' A listed folder that no longer exists is removed only if the user confirms.
        If Not System.IO.Directory.Exists(folder) Then
            If MessageBox.Show("選択フォルダは実在しません。リストから除去します", _
                    "除去確認", MessageBoxButtons.OKCancel, MessageBoxIcon.Error) = System.Windows.Forms.DialogResult.OK Then
                C設定.delFolder(folder)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Button編集 is shown only while the pointer is over the folder combo.
    ''' </summary>
    Private Sub ComboBoxフォルダ_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxフォルダ.MouseEnter
        Button編集.Visible = True
    End Sub

    Private Sub ComboBoxフォルダ_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxフォルダ.MouseLeave
        Button編集.Visible = False
    End Sub

    Private Sub Button編集_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button編集.MouseLeave
    End Sub

    Private Sub Button編集_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button編集.Click
        ShowFormFolders()
    End Sub

    Private Sub TextBoxファイル名_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxファイル名.KeyPress
        ' Enter moves focus to the save button instead of saving at once.
        If e.KeyChar = ChrW(Keys.Enter) Then Button保存.Select()
    End Sub
End Class
