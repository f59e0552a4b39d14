' Exports photo albums to PDF with iTextSharp, and can also export a free list of image files as a
' grid catalog. PDF全体出力 shows a settings dialog and creates the output folder. It then calls
' PDF各フォルダ出力 once per album element, writing one or more PDF files per element, and writes a cover
' (表紙) and a table of contents (目次) only when there is more than one element. The page counter
' プラ_現頁 and the layout-forcing flags are instance state shared across those calls, so page numbers
' run on from one folder's file to the next. Each photo is first re-encoded to a temporary JPEG at
' a chosen long edge and quality, and only then embedded. The nested PDF出力設定クラス supplies every
' frame rectangle in PDF points, measured from the bottom-left of the page.
Option Explicit On

Imports System.IO
Imports PictExplorer.標準

Public Class PDF出力クラス

    ''' <summary>
    ''' Running page number for one PDF全体出力 run. It is set to start value minus one and raised by
    ''' one just before every NewPage, so the number drawn on a page always equals that page's
    ''' position counted from the start value.
    ''' </summary>
    Private プラ_現頁 As Integer
    ''' <summary>
    ''' A start value of 0 means no page numbers are drawn at all (checked inside the row loop of
    ''' PDF各フォルダ出力). Any other value is the number printed on the first page.
    ''' </summary>
    Private プラ_頁初期値 As Integer = 0
    ''' <summary>
    ''' Set only through 二枚書式を指定する and never cleared in this class, so once set it forces the
    ''' two-per-page layout for every later export by the same instance.
    ''' </summary>
    Private プラ_写真帳から出力中_今回二枚出力を強制する As Boolean = False
    ''' <summary>
    ''' Takes priority over both two-per-page sources: when set, PDF各フォルダ出力 always uses three photos
    ''' per page (six on A3 landscape). Like the flag above, it stays set for the life of the
    ''' instance.
    ''' </summary>
    Private プラ_写真帳から出力中_今回三枚出力を強制する As Boolean = False

    ''' <summary>
    ''' Fixed file name, opened with FileMode.Create, so a new cover replaces any earlier cover in
    ''' the same folder.
    ''' </summary>
    Const 表紙ユニークファイル名 = "000-表紙.PDF"

    Public Sub 二枚書式を指定する()
        プラ_写真帳から出力中_今回二枚出力を強制する = True
    End Sub
    Public Sub 三枚書式を指定する()
        プラ_写真帳から出力中_今回三枚出力を強制する = True
    End Sub

    ''' <summary>
    ''' Orchestrates a whole album export: dialog, output folder, per-element PDFs with progress and
    ''' cancel handling, then cover and contents, and finally opens the folder. The dialog's start
    ''' page, compression rate and long edge are read once here and passed down to the per-element
    ''' step.
    ''' </summary>
    Public Sub PDF全体出力(
                出力用フォルダ要素リスト As List(Of 写真帳要素クラス),
                引アルバム型 As アルバム型
        )


        Dim pdf電子 = New 電子納品ダイアログ_PDF(出力用フォルダ要素リスト, 引アルバム型)
        Dim dr As DialogResult = pdf電子.ShowDialog()
        ' Any dialog result other than OK leaves before a progress form or any file is created.
        If (dr <> DialogResult.OK) Then
            Exit Sub
        End If

        プラ_頁初期値 = pdf電子.パブページ初期値
        プラ_現頁 = プラ_頁初期値 - 1


        Dim prg As New プログレスフォーム
        prg.LB1.Text = "【注意】" + vbCrLf +
                        "PDFのファイルを出力しています。" + vbCrLf +
                        "処理が完了するまでは他の操作をしないでください。"
        prg.Show()
        prg.TopMost = True

        Dim 画質設定クラスくん As New PDF画質設定クラス()
        画質設定クラスくん.セット画質(pdf電子.圧縮率, pdf電子.長辺)

        ' パス取得ベースフォルダ reports failure with the literal string "失敗" rather than an exception, so
        ' that exact string is tested next.
        Dim rbベースフォルダパス As String = パス取得ベースフォルダ(引アルバム型.プロパ_アルバムタイトル(), False)
        If rbベースフォルダパス = "失敗" Then
            MsgBox("出力が中断されました。")
            prg.Close()
            Exit Sub
        End If


        ' Directory.CreateDirectory does nothing if the folder already exists, so re-exporting
        ' into the same album folder is allowed; files with equal names are then overwritten.
        IO.Directory.CreateDirectory(rbベースフォルダパス) 'フォルダー作成

        ' The maximum is one above the element count, so the single increment per element can
        ' never push Value past Maximum.
        prg.PB2.Maximum = 出力用フォルダ要素リスト.Count + 1
        prg.PB2.Minimum = 0
        prg.PB2.Value = 0
        prg.PB2.Visible = True

        Dim rbエラータイトル As String
        For Each pvs In 出力用フォルダ要素リスト
            prg.PB2.Value += 1
            ' Each call returns a status string. "成功" continues the loop, "キャンセルボタン" stops the
            ' whole export and still opens the folder, and any other text is shown and the user
            ' chooses whether to go on.
            rbエラータイトル = PDF各フォルダ出力(rbベースフォルダパス, pvs, 画質設定クラスくん, prg)
            Select Case rbエラータイトル
                Case "成功" 'すべてOK
                Case "キャンセルボタン"
                    MsgBox("キャンセルボタンが押されましたので出力を終了します。")
                    デスクトップで開く(rbベースフォルダパス)
                    prg.Close()
                    Exit Sub
                Case Else 'ファイル不足などの全体に関わる問題ならその後の処理を中断
                    MsgBox(rbエラータイトル)
                    Dim rb継続 As MsgBoxResult = MsgBox("不明のエラーを検知しましたが、出力を継続しますか？", MsgBoxStyle.YesNo)
                    If (rb継続 = MsgBoxResult.No) Then
                        デスクトップで開く(rbベースフォルダパス)
                        prg.Close()
                        Exit Sub
                    End If
            End Select
        Next

        ' The second phase reuses the same progress form, switching from PB2 (per folder) to PB1
        ' with fixed milestones out of 10.
        prg.PB2.Visible = False

        prg.LB1.Text = "【注意】" + vbCrLf +
                        "PDFの表紙、目次ファイルを出力しています。" + vbCrLf +
                        "処理が完了するまでは他の操作をしないでください。"
        prg.PB1.Maximum = 10
        prg.PB1.Value = 0
        prg.Refresh()
        ' Cover and contents are produced only for a multi-element export; a single folder yields
        ' only its own PDF files.
        If (出力用フォルダ要素リスト.Count > 1) Then
            prg.PB1.Value = 3
            rbエラータイトル = PDF表紙出力(
                        rbベースフォルダパス,
                        引アルバム型,
                       出力用フォルダ要素リスト)
            ' PDF表紙出力 returns the cover path on success and the literal "エラー" if anything inside
            ' it throws, so only that string signals failure.
            If (rbエラータイトル = "エラー") Then MsgBox("表紙の出力に失敗しました。")
        End If

        prg.PB1.Value = 5
        prg.Refresh()
        If (出力用フォルダ要素リスト.Count > 1) Then
            prg.PB1.Value = 6
            ' Runs after all folder files are written. Its return value is overwritten into
            ' rbエラータイトル and is not tested afterwards.
            rbエラータイトル = PDF目次出力(rbベースフォルダパス,
                                        引アルバム型,
                                       出力用フォルダ要素リスト
                                       )
        End If
        prg.PB1.Value = 9
        prg.Refresh()

        prg.PB1.Value = 10
        prg.Close()
        デスクトップで開く(rbベースフォルダパス)
    End Sub
    ''' <summary>
    ''' Saves only a cover, straight onto the desktop, and returns the cover path or "エラー". Nothing
    ''' is passed for the element list because the cover code never reads it.
    ''' </summary>
    Public Function 表紙ダイアログから表紙保存(引アルバム型 As アルバム型) As String
        Dim デスクトップパス = System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)
        Dim res = PDF表紙出力(デスクトップパス, 引アルバム型, Nothing)
        表紙ダイアログから表紙保存 = res
    End Function
    ''' <summary>
    ''' Wraps 表紙生成処理 in a Try so that any failure in fonts, file access or drawing becomes the
    ''' return value "エラー" instead of an exception.
    ''' </summary>
    Private Function PDF表紙出力(
        ベースフォルダパス As String,
        引アルバム型 As アルバム型,
        出力用フォルダ要素リスト As List(Of 写真帳要素クラス)
        ) As String
        Try
            Dim rb表紙パス As String = Path.Combine(ベースフォルダパス,
                                                            表紙ユニークファイル名)
            Dim rbタイトル As String = 引アルバム型.プロパ_アルバムタイトル()
            If (rbタイトル = "") Then
                rbタイトル = "工事写真アルバム"
            End If

            表紙生成処理(rb表紙パス, 引アルバム型)
            ' On success the returned value is the full path of the written cover file.
            PDF表紙出力 = rb表紙パス
        Catch ex As Exception
            PDF表紙出力 = "エラー"
        End Try
    End Function
    ''' <summary>
    ''' Writes a one-page A4 contents listing. Each element becomes one indented line showing its
    ''' depth, whether it has photos, its name and its photo count.
    ''' </summary>
    Private Function PDF目次出力(
        ベースフォルダパス As String,
        引アルバム型 As アルバム型,
        出力用フォルダ要素リスト As List(Of 写真帳要素クラス)
        ) As String


        ' The result is set to "成功" up front; the code below never changes it, so failures reach
        ' the caller only as exceptions.
        PDF目次出力 = "成功"

        Dim 表紙ファイル名 As String = "000-目次.PDF"
        Dim 表紙パス As String = Path.Combine(ベースフォルダパス,
                                                        表紙ファイル名)
        Dim rbタイトル As String = 引アルバム型.プロパ_アルバムタイトル()
        If (rbタイトル = "") Then
            rbタイトル = "工事写真アルバム"
        End If

        'ドキュメント生成
        Dim doc2 As New iTextSharp.text.Document

        'PDF保存先パスからPdfWriterを生成する(①)
        Dim writer As iTextSharp.text.pdf.PdfWriter = iTextSharp.text.pdf.PdfWriter.GetInstance(doc2, New System.IO.FileStream(表紙パス, System.IO.FileMode.Create))

        doc2.Open()
        doc2.SetPageSize(iTextSharp.text.PageSize.A4) 'A4縦を設定
        doc2.NewPage()
        Dim rbPDF出力設定 = New PDF出力設定クラス(doc2, False, doc2.PageSize) '仮にセットしたがこの場合上も下も使わない

        'こっちは余白を中央寄せに対応しているので優先的に使ったほうがいい
        Dim fnt目次 As iTextSharp.text.Font = iTextSharp.text.FontFactory.GetFont("MS-Gothic", "Identity-H", False, 24, iTextSharp.text.Font.BOLD)
        Dim fnt文字 As iTextSharp.text.Font = iTextSharp.text.FontFactory.GetFont("MS-Gothic", "Identity-H", False, 18, iTextSharp.text.Font.BOLD)
        Dim fnt内容 As iTextSharp.text.Font = iTextSharp.text.FontFactory.GetFont("MS-Gothic", "Identity-H", False, 14, iTextSharp.text.Font.NORMAL)
        Dim fnt価格 As iTextSharp.text.Font = iTextSharp.text.FontFactory.GetFont("MS-Gothic", "Identity-H", False, 12, iTextSharp.text.Font.NORMAL)

        Dim dumbタイトルパラグラフ As iTextSharp.text.Paragraph

        Dim dumb目次名パラグラフ As iTextSharp.text.Paragraph

        '目次タイトル表示
        dumbタイトルパラグラフ = New iTextSharp.text.Paragraph("目次", fnt文字)
        dumbタイトルパラグラフ.Alignment = iTextSharp.text.Element.ALIGN_CENTER
        doc2.Add(dumbタイトルパラグラフ)
        ' Three paragraphs holding a single full-width space each act as blank lines between the
        ' heading and the list.
        dumbタイトルパラグラフ = New iTextSharp.text.Paragraph("　", fnt文字)
        doc2.Add(dumbタイトルパラグラフ)
        dumbタイトルパラグラフ = New iTextSharp.text.Paragraph("　", fnt文字)
        doc2.Add(dumbタイトルパラグラフ)
        dumbタイトルパラグラフ = New iTextSharp.text.Paragraph("　", fnt文字)
        doc2.Add(dumbタイトルパラグラフ)


        Dim di As New IO.DirectoryInfo(ベースフォルダパス)

        Dim aryFileNames As String() = IO.Directory.GetFiles(ベースフォルダパス)


        ' One contents line per element, in list order. Depth is shown only by the prefix built
        ' below, not by nesting in the PDF.
        For Each p要素 In 出力用フォルダ要素リスト
            Dim rbフォルダー名 As String = Path.GetFileName(p要素.ルートフォルダ())
            Dim rbフォルダーが表すタイトル As String = Path.GetFileNameWithoutExtension(p要素.ルートフォルダ())
            Dim rbフォルダー番号 As String = rbフォルダーが表すタイトル
            Dim rb目次名 As String


            Dim rb階層マーク = ""
            For i = 0 To p要素.階層
                If (i = p要素.階層) Then
                    rb階層マーク &= "└─"
                Else
                    rb階層マーク &= "　"

                End If
            Next


            Dim rbヘッド As String = p要素.オリジナル名()

            'この辺の処理重くなる
            Dim rblist As New List(Of String)
            ' Counts only photos directly under the element's folder (子のみ), with every flag state
            ' included. This walks the file system once per line.
            rblist = フォルダ以下_写真フルパスリスト_条件指定(p要素.ルートフォルダ(), カタログ要素クラス.赤緑未.全て, 引アルバム型, True, フォルダ回帰条件.子のみ)
            Dim rb写真枚数情報 As String = ""
            ' Format with "000" pads to at least three digits: 7 becomes "007pics", while 1234
            ' stays "1234pics".
            rb写真枚数情報 &= Format(rblist.Count, "000") & "pics"

            Dim rbツリーマーク As String
            ' A filled square marks folders that contain photos and an empty square marks folders
            ' that do not, so empty folders are visible at a glance in the contents.
            If (rblist.Count > 0) Then
                rbツリーマーク = "■ "
            Else
                rbツリーマーク = "□ "
            End If

            rb目次名 = rb階層マーク & rbツリーマーク & rbヘッド & " [" & rb写真枚数情報 & "]"
            dumb目次名パラグラフ = New iTextSharp.text.Paragraph
            ' Every line shares the same 50-point left indent; the hierarchy is carried only by
            ' the leading spaces and marks.
            dumb目次名パラグラフ.IndentationLeft = 50
            Dim dmb目次名パラグラフ_中身 As iTextSharp.text.Chunk = New iTextSharp.text.Chunk(rb目次名, fnt内容)
            dumb目次名パラグラフ.Add(dmb目次名パラグラフ_中身)
            doc2.Add(dumb目次名パラグラフ)
        Next

        doc2.Close()


    End Function
    ''' <summary>
    ''' Draws the cover page at absolute coordinates through the direct content layer. There is a
    ''' full-width title, then label and value rows (number, name, site, start and finish dates,
    ''' client, designer, supervisor, builder), and an optional comment row.
    ''' </summary>
    Private Sub 表紙生成処理(PDF保存先パス As String, 引アルバム型 As アルバム型)

        'ドキュメント生成
        Dim doc1 As New iTextSharp.text.Document

        'PDF保存先パスからPdfWriterを生成する(①)
        Dim writer As iTextSharp.text.pdf.PdfWriter = iTextSharp.text.pdf.PdfWriter.GetInstance(doc1, New System.IO.FileStream(PDF保存先パス, System.IO.FileMode.Create))

        doc1.Open()
        doc1.SetPageSize(iTextSharp.text.PageSize.A4) 'A4縦を設定
        doc1.NewPage()

        Dim rbPDF出力設定 = New PDF出力設定クラス(doc1, False, doc1.PageSize) '上下余白もできればこっちに書く
        'こっちは余白が不便
        rbPDF出力設定.余白セット(10, 10, 20, 10)

        ' Despite the ミリ names, these values are in points. Top is RectangleF.Top, which is the Y
        ' origin, so it holds the bottom margin (28 on A4). The A4 print area is 510 wide and 786
        ' high.
        Dim 印刷範囲高ミリ As Integer = rbPDF出力設定.印刷範囲枠().Height
        Dim 印刷範囲幅ミリ As Integer = rbPDF出力設定.印刷範囲枠().Width
        Dim 印刷範囲左端ミリ As Integer = rbPDF出力設定.印刷範囲枠().Left
        Dim 印刷範囲上端ミリ As Integer = rbPDF出力設定.印刷範囲枠().Top

        枠書き込み(doc1, rbPDF出力設定.印刷範囲枠)


        ' Divides the print height into 280 virtual units. On A4 this is 786/280 ≈ 2.807 points
        ' per unit, and every cover position below is a multiple of that unit.
        Dim rb仮目盛ミリtoポイント As Decimal = 印刷範囲高ミリ / 280 'ほぼ同じ横幅で考えるw 約2.42828571428571ポイント 但し実数で返す

        ' Worked on A4: the label column starts at 57 + 5×2.807 ≈ 71 and the value column at 57 +
        ' 45×2.807 ≈ 183. The right edge is 57 + 510 = 567, so the value width is 384 − 15×2.807 ≈
        ' 342.
        Dim rb仮枠左列の左端ポイント As Integer = 印刷範囲左端ミリ + (rb仮目盛ミリtoポイント * 10)
        Dim rb仮枠二列目の左 As Integer = 印刷範囲左端ミリ + (rb仮目盛ミリtoポイント * 5)
        Dim rb仮枠三列目の左 As Integer = 印刷範囲左端ミリ + (rb仮目盛ミリtoポイント * 45)
        Dim rb仮右余白 As Integer = rbPDF出力設定.印刷範囲枠().Right
        Dim rb仮枠三列目の幅 As Integer = (rb仮右余白 - rb仮枠三列目の左) - (rb仮目盛ミリtoポイント * 15)

        Dim rb仮枠左列同士のスキマ As Integer = 印刷範囲高ミリ - (rb仮目盛ミリtoポイント * 5)
        Dim rb仮枠上端 As Integer = 印刷範囲上端ミリ
        ' PDF Y grows upward from the page bottom, so larger values are higher. The title sits at
        ' 786 − 30 units ≈ 702.
        Dim rb仮枠一番上の左の高さ As Integer = 印刷範囲高ミリ - (rb仮目盛ミリtoポイント * 30)

        ' Row box height of 10 units, about 28 points on A4.
        Dim rb写真を現すテキストの左右ミリ As Integer = rb仮目盛ミリtoポイント * 10

        ' Row baselines step down by 20 units (about 56 points on A4): 工事番号 at ≈618, 工事名 at ≈561,
        ' and so on down to the comment row at ≈112.
        Dim rb仮枠Kouji工事番号 As Integer = 印刷範囲高ミリ - (rb仮目盛ミリtoポイント * 60)
        Dim rb仮枠Koujimei As Integer = 印刷範囲高ミリ - (rb仮目盛ミリtoポイント * 80)
        Dim rb仮枠Koujibasho As Integer = 印刷範囲高ミリ - (rb仮目盛ミリtoポイント * 100)
        Dim rb仮枠Kikan着工 As Integer = 印刷範囲高ミリ - (rb仮目盛ミリtoポイント * 120)
        Dim rb仮枠Kikan竣工 As Integer = 印刷範囲高ミリ - (rb仮目盛ミリtoポイント * 140)
        Dim rb仮枠Hatyu As Integer = 印刷範囲高ミリ - (rb仮目盛ミリtoポイント * 160)
        Dim rb仮枠Kouji設計者 As Integer = 印刷範囲高ミリ - (rb仮目盛ミリtoポイント * 180)
        Dim rb仮枠Kouji監理者 As Integer = 印刷範囲高ミリ - (rb仮目盛ミリtoポイント * 200)
        Dim rb仮枠Kouji施工者 As Integer = 印刷範囲高ミリ - (rb仮目盛ミリtoポイント * 220)
        Dim rb仮枠コメント欄 As Integer = 印刷範囲高ミリ - (rb仮目盛ミリtoポイント * 240)

        Dim fnt目次 As iTextSharp.text.Font
        Dim fnt文字 As iTextSharp.text.Font
        Dim fnt内容 As iTextSharp.text.Font
        Dim fnt価格 As iTextSharp.text.Font

        '    'フォントファミリー登録'これしないとMS-PMinchoでエラーになるらしいね
        Try
            ' Registration failure is only reported in a message box; drawing continues with
            ' whatever fonts FontFactory can still resolve.
            PDF用フォント登録()
        Catch ex As Exception
            MsgBox("やっぱりここや")
        End Try

        fnt目次 = iTextSharp.text.FontFactory.GetFont("MS-Gothic", "Identity-H", False, 24, iTextSharp.text.Font.BOLD)
        fnt文字 = iTextSharp.text.FontFactory.GetFont("MS-Gothic", "Identity-H", False, 18, iTextSharp.text.Font.BOLD)
        fnt内容 = iTextSharp.text.FontFactory.GetFont("MS-Gothic", "Identity-H", False, 14, iTextSharp.text.Font.NORMAL)
        fnt価格 = iTextSharp.text.FontFactory.GetFont("MS-Gothic", "Identity-H", False, 12, iTextSharp.text.Font.NORMAL)
        ' Each box is lowered by this many points below its computed row position.
        Dim rb微調整なんちゃら As Integer = 2
        Dim str描画文字列 As String = ""


        '-------------------------------------
        Dim cb As iTextSharp.text.pdf.PdfContentByte = writer.DirectContent
        Dim r As Drawing.RectangleF

        Dim PDF設定_表紙 = 引アルバム型.パブ_表紙型

        str描画文字列 = PDF設定_表紙.表紙0タイトル
        ' The title box spans the full print width at the top row and is drawn centred (alignment
        ' 1), shrinking the font until the text fits.
        r = New System.Drawing.RectangleF(印刷範囲左端ミリ, rb仮枠一番上の左の高さ - rb微調整なんちゃら, 印刷範囲幅ミリ, rb写真を現すテキストの左右ミリ)
        文字枠内に縮小して描画(r, str描画文字列, cb, 1, fnt目次)

        ' Alignment value shared by every label and value box; it is handed unchanged to
        ' ColumnText.Alignment.
        Dim rb文字配置 As Integer = 6
        str描画文字列 = "工事番号"
        ' Labels use the fixed-size path (文字枠内に描画) in a 100-unit-wide box; values use the
        ' shrinking path in the wider third column.
        r = New System.Drawing.RectangleF(rb仮枠二列目の左, rb仮枠Kouji工事番号 - rb微調整なんちゃら, rb仮目盛ミリtoポイント * 100, rb写真を現すテキストの左右ミリ)
        文字枠内に描画(r, str描画文字列, cb, rb文字配置, fnt文字)
        str描画文字列 = PDF設定_表紙.表紙1工事番号
        r = New System.Drawing.RectangleF(rb仮枠三列目の左, rb仮枠Kouji工事番号 - rb微調整なんちゃら, rb仮枠三列目の幅, rb写真を現すテキストの左右ミリ)
        表紙パラメーター文字描画(r, str描画文字列, cb, rb文字配置, fnt内容, doc1)

        str描画文字列 = "工 事 名"
        r = New System.Drawing.RectangleF(rb仮枠二列目の左, rb仮枠Koujimei - rb微調整なんちゃら, rb仮目盛ミリtoポイント * 100, rb写真を現すテキストの左右ミリ)
        文字枠内に描画(r, str描画文字列, cb, rb文字配置, fnt文字)
        str描画文字列 = PDF設定_表紙.表紙2工事名称
        r = New System.Drawing.RectangleF(rb仮枠三列目の左, rb仮枠Koujimei - rb微調整なんちゃら, rb仮枠三列目の幅, rb写真を現すテキストの左右ミリ)
        表紙パラメーター文字描画(r, str描画文字列, cb, rb文字配置, fnt内容, doc1)

        str描画文字列 = "工事場所"
        r = New System.Drawing.RectangleF(rb仮枠二列目の左, rb仮枠Koujibasho - rb微調整なんちゃら, rb仮目盛ミリtoポイント * 100, rb写真を現すテキストの左右ミリ)
        文字枠内に描画(r, str描画文字列, cb, rb文字配置, fnt文字)
        str描画文字列 = PDF設定_表紙.表紙3工事箇所
        r = New System.Drawing.RectangleF(rb仮枠三列目の左, rb仮枠Koujibasho - rb微調整なんちゃら, rb仮枠三列目の幅, rb写真を現すテキストの左右ミリ)
        表紙パラメーター文字描画(r, str描画文字列, cb, rb文字配置, fnt内容, doc1)


        str描画文字列 = "工　　期"
        r = New System.Drawing.RectangleF(rb仮枠二列目の左, rb仮枠Kikan着工 - rb微調整なんちゃら, rb仮目盛ミリtoポイント * 100, rb写真を現すテキストの左右ミリ)
        文字枠内に描画(r, str描画文字列, cb, rb文字配置, fnt文字)
        str描画文字列 = PDF設定_表紙.表紙4着工
        r = New System.Drawing.RectangleF(rb仮枠三列目の左, rb仮枠Kikan着工 - rb微調整なんちゃら, rb仮枠三列目の幅, rb写真を現すテキストの左右ミリ)
        表紙パラメーター文字描画(r, "着　工　　" + str描画文字列, cb, rb文字配置, fnt内容, doc1)
        str描画文字列 = PDF設定_表紙.表紙5竣工
        r = New System.Drawing.RectangleF(rb仮枠三列目の左, rb仮枠Kikan竣工 - rb微調整なんちゃら, rb仮枠三列目の幅, rb写真を現すテキストの左右ミリ)
        表紙パラメーター文字描画(r, "竣　工　　" + str描画文字列, cb, rb文字配置, fnt内容, doc1)


        str描画文字列 = "発注者"
        r = New System.Drawing.RectangleF(rb仮枠二列目の左, rb仮枠Hatyu - rb微調整なんちゃら, rb仮目盛ミリtoポイント * 100, rb写真を現すテキストの左右ミリ)
        文字枠内に描画(r, str描画文字列, cb, rb文字配置, fnt文字)
        str描画文字列 = PDF設定_表紙.表紙6発注者
        r = New System.Drawing.RectangleF(rb仮枠三列目の左, rb仮枠Hatyu - rb微調整なんちゃら, rb仮枠三列目の幅, rb写真を現すテキストの左右ミリ)
        表紙パラメーター文字描画(r, str描画文字列, cb, rb文字配置, fnt内容, doc1)

        str描画文字列 = "設計者"
        r = New System.Drawing.RectangleF(rb仮枠二列目の左, rb仮枠Kouji設計者 - rb微調整なんちゃら, rb仮目盛ミリtoポイント * 100, rb写真を現すテキストの左右ミリ)
        文字枠内に描画(r, str描画文字列, cb, rb文字配置, fnt文字)
        str描画文字列 = PDF設定_表紙.表紙7設計者
        r = New System.Drawing.RectangleF(rb仮枠三列目の左, rb仮枠Kouji設計者 - rb微調整なんちゃら, rb仮枠三列目の幅, rb写真を現すテキストの左右ミリ)
        表紙パラメーター文字描画(r, str描画文字列, cb, rb文字配置, fnt内容, doc1)

        str描画文字列 = "監理者"
        r = New System.Drawing.RectangleF(rb仮枠二列目の左, rb仮枠Kouji監理者 - rb微調整なんちゃら, rb仮目盛ミリtoポイント * 100, rb写真を現すテキストの左右ミリ)
        文字枠内に描画(r, str描画文字列, cb, rb文字配置, fnt文字)
        str描画文字列 = PDF設定_表紙.表紙8監理者
        r = New System.Drawing.RectangleF(rb仮枠三列目の左, rb仮枠Kouji監理者 - rb微調整なんちゃら, rb仮枠三列目の幅, rb写真を現すテキストの左右ミリ)
        表紙パラメーター文字描画(r, str描画文字列, cb, rb文字配置, fnt内容, doc1)

        str描画文字列 = "工事施工者"
        r = New System.Drawing.RectangleF(rb仮枠二列目の左, rb仮枠Kouji施工者 - rb微調整なんちゃら, rb仮目盛ミリtoポイント * 100, rb写真を現すテキストの左右ミリ)
        文字枠内に描画(r, str描画文字列, cb, rb文字配置, fnt文字)
        str描画文字列 = PDF設定_表紙.表紙9施工者
        r = New System.Drawing.RectangleF(rb仮枠三列目の左, rb仮枠Kouji施工者 - rb微調整なんちゃら, rb仮枠三列目の幅, rb写真を現すテキストの左右ミリ)
        表紙パラメーター文字描画(r, str描画文字列, cb, rb文字配置, fnt内容, doc1)

        ' The comment row, label included, is drawn only when the comment text is non-empty.
        If (PDF設定_表紙.表紙10コメント <> "") Then
            str描画文字列 = "コメント"
            r = New System.Drawing.RectangleF(rb仮枠二列目の左, rb仮枠コメント欄 - rb微調整なんちゃら, rb仮目盛ミリtoポイント * 100, rb写真を現すテキストの左右ミリ)
            文字枠内に描画(r, str描画文字列, cb, rb文字配置, fnt文字)
            str描画文字列 = PDF設定_表紙.表紙10コメント
            r = New System.Drawing.RectangleF(rb仮枠三列目の左, rb仮枠コメント欄 - rb微調整なんちゃら, rb仮枠三列目の幅, rb写真を現すテキストの左右ミリ)
            表紙パラメーター文字描画(r, str描画文字列, cb, rb文字配置, fnt内容, doc1)

        End If
        ' Closing the document writes out the file; until then the cover file is incomplete.
        doc1.Close()

    End Sub
    ''' <summary>
    ''' Draws value text shrunk to fit the box, then underlines it. The iTextSharp rectangle is
    ''' built from the RectangleF's Y (its lower edge in PDF coordinates) upward, and only its
    ''' bottom border is shown, so the line runs under the text.
    ''' </summary>
    Private Sub 表紙パラメーター文字描画(仮レクト As Drawing.RectangleF, 指定文字列 As String, canvas As iTextSharp.text.pdf.PdfContentByte, 文字配置 As Integer, 文字種類 As iTextSharp.text.Font, doc As iTextSharp.text.Document)

        文字枠内に縮小して描画(仮レクト, 指定文字列, canvas, 文字配置, 文字種類)

        Dim BOX As New iTextSharp.text.Rectangle(仮レクト.Left, 仮レクト.Top, 仮レクト.Left + 仮レクト.Width, 仮レクト.Top + 仮レクト.Height)

        ' Grey (150,150,150), 1 point wide, matching the frame colour used by 枠書き込み.
        BOX.BorderColor = New iTextSharp.text.BaseColor(150, 150, 150)
        BOX.BorderWidth = 1
        BOX.Border = iTextSharp.text.Rectangle.BOTTOM_BORDER

        doc.Add(BOX)
    End Sub

    ''' <summary>
    ''' Writes the PDF files for one album element. It picks the photos per page, builds the heading
    ''' and file name, then loops pages (rows) and slots (columns). Each slot gets a frame, a title,
    ''' a comment and the resized image, and the output is split into several files when the
    ''' page-per-file setting is reached. It returns "成功" or "キャンセルボタン".
    ''' </summary>
    Private Function PDF各フォルダ出力(ByVal 引数ベースフォルダパス As String, 引数写真帳要素 As 写真帳要素クラス, 引PDF画質設定 As PDF画質設定クラス, ByRef 引プログレスくん As プログレスフォーム) As String
        Dim エラータイトル As String = "成功"

        '強制二枚の場合か否かを調べる
        Dim b強制二枚 = False
        If (引数写真帳要素.ぷろぱてぃ強制二枚表示する) Then
            b強制二枚 = True
        End If

        If (プラ_写真帳から出力中_今回二枚出力を強制する = True) Then
            b強制二枚 = True
        End If

        If (プラ_写真帳から出力中_今回三枚出力を強制する = True) Then
            b強制二枚 = False
        End If


        ' Builds a heading prefix from depth. Example: 階層 1 gives "■", 2 gives "＿●", 3 gives
        ' "＿＿■", and 0 gives an empty prefix. Marks alternate by depth, and depth 6 or more always
        ' ends in "●".
        Dim 見出し前記号 As String = ""
        If (引数写真帳要素.階層 > 0) Then

            For i = 1 To 引数写真帳要素.階層
                If (i <> 1) Then
                    見出し前記号 &= "＿"
                End If

                If (i = 引数写真帳要素.階層) Then
                    Select Case i
                        Case 1 : 見出し前記号 &= "■"
                        Case 2 : 見出し前記号 &= "●"
                        Case 3 : 見出し前記号 &= "■"
                        Case 4 : 見出し前記号 &= "●"
                        Case 5 : 見出し前記号 &= "■"
                        Case Else : 見出し前記号 &= "●"
                    End Select
                End If
            Next
        End If

        Dim si As String = 見出し前記号 & 引数写真帳要素.オリジナル名()
        ' The heading becomes part of the file name, so square brackets are replaced by full-width
        ' brackets, as is done again for split files.
        si = si.Replace("[", "［").Replace("]", "］")
        Dim str表示バージョンタイトル As String = 文字列バージョン情報()

        引プログレスくん.LB1.Text =
            "【注意】" & vbCrLf &
            "PDFファイルを出力しています。" & vbCrLf &
            "処理が完了するまでは他の操作をしないでください。"
        引プログレスくん.Show()
        引プログレスくん.TopMost = True

        Dim int対象枚数_ As Integer = 引数写真帳要素.fileフルパスlist.Count
        ' An element with no photos writes no file and still returns "成功".
        If (int対象枚数_ = 0) Then
            GoTo EXIT_Sub
        End If

        ' Pages needed, using ceiling division by photos per page. Example with 7 photos:
        ' three-per-page on A4 gives (7+2)\3 = 3, six on A3 landscape gives 2, forced two on A4
        ' gives 4, and four on A3 gives 2.
        Dim int枚数Y As Integer
        If (b強制二枚) Then
            Select Case 設定.Default.PDFレイアウト設定
                Case 3
                    int枚数Y = (int対象枚数_ + 3) \ 4
                Case Else
                    int枚数Y = (int対象枚数_ + 1) \ 2
            End Select
        Else
            Select Case 設定.Default.PDFレイアウト設定
                Case 3
                    int枚数Y = (int対象枚数_ + 5) \ 6
                Case Else
                    int枚数Y = (int対象枚数_ + 2) \ 3
            End Select
        End If

        ' Cannot be 0 here because the count is at least 1; the minimum of one page is kept
        ' regardless.
        If (int枚数Y = 0) Then
            int枚数Y = 1
        End If

        引プログレスくん.PB1.Maximum = int対象枚数_ + 1
        引プログレスくん.PB1.Value = 0
        引プログレスくん.Refresh()

        ' Only full-width spaces are trimmed from both ends; ordinary spaces remain in the file
        ' name.
        Dim str_ファイル名 As String = si.Trim("　"c)
        ' The first file is named "出力ID-heading.pdf". Later split files add "_No2", "_No3" and so
        ' on, with an upper-case extension.
        Dim str_アナライズ_ファイル名 As String = 引数写真帳要素.出力ID & "-" & str_ファイル名 & ".pdf"
        Dim rb_ファイル名パス As String

        rb_ファイル名パス = IO.Path.Combine(引数ベースフォルダパス, str_アナライズ_ファイル名)

        'ドキュメント生成
        Dim doc As New iTextSharp.text.Document

        ' Layout setting 3 means A3 landscape, split into two side-by-side halves (用紙横 = True).
        ' Every other value means A4 portrait.
        Select Case 設定.Default.PDFレイアウト設定

            Case 3
                doc.SetPageSize(iTextSharp.text.PageSize.A3.Rotate()) 'A3横を設定
            Case Else
                doc.SetPageSize(iTextSharp.text.PageSize.A4) 'A4縦を設定
        End Select


        Dim b写真帳用横信紙横_ As Boolean
        Select Case 設定.Default.PDFレイアウト設定
            Case 3
                b写真帳用横信紙横_ = True
            Case Else
                b写真帳用横信紙横_ = False
        End Select


        ' The layout object reads doc.PageSize whenever it computes a frame, so it stays valid
        ' after later page-size settings on this same document. A new document for a split file,
        ' however, gets no new layout object.
        Dim rbPDF出力設定 = New PDF出力設定クラス(doc, b写真帳用横信紙横_, doc.PageSize, b強制二枚)

        'PDF保存先パスからPdfWriterを生成する(①)
        Dim writer As iTextSharp.text.pdf.PdfWriter = iTextSharp.text.pdf.PdfWriter.GetInstance(doc, New System.IO.FileStream(rb_ファイル名パス, System.IO.FileMode.Create))

        ' Every NewPage is paired with a page-number increment so the counter keeps step with the
        ' pages.
        doc.Open()
        プラ_現頁 += 1
        doc.NewPage() '①

        ' Number of the current file part (1 for the first file, then 2 for _No2, and so on).
        Dim int2枚書式または3枚書式ならoneなのか_ As Integer = 1
        ' Pages already started in the current file part; compared against 設定.Default.PDF出力頁数 to
        ' decide when to split.
        Dim int2or枚_ As Integer = 1

        ' Slots per page, equal to the photos per page used for the page count above. 三枚枠 places
        ' slots 4 to 6 (3 and 4 in two-per-page) on the right half, so those slots occur only with
        ' the A3 layout.
        Dim int列 As Integer
        If (b強制二枚) Then
            Select Case 設定.Default.PDFレイアウト設定
                Case 3
                    int列 = 4
                Case Else
                    int列 = 2
            End Select
        Else
            Select Case 設定.Default.PDFレイアウト設定
                Case 3
                    int列 = 6
                Case Else
                    int列 = 3
            End Select
        End If

        '=============縦列
        For iY1_ = 1 To int枚数Y 'Loop 写真10枚


            Dim pvs枚_ As String = Format(iY1_, "000")
            引プログレスくん.LB1.Text =
                "【注意】" & vbCrLf &
                "PDFファイルを出力しています。" & vbCrLf &
                "処理が完了するまでは他の操作をしないでください。" & vbCrLf & vbCrLf & str_アナライズ_ファイル名
            引プログレスくん.Refresh()

            ' Page numbers are drawn in the bottom margin band from ページ数枠: right-aligned (2) on A3
            ' and centred (1) otherwise.
            If (プラ_頁初期値 <> 0) Then
                Dim fnt As iTextSharp.text.Font = rbPDF出力設定.iフォント
                Dim cb As iTextSharp.text.pdf.PdfContentByte = writer.DirectContent
                Select Case 設定.Default.PDFレイアウト設定
                    Case 3
                        文字枠内に縮小して描画(rbPDF出力設定.ページ数枠, CStr(プラ_現頁), cb, 2, fnt)
                    Case Else
                        文字枠内に縮小して描画(rbPDF出力設定.ページ数枠, CStr(プラ_現頁), cb, 1, fnt)
                End Select


            End If


            For iX1_ = 1 To int列 'Loop x列
                ' Guard so PB1.Value never exceeds PB1.Maximum; a WinForms ProgressBar throws if
                ' Value goes past Maximum. Empty slots on the last page still count as ticks.
                If (引プログレスくん.PB1.Maximum >= 引プログレスくん.PB1.Value + 1) Then
                    引プログレスくん.PB1.Value += 1
                    引プログレスくん.Refresh()
                End If
                ' One-based photo index. Example: page 2, slot 3, three per page gives (2−1)×3+3 =
                ' 6, the sixth photo.
                Dim i処理中ファイル番号 As Integer = (iY1_ - 1) * int列 + iX1_

                引プログレスくん.LB1.Text = "【注意】" & vbCrLf &
