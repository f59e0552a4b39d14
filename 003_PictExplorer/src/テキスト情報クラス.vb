''' <summary>
''' Holds the text settings for one item: the string, a layout style, one of nine placement
''' positions, a font and a colour. The constructor runs set初期値, so a new instance starts with a
''' font and colour already set. Font is immutable. Each font setter below therefore reads every
''' attribute of the current font, swaps in the one argument and replaces the field with a new Font.
''' Those setters read _フォント, so they throw if setフォント was given Nothing.
''' </summary>
<Serializable()>
Public Class テキスト情報クラス
	''' <summary>
	''' Only stored and returned here; set初期値 picks サイズ自動調整.
	''' </summary>
	Enum スタイル列挙体
		ノーマル
		サイズ自動調整
		枠を下に伸ばす
		文字サイズ調整
		ストレッチ
	End Enum
	''' <summary>
	''' Nine members in row order; set初期値 picks 左中.
	''' </summary>
	Enum 文字位置列挙体
		左上
		中上
		右上
		左中
		中中
		右中
		左下
		中下
		右下
	End Enum

	Private 文字列 As String
	Private スタイル As スタイル列挙体
	Private 文字位置 As 文字位置列挙体
	Private フォント As Font
	Private 文字色 As Color
	Public ReadOnly Property _文字列 As String
		Get
			Return 文字列
		End Get
	End Property
	Public Sub set文字列(ByVal 引数 As String)
		文字列 = 引数
	End Sub
	Public Sub setスタイル(ByVal 引数 As スタイル列挙体)
		スタイル = 引数
	End Sub
	Public ReadOnly Property _スタイル As スタイル列挙体
		Get
			Return スタイル
		End Get
	End Property
	Public Sub set文字位置(ByVal 引数 As 文字位置列挙体)
		文字位置 = 引数
	End Sub
	Public ReadOnly Property _文字位置 As 文字位置列挙体
		Get
			Return 文字位置
		End Get
	End Property
	Public Sub setフォント(ByVal 引数 As Font)
		フォント = 引数
	End Sub
	Public Sub set文字色(ByVal 引数 As Color)
		文字色 = 引数
	End Sub
	Public ReadOnly Property _フォント As Font
		Get
			Return フォント
		End Get
	End Property
	Public ReadOnly Property _文字色 As Color
		Get
			Return 文字色
		End Get
	End Property
	''' <summary>
	''' Defaults applied by New; the colour comes from the application settings.
	''' </summary>
	Public Sub set初期値()
		スタイル = スタイル列挙体.サイズ自動調整
		文字位置 = 文字位置列挙体.左中
		文字色 = 設定.Default.図形文字色
		' The size is in points, the Font constructor's default unit.
		Dim 仮フォント As New Font("MS UI Gothic", 20)
		フォント = 仮フォント
	End Sub
	''' <summary>
	''' Keeps name, size, bold, underline and strikeout, and replaces only the italic flag.
	''' </summary>
	Public Sub setイタリック(ByVal 引数イタリック As Boolean)
		Dim 仮名前 As String = _フォント.Name
		Dim 仮サイズ As Single = _フォント.Size
		Dim 仮ボールド As Boolean = _フォント.Bold
		Dim 仮イタリック As Boolean = 引数イタリック
		Dim 仮アンダーライン As Boolean = _フォント.Underline
		Dim 仮打ち消し線 As Boolean = _フォント.Strikeout
		Dim 仮スタイル As FontStyle = FontStyle.Regular
		' The values 1, 2, 4 and 8 are FontStyle's Bold, Italic, Underline and Strikeout bits. For
		' example, bold with underline adds up to 5.
		If 仮ボールド = True Then 仮スタイル += CType(1, FontStyle)
		If 仮イタリック = True Then 仮スタイル += CType(2, FontStyle)
		If 仮アンダーライン = True Then 仮スタイル += CType(4, FontStyle)
		If 仮打ち消し線 = True Then 仮スタイル += CType(8, FontStyle)
		Dim 仮新フォント As New Font(仮名前, 仮サイズ, 仮スタイル)
		フォント = 仮新フォント
	End Sub
	''' <summary>
	''' Same rebuild as setイタリック, but only the bold flag changes.
	''' </summary>
	Public Sub setボールド(ByVal 引数ボールド As Boolean)
		Dim 仮名前 As String = _フォント.Name
		Dim 仮サイズ As Single = _フォント.Size
		Dim 仮ボールド As Boolean = 引数ボールド
		Dim 仮イタリック As Boolean = _フォント.Italic
		Dim 仮アンダーライン As Boolean = _フォント.Underline
		Dim 仮打ち消し線 As Boolean = _フォント.Strikeout
		Dim 仮スタイル As FontStyle = FontStyle.Regular
		If 仮ボールド = True Then 仮スタイル += CType(1, FontStyle)
		If 仮イタリック = True Then 仮スタイル += CType(2, FontStyle)
		If 仮アンダーライン = True Then 仮スタイル += CType(4, FontStyle)
		If 仮打ち消し線 = True Then 仮スタイル += CType(8, FontStyle)
		Dim 仮新フォント As New Font(仮名前, 仮サイズ, 仮スタイル)
		フォント = 仮新フォント
	End Sub
	''' <summary>
	''' Only the family name changes; size and style flags carry over.
	''' </summary>
	Public Sub setフォント名(ByVal 引数フォント名 As String)
		Dim 仮名前 As String = 引数フォント名
		Dim 仮サイズ As Single = _フォント.Size
		Dim 仮ボールド As Boolean = _フォント.Bold
		Dim 仮イタリック As Boolean = _フォント.Italic
		Dim 仮アンダーライン As Boolean = _フォント.Underline
		Dim 仮打ち消し線 As Boolean = _フォント.Strikeout
		Dim 仮スタイル As FontStyle = FontStyle.Regular
		If 仮ボールド = True Then 仮スタイル += CType(1, FontStyle)
		If 仮イタリック = True Then 仮スタイル += CType(2, FontStyle)
		If 仮アンダーライン = True Then 仮スタイル += CType(4, FontStyle)
		If 仮打ち消し線 = True Then 仮スタイル += CType(8, FontStyle)
		Dim 仮新フォント As New Font(仮名前, 仮サイズ, 仮スタイル)
		フォント = 仮新フォント
	End Sub
	''' <summary>
	''' Only the size changes; name and style flags carry over.
	''' </summary>
	Public Sub setフォントサイズ(ByVal 引数サイズ As Single)
		Dim 仮名前 As String = _フォント.Name
		Dim 仮サイズ As Single = 引数サイズ
		Dim 仮ボールド As Boolean = _フォント.Bold
		Dim 仮イタリック As Boolean = _フォント.Italic
		Dim 仮アンダーライン As Boolean = _フォント.Underline
		Dim 仮打ち消し線 As Boolean = _フォント.Strikeout
		Dim 仮スタイル As FontStyle = FontStyle.Regular
		If 仮ボールド = True Then 仮スタイル += CType(1, FontStyle)
		If 仮イタリック = True Then 仮スタイル += CType(2, FontStyle)
		If 仮アンダーライン = True Then 仮スタイル += CType(4, FontStyle)
		If 仮打ち消し線 = True Then 仮スタイル += CType(8, FontStyle)
		Dim 仮新フォント As New Font(仮名前, 仮サイズ, 仮スタイル)
		フォント = 仮新フォント
	End Sub

	Sub New()
		set初期値()
	End Sub
End Class
