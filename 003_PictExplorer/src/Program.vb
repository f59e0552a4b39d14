' Starts the application by recording the assembly version and the executable's last-write date in
' shared fields, extending this process's PATH, creating the main and auto-closing message forms,
' and then running the main form's message loop.
Imports System.Data.OleDb
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports System.Security.Permissions
Imports System.Reflection

Module Program
    Friend メイン画面 As FmMain

    Friend Sub Main()
        Application.EnableVisualStyles()

        'アセンブリのバージョンを追記
        Dim ver As Version =
       Reflection.Assembly.GetExecutingAssembly().GetName().Version
        str_システムバージョン = ver.ToString
        str_データファイルのVer = str_システムバージョン

        Dim 自分自身の名前 As String = My.Application.Info.AssemblyName

        Dim 時間 As DateTime = System.IO.File.GetLastWriteTime(My.Application.Info.DirectoryPath & "\" & 自分自身の名前 & ".exe")

        str起動ファイル更新日時 = 時間.ToLongDateString

        'プリンタドライバのあるフォルダにパスを通す
        Dim d As String = AppDomain.CurrentDomain.BaseDirectory()
        ' The folder is appended at the end and set only for this process, so earlier PATH entries
        ' take precedence and the system setting is left unchanged.
        Dim l As String = Environment.GetEnvironmentVariable("PATH", EnvironmentVariableTarget.Process) & Path.PathSeparator & d & "\00app\zallalor-print"
        Environment.SetEnvironmentVariable("PATH", l, EnvironmentVariableTarget.Process)

        メイン画面 = New FmMain
        モジュ自動メッセージフォームインスタンス = New FM自動で閉じる

        Application.Run(メイン画面)
    End Sub
End Module