"PDFファイルを出力しています。" & vbCrLf &
"処理が完了するまでは他の操作をしないでください。" & vbCrLf &
i処理中ファイル番号 & "枚目" & vbCrLf &
str_アナライズ_ファイル名
                引プログレスくん.Refresh()

                ' Slots past the end of the list are left completely blank, with no frame, text or
                ' image.
                If (i処理中ファイル番号 <= 引数写真帳要素.fileフルパスlist().Count) Then
                    Dim ファイル名 As String
                    ファイル名 = 引数写真帳要素.fileフルパスlist()(i処理中ファイル番号 - 1)
                    Dim ノーファイル名 As String = IO.Path.Combine(標準.パス取得ユーザーアプリフォルダ(), "ノーファイル.jpg")
                    Dim だめファイル名 As String = IO.Path.Combine(標準.パス取得ユーザーアプリフォルダ(), "だめファイル.jpg")

                    Dim pc As New ファイルプロパティクラス(ファイル名)
                    pc.読込("")

                    '毎回自動追記文字列を読み込み直すようにしてみる
                    Dim rbタイトル As String = 引数写真帳要素.自動追記タイトル文字列(ファイル名) + pc.ttl
                    Dim rbコメント As String = 引数写真帳要素.自動追記コメント文字列(ファイル名) + pc.cmt

                    ' Unless モジュール宣言用_LcVer equals 2, a fixed marker is appended after two line
                    ' breaks in every comment.
                    If (モジュール宣言用_LcVer <> 2) Then
                        rbコメント &= vbCrLf & vbCrLf & "<<PictExplore/無料版>>"
                    End If

                    枠線描画(iX1_, doc, rbPDF出力設定)

                    'フォントファミリー登録'これしないとMS-PMinchoでエラーになるらしいね
                    Dim fnt As iTextSharp.text.Font
                    ' Font registration runs again for every photo, before iフォント asks FontFactory
                    ' for a font by name.
                    PDF用フォント登録()
                    fnt = rbPDF出力設定.iフォント

                    'コンテンツバイトにPDF操作オブジェクトが生成される(②)
                    Dim cb As iTextSharp.text.pdf.PdfContentByte = writer.DirectContent

                    ' Title and comment both use alignment 0 (left) and shrink to fit their boxes.
                    Dim rbタイトル文字配置 = 0
                    Dim rb文字配置 = 0
                    文字枠内に縮小して描画(rbPDF出力設定.タイトル枠(iX1_), rbタイトル, cb, rbタイトル文字配置, fnt)
                    文字枠内に縮小して描画(rbPDF出力設定.文字枠(iX1_), rbコメント, cb, rb文字配置, fnt)

                    ' Image source choice: if a sidecar file named photo path plus the shape
                    ' extension exists, it is rendered to a temp file and used, falling back to
                    ' the photo if that fails. Otherwise the photo is used, and with auto-rotate
                    ' on and a rotation value present, a rotated copy is written to the same temp
                    ' file and used instead.
                    Dim 対象図形パス = ファイル名 + My.Resources.図形の拡張子 'モジュール変数
                    Dim XL図形埋込の仮ファイル名パスフル = IO.Path.Combine(標準.パス取得ユーザーアプリフォルダ(), My.Resources.XL図形埋込の仮ファイル名)
                    Dim 実在図形パス保存済み As String
                    If (System.IO.File.Exists(対象図形パス) = True) Then
                        If (HP用XL用図形保存(ファイル名, XL図形埋込の仮ファイル名パスフル)) = "成功" Then
                            '保存には成功
                            '図形を挿入するので埋込用の図形パス作成成功
                            実在図形パス保存済み = XL図形埋込の仮ファイル名パスフル
                        Else
                            '図形の保存が失敗したならファイルを使う
                            実在図形パス保存済み = ファイル名
                        End If
                    Else
                        '図形ファイルがないなら写真ファイル使う
                        実在図形パス保存済み = ファイル名
                        If (設定.Default.自動回転 = True) Then
                            If (pc.回転量) = Nothing Then

                            Else
                                '保存には成功
                                If (HPXLPDF用自動回転イメージ保存(ファイル名, XL図形埋込の仮ファイル名パスフル, pc.回転量) = "成功") Then '

                                    実在図形パス保存済み = XL図形埋込の仮ファイル名パスフル

                                End If
                            End If
                        End If
                    End If

                    Dim 写真埋込の仮ファイル名パスフル = IO.Path.Combine(標準.パス取得ユーザーアプリフォルダ(), My.Resources.PDF写真埋込の仮ファイル名)

                    ' 0 ノーファイル
                    ' 写真
                    ' だめファイル

                    Dim str仮保存先ファイルパス As String
                    ' If the chosen source does not exist, the placeholder "ノーファイル.jpg" from the
                    ' user app folder is embedded instead.
                    If (IO.File.Exists(実在図形パス保存済み)) Then

                        str仮保存先ファイルパス = 実在図形パス保存済み
                    Else

                        str仮保存先ファイルパス = ノーファイル名
                    End If


                    'データを書き込む (PDF内にある画像を埋め込む)

                    Dim int入力画質率_ As Integer = 引PDF画質設定.圧縮率()
                    Dim int入力辺長_ As Integer = 引PDF画質設定.長辺()
                    品質とサイズを指定してJPG保存(str仮保存先ファイルパス, 写真埋込の仮ファイル名パスフル, int入力辺長_, int入力画質率_)

                    Dim img As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(写真埋込の仮ファイル名パスフル)
                    ' Fits the image's aspect ratio inside the photo frame, centred. Separate X
                    ' and Y percentages then stretch it exactly to that fitted size, and the
                    ' absolute position sets its lower-left corner.
                    Dim rb写真枠レクト As Drawing.RectangleF = レクト_範囲_画像(rbPDF出力設定.写真枠(iX1_), New Size(img.Width, img.Height))
                    img.ScalePercent((rb写真枠レクト.Width * 100) / img.Width, (rb写真枠レクト.Height * 100) / img.Height) '縮小
                    img.SetAbsolutePosition(rb写真枠レクト.X, rb写真枠レクト.Y)

                    '=============
                    doc.Add(img)
                    '=============
                End If


                ' Pumps the message loop so the progress form's cancel button can set
                ' モジュール宣言用_処理中断. The flag is checked after every slot.
                System.Windows.Forms.Application.DoEvents() '応答なしを避ける
                If (モジュール宣言用_処理中断 = True) Then
                    MsgBox("キャンセルボタンが押されましたので" & vbCrLf &
                           "出力を終了します。" & vbCrLf &
                           "出力途中のファイルは、手動で削除してください。")
                    エラータイトル = "キャンセルボタン"
                    ' On cancel the current file is closed as it stands, and the jump to EXIT_Sub
                    ' returns "キャンセルボタン" to PDF全体出力.
                    doc.Close()
                    GoTo EXIT_Sub

                End If

            Next
            System.Windows.Forms.Application.DoEvents() '応答なしを避ける
            ' A second cancel check after each row catches a cancel that arrives between the last
            ' slot and the page change.
            If (モジュール宣言用_処理中断 = True) Then

                MsgBox("キャンセルボタンが押されましたので" & vbCrLf &
                    "出力を終了します。" & vbCrLf &
                    "出力途中のファイルは、手動で削除してください。")

                エラータイトル = "キャンセルボタン"
                doc.Close()
                Exit For
            End If


            ' Closes the file when it holds 設定.Default.PDF出力頁数 pages or when the last page is
            ' done. Example with setting 2 and 5 pages: pages 1–2 go to the .pdf file, 3–4 to _No2
            ' and 5 to _No3. A setting of 0 or less never matches, so everything stays in one
            ' file.
            If (設定.Default.PDF出力頁数 = int2or枚_) Or (iY1_ = int枚数Y) Then
                doc.Close()
                If (iY1_ = int枚数Y) Then
                ElseIf (設定.Default.PDF出力頁数 = int2or枚_) Then
                    ' Resetting to 1 counts the page opened just below as the first page of the
                    ' new part.
                    int2or枚_ = 1
                    int2枚書式または3枚書式ならoneなのか_ += 1
                    doc = New iTextSharp.text.Document

                    Select Case 設定.Default.PDFレイアウト設定
                        Case 3
                            doc.SetPageSize(iTextSharp.text.PageSize.A3.Rotate()) 'A3横を設定
                        Case Else
                            doc.SetPageSize(iTextSharp.text.PageSize.A4) 'A4縦を設定
                    End Select

                    str_アナライズ_ファイル名 = 引数写真帳要素.出力ID & "-" & str_ファイル名 & "_No" & int2枚書式または3枚書式ならoneなのか_ & ".PDF"
                    str_アナライズ_ファイル名 = str_アナライズ_ファイル名.Replace("[", "［").Replace("]", "］")
                    rb_ファイル名パス = IO.Path.Combine(引数ベースフォルダパス, str_アナライズ_ファイル名)

                    'PDF保存先パスからPdfWriterを生成する(①)
                    writer = iTextSharp.text.pdf.PdfWriter.GetInstance(doc, New System.IO.FileStream(rb_ファイル名パス, System.IO.FileMode.Create))
                    doc.Open()
                    プラ_現頁 += 1
                    doc.NewPage() '①
                End If

            Else
                プラ_現頁 += 1
                doc.NewPage() '①
                int2or枚_ += 1
            End If
        Next


