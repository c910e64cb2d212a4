Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  一个强类型的资源类，用于查找本地化的字符串等。
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  返回此类使用的缓存资源管理器实例。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("LORRIDEX.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  使用此强类型资源类，为所有资源查找
        '''  重写当前线程的 CurrentUICulture 属性。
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
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("12", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _1副本() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("1副本", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _33() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("33", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _41() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("41", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _42() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("42", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _4副本() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("4副本", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _6副本() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("6副本", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property banciguanli() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("banciguanli", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property beijing_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("beijing-1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property caozuoyuanshezhi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("caozuoyuanshezhi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property chongzhitongji() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chongzhitongji", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property chongzhiyuangong() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chongzhiyuangong", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property chuqingjilu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chuqingjilu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property dangantongji() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dangantongji", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property daodianlu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("daodianlu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property duanxingshezhi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("duanxingshezhi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property duanxingtongji() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("duanxingtongji", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property fanyi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fanyi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property fenjieduanticheng() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fenjieduanticheng", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property fuwuxiaofen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fuwuxiaofen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property gongzidengji() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gongzidengji", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property hengqie() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hengqie", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property huiyuanfenlei() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("huiyuanfenlei", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property huiyuanguanli() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("huiyuanguanli", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property huiyuanshengru() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("huiyuanshengru", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property huiyuanxiaofei() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("huiyuanxiaofei", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property huiyuanxiaofei1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("huiyuanxiaofei1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property huiyuanxiaofei2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("huiyuanxiaofei2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property huiyuanxiaofeichaxun() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("huiyuanxiaofeichaxun", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property jifendunhuan() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("jifendunhuan", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property jifendunhuanchaxun() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("jifendunhuanchaxun", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property kaoqingguanli() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kaoqingguanli", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property kaoqingguizhe() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kaoqingguizhe", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property kaoqingtongji() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kaoqingtongji", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property kefuhuifangmingxi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kefuhuifangmingxi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property kehufuifang() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kehufuifang", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property kuangdi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kuangdi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property laidianjilu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("laidianjilu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property lirunfenxibiao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lirunfenxibiao", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property PictureBox1_Image() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PictureBox1.Image", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property pifuceshi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pifuceshi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property pifuceshishezhi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pifuceshishezhi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property pifucheshimingxi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pifucheshimingxi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property qiankuanmingxi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("qiankuanmingxi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property qunfashoujiduanxin() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("qunfashoujiduanxin", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property rukumingxibiao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rukumingxibiao", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property shangpingruku() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shangpingruku", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property shangpingshezhi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shangpingshezhi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property shangpingtongji() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shangpingtongji", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property shijiantixing() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shijiantixing", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property sujubiefen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sujubiefen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property sujuqingli() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sujuqingli", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property tichengyeji() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tichengyeji", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property tishikuang() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tishikuang", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property tishikuang1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tishikuang1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property tubiao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tubiao", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property tuihuanhuojinubiao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tuihuanhuojinubiao", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property tuihuanhuojinubiao1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tuihuanhuojinubiao1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property wannianli() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wannianli", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property xiaoshouhuizong() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("xiaoshouhuizong", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property xiaoshoutongji() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("xiaoshoutongji", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property xitongjibenshezhi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("xitongjibenshezhi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property yuangongjiandang() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("yuangongjiandang", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property yuangongkaoqing() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("yuangongkaoqing", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property yuangongticheng() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("yuangongticheng", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property yuangongzichen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("yuangongzichen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property yuyueguanli() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("yuyueguanli", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property zhuanjieshaojifen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zhuanjieshaojifen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 万年历() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("万年历", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 产品入库() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("产品入库", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 产品入库1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("产品入库1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 产品入库明细() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("产品入库明细", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 人事() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("人事", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 人事管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("人事管理", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 人事管理1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("人事管理1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 会员() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 会员充值() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员充值", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 会员充值1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员充值1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 会员充值2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员充值2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 会员充值3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员充值3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 会员充值4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员充值4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 会员充值统计() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员充值统计", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 会员充值统计1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员充值统计1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 会员到店率() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员到店率", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 会员到店率1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员到店率1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 会员建档() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员建档", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 会员情况统计() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员情况统计", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 会员情况统计80x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员情况统计80x50", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 会员注册() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员注册", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 会员注册1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员注册1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 会员消费() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员消费", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 会员消费1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员消费1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 会员消费查询() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员消费查询", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 会员消费查询1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员消费查询1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 会员生日提醒() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员生日提醒", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 会员管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员管理", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 会员管理1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员管理1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 会员管理2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员管理2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 充值() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("充值", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 充值提成明细() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("充值提成明细", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 充值提成明细1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("充值提成明细1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 分类设置() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("分类设置", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 分阶段设置() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("分阶段设置", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 分阶段设置1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("分阶段设置1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 员工工资登记() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("员工工资登记", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 员工工资登记1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("员工工资登记1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 员工建档() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("员工建档", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 员工建档1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("员工建档1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 员工提出设置() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("员工提出设置", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 员工提成业绩() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("员工提成业绩", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 员工提成业绩1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("员工提成业绩1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 员工提成业绩2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("员工提成业绩2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 员工考勤统计() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("员工考勤统计", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 员工职称设置() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("员工职称设置", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 员工销售统计() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("员工销售统计", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 员工销售统计1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("员工销售统计1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 员工销售统计2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("员工销售统计2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 商品() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("商品", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 商品利润分析() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("商品利润分析", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 商品管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("商品管理", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 商品统计() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("商品统计", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 商品设置() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("商品设置", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 圆形图标() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("圆形图标", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 圆形箭头() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("圆形箭头", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 圆形箭头副本() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("圆形箭头副本", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 基本设置() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("基本设置", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 基本设置1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("基本设置1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 基本设置2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("基本设置2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 备份() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("备份", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 客户回访() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("客户回访", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 客户回访1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("客户回访1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 客户回访2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("客户回访2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 客户回访明细() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("客户回访明细", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 常用工具() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("常用工具", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 常用工具1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("常用工具1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 常用工具2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("常用工具2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 常用工具3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("常用工具3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 操作员设置() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("操作员设置", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 数据清理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("数据清理", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 时间提醒() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("时间提醒", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 服务提成明细() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("服务提成明细", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 服务提成明细1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("服务提成明细1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 未标题_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("未标题-1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 未标题_11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("未标题-11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 来点记录() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("来点记录", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 欠款支付明细() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("欠款支付明细", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 皮肤测试() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("皮肤测试", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 皮肤测试明细() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("皮肤测试明细", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 皮肤设置() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("皮肤设置", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 短信统计() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("短信统计", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 短信统计1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("短信统计1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 短信统计2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("短信统计2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 短信设置() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("短信设置", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 积分兑换() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("积分兑换", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 积分兑换查询() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("积分兑换查询", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 积分兑换查询1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("积分兑换查询1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 积分转介绍() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("积分转介绍", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 系统() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("系统", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 系统设置() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("系统设置", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 系统设置1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("系统设置1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 系统首页() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("系统首页", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 系统首页1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("系统首页1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 系首() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("系首", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 美酷按钮图标4副本副本() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("美酷按钮图标4副本副本", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 群发手机短信() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("群发手机短信", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 群发手机短信1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("群发手机短信1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 群发手机短信11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("群发手机短信11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 群发手机短信2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("群发手机短信2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 群发手机短信3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("群发手机短信3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 群发手机短信80x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("群发手机短信80x50", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 翻译() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("翻译", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 考勤信息管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("考勤信息管理", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 考勤管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("考勤管理", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 考勤管理1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("考勤管理1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 考勤统计() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("考勤统计", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 考勤统计1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("考勤统计1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 考勤记录() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("考勤记录", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 考勤记录1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("考勤记录1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 考勤设置() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("考勤设置", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 背景0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("背景0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 背景1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("背景1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 背景11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("背景11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 背景2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("背景2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 背景副本() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("背景副本", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 背景副本1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("背景副本1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 背景副本2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("背景副本2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 计算器() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("计算器", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 记事本() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("记事本", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 财务管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("财务管理", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 财务管理1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("财务管理1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 财管() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("财管", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 软件背景() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("软件背景", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 软件背景1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("软件背景1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 退换记录() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("退换记录", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 销售汇总() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("销售汇总", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 错误提示框a() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("错误提示框a", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 预约管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("预约管理", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
