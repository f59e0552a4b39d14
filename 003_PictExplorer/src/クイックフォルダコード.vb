''' <summary>
''' クイック仕分けボタンのバー。設定.クイックフォルダリスト のフォルダをボタンで並べる（固定タイプが先）。
''' ボタンを押すと 移動が押された、Ctrl を押しながらなら コピーが押された を起こす
''' </summary>
Public Class クイックフォルダコード

    ''' <summary>
    ''' The host places this strip on its form. Clicking its buttons raises the two events below.
    ''' </summary>
    Public ReadOnly ストリップ As New ToolStrip

    Public Event 移動が押された(コピー先パス As String)
    Public Event コピーが押された(コピー先パス As String)

    Public Sub New()
        ストリップ.Dock = DockStyle.Bottom
        ストリップ.GripStyle = ToolStripGripStyle.Hidden
        ストリップ.ImageScalingSize = New Size(20, 20)
        ボタン更新()
    End Sub

    ''' <summary>
    ''' リストからボタンを作り直す。リストがまだなければマイピクチャとマイドキュメントで作る
    ''' </summary>
    Public Sub ボタン更新()
        ' A missing list is first filled with default folders.
        If IsNothing(設定.Default.クイックフォルダリスト) Then
            クイックリスト_newして_マイ登録()
        End If

        ストリップ.Items.Clear()
        ストリップ.Items.Add(New ToolStripLabel("クイック仕分け："))
        ' Two passes put fixed buttons first. Within each pass the list order is kept.
        For Each 固定 As Boolean In {True, False}
            For Each ノード As クイックフォルダノード In 設定.Default.クイックフォルダリスト
                If ノード.固定 <> 固定 Then Continue For
                Dim ボタン As New ToolStripButton(ノード.読み名, My.Resources._2012クイックボタン)
                ボタン.ToolTipText = ノード.パス & vbCrLf & "Ctrlキーを押しながらでコピー"
                ボタン.Tag = ノード.パス
                If 固定 Then ボタン.Font = New Font(ストリップ.Font, FontStyle.Bold)
                AddHandler ボタン.Click, AddressOf ボタンクリック
                ストリップ.Items.Add(ボタン)
            Next
        Next
    End Sub

    Private Sub ボタンクリック(sender As Object, e As EventArgs)
        Dim コピー先パス As String = CStr(CType(sender, ToolStripItem).Tag)
        ' The Ctrl key state at click time chooses copy over move.
        If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
            RaiseEvent コピーが押された(コピー先パス)
        Else
            RaiseEvent 移動が押された(コピー先パス)
        End If
    End Sub

    ''' <summary>
    ''' フォルダ名をボタン名にしてまとめて足す
    ''' </summary>
    Public Sub クイックノード複数追加して更新(パスリスト As List(Of String), 固定 As Boolean)
        For Each パス As String In パスリスト
            ノード追加(パス, 文字列フォルダ名取得(パス), 固定)
        Next
        保存して更新()
    End Sub

    ''' <summary>
    ''' ボタン名を入力してもらってから足す（取り消したら足さない）
    ''' </summary>
    Public Sub クイックノードFMメインから複数ダイアログ呼出して追加_更新(パス As String, 固定 As Boolean)
        Dim 読み名 As String = InputBox("クイック仕分けボタンの名前を入力してください" & vbCrLf & vbCrLf & パス,
                                      "クイック仕分けボタンの追加", 文字列フォルダ名取得(パス))
        ' InputBox returns "" both on cancel and on a cleared box, and either way nothing is
        ' added.
        If 読み名 = "" Then Exit Sub
        ノード追加(パス, 読み名, 固定)
        保存して更新()
    End Sub

    ''' <summary>
    ''' 登録済みのフォルダなら名前を変える（固定で足したときは固定にする）
    ''' </summary>
    Private Sub ノード追加(パス As String, 読み名 As String, 固定 As Boolean)
        If IsNothing(設定.Default.クイックフォルダリスト) Then
            設定.Default.クイックフォルダリスト = New List(Of クイックフォルダノード)
        End If
        For Each ノード As クイックフォルダノード In 設定.Default.クイックフォルダリスト
            ' An already registered folder is renamed instead of duplicated. 固定 can be turned on
            ' here but never turned off.
            If 判定フォルダパス比較(ノード.パス, パス) Then
                ノード.読み名 = 読み名
                If 固定 Then ノード.固定 = True
                Exit Sub
            End If
        Next
        設定.Default.クイックフォルダリスト.Add(New クイックフォルダノード With {.パス = パス, .読み名 = 読み名, .固定 = 固定})
    End Sub

    ''' <summary>
    ''' Saves the settings first and then rebuilds the buttons from the saved list.
    ''' </summary>
    Private Sub 保存して更新()
        設定.Default.Save()
        ボタン更新()
    End Sub

End Class
