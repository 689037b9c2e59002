' Picks a representative file for a folder, orders file names with digit runs compared by length
' and digits, steps between sibling folders, and keeps a ring of visited folders backed by a
' DataTable. 代表ファイルサーチ first asks フォルダ履歴.get代表 for a stored 代表, then scans the folder's files,
' then its subfolders recursively. フォルダ履歴 takes its table from Form1's DataSetWork1 in its shared
' constructor, and every lookup overwrites the RowFilter of one shared DataView. フォルダ姉妹達 keeps its
' sibling list and index in shared fields and rereads them only when handed a different folder.
Option Explicit On 

Imports System.Runtime.InteropServices
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "代表ファイル探し"


    Partial Public Class 代表ファイルサーチ
        Inherits Form1

        ' フォルダから代表ファイルを探す
        '   「代表.ini」読む
        '       ファイル名の場合…
        '           画像拡張子なら、それで決定
        '       " "始まり「代表」は再帰探し（dir）
        '   フォルダからファイルを探す
        '       フォルダに画像があれば、それになる
        '       なければtxt
        '       それも無ければ下層フォルダを探す

        Public Function フォルダから代表ファイルを獲得する(ByVal DirPath As String) As String
            'とりあえず原因の特定
            調査数 += 1
            '下層に入り過ぎると無駄に遅いので
            If 調査数 >= 調査制限数 Then
                ' 調査数 is an instance field and is not reset here, so the limit counts every call
                ' on this instance, recursive ones included; the tenth call and all later ones
                ' return "".
                Return ""
            End If

            ' 「代表」を検索
            Dim 代表 As String = Form1.フォルダ履歴.get代表(DirPath)
            Dim r As String
            If 代表 <> "" Then
                ' A 代表 that starts with a space names a subfolder, given by the rest of the
                ' string, to search first; if that finds nothing, the code falls through to
                ' scanning DirPath itself.
                If 代表.Substring(0, 1) = " " Then
                    ' " 始まりは再帰検索
                    r = フォルダから代表ファイルを獲得する(Path.Combine(DirPath, 代表.Substring(1)))

                    If Not r = "" Then
                        Return r
                    End If

                ElseIf 画像拡張子です(IO.Path.GetExtension(代表)) Then
                    Return Path.Combine(DirPath, 代表)

                Else

                    ' 他はテキストとみなして検索
                    Select Case IO.Path.GetExtension(代表).ToLower
                        ' Any other extension is not taken as the answer, and the code falls
                        ' through to the scan.
                        Case ".txt", ".bat", ".cmd", ".ini"
                            ' 単一ファイルの情報とみなす＝決定
                            Return Path.Combine(DirPath, 代表)

                    End Select

                End If
            End If

            '代表ファイルが決まらない場合
            ' フォルダをファイル検索
            Dim DirList() As String


            Try
                ' The first image in GetFiles order wins, otherwise the first .txt; .bat, .cmd and
                ' .ini count only when named by 代表.
                DirList = IO.Directory.GetFiles(DirPath)


                'フォルダにあれば、
                If DirList.Length > 0 Then
                    ' 画像
                    For Each strP As String In DirList
                        If 画像拡張子です(IO.Path.GetExtension(strP)) Then
                            Return strP
                        End If
                    Next

                    ' テキスト
                    For Each strP As String In DirList
                        Select Case IO.Path.GetExtension(strP).ToLower
                            Case ".txt"
                                Return strP
                        End Select
                    Next

                End If

                ' 下層へ
                DirList = IO.Directory.GetDirectories(DirPath & "\\")
                If DirList.Length > 0 Then
                    ' GetDirectoriesはフルパスが取れる、かつ相対パス独立

                    For Each strP As String In DirList
                        ' Depth-first search: the first subfolder that yields a file ends the
                        ' search.
                        Dim fnd As String = フォルダから代表ファイルを獲得する(strP)
                        If Not fnd = "" Then
                            Return fnd
                        End If
                    Next
                End If

            Catch ex As Exception
                ' Any exception from listing the folder is kept in errMsg, and the method returns
                ' "".
                errMsg = ex.Message
            End Try

            Return ""

        End Function
    End Class
#End Region

End Class

