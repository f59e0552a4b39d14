Imports System.IO

''' <summary>
''' 余白写真（写真帳の空きを埋める白紙の写真）の挿入と、余白にする画像の登録。
''' </summary>
Public Class 余白処理クラス

    ''' <summary>
    ''' 余白写真の元画像。ユーザーフォルダに置き、挿入のたびにこれをコピーする。
    ''' </summary>
    Private Function 余白写真の元ファイル() As String
        ' The source image lives in the user app folder, so each user can register a different
        ' blank image.
        Return Path.Combine(パス取得ユーザーアプリフォルダ(), "余白写真.jpg")
    End Function

    ''' <summary>
    ''' 引数タイルの写真と同じフォルダに余白写真を引数挿入枚数だけ作り、
    ''' そのフォルダの写真順で、タイルの写真の後ろ（False なら前）に並べて保存する。
    ''' </summary>
    Public Sub 余白写真挿入処理実行(引数挿入枚数 As Integer, 引数タイル As MiniPict, 引数後に挿入します As Boolean)
        Dim フォルダパス As String = Path.GetDirectoryName(引数タイル.Fパス)
        Dim 元ファイル As String = 余白写真の元ファイル()
        ' The blank source is created on first use, so insertion works before any image has been
        ' registered.
        If File.Exists(元ファイル) = False Then
            白紙の余白写真を作る(元ファイル)
        End If

        ' A timestamp down to the millisecond keeps names unique across calls. Three copies get
        ' the suffixes _01.jpg, _02.jpg and _03.jpg; past 99 the counter grows to three digits.
        Dim 頭 As String = "余白" & DateTime.Now.ToString("yyyyMMddHHmmssfff") & "_"
        Dim 余白ファイル名ズ As New List(Of String)
        For i = 1 To 引数挿入枚数
            Dim ファイル名 As String = 頭 & i.ToString("00") & ".jpg"
            ' File.Copy is called without overwrite, so it throws if that name already exists in
            ' the folder.
            File.Copy(元ファイル, Path.Combine(フォルダパス, ファイル名))
            余白ファイル名ズ.Add(ファイル名)
        Next

        ' 読込で新しい写真は写真順の末尾に付くので、抜き出して指定の写真の前後に入れ直す
        Dim カタログ As New カタログ要素クラス
        カタログ.読込(フォルダパス)
        ' FindAll keeps the blanks in the order the catalog listed them, so they stay together
        ' when they are reinserted.
        Dim 余白要素ズ As List(Of カタログ保存要素型) = カタログ.写真順配列.FindAll(Function(要素) 余白ファイル名ズ.Contains(要素.ファイル名))
        カタログ.写真順配列.RemoveAll(Function(要素) 余白ファイル名ズ.Contains(要素.ファイル名))

        ' File names are matched without regard to case. For example, if the tile is at index 2,
        ' True inserts the blanks at 3 and False inserts them at 2, which pushes the tile back. If
        ' the tile is not found, the blanks go at the end.
        Dim 位置 As Integer = カタログ.写真順配列.FindIndex(Function(要素) StrComp(要素.ファイル名, 引数タイル.F名, CompareMethod.Text) = 0)
        If 位置 < 0 Then
            位置 = カタログ.写真順配列.Count
        ElseIf 引数後に挿入します Then
            位置 += 1
        End If
        カタログ.写真順配列.InsertRange(位置, 余白要素ズ)
        カタログ.現状で強制保存()
    End Sub

    ''' <summary>
    ''' 選んだ画像を余白写真の元画像として登録する。以後の挿入はこの画像になる。
    ''' </summary>
    Public Sub 余白写真の登録()
        Dim 選択パス As String = ファイルパス_FROMサムネイル("余白写真にする画像を選択してください")
        ' If the selection is cancelled or the file does not exist, the method ends without a
        ' message.
        If File.Exists(選択パス) = False Then Return

        Dim 元ファイル As String = 余白写真の元ファイル()
        Directory.CreateDirectory(Path.GetDirectoryName(元ファイル))
        ' Overwrite is allowed, so a new registration replaces the previous source image.
        File.Copy(選択パス, 元ファイル, True)
        MsgBox("余白写真を登録しました")
    End Sub

    ''' <summary>
    ''' 登録がないときの余白写真。白一色の 4:3。
    ''' </summary>
    Private Sub 白紙の余白写真を作る(引パス As String)
        Directory.CreateDirectory(Path.GetDirectoryName(引パス))
        Using 画像 As New Bitmap(640, 480)
            Using g As Graphics = Graphics.FromImage(画像)
                g.Clear(Color.White)
            End Using
            Using 書込 As FileStream = File.Create(引パス)
                画像.Save(書込, Imaging.ImageFormat.Jpeg)
            End Using
        End Using
    End Sub
End Class
