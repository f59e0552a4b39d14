''' <summary>
''' Startup dialog whose picture buttons each open an explanatory presentation PDF through
''' 説明PDF表示クラス, while checkbox Ch1 decides whether 設定.Default.確認19 is set to True when the form
''' closes. Both the PictureBox1 handler and FormClosing write that setting, so it is saved however
''' the window is closed.
''' </summary>
Public Class 起動時何するダイアログ
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

        ' Only a checked box writes True; an unchecked box leaves the stored value unchanged.
        If Ch1.Checked Then
            設定.Default.確認19 = True
        End If
        Me.Close()
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs)

        Dim AR As New 説明PDF表示クラス
        AR.プレゼン２写真帳にするを表示する(False)

    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs)

        Dim AR As New 説明PDF表示クラス
        AR.プレゼン２写真帳にするを表示する(False)
    End Sub

    Private Sub PictureBox4_Click(sender As Object, e As EventArgs)

        ' Widens the form from the 580 set in the constructor to 900, matching the message that
        ' points to the buttons on the right.
        Me.Width = 900
        MsgBox("右のボタンからどうぞ")

    End Sub

    Private Sub Pなな_Click(sender As Object, e As EventArgs) Handles PictureBox7.Click

        Dim AR As New 説明PDF表示クラス
        AR.プレゼン１取込を表示する(False)
    End Sub

    Private Sub Pご_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click

        Dim AR As New 説明PDF表示クラス
        AR.プレゼン３仕分け整理を表示する(False)

    End Sub

    Private Sub Pろく_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click

        Dim AR As New 説明PDF表示クラス
        AR.プレゼン３仕分け整理を表示する(False)
    End Sub

    Private Sub Pはち_Click(sender As Object, e As EventArgs) Handles PictureBox8.Click

        Dim AR As New 説明PDF表示クラス
        AR.プレゼン４文字入れを表示する(False)

    End Sub

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.Width = 580

        ' Places the help bar near the top-left corner; clicking it hides it again.
        PBヘルプバー.Location = New System.Drawing.Point(19, 12)

    End Sub

    Private Sub PictureBox9_Click(sender As Object, e As EventArgs) Handles PictureBox9.Click

        ' Style 4 gives Yes/No buttons, and answering No returns before any online PDF is opened.
        If MsgBox("インターネット上のPDF文書を開きます", 4) = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim AR As New 説明PDF表示クラス
        AR.プレゼン０操作の流れを表示する(False)

    End Sub

    Private Sub 起動時何するダイアログ_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' This runs on every close path, including the Close call in the PictureBox1 handler.
        If Ch1.Checked Then
            設定.Default.確認19 = True
        End If

    End Sub

    Private Sub PictureBox2_Click_1(sender As Object, e As EventArgs) Handles PBヘルプバー.Click

        PBヘルプバー.Visible = False

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If MsgBox("インターネット上のPDF文書を開きます", 4) = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim AR As New 説明PDF表示クラス


        ' After one confirmation, the new manual and then the old manual are launched in turn.
        AR.プレゼン０新説明書起動()
        AR.プレゼン０旧説明書起動()

    End Sub
End Class
