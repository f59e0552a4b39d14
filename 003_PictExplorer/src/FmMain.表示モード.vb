Partial Public Class FmMain

    '表示モード（初回実行設定.アイコン表示モード）
    '　0:初回　　　ヘルプバーを出す、「ノーマル」のボタンは出さない
    '　1:シンプル　「ノーマル」のボタンは出さない
    '　2:ノーマル　「ノーマル」のボタン（戻る・進む・履歴・移動・ツリー展開）も出す
    '　3:ベテラン　「ノーマル」のボタンを出し、ヘルプバーはしまう
    Public Const 表示モード_初回 As Integer = 0
    Public Const 表示モード_シンプル As Integer = 1
    Public Const 表示モード_ノーマル As Integer = 2
    Public Const 表示モード_ベテラン As Integer = 3

    ''' <summary>
    ''' 表示モードを変えて画面に反映する（シンプル以下はシンプルモード）
    ''' </summary>
    Public Sub 表示モード切替(モード As Integer)
        初回実行設定.Default.アイコン表示モード = モード
        初回実行設定.Default.シンプルモードで表示します = (モード <= 表示モード_シンプル)
        表示モード反映()
    End Sub

    ''' <summary>
    ''' 保存してある表示モードで、ボタンとヘルプバーの表示を合わせる
    ''' </summary>
    Public Sub 表示モード反映()
        ' The mode is read back from the saved settings, so this also restores the screen at
        ' startup and after a settings reset.
        Dim モード As Integer = 初回実行設定.Default.アイコン表示モード

        ' The five extra buttons show from ノーマル up, e.g. modes 2 and 3 show them and modes 0 and 1
        ' hide them.
        Dim ノーマル表示 As Boolean = (モード >= 表示モード_ノーマル)
        ノーマルBTN安藤安藤.Visible = ノーマル表示
        ノーマルBTN安藤里道.Visible = ノーマル表示
        ノーマルBTN履歴.Visible = ノーマル表示
        ノーマルTB203移動.Visible = ノーマル表示
        ノーマルBTN左ツール展開.Visible = ノーマル表示

        ' Only modes 0 and 3 change the help bar; in modes 1 and 2 it stays as it was.
        If モード = 表示モード_初回 Then 表示コマンドヘルプバーオン()
        If モード = 表示モード_ベテラン Then 表示コマンドTB81ヘルプバーオフ()

        初回表示ToolStripMenuItem.Checked = (モード = 表示モード_初回)
        シンプル表示ToolStripMenuItem.Checked = (モード = 表示モード_シンプル)
        ノーマル表示ToolStripMenuItem.Checked = (モード = 表示モード_ノーマル)
        ベテラン表示ToolStripMenuItem.Checked = (モード = 表示モード_ベテラン)
        シンプルモードを終了するToolStripMenuItem.Visible = 初回実行設定.Default.シンプルモードで表示します
    End Sub

    Private Sub 初回表示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 初回表示ToolStripMenuItem.Click
        表示モード切替(表示モード_初回)
    End Sub

    Private Sub シンプル表示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles シンプル表示ToolStripMenuItem.Click
        表示モード切替(表示モード_シンプル)
    End Sub

    ''' <summary>
    ''' The menu item that leaves simple mode also goes to ノーマル, so シンプルモードで表示します becomes False and
    ''' that item hides itself.
    ''' </summary>
    Private Sub ノーマル表示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ノーマル表示ToolStripMenuItem.Click, シンプルモードを終了するToolStripMenuItem.Click
        表示モード切替(表示モード_ノーマル)
    End Sub

    Private Sub ベテラン表示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ベテラン表示ToolStripMenuItem.Click
        表示モード切替(表示モード_ベテラン)
    End Sub

End Class
