' Partial form class holding the constructor, disposal and the fields that the class's other
' partial parts share: selection details, file and folder counts, sizes, timestamps, image
' dimensions, a holiday object and a file watcher. The constructor builds the designer controls
' through InitializeComponent before anything else.
Imports System.Runtime.InteropServices
Imports System.IO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード " 

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base disposal run even if disposing the component container
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
#End Region

    Public 指定日付 As Date
    Private 選択項目種別 As String ' ファイルorフォルダ
    Private 選択ファイル名 As String = ""
    Private 選択ファイルパス As String = ""
    Private 連番 As Integer
    Private 対象フォルダ As String = ""
    Private 保存用フォルダ As String
    Private ファイル数 As Integer
    Private フォルダ数 As Integer
    Private ファイルサイズ As Long
    Private 更新日時 As Date
    Private 作成日時 As Date
    Private 画像幅 As Integer
    Private 画像高 As Integer
    Private ピクセルズ As String
    Private 祝日 As New Class祝日()
    ''' <summary>
    ''' An upper bound of 31 gives 32 elements, indices 0 through 31.
    ''' </summary>
    Private 月間祝日色(31) As Integer

    Private Const 設定fileName As String = "設定.xml"
    Private 日付マウス位置復帰モード As Boolean
    ''' <summary>
    ''' Starts at -1, a value no zero-based index can equal.
    ''' </summary>
    Private 旧選択ix As Integer = -1
    ''' <summary>
    ''' Stays Nothing until assigned, so code using it must test for Nothing first.
    ''' </summary>
    Private Watcher As IO.FileSystemWatcher = Nothing
    Private 表示種別 As String
    Private urlSave As String

End Class
