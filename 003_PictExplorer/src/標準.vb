''' <summary>
''' 標準　ファイル・フォルダ・時刻・プロセスの小物
''' </summary>
Partial Module 標準

    Public Function 判定FSOフォルダ存在(フォルダパス As String) As Boolean
        Return System.IO.Directory.Exists(フォルダパス)
    End Function

    ''' <summary>
    ''' Returns False for Nothing or an empty string before Directory.Exists is called.
    ''' </summary>
    Public Function 判定_フォルダは存在します(フォルダパス As String) As Boolean
        If IsNothing(フォルダパス) OrElse フォルダパス = "" Then Return False
        Return System.IO.Directory.Exists(フォルダパス)
    End Function

    ''' <summary>
    ''' ファイルパスからそのフォルダのパスを円付きで返す
    ''' </summary>
    Public Function 文字列フォルダパス取得_ファイルパスから_円有り(ファイルパス As String) As String
        ' For example, "C:\a\b.jpg" gives "C:\a", and one backslash is then appended.
        Dim フォルダ As String = System.IO.Path.GetDirectoryName(ファイルパス)
        If Not フォルダ.EndsWith("\") Then フォルダ &= "\"
        Return フォルダ
    End Function

    ''' <summary>
    ''' フォルダを作る。作れない時はメッセージのみ
    ''' </summary>
    Public Sub FSOフォルダ作成_例外処理後(フォルダパス As String)
        ' Failure is only shown in a message box; the caller gets no signal.
        Try
            System.IO.Directory.CreateDirectory(フォルダパス)
        Catch ex As Exception
            MsgBox("フォルダを作成できませんでした。" & vbCrLf & フォルダパス & vbCrLf & ex.Message)
        End Try
    End Sub

    Public Function 今の日時() As String
        Return DateTime.Now.ToString("yyyy年MM月dd日HH時mm分ss秒")
    End Function

    Public Function 今の日時_数字() As String
        ' Fourteen digits with fixed width, so these strings sort in time order.
        Return DateTime.Now.ToString("yyyyMMddHHmmss")
    End Function

    ''' <summary>
    ''' 指定フォルダの写真を入れるボツ箱フォルダのパス
    ''' 設定.ボツ箱の場所番号 2 : システムドライブではデスクトップ、その他ドライブではドライブ直下
    ''' それ以外 : 写真と同じ場所
    ''' </summary>
    Public Function パス取得_ボツ箱(フォルダパス As String) As String
        If 設定.Default.ボツ箱の場所番号 = 2 Then
            ' Example: for a folder on the system drive, the result is the desktop path plus the
            ' resource folder name; on any other drive, it is that drive's root plus the name.
            Dim ルート As String = System.IO.Path.GetPathRoot(System.IO.Path.GetFullPath(フォルダパス))
            ' Both roots go through 文字列パス大文字円付 and are compared ignoring case.
            If StrComp(文字列パス大文字円付(ルート), 文字列パス大文字円付(モジュ_システムドライブ), CompareMethod.Text) = 0 Then
                Return System.IO.Path.Combine(モジュ_デスクトップパス, My.Resources.ゴミ箱フォルダの名称)
            End If
            Return System.IO.Path.Combine(ルート, My.Resources.ゴミ箱フォルダの名称)
        End If
        Return System.IO.Path.Combine(フォルダパス, My.Resources.ゴミ箱フォルダの名称)
    End Function

    ''' <summary>
    ''' フォルダ・文書・URL をデスクトップで開く（Mono では Process.Start(パス) ができないので xdg-open に渡す）
    ''' </summary>
    Public Sub デスクトップで開く(パス As String)
        ' On Unix, backslashes become slashes and the whole path is quoted as one argument for
        ' xdg-open.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start("xdg-open", """" & パス.Replace("\", "/") & """")
        Else
            Process.Start(パス)
        End If
    End Sub

End Module
