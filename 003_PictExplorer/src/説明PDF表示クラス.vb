''' <summary>
''' Opens explanation PDFs, one per numbered chapter. Each chapter method from 1 to 7 checks its own
''' flag in モジュール宣言用 and asks Yes/No before opening, unless 強制です is True. The flag is set just
''' before opening, so later unforced calls for that chapter return silently. The 0-series methods
''' open their documents with no prompt and no flag. Two Friend helpers reuse chapters 7 and 4.
''' </summary>
Public Class 説明PDF表示クラス
    Private PDFパス As String

    ''' <summary>
    ''' Asks first, then opens the path held in the PDFパス field; an exception from the open call is
    ''' caught and shown as a message box instead of propagating.
    ''' </summary>
    Private Sub 表示実行する()
        Dim Str As String

        Str = "説明PDFを表示しますか？"
        If MsgBox(Str, vbYesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        Try
            標準.デスクトップで開く(PDFパス)
        Catch ex As Exception
            MsgBox("説明画像を表示できません")
        End Try
    End Sub
    ''' <summary>
    ''' Chapter 1 has the same shape as chapters 2 to 7, which differ only in the document and the
    ''' flag they use.
    ''' </summary>
    Public Sub プレゼン１取込を表示する(Optional 強制です As Boolean = False)
        Dim PDFパス As String

        PDFパス = "https://docs.example/PDF/PXP3_MANUAL_01.PDF"

        ' Forcing skips both the already-shown flag and the Yes/No prompt, so 強制です=True opens the
        ' document even after an earlier display.
        If 強制です = False Then
            ' Once an earlier call has set this flag, unforced calls end here without prompting.
            If モジュール宣言用.モジュ今日PDF表示した_１取込 Then Exit Sub
            If MsgBox("説明PDFを表示しますか？", vbYesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        モジュール宣言用.モジュ今日PDF表示した_１取込 = True
        標準.デスクトップで開く(PDFパス)
    End Sub
    Public Sub プレゼン２写真帳にするを表示する(Optional 強制です As Boolean = False)
        Dim PDFパス As String

        PDFパス = "https://docs.example/PDF/PXP3_MANUAL_02.PDF"

        If 強制です = False Then
            If モジュール宣言用.モジュ今日PDF表示した_２写真帳 Then Exit Sub
            If MsgBox("説明PDFを表示しますか？", vbYesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        モジュール宣言用.モジュ今日PDF表示した_２写真帳 = True
        標準.デスクトップで開く(PDFパス)
    End Sub
    Public Sub プレゼン３仕分け整理を表示する(Optional 強制です As Boolean = False)
        Dim PDFパス As String

        PDFパス = "https://docs.example/PDF/PXP3_MANUAL_03.PDF"
        If 強制です = False Then
            If モジュール宣言用.モジュ今日PDF表示した_３仕分け Then Exit Sub
             If MsgBox("説明PDFを表示しますか？", vbYesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        モジュール宣言用.モジュ今日PDF表示した_３仕分け = True
        標準.デスクトップで開く(PDFパス)
    End Sub
    ''' <summary>
    ''' Opens immediately, with no prompt, no flag check and no flag set.
    ''' </summary>
    Public Sub プレゼン０旧説明書起動()
        Dim PDFパス As String

        PDFパス = "https://docs.example/PDF/PXP3_MANUAL_101.PDF"
        標準.デスクトップで開く(PDFパス)
    End Sub
    Public Sub プレゼン０新説明書起動()
        Dim PDFパス As String

        PDFパス = "https://docs.example/PDF/PXP3_MANUAL_00.PDF"
        標準.デスクトップで開く(PDFパス)
    End Sub
    ''' <summary>
    ''' Opens two documents one after the other; 強制です is not consulted, so every call opens both.
    ''' </summary>
    Public Sub プレゼン０操作の流れを表示する(Optional 強制です As Boolean = False)
        Dim PDFパス As String

        PDFパス = "https://docs.example/PDF/PXP3_MANUAL_100.PDF"
        標準.デスクトップで開く(PDFパス)
        PDFパス = "https://docs.example/PDF/PXP3_MANUAL_102.PDF"
        標準.デスクトップで開く(PDFパス)
    End Sub
    Public Sub プレゼン４文字入れを表示する(Optional 強制です As Boolean = False)
        Dim PDFパス As String

        PDFパス = "https://docs.example/PDF/PXP3_MANUAL_04.PDF"
        If 強制です = False Then
            If モジュール宣言用.モジュ今日PDF表示した_４文字 Then Exit Sub
            If MsgBox("説明PDFを表示しますか？", vbYesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        モジュール宣言用.モジュ今日PDF表示した_４文字 = True
        標準.デスクトップで開く(PDFパス)
    End Sub
    Public Sub プレゼン５画像編集を表示する(Optional 強制です As Boolean = False)
        Dim PDFパス As String

        PDFパス = "https://docs.example/PDF/PXP3_MANUAL_05.PDF"
        If 強制です = False Then
            If モジュール宣言用.モジュ今日PDF表示した_５画像 Then Exit Sub
             If MsgBox("説明PDFを表示しますか？", vbYesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        モジュール宣言用.モジュ今日PDF表示した_５画像 = True
        標準.デスクトップで開く(PDFパス)
    End Sub
    Public Sub プレゼン６印刷データ化を表示する(Optional 強制です As Boolean = False)
        Dim PDFパス As String

        PDFパス = "https://docs.example/PDF/PXP3_MANUAL_06.PDF"
        If 強制です = False Then
            If モジュール宣言用.モジュ今日PDF表示した_６出力 Then Exit Sub
            If MsgBox("説明PDFを表示しますか？", vbYesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        モジュール宣言用.モジュ今日PDF表示した_６出力 = True
        標準.デスクトップで開く(PDFパス)
    End Sub

    Friend Sub プレゼン７ファイルの仕組み表示(Optional 強制です As Boolean = False)
        Dim PDFパス As String

        PDFパス = "https://docs.example/PDF/PXP3_MANUAL_07.PDF"
        If 強制です = False Then
            If モジュール宣言用.モジュ今日PDF表示した_７データ Then Exit Sub
            If MsgBox("説明PDFを表示しますか？", vbYesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        モジュール宣言用.モジュ今日PDF表示した_７データ = True
        標準.デスクトップで開く(PDFパス)
    End Sub

    ''' <summary>
    ''' Goes through chapter 7 unforced, so it shares that chapter's flag and prompt.
    ''' </summary>
    Friend Sub 共有で使う方法を表示する()
        プレゼン７ファイルの仕組み表示()
    End Sub

    ''' <summary>
    ''' Goes through chapter 4 unforced; once chapter 4 has been shown, this call does nothing.
    ''' </summary>
    Friend Sub ページレイアウト書式を表示()
        プレゼン４文字入れを表示する()
    End Sub
End Class
