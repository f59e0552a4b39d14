''' <summary>
''' A dialog that deletes, after confirmation, the settings files found under the current folder
''' (設定.Default.dir現在) and its subfolders, and optionally the ボツ箱 folders there. Button1_Click
''' checks the boxes and asks first; it handles the ボツ箱 folders through ボツ箱完全消去_実行 and the listed
''' files through フォルダ以下の設定ファイルを一括削除実行. That routine collects every matching path and shows the list
''' in a notepad-style message. It asks for a final Yes before deleting, with a progress form shown
''' during collection and deletion. The three public helpers read or set all seven check boxes
''' together, and Button3 uses them as a toggle.
''' </summary>
Public Class ファイル一括処理ダイアログクラス

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Me.Close()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Stops at once when none of the seven boxes is ticked, so no prompt or folder scan
        ' happens.
        If Me.ChMMZ.Checked = False And Me.Chpxh.Checked = False And Me.ChPXtxt.Checked = False And Me.ChZKI.Checked = False And Me.Ch_albumDATAPXR.Checked = False And Me.Ch_DIRSPXR.Checked = False And Me.Chボツ箱フォルダ.Checked = False Then
            MsgBox("削除する要素が選択されていません、処理を終了します")
            Exit Sub
        End If

        If Me.Chボツ箱フォルダ.Checked Then
            If MsgBox("現在のフォルダ以下の［ボツ箱フォルダ］を削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ボツ箱完全消去_実行(設定.Default.dir現在)
            End If
        End If

        ' When only the ボツ箱 box was ticked, the method returns here after that step, before the
        ' file prompt and without closing the dialog.
        If Me.ChMMZ.Checked = False And Me.Chpxh.Checked = False And Me.ChPXtxt.Checked = False And Me.ChZKI.Checked = False And Me.Ch_albumDATAPXR.Checked = False And Me.Ch_DIRSPXR.Checked = False Then
            Exit Sub
            ']$dir上以下にある_DIRS.PXR .PXR .txtで始まるPXテキスト,ZKI,MMZ,pxhをすべて削除
        End If

        If MsgBox("現在のフォルダ以下の設定ファイルを削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            MsgBox("処理するファイルを検索します" & vbCrLf & "フォルダ数が多い場合、非常に時間がかかりますが" & vbCrLf & "しばらくお待ちください。")

            Dim strPathColl() As String
            ' The folder list is used only for its count, which decides whether to warn before the
            ' slower per-file search.
            strPathColl = System.IO.Directory.GetDirectories(設定.Default.dir現在, "*",
                                                            System.IO.SearchOption.AllDirectories)
            ' More than 30 subfolders, for example 45, shows the count and lets the user cancel;
            ' 30 or fewer goes straight on.
            If strPathColl.Length > 30 Then
                MsgBox("現在のフォルダ以下には" & vbCrLf & strPathColl.Length & "個のフォルダがあります")
                If MsgBox("非常に時間がかかる恐れがありますが続けますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If

            フォルダ以下の設定ファイルを一括削除実行(設定.Default.dir現在)
        End If

        Me.Close()

    End Sub
    Private Sub フォルダ以下の設定ファイルを一括削除実行(ByVal 引フォルダフルパス As String)
        ' A folder reported as not writable stops the run before any progress form is created.
        If 判定システム上書込不可ならtrue(引フォルダフルパス) = True Then
            MsgBox("表示中のフォルダは読み取り専用ですので、削除できません")
            Exit Sub
        End If

        Dim P3プログレスフォーム As New プログレスフォーム
        P3プログレスフォーム.Tx1.Text = "設定ファイルを登録中"
        ' The bar is only a placeholder while paths are gathered, and it is reset later to the
        ' real file count.
        P3プログレスフォーム.PB1.Maximum = 10
        P3プログレスフォーム.PB1.Minimum = 0
        P3プログレスフォーム.PB1.Value = 0
        P3プログレスフォーム.Show()

        Dim Li As New List(Of String)
        Dim diInfo As New System.IO.DirectoryInfo(引フォルダフルパス)
        Dim fiInfo() As System.IO.FileInfo

        ' The .PXB files have no box of their own, so they are taken only when every box is checked.
        If 全部オンです() Then
            fiInfo = diInfo.GetFiles("*.PXB", System.IO.SearchOption.AllDirectories)
            For Each Fi As System.IO.FileInfo In fiInfo
                Li.Add(Fi.FullName)
            Next
        End If

        If Me.ChMMZ.Checked Then
            fiInfo = diInfo.GetFiles("*.MMZ", System.IO.SearchOption.AllDirectories)
            For Each Fi As System.IO.FileInfo In fiInfo
                Li.Add(Fi.FullName)
            Next
        End If

        If Me.Chpxh.Checked Then
            fiInfo = diInfo.GetFiles("*.pxh", System.IO.SearchOption.AllDirectories)
            For Each Fi As System.IO.FileInfo In fiInfo
                Li.Add(Fi.FullName)
            Next
        End If

        If Me.ChPXtxt.Checked Then
            ' Only text files whose names begin with "[PX]" are listed: "[PX]abc.txt" is taken,
            ' "memo.txt" is not.
            fiInfo = diInfo.GetFiles("*.txt", System.IO.SearchOption.AllDirectories)
            For Each Fi As System.IO.FileInfo In fiInfo
                Dim s As String = Fi.Name.Substring(0, 4)
                If s = "[PX]" Then
                    Li.Add(Fi.FullName)
                End If
            Next
        End If

        If Me.ChZKI.Checked Then
            fiInfo = diInfo.GetFiles("*.ZKI", System.IO.SearchOption.AllDirectories)
            For Each Fi As System.IO.FileInfo In fiInfo
                Li.Add(Fi.FullName)
            Next
        End If

        If Me.Ch_albumDATAPXR.Checked Then
            ' This pattern and the one for _DIRS.PXR are exact names, so they match at most one
            ' file per folder.
            fiInfo = diInfo.GetFiles("_albumDATA.PXR", System.IO.SearchOption.AllDirectories)
            For Each Fi As System.IO.FileInfo In fiInfo
                Li.Add(Fi.FullName)
            Next
        End If

        If Me.Ch_DIRSPXR.Checked Then
            fiInfo = diInfo.GetFiles("_DIRS.PXR", System.IO.SearchOption.AllDirectories)
            For Each Fi As System.IO.FileInfo In fiInfo
                Li.Add(Fi.FullName)
            Next
        End If

        ' The progress form is hidden rather than closed, so it can be reused for the deletion
        ' phase.
        P3プログレスフォーム.Visible = False

        MsgBox("削除するファイルの一覧を表示します" & vbCrLf &
               "ゴミ箱に入らずに直接削除されます。" & vbCrLf &
               "復帰できません。" & vbCrLf &
               "必ず削除されるファイルを確認してください。")
        Dim s1 As String = 文字列リストをテキストリターン(Li)
        Dim m1 As New メモ帳MSGクラス(メモ帳MSGファイルフルパス())
        ' The full path list is shown for review before the count confirmation below.
        m1.MsgBox(s1)

        If MsgBox(Li.Count & "　個のファイルを削除します。" & vbCrLf & "よろしいですか？",
               MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            ' Declining closes and disposes the progress form, so no hidden form is left behind.
            P3プログレスフォーム.Close()
            P3プログレスフォーム.Dispose()
            Exit Sub
        End If

        P3プログレスフォーム.Tx1.Text = "設定ファイルを削除中"
        ' Maximum equals the list length and the value is raised once per path, so it ends exactly
        ' at Maximum.
        P3プログレスフォーム.PB1.Maximum = Li.Count
        P3プログレスフォーム.PB1.Minimum = 0
        P3プログレスフォーム.PB1.Value = 0
        P3プログレスフォーム.Visible = True

        For Each filepath As String In Li
            P3プログレスフォーム.Refresh()
            P3プログレスフォーム.PB1.Value += 1
            P3プログレスフォーム.Tx1.Text = filepath & vbCrLf &
                                            "設定ファイルを削除中"
            ' Paths that are already gone are skipped, and errors from Delete are swallowed, so
            ' the closing message appears even if some files remain.
            If System.IO.File.Exists(filepath) Then
                Try
                    System.IO.File.Delete(filepath)
                Catch ex As Exception
                End Try
            End If
        Next
        P3プログレスフォーム.Close()
        P3プログレスフォーム.Dispose()
        MsgBox("ファイルを削除しました")


    End Sub

    ''' <summary>
    ''' Clears all seven boxes, including the ボツ箱 box.
    ''' </summary>
    Public Sub 全部オフ()
        Me.ChMMZ.Checked = False
        Me.Chpxh.Checked = False
        Me.ChPXtxt.Checked = False
        Me.ChZKI.Checked = False
        Me.Ch_albumDATAPXR.Checked = False
        Me.Ch_DIRSPXR.Checked = False
        Me.Chボツ箱フォルダ.Checked = False
    End Sub

    Public Sub 全部チェック()
        Me.ChMMZ.Checked = True
        Me.Chpxh.Checked = True
        Me.ChPXtxt.Checked = True
        Me.ChZKI.Checked = True
        Me.Ch_albumDATAPXR.Checked = True
        Me.Ch_DIRSPXR.Checked = True
        Me.Chボツ箱フォルダ.Checked = True
    End Sub

    ''' <summary>
    ''' Counts the ボツ箱 box too, so .PXB files are gathered only when it is also ticked.
    ''' </summary>
    Public Function 全部オンです() As Boolean
        If Me.ChMMZ.Checked = False Then Return False
        If Me.Chpxh.Checked = False Then Return False
        If Me.ChPXtxt.Checked = False Then Return False
        If Me.ChZKI.Checked = False Then Return False
        If Me.Ch_albumDATAPXR.Checked = False Then Return False
        If Me.Ch_DIRSPXR.Checked = False Then Return False
        If Me.Chボツ箱フォルダ.Checked = False Then Return False

        Return True
    End Function

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Acts as a toggle: only when every box is on does it clear them all; any other mix,
        ' including a partial one, ticks all seven.
        If 全部オンです() Then
            全部オフ()
        Else
            全部チェック()
        End If

    End Sub
End Class
