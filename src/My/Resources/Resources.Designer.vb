Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("VELLEVIK.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _001タイトル枠03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_001タイトル枠03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _001タイトル枠２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_001タイトル枠２", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _001罫線設定用() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_001罫線設定用", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _002Help() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_002Help", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _002カレンダー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_002カレンダー", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _002保存() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_002保存", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _002印刷() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_002印刷", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _002安藤戻る() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_002安藤戻る", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _002安藤進む() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_002安藤進む", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _002新規() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_002新規", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _002新規2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_002新規2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _002画面更新() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_002画面更新", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _002画面更新2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_002画面更新2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _002開く() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_002開く", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _003() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_003", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _003写真() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_003写真", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _003列削除() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_003列削除", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _003列幅() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_003列幅", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _003列挿入() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_003列挿入", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _003検索() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_003検索", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _003画面サイズ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_003画面サイズ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _003行削除2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_003行削除2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _003行挿入() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_003行挿入", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _003行高さ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_003行高さ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004カラフル() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004カラフル", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004ツールバー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004ツールバー", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004フォント() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004フォント", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004やすみ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004やすみ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004印刷プレビュー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004印刷プレビュー", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004図形() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004図形", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004帳票() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004帳票", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004田() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004田", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004線ダッシュ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004線ダッシュ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004線太() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004線太", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004線太0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004線太0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004線太1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004線太1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004線太2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004線太2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004線太3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004線太3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004線太4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004線太4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004線太6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004線太6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004線太8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004線太8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004線点線() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004線点線", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004線種() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004線種", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004罫線上4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004罫線上4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004罫線上のみ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004罫線上のみ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004罫線上下線() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004罫線上下線", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004罫線上太() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004罫線上太", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004罫線下のみ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004罫線下のみ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004罫線下太() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004罫線下太", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004罫線下極太() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004罫線下極太", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004罫線中タテ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004罫線中タテ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004罫線中のみ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004罫線中のみ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004罫線中ヨコ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004罫線中ヨコ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004罫線二重線() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004罫線二重線", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004罫線右のみ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004罫線右のみ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004罫線外のみ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004罫線外のみ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004罫線外枠() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004罫線外枠", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004罫線左4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004罫線左4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004罫線左のみ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004罫線左のみ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004罫線左太() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004罫線左太", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004罫線無() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004罫線無", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004罫線田() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004罫線田", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004鍵() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004鍵", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004開閉上() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004開閉上", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004開閉下() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004開閉下", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004開閉右() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004開閉右", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _004開閉左() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004開閉左", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _005色セル() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_005色セル", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _005色文字() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_005色文字", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _005色線() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_005色線", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _007migi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_007migi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _007sita() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_007sita", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _007カラフル() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_007カラフル", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _007透明ハンドル() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_007透明ハンドル", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _007透明ハンドル2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_007透明ハンドル2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _007閉じる() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_007閉じる", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _008レイヤー0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_008レイヤー0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _008レイヤー1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_008レイヤー1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _008レイヤー2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_008レイヤー2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _008レイヤー3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_008レイヤー3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _008レイヤー4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_008レイヤー4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _008レイヤーA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_008レイヤーA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _008レイヤーB() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_008レイヤーB", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _008レイヤーC() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_008レイヤーC", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _008レイヤーD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_008レイヤーD", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _008レイヤーE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_008レイヤーE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _008レイヤーオフ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_008レイヤーオフ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _008レイヤーオフA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_008レイヤーオフA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _008レイヤーオフB() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_008レイヤーオフB", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _008レイヤーオフC() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_008レイヤーオフC", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _008レイヤーオフD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_008レイヤーオフD", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _008レイヤーオフE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_008レイヤーオフE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _009バ1矢() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_009バ1矢", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _009バ2角() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_009バ2角", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _009バ3面() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_009バ3面", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _009バ4片面() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_009バ4片面", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _009バ5角矢() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_009バ5角矢", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _009バ6ブロ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_009バ6ブロ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _009パレット() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_009パレット", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _009作図セルボタン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_009作図セルボタン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _009作図バーボタン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_009作図バーボタン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _009作図ブロボタン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_009作図ブロボタン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _009作図実線ボタン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_009作図実線ボタン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _009作図点線ボタン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_009作図点線ボタン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _009作図連結ボタン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_009作図連結ボタン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _009作図選択ボタン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_009作図選択ボタン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _009傾斜垂直() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_009傾斜垂直", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _009傾斜斜め() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_009傾斜斜め", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _009塗潰白() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_009塗潰白", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _009塗潰透() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_009塗潰透", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _009塗潰黒() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_009塗潰黒", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _010パネルメイン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_010パネルメイン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _010パネル表ハンコ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_010パネル表ハンコ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _010パネル表上下() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_010パネル表上下", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _010パネル表単枠() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_010パネル表単枠", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _010パネル表左右() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_010パネル表左右", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _010新タイトル枠() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_010新タイトル枠", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _011サイズ変更() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_011サイズ変更", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _011休日ボタン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_011休日ボタン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _011列増() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_011列増", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _011列減() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_011列減", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _011帳票() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_011帳票", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _011期間() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_011期間", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _011期間戻す() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_011期間戻す", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _011期間進める() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_011期間進める", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _011用紙ボタン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_011用紙ボタン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _011罫線() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_011罫線", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _011行増() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_011行増", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _011行減() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_011行減", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _011設定() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_011設定", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _012いろいろアイコン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_012いろいろアイコン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _012スプラッシュ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_012スプラッシュ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _012休日設定() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_012休日設定", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _012作図ネットバー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_012作図ネットバー", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _012作図設定ネット() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_012作図設定ネット", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _012作図設定行のタテ位置() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_012作図設定行のタテ位置", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _012作業日２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_012作業日２", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _012全体() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_012全体", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _012全体3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_012全体3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _012全体4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_012全体4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _012半日() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_012半日", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _012印刷範囲２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_012印刷範囲２", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _012各部文字() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_012各部文字", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _012各部罫線() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_012各部罫線", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _012工程枠() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_012工程枠", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _012左上() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_012左上", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _012幅広げる() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_012幅広げる", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _012幅縮める() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_012幅縮める", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _012改行ボタン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_012改行ボタン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _012改行ボタン小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_012改行ボタン小", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _012文字書式() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_012文字書式", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _012日付け欄() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_012日付け欄", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _012用紙行列2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_012用紙行列2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013tテキスト() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013tテキスト", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013オプションスイッチ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013オプションスイッチ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013ズーム100() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013ズーム100", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013スナップ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013スナップ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013スナップ半日() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013スナップ半日", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013スナップ図形() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013スナップ図形", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013タイトル1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013タイトル1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013タイトル2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013タイトル2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013タイトル3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013タイトル3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013タイトル4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013タイトル4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013タイトル5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013タイトル5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013タイトル6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013タイトル6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013タイトル7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013タイトル7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013タテラベル() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013タテラベル", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013バー図形() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013バー図形", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013ブロックU矢印() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013ブロックU矢印", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013ブロック矢印() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013ブロック矢印", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013ヨコラベル() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013ヨコラベル", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013レイアウト() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013レイアウト", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013円() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013円", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013吹き出し() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013吹き出し", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013文字サイズ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013文字サイズ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013文字配置() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013文字配置", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013日付け欄表示() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013日付け欄表示", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013用紙A1タテ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013用紙A1タテ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013用紙A1ヨコ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013用紙A1ヨコ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013用紙A2タテ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013用紙A2タテ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013用紙A2ヨコ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013用紙A2ヨコ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013用紙A3タテ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013用紙A3タテ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013用紙A3ヨコ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013用紙A3ヨコ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013用紙A4タテ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013用紙A4タテ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013用紙A4ヨコ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013用紙A4ヨコ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013直線() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013直線", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013矢印() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013矢印", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013移動ハンドル黄() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013移動ハンドル黄", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013線色設定() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013線色設定", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013色円文字() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013色円文字", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013配置() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013配置", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _013雲マーク() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013雲マーク", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015クリックボタン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015クリックボタン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015スタンプ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015スタンプ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015スタンプひし() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015スタンプひし", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015スタンプ三角() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015スタンプ三角", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015スタンプ円() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015スタンプ円", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015スタンプ四角() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015スタンプ四角", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015スプラッシュ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015スプラッシュ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015スポイト選ぶ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015スポイト選ぶ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015タイトル上下分割() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015タイトル上下分割", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015タイトル上枠比率() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015タイトル上枠比率", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015タイトル枠() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015タイトル枠", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015タイトル枠幅() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015タイトル枠幅", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015タイトル枠高() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015タイトル枠高", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015デフォルト線設定() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015デフォルト線設定", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015ハッチ説明用() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015ハッチ説明用", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015ファイルアイコン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015ファイルアイコン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015ペン選ぶ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015ペン選ぶ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015ボタン期間広げる() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015ボタン期間広げる", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015ボタン期間縮める() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015ボタン期間縮める", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015マイルひし形() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015マイルひし形", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015マイル下向() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015マイル下向", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015マイル円() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015マイル円", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015マイル四角() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015マイル四角", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015作図１() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015作図１", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015作図2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015作図2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015作図設定３() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015作図設定３", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015作図設定４() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015作図設定４", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015作図設定説明用() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015作図設定説明用", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015作図説明5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015作図説明5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015作成期間() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015作成期間", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015初期() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015初期", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015初期設定() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015初期設定", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015図形びっくり() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015図形びっくり", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015寸法たて() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015寸法たて", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015寸法ヨコ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015寸法ヨコ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015帳票タイトル() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015帳票タイトル", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015帳票中下() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015帳票中下", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015帳票右() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015帳票右", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015帳票左() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015帳票左", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015帳票日付() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015帳票日付", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015日付け行高さ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015日付け行高さ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015枠線設定() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015枠線設定", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015用紙設定図() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015用紙設定図", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015線太さ説明用() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015線太さ説明用", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015行列説明用() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015行列説明用", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015連続数値() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015連続数値", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _015部位ごとのフォント() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_015部位ごとのフォント", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _016スタンプアイコン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_016スタンプアイコン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _016スナップ半日オフ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_016スナップ半日オフ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _016スナップ半日オン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_016スナップ半日オン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _016スナップ図形オフ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_016スナップ図形オフ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _016スナップ図形オン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_016スナップ図形オン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _016スポイトアイコン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_016スポイトアイコン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _016ペンアイコン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_016ペンアイコン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _016中上() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_016中上", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _016中下() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_016中下", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _016中中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_016中中", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _016全体フォント() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_016全体フォント", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _016右上() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_016右上", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _016右下() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_016右下", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _016右中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_016右中", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _016左上() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_016左上", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _016左下() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_016左下", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _016左中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_016左中", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _016曜日アイコン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_016曜日アイコン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _016書式セル結合() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_016書式セル結合", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _016最前面に移動() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_016最前面に移動", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _016最背面に移動() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_016最背面に移動", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _016特殊アイコン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_016特殊アイコン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _016行初期設定説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_016行初期設定説明", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _016連続単発() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_016連続単発", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _016連続数値アイコン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_016連続数値アイコン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _016連続連続() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_016連続連続", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _017バーブロ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_017バーブロ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _017バー片面() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_017バー片面", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _017バー矢矢() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_017バー矢矢", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _017バー角斜() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_017バー角斜", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _017バー角矢() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_017バー角矢", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _017バー角角() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_017バー角角", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _017バー角面() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_017バー角面", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _017バ無矢矢() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_017バ無矢矢", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _017出来高() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_017出来高", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _017出来高説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_017出来高説明", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _017図スナップオフ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_017図スナップオフ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _017図スナップオン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_017図スナップオン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _017日区割() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_017日区割", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _017日区割説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_017日区割説明", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _017進捗() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_017進捗", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _018ズーム() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_018ズーム", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _018セルの余白() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_018セルの余白", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _018なし枠線() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_018なし枠線", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _018なし背景() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_018なし背景", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _018布袋メニュー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_018布袋メニュー", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _018連続単発() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_018連続単発", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _018連続連続() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_018連続連続", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _019スポイトアイコン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_019スポイトアイコン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _019デフォルト線設定() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_019デフォルト線設定", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _019ドット説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_019ドット説明", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _019余白アイコン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_019余白アイコン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _020サイズ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_020サイズ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _020フォント() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_020フォント", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _020列の幅() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_020列の幅", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _020文字書式() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_020文字書式", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _020文字書式できない() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_020文字書式できない", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _020文字配置() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_020文字配置", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _020行高さ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_020行高さ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _021PDF() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_021PDF", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _021文字サイズ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_021文字サイズ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _021文字配置() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_021文字配置", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _022ハミダシ縮小説明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_022ハミダシ縮小説明", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _022ハミダシ縮小説明2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_022ハミダシ縮小説明2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _022ハミダシ縮小説明3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_022ハミダシ縮小説明3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _022ハミダシ縮小説明5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_022ハミダシ縮小説明5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _022ハミダシ縮小説明6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_022ハミダシ縮小説明6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _022ハミダシ縮小説明7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_022ハミダシ縮小説明7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _023全体変形大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_023全体変形大", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _023全体変形小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_023全体変形小", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _024購入カート() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_024購入カート", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2010たてマイル() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2010たてマイル", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2010どっち() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2010どっち", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2010ページ分割() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2010ページ分割", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2010リセットボタン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2010リセットボタン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2010休日カラフル2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2010休日カラフル2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2010休日白黒2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2010休日白黒2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2010印刷禁止() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2010印刷禁止", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2010四角形() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2010四角形", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2010多角形() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2010多角形", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2010影付枠() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2010影付枠", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2010接続波線() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2010接続波線", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2010接続直線() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2010接続直線", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2010新規作成() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2010新規作成", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2010曲円() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2010曲円", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2010曲線() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2010曲線", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2010波線にする() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2010波線にする", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2010縦書き() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2010縦書き", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2010縦書き２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2010縦書き２", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012設定大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012設定大", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2012設定小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012設定小", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2022_01jpg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2022_01jpg", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2022_01タイトル画面() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2022_01タイトル画面", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2101コピペ貼付タイトル() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101コピペ貼付タイトル", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209ボタン実働線() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209ボタン実働線", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカーボタン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカーボタン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー円() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー円", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー四角() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー四角", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー塗潰() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー塗潰", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー太() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー太", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー極太() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー極太", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー矢印() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー矢印", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種12", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種13", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種21", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種22() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種22", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種23() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種23", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種31() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種31", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種33() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種33", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種41() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種41", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種42() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種42", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種43() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種43", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種51() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種51", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種52() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種52", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種53() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種53", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種61() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種61", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種62() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種62", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種63() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種63", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種71() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種71", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種72() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種72", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種73() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種73", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種81() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種81", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種82() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種82", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー種83() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー種83", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー細() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー細", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209マーカー線() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209マーカー線", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209三重201() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209三重201", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209三重202() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209三重202", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209三重203() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209三重203", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209三重204() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209三重204", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209三重205() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209三重205", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209三重206() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209三重206", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209三重207() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209三重207", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209三重208() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209三重208", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209三重209() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209三重209", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209三重210() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209三重210", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209三重211() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209三重211", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209三重212() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209三重212", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209二重101() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209二重101", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209二重102() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209二重102", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209二重103() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209二重103", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209二重104() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209二重104", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209二重105() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209二重105", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209二重106() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209二重106", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209二重107() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209二重107", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209二重108() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209二重108", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209二重109() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209二重109", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209二重110() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209二重110", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209二重111() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209二重111", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209二重112() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209二重112", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209目立つボタン円() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209目立つボタン円", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209目立つボタン四角() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209目立つボタン四角", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209目立つボタン矢印() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209目立つボタン矢印", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209目立つボタン線() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209目立つボタン線", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209蛍光ボタン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209蛍光ボタン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209蛍光色00なし() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209蛍光色00なし", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209蛍光色01マゼンダ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209蛍光色01マゼンダ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209蛍光色02赤() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209蛍光色02赤", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209蛍光色03青() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209蛍光色03青", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209蛍光色04みどり() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209蛍光色04みどり", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209蛍光色05むらさき() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209蛍光色05むらさき", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209蛍光色06きいろ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209蛍光色06きいろ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209蛍光色07オレンジ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209蛍光色07オレンジ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209蛍光色08灰濃() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209蛍光色08灰濃", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209蛍光色09灰薄() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209蛍光色09灰薄", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2209蛍光色10白() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2209蛍光色10白", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2210ページ分割() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2210ページ分割", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2210ページ分割G() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2210ページ分割G", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2210ページ分割G２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2210ページ分割G２", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2210ページ分割G３() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2210ページ分割G３", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2507交互白灰() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2507交互白灰", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _5491() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_5491", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _5501() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_5501", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property _かぎ() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_かぎ", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _工事写真() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_工事写真", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _折れ線() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_折れ線", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _説明書() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_説明書", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CopyHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CopyHS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DeleteHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DeleteHS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property てれおぺ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("てれおぺ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property てれおぺ２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("てれおぺ２", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property テレオペの無料アイコン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("テレオペの無料アイコン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property テレオペの無料アイコン__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("テレオペの無料アイコン__1_", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property トリミング太アイコン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("トリミング太アイコン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 初心者マークのアイコン素材__5_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("初心者マークのアイコン素材__5_", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 初心者マークのアイコン素材__6_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("初心者マークのアイコン素材__6_", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 画面トリム透明() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("画面トリム透明", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 読込エラー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("読込エラー", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 鍵４() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("鍵４", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
