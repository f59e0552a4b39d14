' Abstract base for tree nodes carrying a kind, title and comment, which also serves as an
' equality comparer over nodes. Equals matches kind, title and comment, then defers to the
' subclass's EquallyWith for the recent-folder and single-folder kinds; subclasses supply GetPath.
Imports VB = Microsoft.VisualBasic

Public MustInherit Class ノード基底クラス
	Implements IEqualityComparer(Of ノード基底クラス)

	'必ず初期値が必要なもの
	Public 種別 As ノード種別
	Public タイトル As String = VB.vbNullString
	Public コメント As String = VB.vbNullString

	'最近使ったフォルダからコピーされたものか否か
	Public 最近使ったフォルダからコピーされた As Boolean


	Public Overloads Function Equals(X As ノード基底クラス, Y As ノード基底クラス) As Boolean Implements IEqualityComparer(Of ノード基底クラス).Equals
		' Two Nothing nodes are equal; exactly one Nothing makes them unequal, so the field reads
		' below never see Nothing.
		If X Is Nothing Then
			If Y Is Nothing Then
				Return True
			Else
				Return False
			End If
		Else
			If Y Is Nothing Then
				Return False
			End If
		End If

		If X.種別 = Y.種別 Then
			If X.タイトル <> Y.タイトル Then Return False
			If X.コメント <> Y.コメント Then Return False

			Select Case X.種別
				Case ノード種別.最近使ったフォルダの各ノード
					' A node of this kind must really be a 最近使ったフォルダの各ノード, otherwise DirectCast
					' throws.
					Return DirectCast(X, 最近使ったフォルダの各ノード).EquallyWith(DirectCast(Y, 最近使ったフォルダの各ノード))
				Case ノード種別.普通のフォルダ, _
					  ノード種別.ボツ箱フォルダ, _
					  ノード種別.ボツ箱フォルダの子フォルダ, _
					  ノード種別.お気に入りノード, _
					  ノード種別.キングファイル, _
					  ノード種別.アルバム_青_登録済み, _
					  ノード種別.アルバム_灰_登録済NotFound, _
					  ノード種別.アルバム_白_登録フォルダ以下, _
					  ノード種別.アルバム_普通フォルダ_未登録, _
					  ノード種別.コピー先１フォルダ, _
					  ノード種別.コピー先２フォルダ
					Return DirectCast(X, 単一フォルダ親ノード).EquallyWith(DirectCast(Y, 単一フォルダ親ノード))
				Case Else
					' Any other kind counts as equal on kind, title and comment alone.
					Return True
			End Select
		Else
			Return False
		End If
	End Function


	Public Overloads Function GetHashCode(X As ノード基底クラス) As Integer Implements IEqualityComparer(Of ノード基底クラス).GetHashCode
		Return CInt(System.String.Join(VB.vbNullChar, タイトル, コメント).GetHashCode())
	End Function


	Public MustOverride Function GetPath() As String
End Class
