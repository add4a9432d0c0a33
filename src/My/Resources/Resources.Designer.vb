Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Public Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("かんたん自動車販売管理.Resources", GetType(Resources).Assembly)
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
        Public Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;tr&gt;&lt;td&gt;#ID#&lt;/td&gt;&lt;td&gt;#車名#&lt;/td&gt;&lt;td&gt;#色#&lt;/td&gt;&lt;td&gt;#走行#&lt;/td&gt;&lt;td&gt;#点#&lt;/td&gt;&lt;td&gt;#仕入時車検#&lt;/td&gt;&lt;td&gt;#仕入日#&lt;/td&gt;&lt;td&gt;#仕入先#&lt;/td&gt;&lt;td&gt;#仕入先住所#&lt;/td&gt;&lt;td&gt;#年式#&lt;/td&gt;&lt;td&gt;#型式#&lt;/td&gt;&lt;td&gt;#車体番号#&lt;/td&gt;&lt;td&gt;#仕入時登録番号#&lt;/td&gt;&lt;td&gt;#仕入先電話番号#&lt;/td&gt;&lt;td&gt;#仕入車体税込#&lt;/td&gt;&lt;td&gt;#売上車体税込#&lt;/td&gt;&lt;td&gt;#売上日#&lt;/td&gt;&lt;td&gt;#売先#&lt;/td&gt;&lt;td&gt;#売先住所#&lt;/td&gt;&lt;td&gt;#粗利#&lt;/td&gt;&lt;td&gt;#売上時登録番号#&lt;/td&gt;&lt;td&gt;#売先電話番号#&lt;/td&gt;&lt;/tr&gt;
        '''.
        '''</summary>
        Public ReadOnly Property 雛形_レポート_Contents() As String
            Get
                Return ResourceManager.GetString("雛形_レポート_Contents", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;/table&gt;
        '''&lt;p&gt;#フッター#&lt;/p&gt;
        '''&lt;/body&gt;
        '''&lt;/html&gt;
        '''.
        '''</summary>
        Public ReadOnly Property 雛形_レポート_Footer() As String
            Get
                Return ResourceManager.GetString("雛形_レポート_Footer", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;html&gt;
        '''&lt;head&gt;
        '''&lt;meta http-equiv=&quot;Content-Type&quot; content=&quot;text/html; charset=Shift_JIS&quot;&gt;
        '''&lt;title&gt;レポート&lt;/title&gt;
        '''&lt;/head&gt;
        '''&lt;body&gt;
        '''&lt;h1&gt;レポート&lt;/h1&gt;
        '''&lt;table border=&quot;1&quot;&gt;
        '''&lt;tr&gt;&lt;th&gt;ID&lt;/th&gt;&lt;th&gt;車名&lt;/th&gt;&lt;th&gt;色&lt;/th&gt;&lt;th&gt;走行&lt;/th&gt;&lt;th&gt;点&lt;/th&gt;&lt;th&gt;仕入時車検&lt;/th&gt;&lt;th&gt;仕入日&lt;/th&gt;&lt;th&gt;仕入先&lt;/th&gt;&lt;th&gt;仕入先住所&lt;/th&gt;&lt;th&gt;年式&lt;/th&gt;&lt;th&gt;型式&lt;/th&gt;&lt;th&gt;車体番号&lt;/th&gt;&lt;th&gt;仕入時登録番号&lt;/th&gt;&lt;th&gt;仕入先電話番号&lt;/th&gt;&lt;th&gt;仕入車体税込&lt;/th&gt;&lt;th&gt;売上車体税込&lt;/th&gt;&lt;th&gt;売上日&lt;/th&gt;&lt;th&gt;売先&lt;/th&gt;&lt;th&gt;売先住所&lt;/th&gt;&lt;th&gt;粗利&lt;/th&gt;&lt;th&gt;売上時登録番号&lt;/th&gt;&lt;th&gt;売先電話番号&lt;/th&gt;&lt;/tr&gt;
        '''.
        '''</summary>
        Public ReadOnly Property 雛形_レポート_Header() As String
            Get
                Return ResourceManager.GetString("雛形_レポート_Header", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Public ReadOnly Property 雛形_レポートEXCEL() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("雛形_レポートEXCEL", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;tr&gt;&lt;td&gt;#ID#&lt;/td&gt;&lt;td&gt;#車名#&lt;/td&gt;&lt;td&gt;#色#&lt;/td&gt;&lt;td&gt;#仕入時車検#&lt;/td&gt;&lt;td&gt;#仕入日#&lt;/td&gt;&lt;td&gt;#仕入先#&lt;/td&gt;&lt;td&gt;#仕入先住所#&lt;/td&gt;&lt;td&gt;#年式#&lt;/td&gt;&lt;td&gt;#型式#&lt;/td&gt;&lt;td&gt;#車体番号#&lt;/td&gt;&lt;td&gt;#仕入時登録番号#&lt;/td&gt;&lt;td&gt;#仕入先電話番号#&lt;/td&gt;&lt;td&gt;#売上日#&lt;/td&gt;&lt;td&gt;#売先#&lt;/td&gt;&lt;td&gt;#売先住所#&lt;/td&gt;&lt;td&gt;#売上時登録番号#&lt;/td&gt;&lt;td&gt;#売先電話番号#&lt;/td&gt;&lt;/tr&gt;
        '''.
        '''</summary>
        Public ReadOnly Property 雛形_古物台帳_Contents() As String
            Get
                Return ResourceManager.GetString("雛形_古物台帳_Contents", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;/table&gt;
        '''&lt;p&gt;#フッター#&lt;/p&gt;
        '''&lt;/body&gt;
        '''&lt;/html&gt;
        '''.
        '''</summary>
        Public ReadOnly Property 雛形_古物台帳_Footer() As String
            Get
                Return ResourceManager.GetString("雛形_古物台帳_Footer", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;html&gt;
        '''&lt;head&gt;
        '''&lt;meta http-equiv=&quot;Content-Type&quot; content=&quot;text/html; charset=Shift_JIS&quot;&gt;
        '''&lt;title&gt;古物台帳&lt;/title&gt;
        '''&lt;/head&gt;
        '''&lt;body&gt;
        '''&lt;h1&gt;古物台帳&lt;/h1&gt;
        '''&lt;table border=&quot;1&quot;&gt;
        '''&lt;tr&gt;&lt;th&gt;ID&lt;/th&gt;&lt;th&gt;車名&lt;/th&gt;&lt;th&gt;色&lt;/th&gt;&lt;th&gt;仕入時車検&lt;/th&gt;&lt;th&gt;仕入日&lt;/th&gt;&lt;th&gt;仕入先&lt;/th&gt;&lt;th&gt;仕入先住所&lt;/th&gt;&lt;th&gt;年式&lt;/th&gt;&lt;th&gt;型式&lt;/th&gt;&lt;th&gt;車体番号&lt;/th&gt;&lt;th&gt;仕入時登録番号&lt;/th&gt;&lt;th&gt;仕入先電話番号&lt;/th&gt;&lt;th&gt;売上日&lt;/th&gt;&lt;th&gt;売先&lt;/th&gt;&lt;th&gt;売先住所&lt;/th&gt;&lt;th&gt;売上時登録番号&lt;/th&gt;&lt;th&gt;売先電話番号&lt;/th&gt;&lt;/tr&gt;
        '''.
        '''</summary>
        Public ReadOnly Property 雛形_古物台帳_Header() As String
            Get
                Return ResourceManager.GetString("雛形_古物台帳_Header", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;tr&gt;&lt;td&gt;#ID#&lt;/td&gt;&lt;td&gt;#区分#&lt;/td&gt;&lt;td&gt;#名称#&lt;/td&gt;&lt;td&gt;#敬称#&lt;/td&gt;&lt;td&gt;#連名1#&lt;/td&gt;&lt;td&gt;#1敬称#&lt;/td&gt;&lt;td&gt;#連名2#&lt;/td&gt;&lt;td&gt;#2敬称#&lt;/td&gt;&lt;td&gt;#郵便番号#&lt;/td&gt;&lt;td&gt;#住所#&lt;/td&gt;&lt;/tr&gt;
        '''.
        '''</summary>
        Public ReadOnly Property 雛形_宛名リスト_Contents() As String
            Get
                Return ResourceManager.GetString("雛形_宛名リスト_Contents", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;/table&gt;
        '''&lt;p&gt;#フッター#&lt;/p&gt;
        '''&lt;/body&gt;
        '''&lt;/html&gt;
        '''.
        '''</summary>
        Public ReadOnly Property 雛形_宛名リスト_Footer() As String
            Get
                Return ResourceManager.GetString("雛形_宛名リスト_Footer", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;html&gt;
        '''&lt;head&gt;
        '''&lt;meta http-equiv=&quot;Content-Type&quot; content=&quot;text/html; charset=Shift_JIS&quot;&gt;
        '''&lt;title&gt;宛名リスト&lt;/title&gt;
        '''&lt;/head&gt;
        '''&lt;body&gt;
        '''&lt;h1&gt;宛名リスト&lt;/h1&gt;
        '''&lt;table border=&quot;1&quot;&gt;
        '''&lt;tr&gt;&lt;th&gt;ID&lt;/th&gt;&lt;th&gt;区分&lt;/th&gt;&lt;th&gt;名称&lt;/th&gt;&lt;th&gt;敬称&lt;/th&gt;&lt;th&gt;連名1&lt;/th&gt;&lt;th&gt;1敬称&lt;/th&gt;&lt;th&gt;連名2&lt;/th&gt;&lt;th&gt;2敬称&lt;/th&gt;&lt;th&gt;郵便番号&lt;/th&gt;&lt;th&gt;住所&lt;/th&gt;&lt;/tr&gt;
        '''.
        '''</summary>
        Public ReadOnly Property 雛形_宛名リスト_Header() As String
            Get
                Return ResourceManager.GetString("雛形_宛名リスト_Header", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Public ReadOnly Property 雛形_宛名リストEXCEL() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("雛形_宛名リストEXCEL", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;html&gt;
        '''&lt;head&gt;
        '''&lt;meta http-equiv=&quot;Content-Type&quot; content=&quot;text/html; charset=Shift_JIS&quot;&gt;
        '''&lt;title&gt;注文書&lt;/title&gt;
        '''&lt;/head&gt;
        '''&lt;body&gt;
        '''&lt;h1&gt;注文書&lt;/h1&gt;
        '''&lt;table border=&quot;1&quot;&gt;
        '''&lt;tr&gt;&lt;th&gt;車名&lt;/th&gt;&lt;td&gt;#車名#&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;色&lt;/th&gt;&lt;td&gt;#色#&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;年式&lt;/th&gt;&lt;td&gt;#年式#&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;型式&lt;/th&gt;&lt;td&gt;#型式#&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;車体番号&lt;/th&gt;&lt;td&gt;#車体番号#&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;走行距離&lt;/th&gt;&lt;td&gt;#走行距離#&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;車検有効期限&lt;/th&gt;&lt;td&gt;#車検有効期限#&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;消費税率&lt;/th&gt;&lt;td&gt;#消費税率#%&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;車体価格&lt;/th&gt;&lt;td&gt;#車体価格#&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;車体消費税&lt;/th&gt;&lt;td&gt;#車体消費税#&lt;/ [rest of string was truncated]&quot;;.
        '''</summary>
        Public ReadOnly Property 雛形_注文書() As String
            Get
                Return ResourceManager.GetString("雛形_注文書", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Public ReadOnly Property 雛形_注文書EXCEL() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("雛形_注文書EXCEL", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;html&gt;
        '''&lt;head&gt;
        '''&lt;meta http-equiv=&quot;Content-Type&quot; content=&quot;text/html; charset=Shift_JIS&quot;&gt;
        '''&lt;title&gt;見積書&lt;/title&gt;
        '''&lt;/head&gt;
        '''&lt;body&gt;
        '''&lt;h1&gt;見積書&lt;/h1&gt;
        '''&lt;table border=&quot;1&quot;&gt;
        '''&lt;tr&gt;&lt;th&gt;車名&lt;/th&gt;&lt;td&gt;#車名#&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;色&lt;/th&gt;&lt;td&gt;#色#&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;年式&lt;/th&gt;&lt;td&gt;#年式#&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;型式&lt;/th&gt;&lt;td&gt;#型式#&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;車体番号&lt;/th&gt;&lt;td&gt;#車体番号#&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;走行距離&lt;/th&gt;&lt;td&gt;#走行距離#&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;車検有効期限&lt;/th&gt;&lt;td&gt;#車検有効期限#&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;消費税率&lt;/th&gt;&lt;td&gt;#消費税率#%&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;車体価格&lt;/th&gt;&lt;td&gt;#車体価格#&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;車体消費税&lt;/th&gt;&lt;td&gt;#車体消費税#&lt;/ [rest of string was truncated]&quot;;.
        '''</summary>
        Public ReadOnly Property 雛形_見積書() As String
            Get
                Return ResourceManager.GetString("雛形_見積書", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Public ReadOnly Property 雛形_見積書EXCEL() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("雛形_見積書EXCEL", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;html&gt;
        '''&lt;head&gt;
        '''&lt;meta http-equiv=&quot;Content-Type&quot; content=&quot;text/html; charset=Shift_JIS&quot;&gt;
        '''&lt;title&gt;請求書&lt;/title&gt;
        '''&lt;/head&gt;
        '''&lt;body&gt;
        '''&lt;h1&gt;請求書&lt;/h1&gt;
        '''&lt;table border=&quot;1&quot;&gt;
        '''&lt;tr&gt;&lt;th&gt;受付日&lt;/th&gt;&lt;td&gt;#受付日#&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;完了日&lt;/th&gt;&lt;td&gt;#完了日#&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;社名&lt;/th&gt;&lt;td&gt;#社名#&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;会社住所&lt;/th&gt;&lt;td&gt;#会社住所#&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;会社TEL&lt;/th&gt;&lt;td&gt;#会社TEL#&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;会社FAX&lt;/th&gt;&lt;td&gt;#会社FAX#&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;売先&lt;/th&gt;&lt;td&gt;#売先#&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;売先住所&lt;/th&gt;&lt;td&gt;#売先住所#&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;売先電話番号&lt;/th&gt;&lt;td&gt;#売先電話番号#&lt;/td&gt;&lt;/tr&gt;
        '''&lt;tr&gt;&lt;th&gt;売先携帯電話&lt;/th&gt;&lt;td [rest of string was truncated]&quot;;.
        '''</summary>
        Public ReadOnly Property 雛形_請求書() As String
            Get
                Return ResourceManager.GetString("雛形_請求書", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Public ReadOnly Property 雛形_請求書EXCEL() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("雛形_請求書EXCEL", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
    End Module
End Namespace