' Common exit for the empty-folder and cancel paths as well as normal completion.
EXIT_Sub:
        PDF各フォルダ出力 = エラータイトル
    End Function

    ''' <summary>
    ''' Lays out an arbitrary list of image files as a grid of photos, with no text, into one PDF
    ''' named after the current folder. Grid size, gap, paper orientation, photos per page and a
    ''' quality level come from a dialog.
    ''' </summary>
    Public Sub PDFカタログ出力(仮ファイルパスリスト As List(Of String))
        Dim b用紙横 As Boolean = True
        Dim pdf電子 = New 電子納品ダイアログ_PDFカタログ

        pdf電子.セット枚数(仮ファイルパスリスト.Count)
        Dim dr As DialogResult = pdf電子.ShowDialog()

        ' Only Cancel aborts; any other dialog result proceeds.
        If (dr = DialogResult.Cancel) Then
            Exit Sub
        End If

        Dim 仮タテ分割 As Integer = pdf電子.タテ分割
        Dim 仮ヨコ分割 As Integer = pdf電子.ヨコ分割
        ' JPEG quality is fixed at 75. The long edge is level width × 12 divided by photos per
        ' page, because the square root of a square returns the base. Example: level 3 with 12 per
        ' page gives 14400/12 = 1200. Level 5 with 1 per page gives 43200, which セット画質 caps to
        ' 3000.
        Dim 仮画質v1 As Integer = 75
        Dim 仮画質v2 As Integer
        Select Case pdf電子.画質
            Case 5 : 仮画質v2 = Math.Pow(((3600 * 12) * (3600 * 12)), 1 / 2) / pdf電子.枚数 '36000
            Case 4 : 仮画質v2 = Math.Pow(((1800 * 12) * (1800 * 12)), 1 / 2) / pdf電子.枚数 '36000
            Case 3 : 仮画質v2 = Math.Pow(((1200 * 12) * (1200 * 12)), 1 / 2) / pdf電子.枚数 '36000
            Case 2 : 仮画質v2 = Math.Pow(((0800 * 12) * (0800 * 12)), 1 / 2) / pdf電子.枚数 '36000
            Case Else : 仮画質v2 = Math.Pow(((0300 * 12) * (0300 * 12)), 1 / 2) / pdf電子.枚数 '36000
        End Select

        Dim 画質設定クラスくん As New PDF画質設定クラス()
        画質設定クラスくん.セット画質(仮画質v1, 仮画質v2)


        Dim rbベースフォルダパス As String = パス取得ベースフォルダ(文字列フォルダ名取得(設定.Default.dir現在), False)
        If rbベースフォルダパス = "失敗" Then
            Exit Sub
        End If

        IO.Directory.CreateDirectory(rbベースフォルダパス) 'フォルダー作成

        '===
        Dim 割数 As Integer '＝＝なん割で出力する
        割数 = pdf電子.枚数
        '===
        Dim i全ファイル数_ As Integer = 仮ファイルパスリスト.Count
        If (i全ファイル数_ = 0) Then
            Exit Sub
        End If
        ' Ceiling division of files by photos per page. Example: 25 files at 12 per page gives 3
        ' pages.
        Dim int全ファイル数による総頁数_ As Integer = (i全ファイル数_ + (割数 - 1)) \ 割数
        If (int全ファイル数による総頁数_ = 0) Then
            int全ファイル数による総頁数_ = 1
        End If


        Dim prg As New プログレスフォーム
        prg.LB1.Text = "【注意】" + vbCrLf +
                        "PDFファイルを出力しています。" + vbCrLf +
                        "処理が完了するまでは他の操作をしないでください。"
        prg.Show()
        prg.TopMost = True
        ' Maximum is files + 1, but PB1 is advanced for every slot, including empty slots on the
        ' last page. Example: 25 files across 36 slots. The overflow exception is swallowed by the
        ' Try around the increment.
        prg.PB1.Maximum = i全ファイル数_ + 1
        prg.PB1.Value = 0
        prg.Refresh()

        '出力の時に取得するベースフォルダパスと一致しないとマズイ
        Dim str_アナライズ_付フォルダパス = 標準.文字列フォルダ名取得(設定.Default.dir現在) & "_カタログ出力.pdf"
        Dim str_ベースファイル_ As String = Path.Combine(rbベースフォルダパス, str_アナライズ_付フォルダパス)

        Try
            'ドキュメント生成

            'PDF保存先パスからPdfWriterを生成する(①)
            Dim doc As New iTextSharp.text.Document

            Select Case pdf電子.用紙ヨコです
                Case True
                    doc.SetPageSize(iTextSharp.text.PageSize.A4.Rotate()) 'A4横を設定
                Case False
                    doc.SetPageSize(iTextSharp.text.PageSize.A4) 'A4縦を設定
            End Select

            Dim rbPDF出力設定 = New PDF出力設定クラス(doc, pdf電子.用紙ヨコです, doc.PageSize)
            ' All four margins are 10 mm, that is 28 points each.
            rbPDF出力設定.余白セット(10, 10, 10, 10)

            Dim writer As iTextSharp.text.pdf.PdfWriter = iTextSharp.text.pdf.PdfWriter.GetInstance(doc, New System.IO.FileStream(str_ベースファイル_, System.IO.FileMode.Create))
            doc.Open()
            '全ファイル数による総頁数_ コレになればループ抜ける
            For i頁数Y1_ As Integer = 1 To int全ファイル数による総頁数_ 'Loop 写真10枚
                doc.NewPage() '①
                Try
                    '=============縦列
                    Dim objP立方体 As New 立方体(pdf電子.タテ分割 + 0, pdf電子.ヨコ分割 + 0, 0, False)
                    For i頁数YX_ As Integer = 1 To 割数
                        ' One-based file index. Example: page 2, slot 5 at 12 per page gives 17.
                        Dim i処理中ファイル番号 As Integer = ((i頁数Y1_ - 1) * 割数) + i頁数YX_
                        Try
                            prg.PB1.Value += 1
                            prg.LB1.Text = "【注意】" + vbCrLf +
                                "PDFファイルを出力しています。" + vbCrLf +
                                "処理が完了するまでは他の操作をしないでください。" + vbCrLf + vbCrLf +
                                str_アナライズ_付フォルダパス
                            prg.Refresh()

                        Catch ex As Exception

                        End Try
                        If (i処理中ファイル番号 <= i全ファイル数_) Then
                            Dim ファイル名 As String
                            ファイル名 = 仮ファイルパスリスト(i処理中ファイル番号 - 1)
                            Dim ノーファイル名 As String = Path.Combine(標準.パス取得ユーザーアプリフォルダ(), "ノーファイル.jpg")
                            Dim だめファイル名 As String = Path.Combine(パス取得ユーザーアプリフォルダ(), "だめファイル.jpg")

                            Dim 対象図形パス = ファイル名 + My.Resources.図形の拡張子 'モジュール変数
                            Dim XL図形埋込の仮ファイル名パスフル = Path.Combine(標準.パス取得ユーザーアプリフォルダ(), My.Resources.XL図形埋込の仮ファイル名)
                            Dim 実在図形パス保存済み As String
                            If (IO.File.Exists(対象図形パス) = True) Then
                                If (HP用XL用図形保存(ファイル名, XL図形埋込の仮ファイル名パスフル)) = "成功" Then
                                    '保存には成功
                                    '図形を挿入するので埋込用の図形パス作成成功
                                    実在図形パス保存済み = XL図形埋込の仮ファイル名パスフル
                                Else
                                    '図形の保存が失敗したならファイルを使う
                                    実在図形パス保存済み = ファイル名
                                End If
                            Else
                                '図形ファイルがないなら写真ファイル使う
                                実在図形パス保存済み = ファイル名
                                If (設定.Default.自動回転 = True) Then
                                    Dim pc As New ファイルプロパティクラス(ファイル名)
                                    If (pc.回転量) = Nothing Then

                                    Else
                                        '保存には成功
                                        If (HPXLPDF用自動回転イメージ保存(ファイル名, XL図形埋込の仮ファイル名パスフル, pc.回転量) = "成功") Then '

                                            実在図形パス保存済み = XL図形埋込の仮ファイル名パスフル

                                        End If
                                    End If
                                    pc = Nothing
                                End If
                            End If

                            ' Unlike the album export, a missing source leaves the slot empty
                            ' rather than embedding the placeholder image.
                            If (IO.File.Exists(実在図形パス保存済み) = True) Then
                                Dim 写真埋込の仮ファイル名パスフル = Path.Combine(標準.パス取得ユーザーアプリフォルダ(), My.Resources.PDF写真埋込の仮ファイル名)

                                ' 0 ノーファイル
                                ' 写真
                                ' だめファイル

                                Dim str仮保存先ファイルパス As String
                                If (IO.File.Exists(実在図形パス保存済み)) Then

                                    str仮保存先ファイルパス = 実在図形パス保存済み
                                Else

                                    str仮保存先ファイルパス = ノーファイル名
                                End If
                                品質とサイズを指定してJPG保存(str仮保存先ファイルパス, 写真埋込の仮ファイル名パスフル, 画質設定クラスくん.長辺(), 画質設定クラスくん.圧縮率)

                                Dim img As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(写真埋込の仮ファイル名パスフル)

                                Dim posx As Integer = objP立方体.GET_今行_今枚目より(i頁数YX_)
                                Dim posy As Integer = objP立方体.GET_今列_今枚目より(i頁数YX_)

                                'main
                                Dim 写真枠RC As System.Drawing.RectangleF =
                                rbPDF出力設定.カタログ写真枠(posx, posy, 仮タテ分割, 仮ヨコ分割, pdf電子.隙間)

                                Dim 収まる範囲枠 As Drawing.RectangleF =
                                        レクト_範囲_画像(
                                            写真枠RC,
                                            New Size(img.Width, img.Height)
                                        )

                                img.ScalePercent((収まる範囲枠.Width * 100) / img.Width, (収まる範囲枠.Height * 100) / img.Height) '縮小
                                img.SetAbsolutePosition(収まる範囲枠.X, 収まる範囲枠.Y)

                                '=============
                                doc.Add(img)
                                '=============

                            Else

                            End If

                        End If

                        System.Windows.Forms.Application.DoEvents() '応答なしを避ける
                        ' Cancel closes the partial file and the progress form and leaves without
                        ' opening the output folder.
                        If (モジュール宣言用_処理中断 = True) Then
                            MsgBox("キャンセルボタンが押されましたので" & vbCrLf &
                                   "出力を終了します。" & vbCrLf &
                                   "出力途中のファイルは、手動で削除してください。")
                            doc.Close()
                            prg.Close()
                            Exit Sub
                        End If


                    Next
                    System.Windows.Forms.Application.DoEvents() '応答なしを避ける
                    If (モジュール宣言用_処理中断 = True) Then
                        MsgBox("キャンセルボタンが押されましたので" & vbCrLf &
                            "出力を終了します。" & vbCrLf &
                            "出力途中のファイルは、手動で削除してください。")
                        doc.Close()
                        prg.Close()
                        Exit Sub
                    End If
                Catch ex As Exception
                    MsgBox("出力途中にエラーが発生しました")
                    doc.Close()
                    prg.Close()

                    Exit Sub
                End Try


            Next
            prg.Close()


            Try
                ' Closing the document writes the finished file; a failure here is reported and
                ' the folder is not opened.
                doc.Close()


            Catch ex As Exception
                MsgBox("出力途中にエラーが発生しました")

                Exit Sub

            End Try
            '-----------------

            '''''PDF生成処理によりファイル出力終わる

        Catch ex As Exception
            MsgBox("出力途中にエラーが発生しました")
            Exit Sub

        Finally

        End Try

        デスクトップで開く(rbベースフォルダパス)


    End Sub
    ''' <summary>
    ''' Returns the largest rectangle with the image's aspect ratio that fits the given area,
    ''' centred in it. Example: area 100×100 at (0,0) with a 400×300 image gives 100×75 at Y 12.5; a
    ''' 300×400 image gives 75×100 at X 12.5. Area values are rounded to whole numbers first.
    ''' </summary>
    Public Function レクト_範囲_画像(指定範囲 As Drawing.RectangleF, 指定サイズ As Drawing.Size) As Drawing.RectangleF
        Dim 指定横 As Integer = 指定サイズ.Width
        Dim 指定縦 As Integer = 指定サイズ.Height
        Dim intX As Integer = 指定範囲.Left
        Dim intY As Integer = 指定範囲.Top
        Dim int幅 As Integer = 指定範囲.Width
        Dim int高 As Integer = 指定範囲.Height

        Dim recResult As Drawing.RectangleF

        ' Compares height/width ratios: when the image is relatively taller than the area, height
        ' is the limiting side; otherwise width is.
        If (int高 / int幅) < (指定縦 / 指定横) Then
            recResult.Width = CInt((int高 * 指定横) / 指定縦)
            recResult.Height = int高
            recResult.Y = intY + ((int高 - recResult.Height) / 2)
            recResult.X = intX + ((int幅 - recResult.Width) / 2)
        Else
            recResult.Width = int幅
            recResult.Height = CInt((int幅 * 指定縦) / 指定横)
            recResult.Y = intY + ((int高 - recResult.Height) / 2)
            recResult.X = intX + ((int幅 - recResult.Width) / 2)
        End If

        レクト_範囲_画像 = recResult
    End Function
    ''' <summary>
    ''' Resizes to the long edge, then saves as JPEG at the given quality; the resized bitmap is
    ''' disposed by the save step.
    ''' </summary>
    Public Sub 品質とサイズを指定してJPG保存(フルパス As String, fileName2 As String, 長辺 As Integer, quality As Integer)

        品質を指定してjpg保存(リサイズ_サイズ指定(フルパス, 長辺), fileName2, quality)
    End Sub
    ''' <summary>
    ''' Saves a bitmap as JPEG with the requested quality and then disposes it, so the caller must
    ''' not use the bitmap afterwards.
    ''' </summary>
    Public Sub 品質を指定してjpg保存(bmp As Drawing.Image, fileName2 As String, quality As Integer)
        Dim encoderParams As New System.Drawing.Imaging.EncoderParameters(1)
        Dim param1 = New System.Drawing.Imaging.EncoderParameter(System.Drawing.Imaging.Encoder.Quality, CLng(quality))
        encoderParams.Param(0) = param1

        Dim jpgEncodeInfo = GetEncoderInfo("image/jpeg")
        ' The extension comes from the first entry of the JPEG encoder's FilenameExtension list,
        ' lower-cased, and replaces fileName2's extension. The file actually written may therefore
        ' differ in extension from the name passed in.
        Dim stp As String = jpgEncodeInfo.FilenameExtension.Split(";"c)(0)
        stp = Path.GetExtension(stp).ToLower
        Dim Str代用保存用絶対パス As String = Path.ChangeExtension(fileName2, stp)

        Using 保存先 As New IO.FileStream(Str代用保存用絶対パス, IO.FileMode.Create)
            bmp.Save(保存先, jpgEncodeInfo, encoderParams)
        End Using
        bmp.Dispose()

    End Sub
    ''' <summary>
    ''' Loads the file into a Bitmap and re-encodes it at the given quality without resizing.
    ''' </summary>
    Public Sub 品質を指定してjpg保存(fileName As String, fileName2 As String, quality As Integer)
        Dim bmp As New System.Drawing.Bitmap(fileName)

        品質を指定してjpg保存(bmp, fileName2, quality)
        bmp.Dispose()
    End Sub
    ''' <summary>
    ''' Returns the first installed GDI+ encoder whose MIME type matches exactly, or Nothing if none
    ''' matches.
    ''' </summary>
    Private Shared Function GetEncoderInfo(mineType As String) As System.Drawing.Imaging.ImageCodecInfo
        Dim encoders As System.Drawing.Imaging.ImageCodecInfo()
        encoders = System.Drawing.Imaging.ImageCodecInfo.GetImageEncoders()
        Dim encoder As System.Drawing.Imaging.ImageCodecInfo

        For Each encoder In encoders
            If encoder.MimeType = mineType Then
                Return encoder
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Scales so the longer side equals 長辺 and keeps the aspect ratio; square images take the width
    ''' branch. Example: 4000×3000 at 1600 gives 1600×1200, and 3000×4000 gives 1200×1600. Images
    ''' are also enlarged when smaller than 長辺.
    ''' </summary>
    Public Function リサイズ_サイズ指定(フルパス As String, 長辺 As Integer) As System.Drawing.Bitmap
        Dim 横幅 As Integer
        Dim 縦幅 As Integer
        Try

            Using stream = System.IO.File.OpenRead(フルパス)
                ' The image is drawn before the Using block ends, so the stream is still open
                ' while GDI+ reads it; the source file is not locked afterwards.
                Dim image = Drawing.Image.FromStream(stream, False, False)

                If image.Width < image.Height Then
                    縦幅 = 長辺
                    横幅 = CInt((image.Width * 縦幅) / image.Height)
                Else
                    横幅 = 長辺
                    縦幅 = CInt((image.Height * 横幅) / image.Width)
                End If

                Dim dst_rect As New Drawing.RectangleF(0, 0, 横幅, 縦幅)

                Dim canvas As New Drawing.Bitmap(CInt(dst_rect.Width), CInt(dst_rect.Height))
                Dim g = System.Drawing.Graphics.FromImage(canvas)
                g.InterpolationMode = Drawing.Drawing2D.InterpolationMode.HighQualityBicubic


                g.DrawImage(image, dst_rect)
                g.Dispose()
                image.Dispose()
                Return canvas
            End Using
        Catch ex As Exception
            ' On failure a blank bitmap of the computed size (or 長辺 when no size was computed) is
            ' returned in place of the photo.
            If (横幅 = 0) Then 横幅 = 長辺
            ' On failure a blank bitmap of the computed size (or 長辺 when no size was computed) is
            ' returned in place of the photo.
            If (縦幅 = 0) Then 縦幅 = 長辺
            Dim canvas As New Drawing.Bitmap(横幅, 縦幅)
            Return canvas

        End Try
    End Function
    ''' <summary>
    ''' Redraws a bitmap at an exact width and height with bicubic interpolation, ignoring its
    ''' aspect ratio. On failure it returns a blank bitmap of that size.
    ''' </summary>
    Public Function 高画質縮小画像取得_fromイメージ(イメージ As Drawing.Bitmap, 幅 As Integer, 高 As Integer) As Drawing.Bitmap
        Try
            Dim dst_rect As New Drawing.RectangleF(0, 0, 幅, 高)

            Dim canvas As New Drawing.Bitmap(CInt(dst_rect.Width), CInt(dst_rect.Height))
            Dim g = System.Drawing.Graphics.FromImage(canvas)
            g.InterpolationMode = Drawing.Drawing2D.InterpolationMode.HighQualityBicubic


            g.DrawImage(イメージ, dst_rect)
            Return canvas
        Catch ex As Exception
            Dim canvas As New Drawing.Bitmap(幅, 高)
            Return canvas

        End Try
    End Function
    ''' <summary>
    ''' Writes text once at the font's own size inside the rectangle, with leading of 1.2 × size.
    ''' Text that does not fit is cut off instead of shrunk.
    ''' </summary>
    Private Sub 文字枠内に描画(仮四角形 As Drawing.RectangleF, 指定文字列 As String, canvas As iTextSharp.text.pdf.PdfContentByte, 文字配置 As Integer, fnt As iTextSharp.text.Font)
        'メソッド内でColumnTextインスタンスが生成される(①)
        Dim column As iTextSharp.text.pdf.ColumnText = New iTextSharp.text.pdf.ColumnText(canvas)

        ' RectangleF's Top is its Y origin, which is the lower edge in PDF coordinates, so the
        ' column runs from (Left, Y) up to (Right, Y+Height).
        Dim XX1 As Single = 仮四角形.Left
        Dim YY1 As Single = 仮四角形.Top

        Dim XX2 As Single = 仮四角形.Left + 仮四角形.Width
        Dim YY2 As Single = 仮四角形.Top + 仮四角形.Height

        'テキストを流し込むための枠組みセット
        column.SetSimpleColumn(XX1, YY1, XX2, YY2)

        'テキストの変換処理
        column = New iTextSharp.text.pdf.ColumnText(canvas)

        'テキストを流し込むための枠組みセット
        column.SetSimpleColumn(XX1, YY1, XX2, YY2)

        'テキストの揃え位置指定
        column.Alignment = 文字配置

        '行間設定
        column.Leading = fnt.Size * 1.2

        'Phraseインスタンスを生成する
        column.AddText(New iTextSharp.text.Phrase(指定文字列, fnt))

        'テキストの書き込み処理実行
        column.Go()


    End Sub

    ''' <summary>
    ''' Fits text into a box by trial: it lays the text out in simulation mode (Go(True)), and while
    ''' the result is NO_MORE_COLUMN (text left over) it multiplies the size by 0.95 and retries.
    ''' Example from 12: 11.4, 10.83 and so on, with no lower limit. The font is rebuilt by family
    ''' name in NORMAL style, so bold in the passed font is not kept.
    ''' </summary>
    Private Sub 文字枠内に縮小して描画(仮四角形 As Drawing.RectangleF, 指定文字列 As String, canvas As iTextSharp.text.pdf.PdfContentByte, 文字配置 As Integer, 指定フォント As iTextSharp.text.Font)
        Dim intサイズ As Single
        Dim str書体 As String

        intサイズ = 指定フォント.Size
        str書体 = 指定フォント.Familyname
reTry:
        Dim fnt As iTextSharp.text.Font = iTextSharp.text.FontFactory.GetFont(str書体, "Identity-H", False, intサイズ, iTextSharp.text.Font.NORMAL)

        'メソッド内でColumnTextインスタンスが生成される(①)
        Dim column As iTextSharp.text.pdf.ColumnText = New iTextSharp.text.pdf.ColumnText(canvas)

        Dim XX1 As Single = 仮四角形.Left
        Dim YY1 As Single = 仮四角形.Top

        Dim XX2 As Single = 仮四角形.Left + 仮四角形.Width
        Dim YY2 As Single = 仮四角形.Top + 仮四角形.Height

        'テキストを流し込むための枠組みセット
        column.SetSimpleColumn(XX1, YY1, XX2, YY2)

        'テキストの揃え位置指定
        column.Alignment = 文字配置

        '行間設定
        column.Leading = intサイズ * 1.2

        'Phraseインスタンスを生成する
        column.AddText(New iTextSharp.text.Phrase(指定文字列, fnt))

        If (column.Go(True) = iTextSharp.text.pdf.ColumnText.NO_MORE_COLUMN) Then 'θー> 0 に書き換え不可 
            intサイズ = intサイズ * 0.95
            GoTo reTry
        Else
            'テキストの書き込み処理実行
            column = New iTextSharp.text.pdf.ColumnText(canvas)
            'テキストを流し込むための枠組みセット
            column.SetSimpleColumn(XX1, YY1, XX2, YY2)
            'テキストの揃え位置指定
            column.Alignment = 文字配置
            '行間設定
            column.Leading = intサイズ * 1.2
            'Phraseインスタンスを生成する
            column.AddText(New iTextSharp.text.Phrase(指定文字列, fnt))
            ' The simulation consumes its ColumnText, so a fresh one with the same box, alignment,
            ' leading and text is built for the real write at the found size.
            column.Go()

        End If


    End Sub
    ''' <summary>
    ''' Outlines a slot's whole comment column, then its title box and its text box inside it; the
    ''' photo frame itself gets no outline.
    ''' </summary>
    Private Sub 枠線描画(枚目 As Integer, doc As iTextSharp.text.Document, 位置 As PDF出力設定クラス)

        枠書き込み(doc, 位置.コメント欄(枚目))
        枠書き込み(doc, 位置.タイトル枠(枚目))
        枠書き込み(doc, 位置.文字枠(枚目))

    End Sub
    Private Sub 枠書き込み(doc As iTextSharp.text.Document, 仮四角形 As Drawing.RectangleF)

        ' Full-border grey box from the RectangleF's Y (lower edge) upward by its height, added
        ' through the document rather than the direct content layer.
        Dim BOX As New iTextSharp.text.Rectangle(仮四角形.Left, 仮四角形.Top, 仮四角形.Left + 仮四角形.Width, 仮四角形.Top + 仮四角形.Height)

        BOX.BorderColor = New iTextSharp.text.BaseColor(150, 150, 150)
        BOX.BorderWidth = 1
        BOX.Border = iTextSharp.text.Rectangle.BOX

        doc.Add(BOX)
    End Sub
    ''' <summary>
    ''' Holds the JPEG quality and long edge for image re-encoding, starting at 75 and 1600 until
    ''' セット画質 replaces them.
    ''' </summary>
    Private Class PDF画質設定クラス
        Private プラ_圧縮率 As Integer = 75
        Private プラ_長辺 As Integer = 1600

        Public Sub New()

        End Sub
        Public Sub セット画質(引圧縮率 As Integer, 引長辺 As Integer)
            ' Clamps: quality below 30 becomes 30 and above 100 becomes 99, so 100 itself is kept.
            ' Long edge below 50 becomes 50 and above 10000 becomes 3000.
            If (引圧縮率 < 30) Then : 引圧縮率 = 30 : End If
            If (引圧縮率 > 100) Then : 引圧縮率 = 99 : End If

            If (引長辺 < 50) Then : 引長辺 = 50 : End If
            If (引長辺 > 10000) Then : 引長辺 = 3000 : End If

            プラ_圧縮率 = 引圧縮率
            プラ_長辺 = 引長辺
        End Sub
        Public ReadOnly Property 圧縮率 As Integer
            Get
                Return プラ_圧縮率
            End Get
        End Property
        Public ReadOnly Property 長辺 As Integer
            Get
                Return プラ_長辺
            End Get
        End Property

    End Class
    ''' <summary>
    ''' Computes every frame rectangle for one document in PDF points, from millimetre margins and
    ''' the page size read live from the document. Photo-album slots use virtual units: 280 across
    ''' the print height and 180 across one half's width.
    ''' </summary>
    Private Class PDF出力設定クラス
        Private 余白上ポイント As Integer
        Private 余白下ポイント As Integer
        Private 余白左ポイント As Integer
        Private 余白右ポイント As Integer
        Private プラ_フォントは明朝 As Boolean
        Private プラ_フォントサイズ As Single
        Private プラ_doc As iTextSharp.text.Document
        Private プラ_用紙横です As Boolean

        Private プラ_タテ分割 As Integer
        Private プラ_ヨコ分割 As Integer
        Private プラ_強制二枚にする As Boolean = False

        Private Const 写真同士のスキマ As Integer = 5
        Private Const 写真の縦サイズ As Integer = 90
        Private Const 写真の横サイズ As Integer = 120
        Private Const 写真と文字枠のスキマ As Integer = 5
        Private Const 文字枠の横サイズ As Integer = 55
        Private Const 豆図枠の縦サイズ As Integer = 40
        Private Const 文字枠の縦サイズ As Integer = 75
        Private Const タイトル枠の縦サイズ As Integer = 15

        ''' <summary>
        ''' Margins default to 10/10/20/10 mm (top, bottom, left, right) and the font to 12 pt
        ''' gothic; callers may override the margins with 余白セット.
        ''' </summary>
        Public Sub New(doc As iTextSharp.text.Document, 引用紙横ですか As Boolean, 引用紙サイズ As iTextSharp.text.Rectangle, Optional 引強制二枚 As Boolean = False)
            プラ_強制二枚にする = 引強制二枚
            プラ_doc = doc
            余白セット(10, 10, 20, 10)
            プラ_フォントサイズ = 12
            プラ_フォントは明朝 = False
            プラ_用紙横です = 引用紙横ですか
        End Sub
        Public Sub 行列セット(引タテ分割 As Integer, 引ヨコ分割 As Integer)
            プラ_タテ分割 = 引タテ分割
            プラ_ヨコ分割 = 引ヨコ分割

        End Sub
        ''' <summary>
        ''' Builds a new iTextSharp font on every read, choosing a family from the mincho flag. That
        ''' flag is false from the constructor and is never set to true within this class.
        ''' </summary>
        Public ReadOnly Property iフォント As iTextSharp.text.Font
            Get
                Dim str書体 As String

                Select Case プラ_フォントは明朝
                    Case True
                        str書体 = "MS-PMincho "
                    Case False
                        str書体 = "MS-PGothic"
                End Select
                Dim フォント As iTextSharp.text.Font = iTextSharp.text.FontFactory.GetFont(str書体, "Identity-H", False, プラ_フォントサイズ, iTextSharp.text.Font.NORMAL)
                Return フォント
            End Get
        End Property
        Public ReadOnly Property フォントサイズ As Single
            Get
                Return プラ_フォントサイズ
            End Get
        End Property
        ''' <summary>
        ''' Millimetres to points at 72/25.4 ≈ 2.8346, rounded with CInt. Example: 10 mm gives 28
        ''' and 20 mm gives 57.
        ''' </summary>
        Public Sub 余白セット(上 As Integer, 下 As Integer, 左 As Integer, 右 As Integer)

            余白上ポイント = CInt(上 * 2.834645669291339)
            余白下ポイント = CInt(下 * 2.834645669291339)
            余白左ポイント = CInt(左 * 2.834645669291339)
            余白右ポイント = CInt(右 * 2.834645669291339)
        End Sub
        Public ReadOnly Property 用紙幅ポイント As Integer
            Get
                Return CInt(プラ_doc.PageSize.Width)
            End Get
        End Property
        Public ReadOnly Property 用紙高ポイント As Integer
            Get
                Return CInt(プラ_doc.PageSize.Height)
            End Get
        End Property
        Public ReadOnly Property 印刷範囲高ポイント As Integer
            Get
                Return 用紙高ポイント - 余白上ポイント - 余白下ポイント
            End Get
        End Property
        ''' <summary>
        ''' Width of one album column. Portrait is the page width minus the left and right margins.
        ''' Landscape uses two halves with a left margin outside each half and between them: A3
        ''' landscape gives (1191 − 3×57)/2 = 510, the same as A4 portrait's 595 − 57 − 28.
        ''' </summary>
        Public ReadOnly Property 印刷範囲幅ポイント_写真帳 As Integer
            Get
                Select Case プラ_用紙横です
                    Case False
                        Return 用紙幅ポイント - 余白左ポイント - 余白右ポイント
                    Case True
                        '余白左ポイントを真ん中に４つ用意する
                        Return (用紙幅ポイント - (余白左ポイント * 3)) / 2
                End Select
            End Get
        End Property
        Public ReadOnly Property 印刷範囲幅ポイント As Integer
            Get

                Return 用紙幅ポイント - 余白左ポイント - 余白右ポイント

            End Get
        End Property
        ''' <summary>
        ''' Points per virtual unit vertically: print height / 280. Both A4 portrait and A3
        ''' landscape give 786/280 ≈ 2.807.
        ''' </summary>
        Public ReadOnly Property 仮想ミリ高ミリtoポイント As Single
            Get
                Dim 仮横ミリ As Integer = 280
                Return 印刷範囲高ポイント / 仮横ミリ
            End Get
        End Property
        ''' <summary>
        ''' Points per virtual unit horizontally: one column width / 180, so 510/180 ≈ 2.833 for
        ''' both supported layouts.
        ''' </summary>
        Public ReadOnly Property 仮想ミリ幅ミリtoポイント As Single
            Get
                Dim 仮横ミリ As Integer = 180

                Return 印刷範囲幅ポイント_写真帳 / 仮横ミリ
            End Get
        End Property

        ''' <summary>
        ''' A 20-point-high band in the bottom margin, starting 20 points below the margin line (y =
        ''' 8 with a 28-point margin), one column wide from the left margin.
        ''' </summary>
        Public Function ページ数枠() As Drawing.RectangleF
            Dim ページ空間X As Single = 余白下ポイント - (20)
            Dim フォントサイズ As Single = 20
            Dim 幅 As Single = 印刷範囲幅ポイント_写真帳
            Return New Drawing.RectangleF(余白左ポイント, ページ空間X, 幅, フォントサイズ)  'ページ数の配置
        End Function
        Public Function 印刷範囲枠() As Drawing.RectangleF
            Return New Drawing.RectangleF(余白左ポイント, 余白下ポイント, 印刷範囲幅ポイント_写真帳, 印刷範囲高ポイント)

        End Function
        ''' <summary>
        ''' Grid cell for row 引上枚目 and column 引左枚目 (both one-based), over the full print width and
        ''' height. The photo area shrinks by the gap fraction and sits flush with the cell top.
        ''' Example, A4 portrait with 28-point margins, 4 rows × 3 columns, gap 0.1: cells are
        ''' 179.7×196.5 and the photo 161.7×176.9. Row 1, column 1 lands at X 28, Y 28+3×196.5+19.7.
        ''' </summary>
        Public Function カタログ写真枠(引上枚目 As Integer, 引左枚目 As Integer, 引仮タテ分割 As Integer, 引仮ヨコ分割 As Integer, 引スキマの割合 As Single) As Drawing.RectangleF
            Dim 個別幅 As Single = 印刷範囲幅ポイント / (引仮ヨコ分割)
            Dim 個別高 As Single = 印刷範囲高ポイント / 引仮タテ分割

            Dim 小幅 As Single = 個別幅 * (1 - 引スキマの割合)
            Dim 小高 As Single = 個別高 * (1 - 引スキマの割合)

            Dim 相間3行25ゴミ As Single = 個別高 * 引スキマの割合
            ' The vertical offset is never below 1 point, so with a zero gap the photo rises 1
            ' point above its cell.
            If (相間3行25ゴミ < 1) Then
                相間3行25ゴミ = 1
            End If

            Dim 位置相対X As Single = 余白左ポイント + (個別幅 * (引左枚目 - 1))
            Dim 位置相対Y As Single = 余白下ポイント + (個別高 * (引仮タテ分割 - 引上枚目))

            カタログ写真枠 = New Drawing.RectangleF(位置相対X, 位置相対Y + 相間3行25ゴミ, 小幅, 小高)

        End Function
        ''' <summary>
        ''' The band for one slot: 90 units high, with tops at 190, 95 or 0 units above the bottom
        ''' margin. Three-per-page uses all three rows per half; two-per-page uses only the top two,
        ''' leaving the lowest row empty. Slots on the right half start at two left margins plus one
        ''' column width (624 on A3).
        ''' </summary>
        Private Function 三枚枠(枚目 As Integer) As Drawing.RectangleF
            Dim j枠上1枚目のTOP As Single = 仮想ミリ高ミリtoポイント * 190
            Dim j枠上2枚目のTOP As Single = 仮想ミリ高ミリtoポイント * 95
            Dim j枠上3枚目のTOP As Single = 仮想ミリ高ミリtoポイント * 0

            Dim rb枠左二段目左端TOP As Single
            If (プラ_強制二枚にする) Then
                Select Case 枚目
                    Case 3, 4
                        rb枠左二段目左端TOP = 余白左ポイント + 余白左ポイント + 印刷範囲幅ポイント_写真帳
                    Case Else
                        rb枠左二段目左端TOP = 余白左ポイント
                End Select
            Else
                Select Case 枚目
                    Case 4, 5, 6
                        rb枠左二段目左端TOP = 余白左ポイント + 余白左ポイント + 印刷範囲幅ポイント_写真帳
                    Case Else
                        rb枠左二段目左端TOP = 余白左ポイント
                End Select
            End If

            Dim j枠左幅 As Single = 仮想ミリ高ミリtoポイント * 90
            Dim j枠左横幅 As Single = 印刷範囲幅ポイント_写真帳

            Dim j枠左高推移 As Single
            If (プラ_強制二枚にする) Then
                Select Case 枚目
                    Case 2, 4
                        j枠左高推移 = j枠上2枚目のTOP
                    Case Else
                        j枠左高推移 = j枠上1枚目のTOP
                End Select
            Else
                Select Case 枚目
                    Case 3, 6
                        j枠左高推移 = j枠上3枚目のTOP
                    Case 2, 5
                        j枠左高推移 = j枠上2枚目のTOP
                    Case Else
                        j枠左高推移 = j枠上1枚目のTOP
                End Select
            End If
            ' Example on A4: slot 1 starts at 28 + 190×2.807 ≈ 561 and is ≈253 high, and slot 3
            ' starts at 28.
            j枠左高推移 += 余白下ポイント
            Return New Drawing.RectangleF(rb枠左二段目左端TOP, j枠左高推移, j枠左横幅, j枠左幅)

        End Function
        ''' <summary>
        ''' Photo area, 120 width units (≈340 points) by the full band height. Left-half slots put
        ''' it at the band's left edge; right-half slots put it against the band's right edge, so
        ''' the two halves mirror each other.
        ''' </summary>
        Public Function 写真枠(枚目 As Integer) As Drawing.RectangleF
            Dim j枠幅TOP As Single = 三枚枠(枚目).Top
            Dim j枠幅左ミリTOP As Single
            If (プラ_強制二枚にする) Then
                Select Case 枚目
                    Case 3, 4
                        j枠幅左ミリTOP = 三枚枠(枚目).Right - (仮想ミリ幅ミリtoポイント * 120)
                    Case Else
                        j枠幅左ミリTOP = 三枚枠(枚目).Left
                End Select
            Else
                Select Case 枚目
                    Case 4, 5, 6
                        j枠幅左ミリTOP = 三枚枠(枚目).Right - (仮想ミリ幅ミリtoポイント * 120)
                    Case Else
                        j枠幅左ミリTOP = 三枚枠(枚目).Left
                End Select
            End If

            Dim j枠幅高ミリ As Single = 三枚枠(枚目).Height
            Dim j枠幅幅ミリ As Single = 仮想ミリ幅ミリtoポイント * 120
            Return New Drawing.RectangleF(j枠幅左ミリTOP, j枠幅TOP, j枠幅幅ミリ, j枠幅高ミリ)
        End Function
        ''' <summary>
        ''' Text column, 55 width units (≈156 points) by the full band height. On the left half it
        ''' starts 125 units in, leaving a 5-unit gap after the photo. On the right half it starts
        ''' at the band's left edge with the photo to its right.
        ''' </summary>
        Public Function コメント欄(枚目 As Integer) As Drawing.RectangleF
            Dim Tmp白紙TOPMM As Single = 三枚枠(枚目).Top
            Dim Tmp白紙LeftMM As Single
            If (プラ_強制二枚にする) Then
                Select Case 枚目
                    Case 3, 4
                        Tmp白紙LeftMM = 三枚枠(枚目).Left
                    Case Else
                        Tmp白紙LeftMM = 三枚枠(枚目).Left + (仮想ミリ幅ミリtoポイント * 125)
                End Select
            Else
                Select Case 枚目
                    Case 4, 5, 6
                        Tmp白紙LeftMM = 三枚枠(枚目).Left
                    Case Else
                        Tmp白紙LeftMM = 三枚枠(枚目).Left + (仮想ミリ幅ミリtoポイント * 125)
                End Select
            End If

            Dim plt白紙HeightMM As Single = 三枚枠(枚目).Height
            Dim 比較convert象限 As Single = 仮想ミリ幅ミリtoポイント * 55

            Return New Drawing.RectangleF(Tmp白紙LeftMM, Tmp白紙TOPMM, 比較convert象限, plt白紙HeightMM)
        End Function
        ''' <summary>
        ''' Comment box: the lowest 75 height units of the text column.
        ''' </summary>
        Public Function 文字枠(枚目 As Integer) As Drawing.RectangleF
            Dim Tmp白紙TOPMM As Single = コメント欄(枚目).Top
            Dim Tmp白紙LeftMM As Single = コメント欄(枚目).Left
            Dim plt白紙HeightMM As Single = 仮想ミリ高ミリtoポイント * 75
            Dim 比較convert象限 As Single = コメント欄(枚目).Width
            Return New Drawing.RectangleF(Tmp白紙LeftMM, Tmp白紙TOPMM, 比較convert象限, plt白紙HeightMM)
        End Function
        ''' <summary>
        ''' Lowest 40 height units of the text column, sharing its lower edge with the comment box.
        ''' </summary>
        Public Function 豆図枠(枚目 As Integer) As Drawing.RectangleF
            Dim Tmp白紙TOPMM As Single = コメント欄(枚目).Top
            Dim Tmp白紙LeftMM As Single = コメント欄(枚目).Left
            Dim plt白紙HeightMM As Single = 仮想ミリ高ミリtoポイント * 40
            Dim 比較convert象限 As Single = コメント欄(枚目).Width
            Return New Drawing.RectangleF(Tmp白紙LeftMM, Tmp白紙TOPMM, 比較convert象限, plt白紙HeightMM)
        End Function
        ''' <summary>
        ''' Title box: 15 height units placed directly above the 75-unit comment box, so together
        ''' they fill the 90-unit band.
        ''' </summary>
        Public Function タイトル枠(枚目 As Integer) As Drawing.RectangleF
            Dim Tmp白紙TOPMM As Single = コメント欄(枚目).Top + (仮想ミリ高ミリtoポイント * 75)
            Dim Tmp白紙LeftMM As Single = コメント欄(枚目).Left
            Dim plt白紙HeightMM As Single = 仮想ミリ高ミリtoポイント * 15
            Dim 比較convert象限 As Single = コメント欄(枚目).Width
            Return New Drawing.RectangleF(Tmp白紙LeftMM, Tmp白紙TOPMM, 比較convert象限, plt白紙HeightMM)
        End Function

    End Class

End Class
