''' <summary>
''' Lays out and prints wrapped text inside a rectangle during a PrintPage event. Text is broken
''' into lines by measuring with the page Graphics, with simple line-break rules for brackets and
''' punctuation. 文字下詰印刷 pushes the block to the bottom of the area, and 文字均等印刷 spreads the lines
''' evenly over its height. Both first count lines with 文字行数取得 and then draw with 文字下向印刷. The
''' counting and drawing loops repeat the same wrapping logic, so a change to one must be made in
''' the other or counts and drawn lines will differ.
''' </summary>
Module モジュール文字印刷

    ''' <summary> 指定エリアに、指定文字列を下詰で印刷する </summary>
    ''' <param name="文字列"> 印刷したい文字列 </param>
    ''' <param name="印刷範囲">印刷エリア</param>
    ''' <param name="Ft">使用フォント</param>
    ''' <param name="e">PrintPageEvent</param>
    ''' <param name="左右アライン">0:左詰、1:中央、2:右詰</param>
    ''' <remarks></remarks>
    Public Sub 文字下詰印刷(ByVal 文字列 As String,
                            ByVal 印刷範囲 As RectangleF,
                            ByVal Ft As Font,
                            ByVal e As System.Drawing.Printing.PrintPageEventArgs,
                            Optional ByVal 左右アライン As Integer = 0,
                            Optional ByVal 文字色 As Brush = Nothing
                           )

        ''印刷エリア左端
        Dim 印LFT As Single = 印刷範囲.X

        ''印刷エリア下端
        Dim 印BTM As Single = 印刷範囲.Y + 印刷範囲.Height

        ''印刷幅
        Dim 印w As Single = 印刷範囲.Width

        ''１行あたりの改行幅（行ピッチ）
        Dim 改h As Single

        ''行数
        Dim 行数 As Integer

        ' The start is the area's bottom minus the line count times the font height. For example,
        ' a bottom of 200, a font height of 20 and 3 lines start at 140.
        Dim 印刷開始Y座標 As Single

        ''文字列の行数を求める
        行数 = 文字行数取得(文字列, 印w, Ft, e)

        ''改行幅
        Dim d_FontHeightPx As Single = Ft.GetHeight(e.Graphics)
        印刷開始Y座標 = 印BTM - (d_FontHeightPx * 行数)
        改h = d_FontHeightPx

        ''---印刷開始-------------
        Dim a As New RectangleF(印LFT, 印刷開始Y座標, 印刷範囲.Width, 印刷範囲.Height)

        文字下向印刷(文字列, a, 改h, Ft, e, 左右アライン, 文字色)

    End Sub
    ''' <summary> 指定エリアに、指定文字列を均等割付で印刷する </summary>
    ''' <param name="文字列"> 印刷したい文字列 </param>
    ''' <param name="印刷範囲">印刷エリア</param>
    ''' <param name="Ft">使用フォント</param>
    ''' <param name="e">PrintPageEvent</param>
    ''' <remarks></remarks>
    Public Sub 文字均等印刷(ByVal 文字列 As String,
                            ByVal 印刷範囲 As Rectangle,
                            ByVal Ft As Font,
                            ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ''印刷エリア左端
        Dim 印LFT As Single = 印刷範囲.X

        ''印刷エリア上端
        Dim 印TOP As Single = 印刷範囲.Y

        ''印刷幅
        Dim 印w As Single = 印刷範囲.Width

        ''印刷高さ
        Dim 印h As Single = 印刷範囲.Height

        ''１行あたりの改行幅（行ピッチ）
        Dim 改h As Single

        ''下余白
        Dim 余H As Single

        ''文字の高さ
        Dim 文H As Single

        ''行数
        Dim 行数 As Integer

        ''文字列の行数を求める
        行数 = 文字行数取得(文字列, 印w, Ft, e)

        ''文字の高さを求める
        文H = Ft.GetHeight(e.Graphics)

        ''改行幅を求める
        余H = (印h - 文H * 行数) / (行数 + 1)
        改h = 余H + 文H

        ''---印刷開始-------------
        Dim a As New RectangleF(印LFT, 印TOP + 余H, 印w, 印h - 余H)

        文字下向印刷(文字列, a, 改h, Ft, e)

    End Sub

    ''' <summary>予定の印刷エリアから，描画する行数をカウントする
    ''' </summary>
    ''' <param name="文字列"></param>
    ''' <param name="印w"></param>
    ''' <param name="Ft"></param>
    ''' <param name="e"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function 文字行数取得(ByVal 文字列 As String,
                                  ByVal 印w As Single,
                                  ByVal Ft As Font,
                                  ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Integer

        ' An empty string still counts as one line, so callers reserve one line of height for it.
        If 文字列 = "" Then
            Return 1
        End If

        ''＜改行コード変換＞
        文字列 = 文字列.Replace(vbCrLf, vbLf)
        文字列 = 文字列.Replace(vbCr, vbLf)
        文字列 = 文字列.Replace(vbCrLf, vbLf)

        Dim I As Integer
        Dim 文s As String

        I = 0                       ''文字列の印刷箇所インデックス

        ' L counts the lines. Each outer pass adds one, including blank lines between consecutive
        ' line feeds, but a trailing line feed adds none.
        Dim L As Integer = 0

        ''列の総数
        Do While (I < 文字列.Length)

            文s = ""

            ' Characters are appended one at a time until a line feed, the end of the string, or a
            ' measured width above 印w ends the line.
            Do
                ''改行を含む
                If I >= 文字列.Length OrElse 文字列(I) = vbLf Then
                    ' The line feed is skipped here, so the next line starts after it.
                    I += 1
                    Exit Do
                End If

                文s += 文字列(I)

                If e.Graphics.MeasureString(文s, Ft).Width > 印w Then

                    ''印刷可能幅を超える(特殊文字処理)
                    If I = 0 Then
                        ' Even the first character is too wide. This mirrors 文字下向印刷, which then
                        ' draws nothing.
                        Return 1
                    End If
                    Select Case 文字列(I - 1)
                        Case "<", "[", "{",
                             "≪", "〈", "《", "「", "『", "【", "〔", "（", "＜", "［", "｛", "｢"
                            ''注釈前で禁則
                            文s = 文s.Substring(0, 文s.Length - 2)
                            I = I - 1
                            ''次の行へ
                        Case Else
                            Select Case 文字列(I)
                                Case " ", "!", ",", ".", "?", "]", "}",
                                "≫", "　", "、", "。", "〉", "》", "」", "』", "】", "〕", "゛",
                                "！", "）", "，", "．", "＞", "？", "］", "｝", "｡", "､", "ﾞ", "ﾟ"
                                    ''対象字前で禁則（あとで文s.Substring(0, 文s.Length - 1)になる）
                                    文s = 文s.Substring(0, 文s.Length)
                                    I = I + 1
                                    ''次の行へ
                                Case Else
                                    ''一般
                                    If 文s.Length > 1 Then 文s = 文s.Substring(0, 文s.Length - 1) Else I += 1 ''１文字減らす
                            End Select
                    End Select
                    Exit Do

                End If

                I += 1
            Loop

            L += 1

        Loop

        ' This must equal the number of lines 文字下向印刷 would produce for the same width and font.
        Return L

    End Function



    ''' <summary>
    ''' Each line is drawn 改h below the previous one. Before the first line, (改h minus font height)
    ''' times 2/3 is added to the top. From 文字下詰印刷, 改h equals the font height, so nothing is added.
    ''' From 文字均等印刷, two thirds of the gap is added.
    ''' </summary>
    Public Sub 文字下向印刷(ByVal 文字列 As String,
                            ByVal 印刷範囲 As RectangleF,
                            ByVal 改h As Single,
                            ByVal Ft As Font,
                            ByVal e As System.Drawing.Printing.PrintPageEventArgs,
                            Optional ByVal 左右アライン As Integer = 0,
                            Optional ByVal 文字色 As Brush = Nothing,
                            Optional ByVal 下にはみ出して印刷する As Boolean = False
                           )

        ''上余白用補正
        ''印刷範囲の高さいっぱいに印刷すると，2/3ぐらいが印刷される。
        Dim 余白 As Single = (改h - Ft.GetHeight(e.Graphics)) * 2 / 3

        ''印刷エリア左端
        Dim 印LFT = 印刷範囲.X

        ''印刷エリア上端
        Dim 印TOP As Single = 印刷範囲.Y + 余白

        ''印刷幅
        Dim 印w = 印刷範囲.Width

        ' With no brush given, the text is drawn in black.
        If IsNothing(文字色) Then
            文字色 = Brushes.Black
        End If

        ''＜改行コード変換＞
        文字列 = 文字列.Replace(vbCrLf, vbLf)
        文字列 = 文字列.Replace(vbCr, vbLf)
        文字列 = 文字列.Replace(vbCrLf, vbLf)

        Dim I As Integer
        Dim 文s As String

        I = 0                       ''文字列の印刷箇所インデックス

        ' Each outer pass builds one line with the same rules as 文字行数取得 and draws it.
        Do While (I < 文字列.Length)

            文s = ""

            Do
                ''改行を含む
                If I >= 文字列.Length OrElse 文字列(I) = vbLf Then
                    I += 1
                    Exit Do
                End If

                文s += 文字列(I)

                If e.Graphics.MeasureString(文s, Ft).Width > 印w Then

                    ''印刷可能幅を超える(特殊文字処理)
                    If I = 0 Then
                        ' Even one character is wider than the area, so nothing more is printed.
                        Return
                    End If
                    Select Case 文字列(I - 1)
                        Case "<", "[", "{",
                             "≪", "〈", "《", "「", "『", "【", "〔", "（", "＜", "［", "｛", "｢"
                            ''注釈前で禁則
                            文s = 文s.Substring(0, 文s.Length - 2)
                            I = I - 1
                            ''次の行へ
                        Case Else
                            Select Case 文字列(I)
                                Case " ", "!", ",", ".", "?", "]", "}",
                                "≫", "　", "、", "。", "〉", "》", "」", "』", "】", "〕", "゛",
                                "！", "）", "，", "．", "＞", "？", "］", "｝", "｡", "､", "ﾞ", "ﾟ"
                                    ''対象字前で禁則（あとで文s.Substring(0, 文s.Length - 1)になる）
                                    文s = 文s.Substring(0, 文s.Length)
                                    I = I + 1
                                    ''次の行へ
                                Case Else
                                    ''一般
                                    If 文s.Length > 1 Then 文s = 文s.Substring(0, 文s.Length - 1) Else I += 1 ''１文字減らす
                            End Select
                    End Select
                    Exit Do

                End If

                I += 1

            Loop

            ' Any value other than 1 or 2 aligns left. For centering, a width of 100 and a text
            ' width of 40 give an offset of 30.
            Select Case 左右アライン
                Case 1 ''中央
                    e.Graphics.DrawString(文s, Ft, 文字色, 印LFT + (印w - e.Graphics.MeasureString(文s, Ft).Width) / 2, 印TOP)
                Case 2 ''右詰
                    e.Graphics.DrawString(文s, Ft, 文字色, 印LFT + (印w - e.Graphics.MeasureString(文s, Ft).Width), 印TOP)
                Case Else ''左詰(0)
                    e.Graphics.DrawString(文s, Ft, 文字色, 印LFT, 印TOP)
            End Select

            ''行送り
            印TOP += 改h

            ''印刷可能幅を超える
            If (印TOP > 印刷範囲.Top + 印刷範囲.Height) Then
                ' The check runs after advancing, so a line whose top is still inside the area is
                ' drawn even if its glyphs extend below the bottom.
                If 下にはみ出して印刷する Then

                Else
                    ' Without the overflow flag, drawing stops at the first line whose top falls
                    ' below the area.
                    Exit Do
                End If
            End If

        Loop


    End Sub

End Module
