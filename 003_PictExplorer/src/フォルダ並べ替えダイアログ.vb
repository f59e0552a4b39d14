''' <summary>
''' フォルダの中のフォルダの並び順（フォルダ順配列クラス.フォルダ名順）を、ドラッグドロップか矢印ボタンで変える。
''' OKでフォルダ順ファイルに保存する
''' </summary>
Public Class フォルダ並べ替えダイアログ
    ''' <summary>
    ''' Holds the whole loaded order; on OK only フォルダ名順 is replaced, so the photo order and folder
    ''' settings read here are saved back unchanged.
    ''' </summary>
    Private プラ_フォルダ順 As New フォルダ順配列クラス

    Public Sub New(引フォルダパス As String)
        InitializeComponent()
        プラ_フォルダ順.読込(引フォルダパス, False)
        Tフォルダパス.Text = 引フォルダパス
        For Each 名 As String In プラ_フォルダ順.フォルダ名順
            LBフォルダ.Items.Add(名)
        Next
    End Sub

    Private Sub 選択を動かす(引先 As Integer)
        Dim 元 As Integer = LBフォルダ.SelectedIndex
        ' Moves that would leave the list are ignored; for example, 上へ on the top item asks for
        ' -1.
        If 元 < 0 Or 引先 < 0 Or 引先 >= LBフォルダ.Items.Count Then Exit Sub
        Dim 名 As Object = LBフォルダ.Items(元)
        LBフォルダ.Items.RemoveAt(元)
        ' After RemoveAt, inserting at 引先 lands the item at that final index: moving 1 to 3 in
        ' five items gives order 0,2,3,1,4.
        LBフォルダ.Items.Insert(引先, 名)
        LBフォルダ.SelectedIndex = 引先
    End Sub

    Private Sub 上へボタン_Click(sender As Object, e As EventArgs) Handles 上へボタン.Click
        選択を動かす(LBフォルダ.SelectedIndex - 1)
    End Sub

    Private Sub 下へボタン_Click(sender As Object, e As EventArgs) Handles 下へボタン.Click
        選択を動かす(LBフォルダ.SelectedIndex + 1)
    End Sub

    'リストの中でドラッグドロップ
    Private Sub LBフォルダ_MouseDown(sender As Object, e As MouseEventArgs) Handles LBフォルダ.MouseDown
        If e.Button <> MouseButtons.Left Or LBフォルダ.SelectedIndex < 0 Then Exit Sub
        LBフォルダ.DoDragDrop(LBフォルダ.SelectedItem, DragDropEffects.Move)
    End Sub

    Private Sub LBフォルダ_DragOver(sender As Object, e As DragEventArgs) Handles LBフォルダ.DragOver
        e.Effect = DragDropEffects.Move
    End Sub

    Private Sub LBフォルダ_DragDrop(sender As Object, e As DragEventArgs) Handles LBフォルダ.DragDrop
        Dim 先 As Integer = LBフォルダ.IndexFromPoint(LBフォルダ.PointToClient(New Point(e.X, e.Y)))
        ' A drop below the last item moves the dragged item to the end.
        If 先 < 0 Then 先 = LBフォルダ.Items.Count - 1
        選択を動かす(先)
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        プラ_フォルダ順.フォルダ名順 = New List(Of String)
        For Each 名 As String In LBフォルダ.Items
            プラ_フォルダ順.フォルダ名順.Add(名)
        Next
        プラ_フォルダ順.保存()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
