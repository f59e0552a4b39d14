''' <summary>
''' Lets the user change four numeric ID settings in 設定.Default: the constructor shows each stored
''' value in a read-only-style "current" box and an editable box, OK checks the editable boxes
''' before writing them back, and Button1 overwrites all four with fixed numbers.
''' </summary>
Public Class EXIF番号変更ダイアログ

    ' クリックされた OK
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            ' CInt(x) + 1 > 2 passes only for integers of 2 or more, e.g. "1" gives 2 and is
            ' rejected while "2" gives 3 and passes.
            If CInt(Tタイトル.Text) + 1 > 2 Then
            Else
                MsgBox("なんらかのエラーです")
                Exit Sub
            End If
            If CInt(Tコメント.Text) + 1 > 2 Then
            Else
                MsgBox("なんらかのエラーです")
                Exit Sub
            End If
            If CInt(T作成者.Text) + 1 > 2 Then
            Else
                MsgBox("なんらかのエラーです")
                Exit Sub
            End If
            If CInt(T表題.Text) + 1 > 2 Then
            Else
                MsgBox("なんらかのエラーです")
                Exit Sub
            End If


        Catch ex As Exception
            MsgBox("なんらかのエラーです")
            Exit Sub
        End Try
        設定.Default.EXIFタイトルID = Tタイトル.Text
        設定.Default.EXIFコメントID = Tコメント.Text
        設定.Default.EXIF作成者ID = T作成者.Text
        設定.Default.EXIF表題ID = T表題.Text

        MsgBox("新しく番号を設定しました")

        Me.Close()
    End Sub

    ' クリックされた Cancel
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' DialogResult プロパティを
        ' クリックされたボタン Cancel に設定します。
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Sub New()
        InitializeComponent()
        Tタイトル現在.Text = 設定.Default.EXIFタイトルID
        Tコメント現在.Text = 設定.Default.EXIFコメントID
        T作成者現在.Text = 設定.Default.EXIF作成者ID
        T表題現在.Text = 設定.Default.EXIF表題ID
        Tタイトル.Text = 設定.Default.EXIFタイトルID
        Tコメント.Text = 設定.Default.EXIFコメントID
        T作成者.Text = 設定.Default.EXIF作成者ID
        T表題.Text = 設定.Default.EXIF表題ID

    End Sub

    ''' <summary>
    ''' Unlike OK, this writes its values unchecked and closes at once.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        設定.Default.EXIFタイトルID = 47472
        設定.Default.EXIFコメントID = 47471
        設定.Default.EXIF作成者ID = 47473
        設定.Default.EXIF表題ID = 47474

        MsgBox("初期値に戻しました")

        Me.Close()
    End Sub

End Class
