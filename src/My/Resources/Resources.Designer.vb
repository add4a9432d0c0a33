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
        '''  Looks up a localized string similar to  &lt;?xml version=&quot;1.0&quot; encoding=&quot;shift_jis&quot; ?&gt;
        '''&lt;xsl:stylesheet version=&quot;1.0&quot; 
        '''                xmlns:xsl=&quot;http://www.w3.org/1999/XSL/Transform&quot;
        '''                xmlns:msxsl=&quot;urn:schemas-microsoft-com:xslt&quot; exclude-result-prefixes=&quot;msxsl&quot;
        '''                xmlns:rds=&quot;urn:www-successfactors-com:schemas:reportcm:20060321&quot;
        '''    &lt;msxsl:script language=&quot;VBScript&quot; implements-prefix=&quot;dt&quot;&gt;
        '''        &lt;![CDATA[ Function GMT()
        '''    Dim n
        '''    n = Now
        '''    GMT = 9
        '''    If n &gt; #4/3/2004# Then
        '''        GMT = 8
        '''    End If
        '''    If n &gt;   [残りは切り捨て]&quot;; に類似しているローカライズされた文字列を検索します。
        '''</summary>
        Public ReadOnly Property 雛形_レポート_Contents() As String
            Get
                Return ResourceManager.GetString("雛形_レポート_Contents", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to  &lt;?xml version=&quot;1.0&quot; encoding=&quot;shift_jis&quot; ?&gt;
        '''&lt;xsl:stylesheet version=&quot;1.0&quot; 
        '''                xmlns:xsl=&quot;http://www.w3.org/1999/XSL/Transform&quot; xmlns:fn=&quot;http://www.w3.org/2004/10/xpath-functions&quot;
        '''                xmlns:msxsl=&quot;urn:schemas-microsoft-com:xslt&quot; exclude-result-prefixes=&quot;msxsl&quot;
        '''                xmlns:rds=&quot;urn:www-successfactors-com:schemas:reportcm:20060321&quot;
        '''    &lt;msxsl:script language=&quot;VBScript&quot; implements-prefix=&quot;dt&quot;&gt;
        '''        &lt;![CDATA[ Function GMT()
        '''    Dim n
        '''    n = Now
        '''    GMT = 9
        '''    If n &gt; #4/3/2004# Then
        '''        GMT = 8
        '''    End If
        '''    If n &gt; #9/5/CStr(ye [残りは切り捨て]&quot;; に類似しているローカライズされた文字列を検索します。
        '''</summary>
        Public ReadOnly Property 雛形_レポート_Footer() As String
            Get
                Return ResourceManager.GetString("雛形_レポート_Footer", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to  &lt;?xml version=&quot;1.0&quot; encoding=&quot;shift_jis&quot; ?&gt;
        '''&lt;xsl:stylesheet version=&quot;1.0&quot; 
        '''                xmlns:xsl=&quot;http://www.w3.org/1999/XSL/Transform&quot; xmlns:fn=&quot;http://www.w3.org/2004/10/xpath-functions&quot;
        '''                xmlns:msxsl=&quot;urn:schemas-microsoft-com:xslt&quot; exclude-result-prefixes=&quot;msxsl&quot;
        '''                xmlns:rds=&quot;urn:www-successfactors-com:schemas:reportcm:20060321&quot;
        '''    &lt;msxsl:script language=&quot;VBScript&quot; implements-prefix=&quot;dt&quot;&gt;
        '''        &lt;![CDATA[ Function GMT()
        '''    Dim n
        '''    n = Now
        '''    GMT = 9
        '''    If n &gt; #4/3/2004# Then
        '''        GMT = 8
        '''    End If
        '''    If n &gt; #9/5/CStr(ye [残りは切り捨て]&quot;; に類似しているローカライズされた文字列を検索します。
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
        '''  Looks up a localized string similar to  &lt;?xml version=&quot;1.0&quot; encoding=&quot;shift_jis&quot; ?&gt;
        '''&lt;xsl:stylesheet version=&quot;1.0&quot; 
        '''                xmlns:xsl=&quot;http://www.w3.org/1999/XSL/Transform&quot; xmlns:fn=&quot;http://www.w3.org/2004/10/xpath-functions&quot;
        '''                xmlns:msxsl=&quot;urn:schemas-microsoft-com:xslt&quot; exclude-result-prefixes=&quot;msxsl&quot;
        '''                xmlns:rds=&quot;urn:www-successfactors-com:schemas:reportcm:20060321&quot;
        '''    &lt;msxsl:script language=&quot;VBScript&quot; implements-prefix=&quot;dt&quot;&gt;
        '''        &lt;![CDATA[ Function GMT()
        '''    Dim n
        '''    n = Now
        '''    GMT = 9
        '''    If n &gt; #4/3/2004# Then
        '''        GMT = 8
        '''    End If
        '''    If n &gt; #8/1/CStr(ye [残りは切り捨て]&quot;; に類似しているローカライズされた文字列を検索します。
        '''</summary>
        Public ReadOnly Property 雛形_古物台帳_Contents() As String
            Get
                Return ResourceManager.GetString("雛形_古物台帳_Contents", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to  &lt;?xml version=&quot;1.0&quot; encoding=&quot;shift_jis&quot; ?&gt;
        '''&lt;xsl:stylesheet version=&quot;1.0&quot; 
        '''                xmlns:xsl=&quot;http://www.w3.org/1999/XSL/Transform&quot; xmlns:fn=&quot;http://www.w3.org/2004/10/xpath-functions&quot;
        '''                xmlns:msxsl=&quot;urn:schemas-microsoft-com:xslt&quot; exclude-result-prefixes=&quot;msxsl&quot;
        '''                xmlns:rds=&quot;urn:www-successfactors-com:schemas:reportcm:20060321&quot;
        '''    &lt;msxsl:script language=&quot;VBScript&quot; implements-prefix=&quot;dt&quot;&gt;
        '''        &lt;![CDATA[ Function GMT()
        '''    Dim n
        '''    n = Now
        '''    GMT = 9
        '''    If n &gt; #4/3/2004# Then
        '''        GMT = 8
        '''    End If
        '''    If n &gt; #8/1/CStr(ye [残りは切り捨て]&quot;; に類似しているローカライズされた文字列を検索します。
        '''</summary>
        Public ReadOnly Property 雛形_古物台帳_Footer() As String
            Get
                Return ResourceManager.GetString("雛形_古物台帳_Footer", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to  &lt;?xml version=&quot;1.0&quot; encoding=&quot;shift_jis&quot; ?&gt;
        '''&lt;xsl:stylesheet version=&quot;1.0&quot; 
        '''                xmlns:xsl=&quot;http://www.w3.org/1999/XSL/Transform&quot; xmlns:fn=&quot;http://www.w3.org/2004/10/xpath-functions&quot;
        '''                xmlns:msxsl=&quot;urn:schemas-microsoft-com:xslt&quot; exclude-result-prefixes=&quot;msxsl&quot;
        '''                xmlns:rds=&quot;urn:www-successfactors-com:schemas:reportcm:20060321&quot;
        '''    &lt;msxsl:script language=&quot;VBScript&quot; implements-prefix=&quot;dt&quot;&gt;
        '''        &lt;![CDATA[ Function GMT()
        '''    Dim n
        '''    n = Now
        '''    GMT = 9
        '''    If n &gt; #4/3/2004# Then
        '''        GMT = 8
        '''    End If
        '''    If n &gt; #8/1/CStr(ye [残りは切り捨て]&quot;; に類似しているローカライズされた文字列を検索します。
        '''</summary>
        Public ReadOnly Property 雛形_古物台帳_Header() As String
            Get
                Return ResourceManager.GetString("雛形_古物台帳_Header", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to  &lt;?xml version=&quot;1.0&quot; encoding=&quot;shift_jis&quot; ?&gt;
        '''&lt;xsl:stylesheet version=&quot;1.0&quot; 
        '''                xmlns:xsl=&quot;http://www.w3.org/1999/XSL/Transform&quot; xmlns:fn=&quot;http://www.w3.org/2004/10/xpath-functions&quot;
        '''                xmlns:msxsl=&quot;urn:schemas-microsoft-com:xslt&quot; exclude-result-prefixes=&quot;msxsl&quot;
        '''                xmlns:rds=&quot;urn:www-successfactors-com:schemas:reportcm:20060321&quot;
        '''    &lt;msxsl:script language=&quot;VBScript&quot; implements-prefix=&quot;dt&quot;&gt;
        '''        &lt;![CDATA[ Function GMT()
        '''    Dim n
        '''    n = Now
        '''    GMT = 9
        '''    If n &gt; #4/3/2004# Then
        '''        GMT = 8
        '''    End If
        '''    If n &gt; #8/1/CStr(ye [残りは切り捨て]&quot;; に類似しているローカライズされた文字列を検索します。
        '''</summary>
        Public ReadOnly Property 雛形_宛名リスト_Contents() As String
            Get
                Return ResourceManager.GetString("雛形_宛名リスト_Contents", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to  &lt;?xml version=&quot;1.0&quot; encoding=&quot;shift_jis&quot; ?&gt;
        '''&lt;xsl:stylesheet version=&quot;1.0&quot; 
        '''                xmlns:xsl=&quot;http://www.w3.org/1999/XSL/Transform&quot; xmlns:fn=&quot;http://www.w3.org/2004/10/xpath-functions&quot;
        '''                xmlns:msxsl=&quot;urn:schemas-microsoft-com:xslt&quot; exclude-result-prefixes=&quot;msxsl&quot;
        '''                xmlns:rds=&quot;urn:www-successfactors-com:schemas:reportcm:20060321&quot;
        '''    &lt;msxsl:script language=&quot;VBScript&quot; implements-prefix=&quot;dt&quot;&gt;
        '''        &lt;![CDATA[ Function GMT()
        '''    Dim n
        '''    n = Now
        '''    GMT = 9
        '''    If n &gt; #4/3/2004# Then
        '''        GMT = 8
        '''    End If
        '''    If n &gt; #8/1/CStr(ye [残りは切り捨て]&quot;; に類似しているローカライズされた文字列を検索します。
        '''</summary>
        Public ReadOnly Property 雛形_宛名リスト_Footer() As String
            Get
                Return ResourceManager.GetString("雛形_宛名リスト_Footer", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to  &lt;?xml version=&quot;1.0&quot; encoding=&quot;shift_jis&quot; ?&gt;
        '''&lt;xsl:stylesheet version=&quot;1.0&quot; 
        '''                xmlns:xsl=&quot;http://www.w3.org/1999/XSL/Transform&quot; xmlns:fn=&quot;http://www.w3.org/2004/10/xpath-functions&quot;
        '''                xmlns:msxsl=&quot;urn:schemas-microsoft-com:xslt&quot; exclude-result-prefixes=&quot;msxsl&quot;
        '''                xmlns:rds=&quot;urn:www-successfactors-com:schemas:reportcm:20060321&quot;
        '''    &lt;msxsl:script language=&quot;VBScript&quot; implements-prefix=&quot;dt&quot;&gt;
        '''        &lt;![CDATA[ Function GMT()
        '''    Dim n
        '''    n = Now
        '''    GMT = 9
        '''    If n &gt; #4/3/2004# Then
        '''        GMT = 8
        '''    End If
        '''    If n &gt; #8/1/CStr(ye [残りは切り捨て]&quot;; に類似しているローカライズされた文字列を検索します。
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
        '''  Looks up a localized string similar to &lt;HTML&gt;
        '''&lt;HEAD&gt;
        '''&lt;Title&gt;注文書&lt;/Title&gt;
        '''&lt;/HEAD&gt;
        '''&lt;BODY&gt;
        '''株式会社&lt;br&gt;
        '''TEL：000-0000&lt;br&gt;&lt;br&gt;
        '''　タイトル　　：{title}&lt;br&gt;
        '''　会社名　　　：{company_name}&lt;br&gt;
        '''　氏名　　　　：{staff_name_C} {staff_name_F}&lt;br&gt;&lt;br&gt;&lt;br&gt;
        '''　車名　　　　：{car_name}&lt;br&gt;
        '''　型式　　　　：{car_type}&lt;br&gt;
        '''　年式　　　　：{car_year_info}&lt;br&gt;
        '''　車台番号　　：{car_frame_number}&lt;br&gt;
        '''　車両本体価格：{price_sell}&lt;br&gt;&lt;br&gt;
        '''　合計金額　　：{total}&lt;br&gt;
        '''　消費税　　　：{tax}&lt;br&gt;
        '''　金額　　　　：{sell}&lt;br&gt;&lt;br&gt;&lt;br&gt;&lt;br&gt;
        '''　発注日　　　：{date_sell}&lt;br&gt;&lt;br&gt;&lt;br&gt;&lt;br&gt;&lt;br&gt;
        '''　(株)
        '''&lt;/BODY&gt;
        '''&lt;/HTML&gt;&quot;; に類似しているローカライズされた文字列を検索します。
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
        '''  Looks up a localized string similar to &lt;HTML&gt;
        '''&lt;HEAD&gt;
        '''&lt;Title&gt;見積書&lt;/Title&gt;
        '''&lt;/HEAD&gt;
        '''&lt;BODY&gt;
        '''株式会社&lt;br&gt;
        '''TEL：000-0000&lt;br&gt;&lt;br&gt;
        '''　タイトル　　：{title}&lt;br&gt;
        '''　会社名　　　：{company_name}&lt;br&gt;
        '''　氏名　　　　：{staff_name_C} {staff_name_F}&lt;br&gt;&lt;br&gt;&lt;br&gt;
        '''　車名　　　　：{car_name}&lt;br&gt;
        '''　型式　　　　：{car_type}&lt;br&gt;
        '''　年式　　　　：{car_year_info}&lt;br&gt;
        '''　車台番号　　：{car_frame_number}&lt;br&gt;
        '''　車両本体価格：{price_sell}&lt;br&gt;&lt;br&gt;
        '''　合計金額　　：{total}&lt;br&gt;
        '''　消費税　　　：{tax}&lt;br&gt;
        '''　金額　　　　：{sell}&lt;br&gt;&lt;br&gt;&lt;br&gt;&lt;br&gt;
        '''　発注日　　　：{date_sell}&lt;br&gt;&lt;br&gt;&lt;br&gt;&lt;br&gt;&lt;br&gt;
        '''　(株)
        '''&lt;/BODY&gt;
        '''&lt;/HTML&gt;&quot;; に類似しているローカライズされた文字列を検索します。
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
        '''  Looks up a localized string similar to &lt;HTML&gt;
        '''&lt;HEAD&gt;
        '''&lt;Title&gt;請求書&lt;/Title&gt;
        '''&lt;/HEAD&gt;
        '''&lt;BODY&gt;
        '''株式会社&lt;br&gt;
        '''TEL：000-0000&lt;br&gt;&lt;br&gt;
        '''　タイトル　　：{title}&lt;br&gt;
        '''　会社名　　　：{company_name}&lt;br&gt;
        '''　氏名　　　　：{staff_name_C} {staff_name_F}&lt;br&gt;&lt;br&gt;&lt;br&gt;
        '''　車名　　　　：{car_name}&lt;br&gt;
        '''　型式　　　　：{car_type}&lt;br&gt;
        '''　年式　　　　：{car_year_info}&lt;br&gt;
        '''　車台番号　　：{car_frame_number}&lt;br&gt;
        '''　車両本体価格：{price_sell}&lt;br&gt;&lt;br&gt;
        '''　合計金額　　：{total}&lt;br&gt;
        '''　消費税　　　：{tax}&lt;br&gt;
        '''　金額　　　　：{sell}&lt;br&gt;&lt;br&gt;&lt;br&gt;&lt;br&gt;
        '''　発注日　　　：{date_sell}&lt;br&gt;&lt;br&gt;&lt;br&gt;&lt;br&gt;&lt;br&gt;
        '''　(株)
        '''&lt;/BODY&gt;
        '''&lt;/HTML&gt;&quot;; に類似しているローカライズされた文字列を検索します。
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
