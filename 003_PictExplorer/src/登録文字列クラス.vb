''' <summary>
''' Shows a two-step help for a feature that treats several folders as one album: first an intro
''' message box, then a second box listing what the feature can do.
''' </summary>
Public Class 登録文字列クラス

    Public Sub アルバム機能_かんたんヘルプメッセージ()
        Dim Str As String

        Str = "かんたんに本棚の機能を説明します"
        MsgBox(Str)
        Str = "いくつかのフォルダを一つの写真帳(アルバム)として取り扱う機能です" & vbCrLf _
            & "　　ｷﾝｸﾞﾌｧｲﾙ1冊程度の工事写真帳をイメージしてください" & vbCrLf _
            & "＜こんなことができます＞" & vbCrLf _
            & "●アルバム画面から登録したフォルダを一括で印刷やデータ化ができます" & vbCrLf _
            & "●フォルダの順序が自由に並べ替えできます（普通はあいうえお順）" & vbCrLf _
            & "●サブフォルダを「引用」や「無視」などに設定できます" & vbCrLf
        MsgBox(Str)
    End Sub


End Class
