' Manages a small companion image (豆図) stored beside a parent photo, at the photo's path plus a
' resource extension. It copies a chosen file into that path as hidden, or deletes it. Both
' operations return "成功" or "失敗".
Imports PictExplorer.FSOクラス


Public Class お豆さんクラス

	Dim 親写真フルパス As String = ""

	Public Function ファイルを選択して豆図に設定(フォルダフルパス As String) As String

		If 標準.判定設定保存できない場合FALSE一日一回メッセージ付き = False Then Return "失敗"

		If IO.File.Exists(豆図フルパス) Then
			If MsgBox("既に豆図が存在しますが、削除して続けますか？", MsgBoxStyle.YesNo) = vbYes Then
				If 豆図を削除() = "成功" Then
				Else
					MsgBox("豆図の削除に失敗しました")
					Return "失敗"
				End If
			Else
				Return "失敗"
			End If
		End If

		Dim コピー元のファイルフルパス As String
		' An existing folder is passed as the picker's starting location; otherwise the picker
		' shows a prompt with no folder.
		If IO.Directory.Exists(フォルダフルパス) Then
			コピー元のファイルフルパス = 標準.ファイルパス_FROMサムネイル("", フォルダフルパス)
		Else
			コピー元のファイルフルパス = 標準.ファイルパス_FROMサムネイル("コピー元のファイルを選択してください", "")
		End If

		If IO.File.Exists(コピー元のファイルフルパス) Then
			Try
				' True lets the copy overwrite any file already at 豆図フルパス.
				IO.File.Copy(コピー元のファイルフルパス, 豆図フルパス, True)
				FSOクラス.設定確認後_隠し属性をセット(豆図フルパス)
				Return "成功"

			Catch ex As Exception
				MsgBox("豆図のコピーに失敗しました")
				Return "失敗"
			End Try

		Else
			Return "失敗"
		End If

	End Function

	Public Function 豆図を削除() As String

		If IO.File.Exists(豆図フルパス) Then
			Try
				Dim ファイルリスト As New List(Of String)
				ファイルリスト.Add(豆図フルパス)

				メイン画面.PXP上で削除処理する(ファイルリスト)

				Return "成功"
			Catch ex As Exception
				Return "失敗"
			End Try
		Else
			MsgBox("豆図がありません")
			Return "失敗"
		End If
	End Function
	Public Sub New(写真ファイルフルパス As String)
		親写真フルパス = 写真ファイルフルパス
	End Sub
	Public Function 豆図フルパス() As String
		' Appending the extension directly to the full photo path gives each photo exactly one 豆図
		' path.
		Return (親写真フルパス & My.Resources.豆図の拡張子)
	End Function

End Class
