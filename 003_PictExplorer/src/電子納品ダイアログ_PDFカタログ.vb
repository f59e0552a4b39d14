''' <summary>
''' 写真を並べた PDF カタログの条件。1 ページの枚数（1, 2, 4, 8, 16）と用紙の向きからタテ・ヨコの分割を決める。
''' 値は OK のときだけ決まる
''' </summary>
Public Class 電子納品ダイアログ_PDFカタログ

    ''' <summary>
    ''' タテ分割 and ヨコ分割 are the rows and columns of photos on one page; they are set only in
    ''' OK_Button_Click, so a caller that ignores the result reads 0 on a fresh form or values left
    ''' from an earlier OK.
    ''' </summary>
    Public タテ分割 As Integer
    Public ヨコ分割 As Integer
    Public 用紙ヨコです As Boolean
    ''' <summary>
    ''' 1（低）～ 5（高）
    ''' </summary>
    Public 画質 As Integer
    ''' <summary>
    ''' 1 ページの枚数 = タテ分割 × ヨコ分割
    ''' </summary>
    Public 枚数 As Integer
    ''' <summary>
    ''' 写真の間の隙間。枠に対する割合（5% なら 0.05）
    ''' </summary>
    Public 隙間 As Single

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Only updates the summary label; the photo count passed in has no effect on the split chosen
    ''' by OK.
    ''' </summary>
    Public Sub セット枚数(写真枚数 As Integer)
        データ概要.Text = "【写真枚数】　" & 写真枚数 & "枚"
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        用紙ヨコです = RB用紙ヨコ.Checked

        ' 長い辺の方を多く割る。ヨコ用紙の 8 枚なら 2 行 × 4 列、タテ用紙なら 4 行 × 2 列
        Dim 短い辺 As Integer
        Dim 長い辺 As Integer
        ' The final Else covers the 16 button and also the case where no count button is checked,
        ' so that case gives 4 × 4 = 16.
        If RB枚数1.Checked Then : 短い辺 = 1 : 長い辺 = 1
        ElseIf RB枚数2.Checked Then : 短い辺 = 1 : 長い辺 = 2
        ElseIf RB枚数4.Checked Then : 短い辺 = 2 : 長い辺 = 2
        ElseIf RB枚数8.Checked Then : 短い辺 = 2 : 長い辺 = 4
        Else : 短い辺 = 4 : 長い辺 = 4
        End If
        ' For example, 2 photos on portrait paper give タテ分割 2 and ヨコ分割 1, so the photos are
        ' stacked one above the other.
        If 用紙ヨコです Then
            タテ分割 = 短い辺 : ヨコ分割 = 長い辺
        Else
            タテ分割 = 長い辺 : ヨコ分割 = 短い辺
        End If
        枚数 = タテ分割 * ヨコ分割

        ' As with the count, the Else gives quality 5 whenever none of buttons 1 to 4 is checked.
        If RB画質1.Checked Then : 画質 = 1
        ElseIf RB画質2.Checked Then : 画質 = 2
        ElseIf RB画質3.Checked Then : 画質 = 3
        ElseIf RB画質4.Checked Then : 画質 = 4
        Else : 画質 = 5
        End If

        隙間 = CSng(Nu隙間.Value) / 100

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