#Region "Class"
Partial Public Class Form1
	''' <summary>
	''' Both names are upper-cased. Names ending in .LNK get a leading space, which is character
	''' code 32 and lower than letters and digits, so they tend to sort first.
	''' </summary>
	Public Class 数値含文字列比較
		Implements IComparer
		Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare

			Dim ix As Integer
			Dim iy As Integer
			Dim nx As Integer
			Dim ny As Integer

			Dim str1 As String = CType(x, String).ToUpper
			Dim str2 As String = CType(y, String).ToUpper

			If Microsoft.VisualBasic.Right(str1, 4) = ".LNK" Then
				str1 = " " & str1
			End If
			If Microsoft.VisualBasic.Right(str2, 4) = ".LNK" Then
				str2 = " " & str2
			End If

			'1文字目から比較を開始 Strings.Len()
			ix = 1
			iy = 1
			'それぞれの文字列の長さを取得
			nx = Len(str1)
			ny = Len(str2)

			While ix <= nx AndAlso iy <= ny
				Dim cx As String = Mid(str1, ix, 1)
				Dim cy As String = Mid(str2, iy, 1)
				' A single character passes IsNumeric only if it is a digit, so digit runs go to
				' the Else branch and all other characters compare by code. For example, "A"
				' against "B" returns -1.
				If IsNumeric(cx) = False Or IsNumeric(cy) = False Then
					If cx <> cy Then Return AscW(cx) - AscW(cy)
					'if文を外してAscW()の比較だけにすると、Aの大文字小文字が比較できない

					ix += 1
					iy += 1
				Else
					Dim xstr As String = VAlStr(Microsoft.VisualBasic.Mid(str1, ix))
					Dim ystr As String = VAlStr(Microsoft.VisualBasic.Mid(str2, iy))
					Dim nnx As Integer = Microsoft.VisualBasic.Len(xstr)
					Dim nny As Integer = Microsoft.VisualBasic.Len(ystr)
					xstr = trim数字列(xstr)
					ystr = trim数字列(ystr)
					Dim xx As Integer = Microsoft.VisualBasic.Len(xstr)
					Dim yy As Integer = Microsoft.VisualBasic.Len(ystr)

					'先頭ゼロを削ってから桁数大きい方を返す(頭0つけてのタイムスタンプ検索用)
					If xx <> yy Then Return xx - yy

					' Example: with runs "9" and "10", the lengths are 1 and 2, so the method
					' returns -1 and "9" sorts before "10".
					If xstr <> ystr Then
						'xxの桁数だけ調査
						For n = 1 To xx
							Dim xc As String = Mid(xstr, n, 1)
							Dim yc As String = Mid(ystr, n, 1)
							If xc <> yc Then
								Return AscW(xc) - AscW(yc)
							End If
						Next
					End If

					' When either run has zero length, adding nnx or nny would not advance the
					' indexes and the loop would never end, so the loop is left here.
					If nnx <= 0 Or nny <= 0 Then
						MsgBox("str1:" & str1 & " " & ix & " str2:" & str2 & " " & iy)
						Exit While
					End If

					' Each index advances by the run's length before trimming, so the trimmed
					' characters are skipped as well.
					ix += nnx
					iy += nny
				End If
			End While

			' When every compared part is equal, the shorter string sorts first. The lengths
			' include any space added for .LNK.
			Return nx - ny

		End Function

	End Class

	'次と前のフォルダを調べる
	Public Class フォルダ姉妹達
		Private Shared 姉妹達() As String
		Private Shared 現在フォルダ As String
		Private Shared ix As Integer
		Public Shared Function 妹(ByVal path As String) As String
			If path = "" Then Return ""
			ReadDirs(path)
			' If Path was not among its siblings, IndexOf left ix at -1, so 妹 goes to the first
			' sibling and 姉 wraps to the last.
			ix = ix + 1
			If ix >= 姉妹達.Length Then ix = 0
			現在フォルダ = 姉妹達(ix)
			Return 現在フォルダ
		End Function

		Public Shared Function 姉(ByVal path As String) As String
			If path = "" Then Return ""

			ReadDirs(path)
			ix = ix - 1
			If ix < 0 Then ix = 姉妹達.Length - 1
			現在フォルダ = 姉妹達(ix)
			Return 現在フォルダ
		End Function

		Public Shared Sub ReadDirs(ByVal Path As String)
			' 妹 and 姉 store the folder they return in 現在フォルダ, so passing that folder back reuses
			' the cached list and index.
			If Path <> 現在フォルダ Then
				現在フォルダ = Path
				Dim p As String = System.IO.Path.GetDirectoryName(Path)
				' GetDirectoryName gives Nothing for a drive root, and VB treats Nothing = "" as
				' True.
				If p = "" Then
					' pathがドライブ名だと""になる
					ReDim 姉妹達(0)
					姉妹達(0) = Path
					ix = 0
					Exit Sub
				End If
				Try
					姉妹達 = Directory.GetDirectories(p)
					' The match is an exact string match, so a path that differs in case or in a
					' trailing separator gives -1.
					ix = Array.IndexOf(姉妹達, Path)
				Catch ex As Exception
					' 兄弟を読めなければ、このフォルダに留まる
					姉妹達 = New String() {Path}
					ix = 0
				End Try


			End If
		End Sub

	End Class

	''' <summary>
	''' 履歴 is a ring of row IDs indexed from 0 to 999. push advances 位置 and then stores; pop reads
	''' 履歴(位置) and then steps back. With nothing pushed, pop reads the ID 0, which 登録 never assigns,
	''' and returns False.
	''' </summary>
	Public Class フォルダ履歴

		Private Const 位置max As Integer = 1000
		Private Shared 履歴(位置max) As Integer
		Private Shared 位置 As Integer = 0
		Private Shared tbフォルダ記録 As DataTable
		Private Shared dv As DataView
		Private Shared ds As DataSet

		Shared Sub New()
			位置 = 0
			' This runs on first use of any shared member. It needs the default Form1 instance and
			' its "フォルダ記録" table.
			ds = My.Forms.Form1.DataSetWork1
			tbフォルダ記録 = ds.Tables("フォルダ記録")
			dv = tbフォルダ記録.DefaultView
		End Sub

		'指定ディレクトリの代表ファイルを返す
		Public Shared Function get代表(ByVal path As String) As String
			' Quotes in the path are doubled so that the RowFilter expression stays valid.
			dv.RowFilter = "フォルダ='" & Replace(path, "'", "''") & "'"
			If dv.Count > 0 Then
				Return dv.Item(0).Item("代表").ToString
			End If
			Return ""
		End Function

		Public Shared Sub push(ByVal path As String, ByVal 代表 As String)
			位置 = 位置 + 1
			If 位置 >= 位置max Then
				位置 = 0
			End If
			Dim id As Integer = 登録(path, 代表)
			履歴(位置) = id
		End Sub

		Public Shared Function pop(ByRef path As String, ByRef 代表 As String) As Boolean
			Dim id As Integer = 履歴(位置)
			位置 = 位置 - 1
			If 位置 < 0 Then 位置 = 位置max - 1
			Return idで調査(id, path, 代表)
		End Function

		Private Shared Function idで調査(ByVal id As Integer, ByRef path As String, ByRef 代表 As String) As Boolean
			dv.RowFilter = "ID=" & id
			If dv.Count > 0 Then
				代表 = dv.Item(0).Item("代表").ToString
				path = dv.Item(0).Item("フォルダ")
				Return True
			End If
			代表 = ""
			path = ""
			Return False
		End Function

		Public Shared Function 登録(ByVal path As String, ByVal new代表 As String) As Integer
			'新規
			Dim id As Integer
			' 存在検査 leaves dv filtered on this path, and the existing-row branch relies on that
			' filter when it reads dv.Item(0).
			If 存在検査(path) = False Then
				Dim r As DataRow = tbフォルダ記録.NewRow()
				' Rows are added only here, so IDs run 1, 2, 3 in order of registration.
				id = tbフォルダ記録.Rows.Count + 1
				r("ID") = id
				r("フォルダ") = path
				r("代表") = new代表
				tbフォルダ記録.Rows.Add(r)
			Else
				'既存
				dv.Item(0).Item("代表") = new代表
				id = dv.Item(0).Item("ID")
			End If
			tbフォルダ記録.AcceptChanges()
			Return id
		End Function

		Private Shared Function 存在検査(ByVal path As String) As Boolean
			dv.RowFilter = "フォルダ='" & Replace(path, "'", "''") & "'"
			If dv.Count > 0 Then
				Return True
			End If
			Return False
		End Function

		''' <summary>
		''' Writes the whole table and history slots 0 to 10 into Label1, with ★ marking the current
		''' 位置.
		''' </summary>
		Public Shared Sub test(ByVal path As String)
			Dim s As String = ""
			With tbフォルダ記録
				For i = 0 To .Rows.Count - 1
					s &= "" & i & " ID=" & .Rows(i).Item("ID") & " フォルダ=" & .Rows(i).Item("フォルダ") & " 代表=" & .Rows(i).Item("代表") & vbCrLf
				Next
			End With
			s &= "--------" & vbCrLf
			For i = 0 To 10
				Dim id As Integer = 履歴(i)
				Dim p As String = ""
				Dim r As String = ""
				idで調査(id, p, r)
				If i = 位置 Then s &= "★"
				s &= "" & i & " id=" & id & " フォルダ=" & p & "  代表=" & r & vbCrLf
			Next

			My.Forms.Form1.Label1.BringToFront()
			My.Forms.Form1.Label1.Text = s & " 位置=" & 位置
		End Sub

	End Class


	Partial Public Class 代表ファイルサーチ
		Inherits Form1
		Private 調査数 As Integer = 0
		Private Const 調査制限数 As Integer = 10
		Private errMsg As String
	End Class


End Class
#End Region
