Option Strict On
Option Explicit On

''' <summary>
''' ユーザー設定（設定.Default で読み書きし、Save で保存する）
''' </summary>
Friend NotInheritable Class 設定
    Inherits Global.System.Configuration.ApplicationSettingsBase

    ''' <summary>
    ''' The single shared instance is created once, when the class is first used. It is wrapped by
    ''' Synchronized so that the indexer reads and writes, which every property below goes through,
    ''' are serialized across threads.
    ''' </summary>
    Private Shared defaultInstance As 設定 = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New 設定()), 設定)

    ''' <summary>
    ''' Every caller reads and writes settings through this one object. A Reset or Save called on
    ''' it, as 設定初期化 does, therefore changes what every later reader sees.
    ''' </summary>
    Public Shared ReadOnly Property [Default]() As 設定
        Get
            Return defaultInstance
        End Get
    End Property

    ''' <summary>
    ''' Mono は既定値のままの設定を空で書き、読み戻すと色が空（黒）になるので、全部の値を入れ直してから保存する
    ''' </summary>
    Public Overrides Sub Save()
        ' Me.Properties holds one entry for each property declared below, including the list
        ' settings that have no DefaultSettingValueAttribute. Reading each value yields the stored
        ' value, or the default if nothing was stored. Writing it straight back makes it an
        ' assigned value in this session, so the base save below receives an explicit value for
        ' every setting, not only for the ones changed since loading.
        For Each 項目 As Global.System.Configuration.SettingsProperty In Me.Properties
            ' The key is the property's own Name, so this loop needs no change when a setting is
            ' added or removed. Each getter and setter below must pass exactly the same string as
            ' its property name for the indexer to find the entry.
            Me(項目.Name) = Me(項目.Name)
        Next
        ' The base save has to run after the loop. If it ran before, the file would be written
        ' before the values were reassigned, and the reassignment would have no effect on what is
        ' saved.
        MyBase.Save()
    End Sub

    '表示中のフォルダ
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("")>  _
    Public Property dir現在() As String
        Get
            ' The indexer returns Object, so each getter casts it back to the declared type.
            ' Because of the empty-string default, a folder that was never stored reads as an
            ' empty string rather than Nothing.
            Return CType(Me("dir現在"), String)
        End Get
        Set
            ' Assigning only updates the in-memory value. Nothing reaches the user settings file
            ' until Save is called on Default.
            Me("dir現在") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("")>  _
    Public Property 戻るアドレス1() As String
        Get
            ' 戻るアドレス1 and 戻るアドレス2 are two separate string slots with the same empty default.
            ' Nothing in this class orders them or moves a value from one to the other.
            Return CType(Me("戻るアドレス1"), String)
        End Get
        Set
            Me("戻るアドレス1") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("")>  _
    Public Property 戻るアドレス2() As String
        Get
            Return CType(Me("戻るアドレス2"), String)
        End Get
        Set
            Me("戻るアドレス2") = value
        End Set
    End Property

    '取込先1（取り込み先初期値セットで補う）
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("")>  _
    Public Property コピー先フォルダパス１() As String
        Get
            ' The key uses the full-width digit １, exactly as in the property name. A key that
            ' differs even in digit width no longer matches a declared setting. After 設定初期化 calls
            ' Reset, this reads as an empty string until 取り込み先初期値セット runs, which happens there
            ' before Save.
            Return CType(Me("コピー先フォルダパス１"), String)
        End Get
        Set
            Me("コピー先フォルダパス１") = value
        End Set
    End Property

    '取込先2
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("")>  _
    Public Property コピー先フォルダパス２() As String
        Get
            ' The same rules apply here, with the full-width ２ in both the name and the key. The
            ' reset path in 設定初期化 does not assign this setting itself, so afterwards it holds the
            ' empty default unless 取り込み先初期値セット assigns it.
            Return CType(Me("コピー先フォルダパス２"), String)
        End Get
        Set
            Me("コピー先フォルダパス２") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("")>  _
    Public Property 前回保存先() As String
        Get
            ' Before anything is stored, this reads as an empty string rather than Nothing, like
            ' the other path settings above.
            Return CType(Me("前回保存先"), String)
        End Get
        Set
            Me("前回保存先") = value
        End Set
    End Property

    '一覧（未登録なら Nothing）
    <Global.System.Configuration.UserScopedSettingAttribute()>  _
    Public Property お気に入りツリー() As Global.System.Collections.Generic.List(Of フォルダ要素型)
        Get
            ' No DefaultSettingValueAttribute is given, so there is no default text for the
            ' settings system to convert. For the list to survive a save and reload, its フォルダ要素型
            ' elements must be serializable by the settings provider.
            Return CType(Me("お気に入りツリー"), Global.System.Collections.Generic.List(Of フォルダ要素型))
        End Get
        Set
            Me("お気に入りツリー") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute()>  _
    Public Property 新アルバムパスツリー() As Global.System.Collections.Generic.List(Of String)
        Get
            ' This list holds plain strings, so unlike the two other list settings it depends on
            ' no custom element type for serialization.
            Return CType(Me("新アルバムパスツリー"), Global.System.Collections.Generic.List(Of String))
        End Get
        Set
            Me("新アルバムパスツリー") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute()>  _
    Public Property クイックフォルダリスト() As Global.System.Collections.Generic.List(Of クイックフォルダノード)
        Get
            ' The elements are クイックフォルダノード objects. As with お気に入りツリー, that type has to round-trip
            ' through the settings provider's serialization for this list to come back after a
            ' restart.
            Return CType(Me("クイックフォルダリスト"), Global.System.Collections.Generic.List(Of クイックフォルダノード))
        End Get
        Set
            Me("クイックフォルダリスト") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 設定ファイルを生成しない() As Boolean
        Get
            ' The settings system converts the "False" default text to Boolean, and CType here
            ' unboxes it. The same holds for every Boolean setting below. If the indexer ever
            ' returned Nothing, CType would turn it into False, the same as the default.
            Return CType(Me("設定ファイルを生成しない"), Boolean)
        End Get
        Set
            Me("設定ファイルを生成しない") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 設定ファイルを隠す() As Boolean
        Get
            ' This flag is stored separately from 設定ファイルを生成しない. Each is read and written on its
            ' own, so both can be True at the same time.
            Return CType(Me("設定ファイルを隠す"), Boolean)
        End Get
        Set
            Me("設定ファイルを隠す") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 複数選択モード() As Boolean
        Get
            ' The default is False, and Reset in 設定初期化 sets it back to False.
            Return CType(Me("複数選択モード"), Boolean)
        End Get
        Set
            Me("複数選択モード") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property ドラッグオーバーでツリー反応する() As Boolean
        Get
            ' This is one more independent flag with a False default. Changing it takes effect in
            ' memory at once, but it is written to disk only when Save runs.
            Return CType(Me("ドラッグオーバーでツリー反応する"), Boolean)
        End Get
        Set
            Me("ドラッグオーバーでツリー反応する") = value
        End Set
    End Property

    '1:写真と同じ場所 2:デスクトップまたはドライブ直下
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
    Public Property ボツ箱の場所番号() As Integer
        Get
            ' The setter accepts any Integer. Only 1 and 2 have meanings listed above, and 1 is
            ' the value restored by Reset.
            Return CType(Me("ボツ箱の場所番号"), Integer)
        End Get
        Set
            Me("ボツ箱の場所番号") = value
        End Set
    End Property

    '1:プロパティ 2:テキスト 3:EXIF
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
    Public Property コメント記録方式() As Integer
        Get
            ' The default is 2, the text method in the list above. Other values are not rejected
            ' here.
            Return CType(Me("コメント記録方式"), Integer)
        End Get
        Set
            Me("コメント記録方式") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("47472")>  _
    Public Property EXIFタイトルID() As Integer
        Get
            ' The four EXIF ID settings each take their own default, from 47471 to 47474, and are
            ' stored and returned as plain Integers.
            Return CType(Me("EXIFタイトルID"), Integer)
        End Get
        Set
            Me("EXIFタイトルID") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("47471")>  _
    Public Property EXIFコメントID() As Integer
        Get
            Return CType(Me("EXIFコメントID"), Integer)
        End Get
        Set
            Me("EXIFコメントID") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("47473")>  _
    Public Property EXIF作成者ID() As Integer
        Get
            ' Overwriting one ID leaves the other three at their own values. Reset restores all
            ' four to their defaults together.
            Return CType(Me("EXIF作成者ID"), Integer)
        End Get
        Set
            Me("EXIF作成者ID") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("47474")>  _
    Public Property EXIF表題ID() As Integer
        Get
            Return CType(Me("EXIF表題ID"), Integer)
        End Get
        Set
            Me("EXIF表題ID") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
    Public Property 写真帳_表示形式() As Integer
        Get
            ' The default is 1. The value is returned as a plain Integer with no range limit in
            ' this class.
            Return CType(Me("写真帳_表示形式"), Integer)
        End Get
        Set
            Me("写真帳_表示形式") = value
        End Set
    End Property

    '写真帳のコメント欄
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("30")>  _
    Public Property setコメント高() As Integer
        Get
            ' The album comment box keeps its height and width as two settings, defaulting to 30
            ' and 160. The thumbnail pair below has the same defaults but is stored separately, so
            ' changing one pair leaves the other alone.
            Return CType(Me("setコメント高"), Integer)
        End Get
        Set
            Me("setコメント高") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("160")>  _
    Public Property setコメント幅() As Integer
        Get
            Return CType(Me("setコメント幅"), Integer)
        End Get
        Set
            Me("setコメント幅") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
    Public Property コメント行数() As Integer
        Get
            ' The default is 5. This value is stored apart from the box height and width, and
            ' nothing in this class keeps them in step.
            Return CType(Me("コメント行数"), Integer)
        End Get
        Set
            Me("コメント行数") = value
        End Set
    End Property

    'サムネイルのコメント欄
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("30")>  _
    Public Property setコメント高ミニ() As Integer
        Get
            ' The thumbnail comment height starts at 30, the same as the album value, but it is
            ' saved under its own key.
            Return CType(Me("setコメント高ミニ"), Integer)
        End Get
        Set
            Me("setコメント高ミニ") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("160")>  _
    Public Property setコメント幅ミニ() As Integer
        Get
            ' The thumbnail comment width starts at 160. After 設定初期化, both thumbnail values return
            ' to these defaults along with the album pair.
            Return CType(Me("setコメント幅ミニ"), Integer)
        End Get
        Set
            Me("setコメント幅ミニ") = value
        End Set
    End Property

    '0:画面フォント 1:印刷フォント
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
    Public Property コメントフォント() As Integer
        Get
            ' The default is 0. Only the choice is stored here as a number, while the two fonts
            ' are separate settings, so changing this value does not alter either font.
            Return CType(Me("コメントフォント"), Integer)
        End Get
        Set
            Me("コメントフォント") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("MS UI Gothic, 9pt")>  _
    Public Property 印刷フォント() As Global.System.Drawing.Font
        Get
            ' When nothing is stored, the default text "MS UI Gothic, 9pt" is turned into a Font
            ' object by the Font type converter.
            Return CType(Me("印刷フォント"), Global.System.Drawing.Font)
        End Get
        Set
            Me("印刷フォント") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("MS UI Gothic, 9pt")>  _
    Public Property 画面フォント() As Global.System.Drawing.Font
        Get
            ' This has the same default as 印刷フォント but is a separate value, so the screen and print
            ' fonts can be changed independently.
            Return CType(Me("画面フォント"), Global.System.Drawing.Font)
        End Get
        Set
            Me("画面フォント") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property トリミング自動() As Boolean
        Get
            ' The default is False. This flag is stored separately from トリミングサイズ, which keeps its
            ' value whether the flag is on or off.
            Return CType(Me("トリミング自動"), Boolean)
        End Get
        Set
            Me("トリミング自動") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("749")>  _
    Public Property トリミングサイズ() As Integer
        Get
            ' The default is 749, returned as an Integer. This class gives it no unit and does not
            ' bound it.
            Return CType(Me("トリミングサイズ"), Integer)
        End Get
        Set
            Me("トリミングサイズ") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property タイトル欄を表示しない() As Boolean
        Get
            ' This is an independent flag with a False default, reset to False by 設定初期化.
            Return CType(Me("タイトル欄を表示しない"), Boolean)
        End Get
        Set
            Me("タイトル欄を表示しない") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 自動回転() As Boolean
        Get
            ' This is also False by default. Like the other Boolean settings, it is unboxed by
            ' CType from the indexer's Object.
            Return CType(Me("自動回転"), Boolean)
        End Get
        Set
            Me("自動回転") = value
        End Set
    End Property

    '図形（オートシェイプ）の初期値
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("6")>  _
    Public Property 図形線太さ() As Integer
        Get
            ' The shape defaults form one group: line width 6, line colour Blue, fill colour Red,
            ' text colour Blue and arrow border width 1. Reset in 設定初期化 restores all of them
            ' together.
            Return CType(Me("図形線太さ"), Integer)
        End Get
        Set
            Me("図形線太さ") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Blue")>  _
    Public Property 図形線色() As Global.System.Drawing.Color
        Get
            ' The Color type converter turns the default text "Blue" into a named colour. Because
            ' Save rewrites every setting, this value is written to the file even while it still
            ' equals the default.
            Return CType(Me("図形線色"), Global.System.Drawing.Color)
        End Get
        Set
            Me("図形線色") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Red")>  _
    Public Property 図形背景色() As Global.System.Drawing.Color
        Get
            ' The default is "Red". It is converted and saved the same way as the line colour, and
            ' it is stored under its own key.
            Return CType(Me("図形背景色"), Global.System.Drawing.Color)
        End Get
        Set
            Me("図形背景色") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("Blue")>  _
    Public Property 図形文字色() As Global.System.Drawing.Color
        Get
            ' This has the same "Blue" default as the line colour but is a separate value, so the
            ' two can differ.
            Return CType(Me("図形文字色"), Global.System.Drawing.Color)
        End Get
        Set
            Me("図形文字色") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
    Public Property 図形矢印の枠太さ() As Integer
        Get
            ' The default is 1. This width is stored apart from the line width above and is
            ' returned as a plain Integer.
            Return CType(Me("図形矢印の枠太さ"), Integer)
        End Get
        Set
            Me("図形矢印の枠太さ") = value
        End Set
    End Property

    'PDF出力
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
    Public Property PDF画質() As Integer
        Get
            ' PDF画質 defaults to 2 and PDF出力頁数 to 100. Both are plain Integers with no range check
            ' here. The Excel settings below have the same two defaults but are stored separately.
            Return CType(Me("PDF画質"), Integer)
        End Get
        Set
            Me("PDF画質") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
    Public Property PDF出力頁数() As Integer
        Get
            ' The page count setting defaults to 100. CType would turn a Nothing value into 0, so
            ' a reader sees 0, not an error, in that case.
            Return CType(Me("PDF出力頁数"), Integer)
        End Get
        Set
            Me("PDF出力頁数") = value
        End Set
    End Property

    '1:A4片側 3:A3見開き
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
    Public Property PDFレイアウト設定() As Integer
        Get
            ' Only 1 and 3 are listed here, while the Excel sheet setting below also lists 2. The
            ' two are separate settings that share only the default 1.
            Return CType(Me("PDFレイアウト設定"), Integer)
        End Get
        Set
            Me("PDFレイアウト設定") = value
        End Set
    End Property

    'エクセル出力
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
    Public Property エクセル画質() As Integer
        Get
            ' The default is 2. It is independent of PDF画質, so changing one quality leaves the
            ' other alone.
            Return CType(Me("エクセル画質"), Integer)
        End Get
        Set
            Me("エクセル画質") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
    Public Property エクセル出力頁数() As Integer
        Get
            ' The default is 100. This is the Excel counterpart of PDF出力頁数 and is stored under its
            ' own key.
            Return CType(Me("エクセル出力頁数"), Integer)
        End Get
        Set
            Me("エクセル出力頁数") = value
        End Set
    End Property

    '1:A4片側 2:A4見開き 3:A3見開き
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
    Public Property エクセルシート設定() As Integer
        Get
            ' Three codes are listed: 1, 2 and 3. The default is 1, and the setter does not reject
            ' other values.
            Return CType(Me("エクセルシート設定"), Integer)
        End Get
        Set
            Me("エクセルシート設定") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property エクセル通し番号を出力する() As Boolean
        Get
            ' The default is False, so the value read before anything is stored is False.
            Return CType(Me("エクセル通し番号を出力する"), Boolean)
        End Get
        Set
            Me("エクセル通し番号を出力する") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("95")>  _
    Public Property 新エクセル貼付比率() As Single
        Get
            ' The value is stored as a Single. The default text "95" converts to 95.0. The catalog
            ' ratio below has the same default but its own value.
            Return CType(Me("新エクセル貼付比率"), Single)
        End Get
        Set
            Me("新エクセル貼付比率") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("12")>  _
    Public Property 新エクセル写真帳枠幅() As Single
        Get
            ' The album frame width defaults to 12 and the height below defaults to 9. Both are
            ' kept as Single values that can be set independently.
            Return CType(Me("新エクセル写真帳枠幅"), Single)
        End Get
        Set
            Me("新エクセル写真帳枠幅") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("9")>  _
    Public Property 新エクセル写真帳枠高() As Single
        Get
            ' A stored Nothing would be cast to 0 here, as with the other Single getters.
            Return CType(Me("新エクセル写真帳枠高"), Single)
        End Get
        Set
            Me("新エクセル写真帳枠高") = value
        End Set
    End Property

    'エクセルカタログ出力
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
    Public Property 新エクセルカタログ頁数() As Integer
        Get
            ' The catalog page count defaults to 100, the same as the PDF and Excel album page
            ' counts, but it is a separate setting.
            Return CType(Me("新エクセルカタログ頁数"), Integer)
        End Get
        Set
            Me("新エクセルカタログ頁数") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("95")>  _
    Public Property 新エクセルカタログ比率() As Single
        Get
            ' This catalog ratio is the Single 95.0 by default, matching 新エクセル貼付比率 while staying
            ' independent of it.
            Return CType(Me("新エクセルカタログ比率"), Single)
        End Get
        Set
            Me("新エクセルカタログ比率") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("28.97")>  _
    Public Property 新エクセルカタログ幅1() As Single
        Get
            ' The catalog sizes come as five width and height pairs with the suffixes 1, 2, 4, 8
            ' and 16. Each value is a separate Single. The defaults fall as the suffix rises, from
            ' 28.97 by 19.84 for suffix 1 to 6.55 by 4.37 for suffix 16.
            Return CType(Me("新エクセルカタログ幅1"), Single)
        End Get
        Set
            Me("新エクセルカタログ幅1") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("19.84")>  _
    Public Property 新エクセルカタログ高1() As Single
        Get
            Return CType(Me("新エクセルカタログ高1"), Single)
        End Get
        Set
            Me("新エクセルカタログ高1") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("19.58")>  _
    Public Property 新エクセルカタログ幅2() As Single
        Get
            ' The suffix 2 pair defaults to 19.58 by 14.02.
            Return CType(Me("新エクセルカタログ幅2"), Single)
        End Get
        Set
            Me("新エクセルカタログ幅2") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("14.02")>  _
    Public Property 新エクセルカタログ高2() As Single
        Get
            Return CType(Me("新エクセルカタログ高2"), Single)
        End Get
        Set
            Me("新エクセルカタログ高2") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("14.22")>  _
    Public Property 新エクセルカタログ幅4() As Single
        Get
            ' The suffix 4 pair defaults to 14.22 by 9.39. Its width and height can each be
            ' changed without touching the other.
            Return CType(Me("新エクセルカタログ幅4"), Single)
        End Get
        Set
            Me("新エクセルカタログ幅4") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("9.39")>  _
    Public Property 新エクセルカタログ高4() As Single
        Get
            ' Reset restores every pair at once, while changing one value leaves its partner and
            ' all the other pairs untouched.
            Return CType(Me("新エクセルカタログ高4"), Single)
        End Get
        Set
            Me("新エクセルカタログ高4") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("9.33")>  _
    Public Property 新エクセルカタログ幅8() As Single
        Get
            ' The suffix 8 pair defaults to 9.33 by 6.42.
            Return CType(Me("新エクセルカタログ幅8"), Single)
        End Get
        Set
            Me("新エクセルカタログ幅8") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("6.42")>  _
    Public Property 新エクセルカタログ高8() As Single
        Get
            Return CType(Me("新エクセルカタログ高8"), Single)
        End Get
        Set
            Me("新エクセルカタログ高8") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("6.55")>  _
    Public Property 新エクセルカタログ幅16() As Single
        Get
            ' The suffix 16 pair has the smallest defaults, 6.55 by 4.37, and is the last of the
            ' catalog sizes.
            Return CType(Me("新エクセルカタログ幅16"), Single)
        End Get
        Set
            Me("新エクセルカタログ幅16") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("4.37")>  _
    Public Property 新エクセルカタログ高16() As Single
        Get
            Return CType(Me("新エクセルカタログ高16"), Single)
        End Get
        Set
            Me("新エクセルカタログ高16") = value
        End Set
    End Property

    'ライセンス請求の送り先（振込通知）。このマシンを指す。請求はライセンスの仕組み（DsoModel）で止まり、キーは発行されない
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8765/claim/")>  _
    Public Property ライセンス請求サーバ() As String
        Get
            Return CType(Me("ライセンス請求サーバ"), String)
        End Get
        Set
            Me("ライセンス請求サーバ") = value
        End Set
    End Property

    '確認ダイアログ「今後表示しない」
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認1() As Boolean
        Get
            ' 確認1 to 確認50 are fifty Boolean flags with the same False default, each read and
            ' written under its own name. Reset in 設定初期化 sets them all back to False.
            Return CType(Me("確認1"), Boolean)
        End Get
        Set
            Me("確認1") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認2() As Boolean
        Get
            Return CType(Me("確認2"), Boolean)
        End Get
        Set
            Me("確認2") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認3() As Boolean
        Get
            Return CType(Me("確認3"), Boolean)
        End Get
        Set
            Me("確認3") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認4() As Boolean
        Get
            Return CType(Me("確認4"), Boolean)
        End Get
        Set
            Me("確認4") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認5() As Boolean
        Get
            Return CType(Me("確認5"), Boolean)
        End Get
        Set
            Me("確認5") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認6() As Boolean
        Get
            Return CType(Me("確認6"), Boolean)
        End Get
        Set
            Me("確認6") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認7() As Boolean
        Get
            Return CType(Me("確認7"), Boolean)
        End Get
        Set
            Me("確認7") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認8() As Boolean
        Get
            Return CType(Me("確認8"), Boolean)
        End Get
        Set
            Me("確認8") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認9() As Boolean
        Get
            Return CType(Me("確認9"), Boolean)
        End Get
        Set
            Me("確認9") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認10() As Boolean
        Get
            ' Each flag is independent, so setting one to True does not affect the others. Because
            ' Save rewrites every setting, the flags still at False are written too.
            Return CType(Me("確認10"), Boolean)
        End Get
        Set
            Me("確認10") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認11() As Boolean
        Get
            Return CType(Me("確認11"), Boolean)
        End Get
        Set
            Me("確認11") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認12() As Boolean
        Get
            Return CType(Me("確認12"), Boolean)
        End Get
        Set
            Me("確認12") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認13() As Boolean
        Get
            Return CType(Me("確認13"), Boolean)
        End Get
        Set
            Me("確認13") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認14() As Boolean
        Get
            Return CType(Me("確認14"), Boolean)
        End Get
        Set
            Me("確認14") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認15() As Boolean
        Get
            Return CType(Me("確認15"), Boolean)
        End Get
        Set
            Me("確認15") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認16() As Boolean
        Get
            Return CType(Me("確認16"), Boolean)
        End Get
        Set
            Me("確認16") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認17() As Boolean
        Get
            Return CType(Me("確認17"), Boolean)
        End Get
        Set
            Me("確認17") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認18() As Boolean
        Get
            Return CType(Me("確認18"), Boolean)
        End Get
        Set
            Me("確認18") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認19() As Boolean
        Get
            Return CType(Me("確認19"), Boolean)
        End Get
        Set
            Me("確認19") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認20() As Boolean
        Get
            ' As with the other Boolean getters, a Nothing from the indexer would become False
            ' through CType, the same as the default.
            Return CType(Me("確認20"), Boolean)
        End Get
        Set
            Me("確認20") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認21() As Boolean
        Get
            Return CType(Me("確認21"), Boolean)
        End Get
        Set
            Me("確認21") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認22() As Boolean
        Get
            Return CType(Me("確認22"), Boolean)
        End Get
        Set
            Me("確認22") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認23() As Boolean
        Get
            Return CType(Me("確認23"), Boolean)
        End Get
        Set
            Me("確認23") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認24() As Boolean
        Get
            Return CType(Me("確認24"), Boolean)
        End Get
        Set
            Me("確認24") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認25() As Boolean
        Get
            Return CType(Me("確認25"), Boolean)
        End Get
        Set
            Me("確認25") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認26() As Boolean
        Get
            Return CType(Me("確認26"), Boolean)
        End Get
        Set
            Me("確認26") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認27() As Boolean
        Get
            Return CType(Me("確認27"), Boolean)
        End Get
        Set
            Me("確認27") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認28() As Boolean
        Get
            Return CType(Me("確認28"), Boolean)
        End Get
        Set
            Me("確認28") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認29() As Boolean
        Get
            Return CType(Me("確認29"), Boolean)
        End Get
        Set
            Me("確認29") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認30() As Boolean
        Get
            ' The key string must match the property name exactly, including the number. A
            ' mismatch between getter, setter and name would leave the flag unreadable.
            Return CType(Me("確認30"), Boolean)
        End Get
        Set
            Me("確認30") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認31() As Boolean
        Get
            Return CType(Me("確認31"), Boolean)
        End Get
        Set
            Me("確認31") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認32() As Boolean
        Get
            Return CType(Me("確認32"), Boolean)
        End Get
        Set
            Me("確認32") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認33() As Boolean
        Get
            Return CType(Me("確認33"), Boolean)
        End Get
        Set
            Me("確認33") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認34() As Boolean
        Get
            Return CType(Me("確認34"), Boolean)
        End Get
        Set
            Me("確認34") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認35() As Boolean
        Get
            Return CType(Me("確認35"), Boolean)
        End Get
        Set
            Me("確認35") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認36() As Boolean
        Get
            Return CType(Me("確認36"), Boolean)
        End Get
        Set
            Me("確認36") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認37() As Boolean
        Get
            Return CType(Me("確認37"), Boolean)
        End Get
        Set
            Me("確認37") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認38() As Boolean
        Get
            Return CType(Me("確認38"), Boolean)
        End Get
        Set
            Me("確認38") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認39() As Boolean
        Get
            Return CType(Me("確認39"), Boolean)
        End Get
        Set
            Me("確認39") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認40() As Boolean
        Get
            ' From here to 確認50 the pattern is the same: a False default and no other logic.
            Return CType(Me("確認40"), Boolean)
        End Get
        Set
            Me("確認40") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認41() As Boolean
        Get
            Return CType(Me("確認41"), Boolean)
        End Get
        Set
            Me("確認41") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認42() As Boolean
        Get
            Return CType(Me("確認42"), Boolean)
        End Get
        Set
            Me("確認42") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認43() As Boolean
        Get
            Return CType(Me("確認43"), Boolean)
        End Get
        Set
            Me("確認43") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認44() As Boolean
        Get
            Return CType(Me("確認44"), Boolean)
        End Get
        Set
            Me("確認44") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認45() As Boolean
        Get
            Return CType(Me("確認45"), Boolean)
        End Get
        Set
            Me("確認45") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認46() As Boolean
        Get
            Return CType(Me("確認46"), Boolean)
        End Get
        Set
            Me("確認46") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認47() As Boolean
        Get
            Return CType(Me("確認47"), Boolean)
        End Get
        Set
            Me("確認47") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認48() As Boolean
        Get
            Return CType(Me("確認48"), Boolean)
        End Get
        Set
            Me("確認48") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認49() As Boolean
        Get
            Return CType(Me("確認49"), Boolean)
        End Get
        Set
            Me("確認49") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property 確認50() As Boolean
        Get
            ' This is the last flag. A new one needs its own property with a matching key string.
            ' The loop in Save picks it up without any change because it walks Me.Properties.
            Return CType(Me("確認50"), Boolean)
        End Get
        Set
            Me("確認50") = value
        End Set
    End Property
End Class
