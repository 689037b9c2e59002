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
                ' The count rises before the check, so calls 1 to 9 search and the 10th returns
                ' empty.
                Return ""
            End If

            ' 「代表」を検索
            Dim 代表 As String = Form1.フォルダ履歴.get代表(DirPath)
            Dim r As String
            If 代表 <> "" Then
                ' Empty was ruled out above, so the first character exists. A leading space means
                ' the rest names a subfolder, and an empty result there falls back to this
                ' folder's files.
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
                        ' Other extensions fall through to the folder scan.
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
                DirList = IO.Directory.GetFiles(DirPath)


                'フォルダにあれば、
                If DirList.Length > 0 Then
                    ' 画像
                    For Each strP As String In DirList
                        ' Any image wins over any text file, whatever their order.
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
                        ' Depth-first: the first subfolder that yields a file wins, and each
                        ' nested call also uses up the count.
                        Dim fnd As String = フォルダから代表ファイルを獲得する(strP)
                        If Not fnd = "" Then
                            Return fnd
                        End If
                    Next
                End If

            Catch ex As Exception
                ' Missing or unreadable folders end here and give an empty result.
                errMsg = ex.Message
            End Try

            Return ""

        End Function
    End Class
#End Region

End Class
