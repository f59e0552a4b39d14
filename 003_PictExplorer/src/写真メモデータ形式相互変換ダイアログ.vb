''' <summary>
''' Dialog that converts the stored comment/memo data of one folder from one storage format to
''' another: text, embedded in file properties, or embedded in EXIF. Each conversion button follows
''' the same sequence: it announces the conversion and asks for confirmation, then warns if the
''' target format differs from the format set in 設定.Default.コメント記録方式. It then runs the shared
''' confirmation in 中断します and calls 標準.メモ相互変換_実行 with the folder, the CB1 and CB3 flags and a mode
''' number from 1 to 6, then closes the dialog. The constructor supplies the folder path and sets
''' the default checkbox and button states.
''' </summary>
Public Class 写真メモデータ形式相互変換ダイアログ
    ''' <summary>
    ''' Folder path received in the constructor; passed unchanged to every conversion call.
    ''' </summary>
    Dim 引数dir As String
    ''' <summary>
    ''' Returns True when the user cancels. It asks two Yes/No questions whose wording matches the
    ''' current CB1 (overwrite existing data) and CB3 (include subfolders) states, so the user
    ''' confirms exactly the flags that will be passed on. It returns False only when both are
    ''' answered Yes.
    ''' </summary>
    Private Function 中断します() As Boolean

        If CB1.Checked = True Then
            If MsgBox("既にデータがある場合も、上書きする設定となっております" & vbCrLf & _
                      "データがある場合に元のデータは失われてもよろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Return True
            End If

        Else
            If MsgBox("既にデータがある場合は、上書きしない設定となっております" & vbCrLf & _
                      "よろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Return True
            End If
        End If

        If CB3.Checked Then
            If MsgBox("サブフォルダのファイルも変換しますがよろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Return True
            End If
        Else
            If MsgBox("サブフォルダのファイルは変換しませんがよろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Return True
            End If
        End If

        Return False
    End Function
    ''' <summary>
    ''' Mode 1, property to text. The warning compares against setting value 2, the value used for
    ''' text in this dialog. Every No along the way exits before the conversion call.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        MsgBox("現在表示中のフォルダのコメント情報等のデータ保存の形式を変換します")
        If MsgBox("「プロパティに埋め込み」から" & vbCrLf & "「テキスト形式」に変換しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        If 設定.Default.コメント記録方式 <> 2 Then
            If MsgBox("現在ご利用の保存方法は" & vbCrLf & "「テキスト形式」ではありませんが" & vbCrLf & "変換してもよろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        If 中断します() Then Exit Sub

        標準.メモ相互変換_実行(引数dir, CB1.Checked, CB3.Checked, 1)
        ' The return value of the conversion call is not checked; the dialog reports completion
        ' and closes once the call returns.
        MsgBox("処理を完了しました、ダイアログを閉じます。")
        Me.Close()


    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Mode 2, text to property. The constructor disables this button, so this handler runs only if
    ''' the button is enabled again elsewhere.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        MsgBox("この方式はXPでしか動作しないため、今後廃止する予定です。" & vbCrLf & _
                "ご理解上ご利用ください")
        MsgBox("現在表示中のフォルダのコメント情報等のデータ保存の形式を変換します")
        If MsgBox("「テキスト形式」から" & vbCrLf & "「プロパティに埋め込み」に変換しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        ' Setting value 1 corresponds to the property format; any other value triggers the extra
        ' warning.
        If 設定.Default.コメント記録方式 <> 1 Then
            If MsgBox("現在ご利用の保存方法は" & vbCrLf & "「プロパティに埋め込み形式」ではありませんが" & vbCrLf & "変換してもよろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        If 中断します() Then Exit Sub

        標準.メモ相互変換_実行(引数dir, CB1.Checked, CB3.Checked, 2)
        MsgBox("処理を完了しました、ダイアログを閉じます。")
        Me.Close()

    End Sub

    ''' <summary>
    ''' Stores the folder path and defaults both overwrite (CB1) and subfolders (CB3) to checked. It
    ''' also disables the two buttons that convert into the property format.
    ''' </summary>
    Public Sub New(ByVal フォルダパス As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        引数dir = フォルダパス
        CB1.Checked = True
        CB3.Checked = True
        Button7.Enabled = False
        Button2.Enabled = False
    End Sub

    ''' <summary>
    ''' Mode 3, EXIF to property, compared against setting 1; disabled by the constructor like
    ''' Button2.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        MsgBox("この方式はXPでしか動作しないため、今後廃止する予定です。" & vbCrLf & _
                        "ご理解上ご利用ください")
        MsgBox("現在表示中のフォルダのコメント情報等のデータ保存の形式を変換します")
        If MsgBox("「EXIF情報に埋め込み」から" & vbCrLf & "「プロパティに埋め込み」に変換しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        If 設定.Default.コメント記録方式 <> 1 Then
            If MsgBox("現在ご利用の保存方法は" & vbCrLf & "「プロパティに埋め込み形式」ではありませんが" & vbCrLf & "変換してもよろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        If 中断します() Then Exit Sub

        標準.メモ相互変換_実行(引数dir, CB1.Checked, CB3.Checked, 3)
        MsgBox("処理を完了しました、ダイアログを閉じます。")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Mode 4, property to EXIF. Setting value 3 stands for EXIF, so a user whose setting is 1 sees
    ''' the warning.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        MsgBox("現在表示中のフォルダのコメント情報等のデータ保存の形式を変換します")
        If MsgBox("「プロパティに埋め込み」から" & vbCrLf & "「EXIF情報に埋め込み」に変換しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        If 設定.Default.コメント記録方式 <> 3 Then
            If MsgBox("現在ご利用の保存方法は" & vbCrLf & "「EXIFに埋め込み形式」ではありませんが" & vbCrLf & "変換してもよろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        If 中断します() Then Exit Sub

        標準.メモ相互変換_実行(引数dir, CB1.Checked, CB3.Checked, 4)
        MsgBox("処理を完了しました、ダイアログを閉じます。")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Mode 5, EXIF to text, compared against setting 2.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        MsgBox("現在表示中のフォルダのコメント情報等のデータ保存の形式を変換します")
        If MsgBox("「EXIF情報に埋め込み」から" & vbCrLf & "「テキスト保存」に変換しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        If 設定.Default.コメント記録方式 <> 2 Then
            If MsgBox("現在ご利用の保存方法は" & vbCrLf & "「テキストに保存形式」ではありませんが" & vbCrLf & "変換してもよろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        If 中断します() Then Exit Sub

        標準.メモ相互変換_実行(引数dir, CB1.Checked, CB3.Checked, 5)
        MsgBox("処理を完了しました、ダイアログを閉じます。")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Mode 6, text to EXIF, compared against setting 3; same confirm, convert and close sequence
    ''' as the other buttons.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        MsgBox("現在表示中のフォルダのコメント情報等のデータ保存の形式を変換します")
        If MsgBox("「テキスト保存」から" & vbCrLf & "「EXIF情報に埋め込み」に変換しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        If 設定.Default.コメント記録方式 <> 3 Then
            If MsgBox("現在ご利用の保存方法は" & vbCrLf & "「EXIFに埋め込み形式」ではありませんが" & vbCrLf & "変換してもよろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        If 中断します() Then Exit Sub

        標準.メモ相互変換_実行(引数dir, CB1.Checked, CB3.Checked, 6)
        MsgBox("処理を完了しました、ダイアログを閉じます。")
        Me.Close()


    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
End Class
