' Shell32（Microsoft Shell Controls And Automation の COM）の代わり。
' ここでは COM が使えないので、プログラムが呼ぶメンバーだけを書いたもの。
' ファイルの詳細プロパティ（タイトル・作成者・コメント）は JPEG の EXIF にある XP タグから読む。
Namespace Shell32

    Public Class ShellClass
        Public Function [NameSpace](ByVal vDir As Object) As Folder
            Return New Folder(CStr(vDir))
        End Function
    End Class

    Public Class Folder
        Private ReadOnly フォルダパス As String

        Friend Sub New(ByVal 引フォルダパス As String)
            フォルダパス = 引フォルダパス
        End Sub

        Public Function ParseName(ByVal bName As String) As FolderItem2
            'Windows の形（\ 区切り）で来るので、ここの区切りに直す（Image.FromFile は MONO_IOMAP が効かない）
            Return New FolderItem2(System.IO.Path.Combine(フォルダパス.Replace("\"c, System.IO.Path.DirectorySeparatorChar), bName))
        End Function
    End Class

    Public Class FolderItem2
        Private ReadOnly ファイルパス As String

        '呼ばれるプロパティ（{FMTID} PID の形：2 タイトル、4 作成者、6 コメント）→ EXIF の XP タグ番号（UTF-16 の文字列）
        Private Shared ReadOnly タグ番号 As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase) From {
            {"{F29F85E0-4FF9-1068-AB91-08002B27B3D9} 2", &H9C9B},
            {"{F29F85E0-4FF9-1068-AB91-08002B27B3D9} 4", &H9C9D},
            {"{F29F85E0-4FF9-1068-AB91-08002B27B3D9} 6", &H9C9C}}

        Friend Sub New(ByVal 引ファイルパス As String)
            ファイルパス = 引ファイルパス
        End Sub

        ''' <summary>
        ''' プロパティの値　知らない名前や、画像にそのタグがないときは Nothing（シェルの空と同じ）
        ''' </summary>
        Public Function ExtendedProperty(ByVal sPropName As String) As Object
            Dim 番号 As Integer
            If Not タグ番号.TryGetValue(sPropName, 番号) Then Return Nothing
            'Mono の System.Drawing は FromStream では EXIF を読まないので FromFile で開く
            Using 画像 As Image = Image.FromFile(ファイルパス)
                If Array.IndexOf(画像.PropertyIdList, 番号) = -1 Then Return Nothing
                Return Text.Encoding.Unicode.GetString(画像.GetPropertyItem(番号).Value).TrimEnd(ChrW(0))
            End Using
        End Function
    End Class

End Namespace
