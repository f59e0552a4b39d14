''' <summary>
''' A dialog for choosing the layout style of a テキスト情報クラス object through five checkboxes, one per
''' style. Pressing a box writes its style to the object straight away, and then the checks are
''' resynced from the object. OK only closes the dialog, because the change has already been
''' applied.
''' </summary>
Public Class スタイルダイアログ
#Region "メンバー定義"
    Dim 文字情報 As テキスト情報クラス
#End Region

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears every box and checks only the one matching the current style. A style with no
    ''' matching case leaves all boxes unchecked.
    ''' </summary>
    Public Sub 画面更新()
        Ch1.Checked = False
        Ch2.Checked = False
        Ch3.Checked = False
        Ch4.Checked = False
        Ch5.Checked = False
        Select Case 文字情報._スタイル
            Case テキスト情報クラス.スタイル列挙体.ノーマル
                Ch1.Checked = True
            Case テキスト情報クラス.スタイル列挙体.サイズ自動調整
                Ch2.Checked = True
            Case テキスト情報クラス.スタイル列挙体.枠を下に伸ばす
                Ch3.Checked = True
            Case テキスト情報クラス.スタイル列挙体.文字サイズ調整
                Ch4.Checked = True
            Case テキスト情報クラス.スタイル列挙体.ストレッチ
                Ch5.Checked = True
        End Select
    End Sub

#Region "コンストラクタ"
    Public Sub New(ByRef 文字情報 As テキスト情報クラス)

        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' コンストラクタに初期化を追加します。
        Me.文字情報 = 文字情報
        画面更新()

    End Sub
#End Region

#Region "チェックボックス処理"
    ''' <summary>
    ''' The pressed box is identified by its control name, compared case-insensitively, and mapped
    ''' to a style.
    ''' </summary>
    Private Sub Ch1_MouseDown(sender As Object, e As MouseEventArgs) Handles Ch1.MouseDown, Ch2.MouseDown, Ch3.MouseDown, Ch4.MouseDown, Ch5.MouseDown
        Dim 作ったチェックボックス As CheckBox = sender

        Select Case 作ったチェックボックス.Name.ToUpper
            Case "CH1"
                文字情報.setスタイル(テキスト情報クラス.スタイル列挙体.ノーマル)
            Case "CH2"
                文字情報.setスタイル(テキスト情報クラス.スタイル列挙体.サイズ自動調整)
            Case "CH3"
                文字情報.setスタイル(テキスト情報クラス.スタイル列挙体.枠を下に伸ばす)
            Case "CH4"
                文字情報.setスタイル(テキスト情報クラス.スタイル列挙体.文字サイズ調整)
            Case "CH5"
                文字情報.setスタイル(テキスト情報クラス.スタイル列挙体.ストレッチ)
        End Select
        画面更新()

    End Sub
#End Region

End Class
