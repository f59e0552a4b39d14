' Keeps one synchronized, user-scoped settings instance, reached through Default, whose two
' properties read and write a 取込設定クラス object and a string list by key through the
' ApplicationSettingsBase indexer. Both default to Nothing until a value is assigned, and changes
' persist only after Save is called.
Option Strict On
Option Explicit On


<Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0.0.0")> _
Friend NotInheritable Class 設定
    Inherits Global.System.Configuration.ApplicationSettingsBase

    ''' <summary>
    ''' Synchronized wraps the single shared instance so several threads can use it, and Default
    ''' returns this same object every time.
    ''' </summary>
    Private Shared defaultInstance As 設定 = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New 設定), 設定)

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
    End Sub

    Public Shared ReadOnly Property [Default]() As 設定
        Get
            Return defaultInstance
        End Get
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute(Nothing)> _
    Public Property 取込設定() As 取込設定クラス
        Get
            ' The key must match the property name because the base class looks the setting up by
            ' that name.
            Return CType(Me("取込設定"), 取込設定クラス)
        End Get
        Set(ByVal value As 取込設定クラス)
            Me("取込設定") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute(Nothing)> _
    Public Property コピー元履歴リスト() As System.Collections.Generic.List(Of String)
        Get
            Return CType(Me("コピー元履歴リスト"), Global.System.Collections.Generic.List(Of String))
        End Get
        Set(ByVal value As Global.System.Collections.Generic.List(Of String))
            Me("コピー元履歴リスト") = value
        End Set
    End Property
End Class
