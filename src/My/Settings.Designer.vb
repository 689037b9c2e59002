Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public ReadOnly Property BN_F() As String
            Get
                Return CType(Me("BN_F"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("メイリオ, 9.75pt")>  _
        Public ReadOnly Property Font10() As Global.System.Drawing.Font
            Get
                Return CType(Me("Font10"),Global.System.Drawing.Font)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("メイリオ, 9pt")>  _
        Public ReadOnly Property Font9() As Global.System.Drawing.Font
            Get
                Return CType(Me("Font9"),Global.System.Drawing.Font)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("20")>  _
        Public ReadOnly Property LIstBoxItemHeight() As Integer
            Get
                Return CType(Me("LIstBoxItemHeight"),Integer)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property gs縮小指示() As Boolean
            Get
                Return CType(Me("gs縮小指示"),Boolean)
            End Get
            Set
                Me("gs縮小指示") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("800")>  _
        Public Property gs縮小枠() As String
            Get
                Return CType(Me("gs縮小枠"),String)
            End Get
            Set
                Me("gs縮小枠") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("正方形内")>  _
        Public Property gs縮小枠型() As String
            Get
                Return CType(Me("gs縮小枠型"),String)
            End Get
            Set
                Me("gs縮小枠型") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("jpg")>  _
        Public Property gs出力画像種別() As String
            Get
                Return CType(Me("gs出力画像種別"),String)
            End Get
            Set
                Me("gs出力画像種別") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("85")>  _
        Public Property gsjpg画像品質() As String
            Get
                Return CType(Me("gsjpg画像品質"),String)
            End Get
            Set
                Me("gsjpg画像品質") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("高品質補間")>  _
        Public Property gs補完方法() As String
            Get
                Return CType(Me("gs補完方法"),String)
            End Get
            Set
                Me("gs補完方法") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property gs上書き確認() As Boolean
            Get
                Return CType(Me("gs上書き確認"),Boolean)
            End Get
            Set
                Me("gs上書き確認") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property gs枠内拡大() As Boolean
            Get
                Return CType(Me("gs枠内拡大"),Boolean)
            End Get
            Set
                Me("gs枠内拡大") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property 対象フォルダ() As String
            Get
                Return CType(Me("対象フォルダ"),String)
            End Get
            Set
                Me("対象フォルダ") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property 選択ファイル名() As String
            Get
                Return CType(Me("選択ファイル名"),String)
            End Get
            Set
                Me("選択ファイル名") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("800")>  _
        Public Property width() As Integer
            Get
                Return CType(Me("width"),Integer)
            End Get
            Set
                Me("width") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("600")>  _
        Public Property height() As Integer
            Get
                Return CType(Me("height"),Integer)
            End Get
            Set
                Me("height") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("180")>  _
        Public Property 分離位置() As Integer
            Get
                Return CType(Me("分離位置"),Integer)
            End Get
            Set
                Me("分離位置") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property 変更モード() As Integer
            Get
                Return CType(Me("変更モード"),Integer)
            End Get
            Set
                Me("変更モード") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property sv保存フォルダ() As String
            Get
                Return CType(Me("sv保存フォルダ"),String)
            End Get
            Set
                Me("sv保存フォルダ") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property gs保存フォルダ() As String
            Get
                Return CType(Me("gs保存フォルダ"),String)
            End Get
            Set
                Me("gs保存フォルダ") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property sv上書き確認() As Boolean
            Get
                Return CType(Me("sv上書き確認"),Boolean)
            End Get
            Set
                Me("sv上書き確認") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("620")>  _
        Public Property svWidth() As Integer
            Get
                Return CType(Me("svWidth"),Integer)
            End Get
            Set
                Me("svWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("670, 233")>  _
        Public Property gsSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("gsSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("gsSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property rn前付加() As String
            Get
                Return CType(Me("rn前付加"),String)
            End Get
            Set
                Me("rn前付加") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("_<右:<名前>:3>")>  _
        Public Property rn後付加() As String
            Get
                Return CType(Me("rn後付加"),String)
            End Get
            Set
                Me("rn後付加") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<更新日:yyyy_MM_dd>")>  _
        Public Property rnFormat() As String
            Get
                Return CType(Me("rnFormat"),String)
            End Get
            Set
                Me("rnFormat") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property fn前付加() As String
            Get
                Return CType(Me("fn前付加"),String)
            End Get
            Set
                Me("fn前付加") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("_<右:<名前>:3>")>  _
        Public Property fn後付加() As String
            Get
                Return CType(Me("fn後付加"),String)
            End Get
            Set
                Me("fn後付加") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<指定日:yyyy_MM_dd>")>  _
        Public Property fnFormat() As String
            Get
                Return CType(Me("fnFormat"),String)
            End Get
            Set
                Me("fnFormat") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property CheckBox作成日時() As Boolean
            Get
                Return CType(Me("CheckBox作成日時"),Boolean)
            End Get
            Set
                Me("CheckBox作成日時") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property CheckBox更新日時() As Boolean
            Get
                Return CType(Me("CheckBox更新日時"),Boolean)
            End Get
            Set
                Me("CheckBox更新日時") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("    00:00:00")>  _
        Public Property ts時間モード() As String
            Get
                Return CType(Me("ts時間モード"),String)
            End Get
            Set
                Me("ts時間モード") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property tsCheckBox作成日時() As Boolean
            Get
                Return CType(Me("tsCheckBox作成日時"),Boolean)
            End Get
            Set
                Me("tsCheckBox作成日時") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property tsCheckBox更新日時() As Boolean
            Get
                Return CType(Me("tsCheckBox更新日時"),Boolean)
            End Get
            Set
                Me("tsCheckBox更新日時") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property fm前付加() As String
            Get
                Return CType(Me("fm前付加"),String)
            End Get
            Set
                Me("fm前付加") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property fm後付加() As String
            Get
                Return CType(Me("fm後付加"),String)
            End Get
            Set
                Me("fm後付加") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<指定日:yyyy_MM_dd>")>  _
        Public Property fmFormat() As String
            Get
                Return CType(Me("fmFormat"),String)
            End Get
            Set
                Me("fmFormat") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property fm別フォルダ保存() As Boolean
            Get
                Return CType(Me("fm別フォルダ保存"),Boolean)
            End Get
            Set
                Me("fm別フォルダ保存") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property fmフォルダ() As String
            Get
                Return CType(Me("fmフォルダ"),String)
            End Get
            Set
                Me("fmフォルダ") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("フォルダ")>  _
        Public Property fm原型ファイル() As String
            Get
                Return CType(Me("fm原型ファイル"),String)
            End Get
            Set
                Me("fm原型ファイル") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("ファイル名変更")>  _
        Public Property 日付実行モード() As String
            Get
                Return CType(Me("日付実行モード"),String)
            End Get
            Set
                Me("日付実行モード") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ボタン隠し() As Boolean
            Get
                Return CType(Me("ボタン隠し"),Boolean)
            End Get
            Set
                Me("ボタン隠し") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property カレンター表示モード() As Boolean
            Get
                Return CType(Me("カレンター表示モード"),Boolean)
            End Get
            Set
                Me("カレンター表示モード") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("yyyy_MM")>  _
        Public Property 年月書式() As String
            Get
                Return CType(Me("年月書式"),String)
            End Get
            Set
                Me("年月書式") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ym和暦() As Boolean
            Get
                Return CType(Me("ym和暦"),Boolean)
            End Get
            Set
                Me("ym和暦") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ym年号() As Boolean
            Get
                Return CType(Me("ym年号"),Boolean)
            End Get
            Set
                Me("ym年号") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("yyyy")>  _
        Public Property ym年() As String
            Get
                Return CType(Me("ym年"),String)
            End Get
            Set
                Me("ym年") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("_")>  _
        Public Property ym連結() As String
            Get
                Return CType(Me("ym連結"),String)
            End Get
            Set
                Me("ym連結") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("MM")>  _
        Public Property ym月() As String
            Get
                Return CType(Me("ym月"),String)
            End Get
            Set
                Me("ym月") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ym前付加() As String
            Get
                Return CType(Me("ym前付加"),String)
            End Get
            Set
                Me("ym前付加") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ym後付加() As String
            Get
                Return CType(Me("ym後付加"),String)
            End Get
            Set
                Me("ym後付加") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.DateFiles.My.MySettings
            Get
                Return Global.DateFiles.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
