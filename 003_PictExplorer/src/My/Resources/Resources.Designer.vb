Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("PictExplorer.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _00680() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_00680", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _00703() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_00703", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _010() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_010", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _011() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_011", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _021() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_021", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _026() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_026", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _054() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_054", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _055() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_055", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _083() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_083", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _102() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_102", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _110() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_110", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _149() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_149", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _150() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_150", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _152() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_152", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _165() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_165", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _170() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_170", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2010アルバム() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2010アルバム", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2010いろいろボタン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2010いろいろボタン", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2010ボツ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2010ボツ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2010リセットボタン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2010リセットボタン", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2010子フォルダ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2010子フォルダ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2010親フォルダ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2010親フォルダ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011_Help() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011_Help", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011_上のフォルダ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011_上のフォルダ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011_写真帳小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011_写真帳小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011_出力() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011_出力", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011_出力横() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011_出力横", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011_戻る() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011_戻る", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011_時計() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011_時計", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011_更新() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011_更新", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011_更新大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011_更新大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011_点灯() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011_点灯", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011_進む() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011_進む", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011_選択モード２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011_選択モード２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011エクセル() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011エクセル", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011データ化() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011データ化", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011フォルダカレンダー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011フォルダカレンダー", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011フォルダ仕分け() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011フォルダ仕分け", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011フォルダ本棚() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011フォルダ本棚", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011プラス() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011プラス", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011保存() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011保存", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011保存大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011保存大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011新エクセル保存() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011新エクセル保存", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011本棚モードタイトル() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011本棚モードタイトル", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011複数アイコンFALSE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011複数アイコンFALSE", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011複数アイコンTRUE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011複数アイコンTRUE", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011説明書() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011説明書", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011開く() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011開く", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2011黒バツ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011黒バツ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012PXP削除中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012PXP削除中", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012PXP削除大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012PXP削除大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012WINカラー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012WINカラー", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012WIN白黒() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012WIN白黒", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012いっぱい() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012いっぱい", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012いっぱい２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012いっぱい２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012いっぱい３() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012いっぱい３", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012いろいろボタン２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012いろいろボタン２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012オンオフ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012オンオフ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012オンデータ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012オンデータ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012オン複数() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012オン複数", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012クイックボタン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012クイックボタン", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012クラウド中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012クラウド中", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012ここで全部() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012ここで全部", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012ここで全部２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012ここで全部２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012ここで全部３() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012ここで全部３", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012ここで全部４() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012ここで全部４", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012ここで全部５() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012ここで全部５", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012タイトルボタン元に戻す() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012タイトルボタン元に戻す", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012タイトルボタン最大化() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012タイトルボタン最大化", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012タイトルボタン最小化() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012タイトルボタン最小化", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012タイトルボタン閉じる() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012タイトルボタン閉じる", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012タイトルボタン閉じる1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012タイトルボタン閉じる1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012タイトルメイン写真帳() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012タイトルメイン写真帳", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012タイトルメイン取込() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012タイトルメイン取込", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012タイトルメイン説明ラベル() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012タイトルメイン説明ラベル", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012タイトルラストシンプル() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012タイトルラストシンプル", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012タイトルロゴ中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012タイトルロゴ中", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012たたむ２小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012たたむ２小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012チェックオフ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012チェックオフ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012チェックオン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012チェックオン", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012トリミング() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012トリミング", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012ハンド() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012ハンド", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012ヒント() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012ヒント", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012ファイルとフォルダ２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012ファイルとフォルダ２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012ファイル中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012ファイル中", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012フォルダプラス大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012フォルダプラス大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012フォルダ中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012フォルダ中", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012フォルダ名表示() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012フォルダ名表示", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012フォルダ移動中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012フォルダ移動中", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012ページ連番() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012ページ連番", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012ヘルプバー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012ヘルプバー", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012ヘルプバー呼出() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012ヘルプバー呼出", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012ヘルプ大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012ヘルプ大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012ほていアイコン大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012ほていアイコン大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012メインアイコン３工程() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012メインアイコン３工程", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012メインアイコン中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012メインアイコン中", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012メインアイコン中取込() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012メインアイコン中取込", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012メインアイコン中取込４() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012メインアイコン中取込４", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012メインアイコン中本棚() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012メインアイコン中本棚", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012メインアイコ小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012メインアイコ小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012メイングレー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012メイングレー", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012メインコメント() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012メインコメント", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012メインメニュー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012メインメニュー", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012メイン仕分け() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012メイン仕分け", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012メイン写真帳() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012メイン写真帳", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012メイン最終写真帳() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012メイン最終写真帳", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012メイン最終取込() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012メイン最終取込", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012メイン画像() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012メイン画像", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012メニュー閉じる() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012メニュー閉じる", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012メニュー閉じる２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012メニュー閉じる２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012よく使う文字() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012よく使う文字", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012よく使う文字2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012よく使う文字2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012レイアウト大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012レイアウト大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012レイアウト小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012レイアウト小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012レイアウト自作中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012レイアウト自作中", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012レイアウト自作小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012レイアウト自作小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012レイアウト設定特大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012レイアウト設定特大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012ロゴ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012ロゴ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012ロゴ２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012ロゴ２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012上へ大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012上へ大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012仕分け横長() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012仕分け横長", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012余白中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012余白中", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012余白小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012余白小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012共有フォルダ中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012共有フォルダ中", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012再生() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012再生", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012写真アイコン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012写真アイコン", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012写真帳作る() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012写真帳作る", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012写真帳編集() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012写真帳編集", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012写真比較() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012写真比較", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012写真閲覧() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012写真閲覧", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012出力４() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012出力４", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012印刷中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012印刷中", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012取込背景白２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012取込背景白２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012図形描画() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012図形描画", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012外す() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012外す", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012展開() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012展開", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012工事写真() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012工事写真", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012幅ぴったり大1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012幅ぴったり大1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012幅ぴったり大２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012幅ぴったり大２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012幅ぴったり大３() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012幅ぴったり大３", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012幅ぴったり小１() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012幅ぴったり小１", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012幅ぴったり小２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012幅ぴったり小２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012幅ぴったり小３() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012幅ぴったり小３", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012悪魔() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012悪魔", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012戻る大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012戻る大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012押してくださいオン保存() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012押してくださいオン保存", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012押してくださいオン複数() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012押してくださいオン複数", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012文字２大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012文字２大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012文字３中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012文字３中", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012文字４() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012文字４", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012文字入れ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012文字入れ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012旗上げ中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012旗上げ中", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012旗大白() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012旗大白", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012旗大緑() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012旗大緑", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012旗大赤() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012旗大赤", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012旗大青() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012旗大青", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012旗大黄() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012旗大黄", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012旗小白() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012旗小白", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012旗小緑() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012旗小緑", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012旗小赤() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012旗小赤", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012旗小青() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012旗小青", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012旗小黄() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012旗小黄", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012明0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012明0", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012明1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012明1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012明2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012明2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012明4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012明4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012枝豆() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012枝豆", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012検索() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012検索", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012画像操作() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012画像操作", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012社内ラン中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012社内ラン中", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012移動小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012移動小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012自動生成しない() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012自動生成しない", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012自動生成する() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012自動生成する", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012設定大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012設定大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012設定小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012設定小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012購入カート() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012購入カート", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012購入中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012購入中", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012連番() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012連番", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012進む大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012進む大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012鍵() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012鍵", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012閉じるボタン小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012閉じるボタン小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _202仕分() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202仕分", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101SDカード() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101SDカード", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101WINカラー小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101WINカラー小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101winで24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101winで24", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101クイック１() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101クイック１", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101クイック２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101クイック２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101クイック３() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101クイック３", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101クイックプラス１() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101クイックプラス１", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101クイックプラス２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101クイックプラス２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101コピコメント小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101コピコメント小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101コピタイトル小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101コピタイトル小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101コピペコメント() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101コピペコメント", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101コピペタイトル() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101コピペタイトル", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101コピペ上書き() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101コピペ上書き", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101コピペ最新中コメント() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101コピペ最新中コメント", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101コピペ最新中タイトル() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101コピペ最新中タイトル", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101コピペ最新小コメント() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101コピペ最新小コメント", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101コピペ最新小タイトル() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101コピペ最新小タイトル", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101コピペ貼付け小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101コピペ貼付け小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101コピペ貼付コメント() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101コピペ貼付コメント", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101コピペ貼付タイトル() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101コピペ貼付タイトル", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101コピペ追記() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101コピペ追記", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101コピ文字16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101コピ文字16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101コピ文字24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101コピ文字24", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101コピ文字貼付24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101コピ文字貼付24", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101サイズ縮小小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101サイズ縮小小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101サブフォルダツリー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101サブフォルダツリー", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101シンプルボタン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101シンプルボタン", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101スプラッシュ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101スプラッシュ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101スプラッシュ3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101スプラッシュ3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101チェックオフ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101チェックオフ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101ツールバー大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101ツールバー大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101ツールバー小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101ツールバー小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101ツリー展開24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101ツリー展開24", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101データオン中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101データオン中", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101データオン大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101データオン大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101データオン小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101データオン小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101データ保存警告() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101データ保存警告", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101バーヘルプ小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101バーヘルプ小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101バー編集小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101バー編集小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101ひとつ上24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101ひとつ上24", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101ヒント押せ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101ヒント押せ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101ヒント普段消えてる押してください() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101ヒント普段消えてる押してください", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101プラスアルバム小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101プラスアルバム小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101プラスお気に入り小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101プラスお気に入り小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101ヘルプバーその他新() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101ヘルプバーその他新", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101ヘルプバー上() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101ヘルプバー上", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101ヘルプバー下() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101ヘルプバー下", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101ヘルプバー仕分け新() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101ヘルプバー仕分け新", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101ヘルプバー大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101ヘルプバー大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101ヘルプバー特大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101ヘルプバー特大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101ヘルプバー紹介() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101ヘルプバー紹介", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101ヘルプバー表札() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101ヘルプバー表札", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101ヘルプバー閲覧新() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101ヘルプバー閲覧新", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101ヘルプ閉じる() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101ヘルプ閉じる", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101ボタン単品() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101ボタン単品", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101ほてい中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101ほてい中", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101ほてい礼賛１() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101ほてい礼賛１", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101ほてい礼賛２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101ほてい礼賛２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101ほてい礼賛３() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101ほてい礼賛３", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101ほてい礼賛４() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101ほてい礼賛４", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101ほてい礼賛５() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101ほてい礼賛５", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101リサイズ24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101リサイズ24", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101上に移設小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101上に移設小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101並べる24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101並べる24", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101並べ替え２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101並べ替え２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101余白24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101余白24", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101保存オン３() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101保存オン３", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101保存オン4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101保存オン4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101保存できない警告３() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101保存できない警告３", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101保存できない警告４() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101保存できない警告４", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101再生24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101再生24", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101再生小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101再生小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101写真帳小１() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101写真帳小１", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101写真帳小２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101写真帳小２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101写真帳小３() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101写真帳小３", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101写真帳小４() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101写真帳小４", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101安藤戻る() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101安藤戻る", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101安藤進む() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101安藤進む", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101展開小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101展開小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101履歴中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101履歴中", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101文字コピペ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101文字コピペ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101文字コピペ２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101文字コピペ２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101文字一括24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101文字一括24", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101文字一括小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101文字一括小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101文字記入２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101文字記入２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101束ねる小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101束ねる小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101比較小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101比較小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101編集バー24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101編集バー24", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101編集バー上() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101編集バー上", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101編集バー下() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101編集バー下", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101編集バー大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101編集バー大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101編集バー特大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101編集バー特大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101編集閉じる() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101編集閉じる", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101若葉() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101若葉", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101若葉小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101若葉小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101貼付け() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101貼付け", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101貼付け24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101貼付け24", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101閉じる24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101閉じる24", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2102工程さん() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2102工程さん", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2104_ダウンロード() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2104_ダウンロード", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2106データ保存オフ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2106データ保存オフ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2208五分割() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2208五分割", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2208四分割() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2208四分割", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2210向き自動() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2210向き自動", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2210選択なし() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2210選択なし", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2210選択中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2210選択中", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _239() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_239", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _240() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_240", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _241() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_241", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _242() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_242", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _243() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_243", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _244() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_244", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _245() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_245", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _279() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_279", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _331() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_331", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _366() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_366", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _374() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_374", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _380() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_380", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _487() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_487", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _491() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_491", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _496() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_496", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _497() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_497", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _498() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_498", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _499() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_499", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _502() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_502", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _5021() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_5021", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _503() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_503", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _506() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_506", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _526() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_526", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _527() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_527", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _528() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_528", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _529() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_529", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _530() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_530", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _531() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_531", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _532() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_532", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _533() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_533", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _5331() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_5331", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _534() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_534", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _5341() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_5341", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _535() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_535", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _536() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_536", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _5361() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_5361", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _537() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_537", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _538() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_538", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _539() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_539", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _541() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_541", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _542() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_542", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _543() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_543", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _544() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_544", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _545() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_545", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _546() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_546", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _547() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_547", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _548() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_548", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _549() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_549", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _5491() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_5491", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _550() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_550", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _5501() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_5501", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _551() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_551", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _552() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_552", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _553() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_553", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _563() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_563", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _573() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_573", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _576() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_576", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _577() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_577", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _578() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_578", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _580() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_580", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _581() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_581", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _582() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_582", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _583() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_583", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _584() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_584", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _585() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_585", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _586() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_586", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _587() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_587", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _589() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_589", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _590() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_590", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _591() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_591", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _593() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_593", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _594() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_594", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _595() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_595", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _596() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_596", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _597() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_597", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _598() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_598", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _601() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_601", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _602() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_602", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _603() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_603", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _604() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_604", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _605() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_605", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _607() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_607", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _608() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_608", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _609() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_609", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _610() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_610", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _611() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_611", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _612() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_612", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _613() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_613", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _614() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_614", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _615() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_615", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _616() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_616", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _622() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_622", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _623() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_623", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _624() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_624", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _629() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_629", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _630() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_630", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _631() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_631", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _632() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_632", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _634() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_634", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _635() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_635", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _637() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_637", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _638() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_638", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _639() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_639", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _640() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_640", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _641() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_641", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _642() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_642", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _643() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_643", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _644() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_644", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _646() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_646", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _649() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_649", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _650() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_650", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _651() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_651", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _656() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_656", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _657() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_657", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _658() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_658", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _659() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_659", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _660() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_660", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _661() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_661", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _662() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_662", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _665() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_665", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _666() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_666", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _669() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_669", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _670() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_670", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _706() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_706", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CanvasScaleHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CanvasScaleHS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property eps_closedHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("eps_closedHS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property EXIFの仮ファイル名() As String
            Get
                Return ResourceManager.GetString("EXIFの仮ファイル名", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property FontDialogHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FontDialogHS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Help() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Help", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MoveFolderHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MoveFolderHS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MoveToFolderHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MoveToFolderHS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property openHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("openHS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property pageNumberHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pageNumberHS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property PDF写真埋込の仮ファイル名() As String
            Get
                Return ResourceManager.GetString("PDF写真埋込の仮ファイル名", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PreviousPageHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PreviousPageHS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PrintHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PrintHS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PrintPreviewHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PrintPreviewHS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property screen_rotate() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("screen_rotate", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Textbox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Textbox", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property WS000001() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("WS000001", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property XL図形埋込の仮ファイル名() As String
            Get
                Return ResourceManager.GetString("XL図形埋込の仮ファイル名", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アイコン_jpg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン_jpg", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property あかだま() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("あかだま", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アルバム_プラス() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アルバム_プラス", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アルバム_大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アルバム_大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アルバム_小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アルバム_小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property アルバム_開く() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アルバム_開く", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property アルバムファイルの拡張子() As String
            Get
                Return ResourceManager.GetString("アルバムファイルの拡張子", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property インデックス_赤() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("インデックス_赤", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property インデックス_青() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("インデックス_青", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property エクセル書式ファイル名() As String
            Get
                Return ResourceManager.GetString("エクセル書式ファイル名", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property エクセル書式ファイル名新() As String
            Get
                Return ResourceManager.GetString("エクセル書式ファイル名新", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property カタログファイルの名前() As String
            Get
                Return ResourceManager.GetString("カタログファイルの名前", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property くろだま() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("くろだま", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property ゴミ箱フォルダの名称() As String
            Get
                Return ResourceManager.GetString("ゴミ箱フォルダの名称", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property コメントファイルの頭文字() As String
            Get
                Return ResourceManager.GetString("コメントファイルの頭文字", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property サム_XP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("サム_XP", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property サム_カタログ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("サム_カタログ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property サム_リスト() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("サム_リスト", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property サム_詳細() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("サム_詳細", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property サム_詳細リスト() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("サム_詳細リスト", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property チェック緑() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("チェック緑", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property チェック赤() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("チェック赤", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property てれおぺ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("てれおぺ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property テレオペ３() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("テレオペ３", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property テレオペ４() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("テレオペ４", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ノーファイル() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ノーファイル", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ノーファイル２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ノーファイル２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property パネル_上() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("パネル_上", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property パネル_下() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("パネル_下", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property パネル_右() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("パネル_右", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property パネル_左() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("パネル_左", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property フォルダ_大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("フォルダ_大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property フォルダ_小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("フォルダ_小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property フォルダプラス_仮() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("フォルダプラス_仮", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property フォルダプラス_青() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("フォルダプラス_青", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property フォルダ以下写真帳_緑() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("フォルダ以下写真帳_緑", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property フォルダ写真帳_緑() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("フォルダ写真帳_緑", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property フォルダ移動() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("フォルダ移動", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property フォルダ順ファイルの名前() As String
            Get
                Return ResourceManager.GetString("フォルダ順ファイルの名前", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property プラスアイコン() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("プラスアイコン", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ボツ箱_中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ボツ箱_中", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ボツ箱_大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ボツ箱_大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ボツ箱_小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ボツ箱_小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property マイピク_大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("マイピク_大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property マイピク_小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("マイピク_小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property マウス閉じた手() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("マウス閉じた手", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property マウス開いた手() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("マウス開いた手", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property マウス開いた手1() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("マウス開いた手1", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property メモ帳MSGファイル名() As String
            Get
                Return ResourceManager.GetString("メモ帳MSGファイル名", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ラベル_スタンダード() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ラベル_スタンダード", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ラベル_プロ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ラベル_プロ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 写真帳_１２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("写真帳_１２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 写真帳_２４() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("写真帳_２４", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 写真帳_３右() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("写真帳_３右", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 写真帳_３左() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("写真帳_３左", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 写真帳_６内() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("写真帳_６内", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 写真帳_６外() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("写真帳_６外", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 写真帳_白() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("写真帳_白", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 写真帳_赤() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("写真帳_赤", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 写真帳みどり() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("写真帳みどり", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 写真帳全部() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("写真帳全部", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 写真帳表示() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("写真帳表示", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 写真帳選択() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("写真帳選択", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 削除_小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("削除_小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 印刷アイコン_小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("印刷アイコン_小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 回転_１８０() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("回転_１８０", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 回転_右() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("回転_右", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 回転_左() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("回転_左", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property 図形の拡張子() As String
            Get
                Return ResourceManager.GetString("図形の拡張子", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 小ボタン１２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("小ボタン１２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 小ボタン１３() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("小ボタン１３", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 小ボタン１９() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("小ボタン１９", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property 工事概要ファイルの名前() As String
            Get
                Return ResourceManager.GetString("工事概要ファイルの名前", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 未分類_小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("未分類_小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property 本棚ファイルの名前() As String
            Get
                Return ResourceManager.GetString("本棚ファイルの名前", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 空ファイル_大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("空ファイル_大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 縮小１() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("縮小１", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 縮小２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("縮小２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 縮小３() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("縮小３", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 縮小４() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("縮小４", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 縮小５() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("縮小５", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 縮小６() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("縮小６", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 縮小７() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("縮小７", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property 自動回転の仮ファイル名() As String
            Get
                Return ResourceManager.GetString("自動回転の仮ファイル名", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 色_文字() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("色_文字", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 色_線() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("色_線", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 色_背景() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("色_背景", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property 表紙の拡張子() As String
            Get
                Return ResourceManager.GetString("表紙の拡張子", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 読込エラー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("読込エラー", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property 豆図の拡張子() As String
            Get
                Return ResourceManager.GetString("豆図の拡張子", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 鍵４() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("鍵４", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 開くアイコン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("開くアイコン", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 順_前面() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("順_前面", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 順_最前面() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("順_最前面", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 順_最背面() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("順_最背面", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 順_背面() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("順_背面", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
