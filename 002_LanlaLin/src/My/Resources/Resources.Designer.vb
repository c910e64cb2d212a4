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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("LanlaLin.Resources", GetType(Resources).Assembly)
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
        Friend ReadOnly Property _new() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("new", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property beijing_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("beijing-1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property bg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bg", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cz() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cz", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cz1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cz1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dt", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property loginAdl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("loginAdl", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property new1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("new1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property new11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("new11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PictureBox1_Image() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PictureBox1.Image", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property quanxian() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("quanxian", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 万年历() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("万年历", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 万年历80x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("万年历80x50", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 万年历80x501() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("万年历80x501", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 专家答疑() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("专家答疑", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 专家答疑1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("专家答疑1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 事件提醒() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("事件提醒", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 产品入库() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("产品入库", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 产品入库明细1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("产品入库明细1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 产品查询() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("产品查询", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 产品查询1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("产品查询1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 人事管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("人事管理", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 人事管理1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("人事管理1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 会员充值() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员充值", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 会员充值_新_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员充值(新)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 会员充值1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员充值1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 会员充值统计() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员充值统计", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 会员充值统计80x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员充值统计80x50", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 会员分类设置() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员分类设置", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 会员分类设置1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员分类设置1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 会员到店率() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员到店率", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 会员建档80x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员建档80x50", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 会员建档80x501() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员建档80x501", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 会员情况统计() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员情况统计", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 会员情况统计80x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员情况统计80x50", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 会员消费() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员消费", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 会员消费1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员消费1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 会员消费2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员消费2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 会员消费3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员消费3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 会员消费查询80x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员消费查询80x50", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 会员消费统计() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员消费统计", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 会员生日提醒() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员生日提醒", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 会员生日提醒80x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员生日提醒80x50", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 会员管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员管理", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 会员管理1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员管理1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 会员管理2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员管理2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 会员管理3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员管理3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 会员管理4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员管理4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 会员统计副本() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("会员统计副本", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 使用帮助() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("使用帮助", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 充值记录查询() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("充值记录查询", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 免费版副本() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("免费版副本", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 免费版副本2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("免费版副本2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 分阶段设置80x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("分阶段设置80x50", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 利润分析() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("利润分析", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 员工服务提成() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("员工服务提成", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 员工职务() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("员工职务", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 员工职称设置80x50副本() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("员工职称设置80x50副本", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 员工资料录入() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("员工资料录入", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 员工销售提成() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("员工销售提成", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 员工销售统计() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("员工销售统计", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 商品管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("商品管理", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 商品统计() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("商品统计", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 商品统计1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("商品统计1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 商品设置() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("商品设置", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 商品设置80x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("商品设置80x50", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 基本设置() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("基本设置", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 基本设置80x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("基本设置80x50", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 备份80x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("备份80x50", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 官方网站() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("官方网站", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 客户回访() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("客户回访", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 客户回访1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("客户回访1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 客户回访2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("客户回访2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 客户测试明细() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("客户测试明细", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 客户统计() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("客户统计", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 宽屏副本() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("宽屏副本", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 导购管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("导购管理", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 导购销售统计() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("导购销售统计", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 常用工具() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("常用工具", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 常用工具1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("常用工具1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 换班() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("换班", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 提成设置() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("提成设置", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 操作员设置() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("操作员设置", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 操作员设置80x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("操作员设置80x50", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 操作权限设置() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("操作权限设置", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 数据备份还原() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("数据备份还原", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 数据清理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("数据清理", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 数据清理80x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("数据清理80x50", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 新建会员() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("新建会员", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 新建会员1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("新建会员1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 新闻资讯() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("新闻资讯", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 新闻资讯1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("新闻资讯1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 时间提醒() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("时间提醒", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 服务充值明细() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("服务充值明细", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 服务消费() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("服务消费", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 未标题_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("未标题-1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 来电记录80x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("来电记录80x50", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 欠款明细() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("欠款明细", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 求职招聘() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("求职招聘", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 求职招聘1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("求职招聘1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 消费记录查询() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("消费记录查询", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 皮肤测试() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("皮肤测试", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 皮肤测试1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("皮肤测试1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 皮肤统计() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("皮肤统计", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 皮肤设置() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("皮肤设置", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 短信统计() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("短信统计", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 短信统计80x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("短信统计80x50", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 短信设置() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("短信设置", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 短信设置80x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("短信设置80x50", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 积分兑换() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("积分兑换", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 积分兑换1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("积分兑换1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 积分兑换80x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("积分兑换80x50", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 积分兑换查询() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("积分兑换查询", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 积分兑换查询80x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("积分兑换查询80x50", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 积分转介绍() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("积分转介绍", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 管理学习() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("管理学习", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 管理学习1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("管理学习1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 系统在线升级() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("系统在线升级", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 系统设置() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("系统设置", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 系统设置1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("系统设置1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 系统首页() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("系统首页", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 系统首页1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("系统首页1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 综合报表副本() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("综合报表副本", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 网址大全() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("网址大全", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 网址大全1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("网址大全1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 美丽社区() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("美丽社区", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 美丽社区1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("美丽社区1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 美丽社区2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("美丽社区2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 群发手机短信() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("群发手机短信", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 群发手机短信2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("群发手机短信2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 群发手机短信80x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("群发手机短信80x50", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 翻译() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("翻译", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 考勤管理1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("考勤管理1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 考勤管理2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("考勤管理2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 计算器() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("计算器", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 计算器1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("计算器1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 记事本() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("记事本", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 记事本1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("记事本1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 财务管理() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("财务管理", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 软件背景() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("软件背景", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 迷你版80x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("迷你版80x50", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 退出() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("退出", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 退换货() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("退换货", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 销售汇总() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("销售汇总", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 销售汇总80x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("销售汇总80x50", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 页面切换() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("页面切换", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 预约副本() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("预约副本", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property 预约管理80x50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("预约管理80x50", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
