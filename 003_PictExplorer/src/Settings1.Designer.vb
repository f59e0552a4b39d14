Option Strict On
Option Explicit On


<Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "15.9.0.0"),  _
 Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
Partial Friend NotInheritable Class 初回実行設定
    Inherits Global.System.Configuration.ApplicationSettingsBase
    
    Private Shared defaultInstance As 初回実行設定 = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New 初回実行設定()),初回実行設定)
    
#Region "My.Settings 自動保存機能"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
    
    Public Shared ReadOnly Property [Default]() As 初回実行設定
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
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property メインバーBTN１表示クリックした() As Boolean
        Get
            Return CType(Me("メインバーBTN１表示クリックした"),Boolean)
        End Get
        Set
            Me("メインバーBTN１表示クリックした") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property メインバーBTN２写真帳ドロップ写真帳にした() As Boolean
        Get
            Return CType(Me("メインバーBTN２写真帳ドロップ写真帳にした"),Boolean)
        End Get
        Set
            Me("メインバーBTN２写真帳ドロップ写真帳にした") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
    Public Property シンプルモードで表示します() As Boolean
        Get
            Return CType(Me("シンプルモードで表示します"),Boolean)
        End Get
        Set
            Me("シンプルモードで表示します") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 初回起動時デフォルトフォルダ作成とプレゼン用初期登録を強制通過させる() As Boolean
        Get
            Return CType(Me("初回起動時デフォルトフォルダ作成とプレゼン用初期登録を強制通過させる"),Boolean)
        End Get
        Set
            Me("初回起動時デフォルトフォルダ作成とプレゼン用初期登録を強制通過させる") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 初回実行しました_VER2300導入時() As Boolean
        Get
            Return CType(Me("初回実行しました_VER2300導入時"),Boolean)
        End Get
        Set
            Me("初回実行しました_VER2300導入時") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
    Public Property アイコン表示モード() As Integer
        Get
            Return CType(Me("アイコン表示モード"),Integer)
        End Get
        Set
            Me("アイコン表示モード") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 判定PXP３起動したことあります() As Boolean
        Get
            Return CType(Me("判定PXP３起動したことあります"),Boolean)
        End Get
        Set
            Me("判定PXP３起動したことあります") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
    Public Property 起動回数() As Integer
        Get
            Return CType(Me("起動回数"),Integer)
        End Get
        Set
            Me("起動回数") = value
        End Set
    End Property
End Class
