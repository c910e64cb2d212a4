' Keeps the form's seven navigation buttons in step with a shared key string, ckqh1. Each click
' handler passes a fixed key to qiehuan_chuangkou1 and then forwards its own sender to MenuClick.
' When the form loads, shezhianniu reads ckqh1 and marks exactly one button as current. The
' handlers use the same seven literals that shezhianniu compares against, so a button can be
' highlighted only when ckqh1 holds one of them. The current button is shown three ways at once:
' Checked, the DotNetBar color table and the text color.
Imports System.Windows.Forms
Public Class SystemNan1

    ''' <summary>
    ''' Clicking this button sends the key "MemberManagement", which is the literal shezhianniu
    ''' tests to highlight huiyuan_guanli. A different spelling here would leave this button
    ''' unmatched by that method.
    ''' </summary>
    Private Sub huiyuan_guanli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles huiyuan_guanli.Click
        qiehuan_chuangkou1("MemberManagement")
        ' MenuClick gets the clicked button as sender, but a newly created empty EventArgs rather
        ' than the e this handler received. Every other handler below follows the same two-step
        ' order.
        MenuClick(sender, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Sends "SystemHome", which the first branch of shezhianniu pairs with shouye_1.
    ''' </summary>
    Private Sub shouye_1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shouye_1.Click
        qiehuan_chuangkou1("SystemHome")
        MenuClick(sender, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Sends "CommodityManagement", which shezhianniu pairs with shangping_guanli.
    ''' </summary>
    Private Sub shangping_guanli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shangping_guanli.Click
        qiehuan_chuangkou1("CommodityManagement")
        MenuClick(sender, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Sends "PersonnelManagement", which shezhianniu pairs with renshi_guanli.
    ''' </summary>
    Private Sub renshi_guanli_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles renshi_guanli.Click
        qiehuan_chuangkou1("PersonnelManagement")
        MenuClick(sender, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Sends "FinancialManagement", which shezhianniu pairs with caiwu_guanli.
    ''' </summary>
    Private Sub caiwu_guanli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles caiwu_guanli.Click
        qiehuan_chuangkou1("FinancialManagement")
        MenuClick(sender, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Sends "CommonTools", which shezhianniu pairs with changyong_gongju.
    ''' </summary>
    Private Sub changyong_gongju_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles changyong_gongju.Click
        qiehuan_chuangkou1("CommonTools")
        MenuClick(sender, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Sends "SystemSettings", which the last branch of shezhianniu pairs with xitong_shezhi.
    ''' </summary>
    Private Sub xitong_shezhi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xitong_shezhi.Click
        qiehuan_chuangkou1("SystemSettings")
        MenuClick(sender, New System.EventArgs)
    End Sub

    Private Sub SystemNan1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs as the form loads, so the buttons reflect whatever ckqh1 already holds before any
        ' click. If ckqh1 matches none of the keys, the designer's settings stay as they are. The
        ' method is public, so code outside this class can also call it.
        shezhianniu()
    End Sub

    '每次切换窗口时修改按钮相应属性
    Public Sub shezhianniu()
        ' Each branch writes all seven buttons, not just the one that changed, so the result never
        ' depends on the previous state. The matching button ends Checked with the Magenta table
        ' and White text, and the other six end unchecked with MagentaWithBackground and Black. If
        ' ckqh1 holds any value other than the seven literals, no branch runs and every button
        ' keeps its current look.
        If ckqh1 = "SystemHome" Then
            shouye_1.Checked = True
            huiyuan_guanli.Checked = False
            shangping_guanli.Checked = False
            renshi_guanli.Checked = False
            caiwu_guanli.Checked = False
            changyong_gongju.Checked = False
            xitong_shezhi.Checked = False

            ' Color table and text color are always set as a pair: White goes with the plain
            ' Magenta table and Black with MagentaWithBackground. Changing one without the other
            ' breaks that pairing for the button.
            shouye_1.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
            shouye_1.ForeColor = Color.White
            huiyuan_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            huiyuan_guanli.ForeColor = Color.Black
            shangping_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            shangping_guanli.ForeColor = Color.Black
            renshi_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            renshi_guanli.ForeColor = Color.Black
            caiwu_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            caiwu_guanli.ForeColor = Color.Black
            changyong_gongju.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            changyong_gongju.ForeColor = Color.Black
            xitong_shezhi.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            xitong_shezhi.ForeColor = Color.Black
        ElseIf ckqh1 = "MemberManagement" Then
            shouye_1.Checked = False
            huiyuan_guanli.Checked = True
            shangping_guanli.Checked = False
            renshi_guanli.Checked = False
            caiwu_guanli.Checked = False
            changyong_gongju.Checked = False
            xitong_shezhi.Checked = False

            shouye_1.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            shouye_1.ForeColor = Color.Black
            huiyuan_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
            huiyuan_guanli.ForeColor = Color.White
            shangping_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            shangping_guanli.ForeColor = Color.Black
            renshi_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            renshi_guanli.ForeColor = Color.Black
            caiwu_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            caiwu_guanli.ForeColor = Color.Black
            changyong_gongju.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            changyong_gongju.ForeColor = Color.Black
            xitong_shezhi.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            xitong_shezhi.ForeColor = Color.Black
        ElseIf ckqh1 = "CommodityManagement" Then
            shouye_1.Checked = False
            huiyuan_guanli.Checked = False
            shangping_guanli.Checked = True
            renshi_guanli.Checked = False
            caiwu_guanli.Checked = False
            changyong_gongju.Checked = False
            xitong_shezhi.Checked = False

            shouye_1.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            shouye_1.ForeColor = Color.Black
            huiyuan_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            huiyuan_guanli.ForeColor = Color.Black
            shangping_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
            shangping_guanli.ForeColor = Color.White
            renshi_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            renshi_guanli.ForeColor = Color.Black
            caiwu_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            caiwu_guanli.ForeColor = Color.Black
            changyong_gongju.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            changyong_gongju.ForeColor = Color.Black
            xitong_shezhi.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            xitong_shezhi.ForeColor = Color.Black
        ElseIf ckqh1 = "PersonnelManagement" Then
            shouye_1.Checked = False
            huiyuan_guanli.Checked = False
            shangping_guanli.Checked = False
            renshi_guanli.Checked = True
            caiwu_guanli.Checked = False
            changyong_gongju.Checked = False
            xitong_shezhi.Checked = False

            shouye_1.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            shouye_1.ForeColor = Color.Black
            huiyuan_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            huiyuan_guanli.ForeColor = Color.Black
            shangping_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            shangping_guanli.ForeColor = Color.Black
            renshi_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
            renshi_guanli.ForeColor = Color.White
            caiwu_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            caiwu_guanli.ForeColor = Color.Black
            changyong_gongju.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            changyong_gongju.ForeColor = Color.Black
            xitong_shezhi.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            xitong_shezhi.ForeColor = Color.Black
        ElseIf ckqh1 = "FinancialManagement" Then
            shouye_1.Checked = False
            huiyuan_guanli.Checked = False
            shangping_guanli.Checked = False
            renshi_guanli.Checked = False
            caiwu_guanli.Checked = True
            changyong_gongju.Checked = False
            xitong_shezhi.Checked = False


            ' Only caiwu_guanli differs from the other six in this block of color settings.
            shouye_1.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            shouye_1.ForeColor = Color.Black
            huiyuan_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            huiyuan_guanli.ForeColor = Color.Black
            shangping_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            shangping_guanli.ForeColor = Color.Black
            renshi_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            renshi_guanli.ForeColor = Color.Black
            caiwu_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
            caiwu_guanli.ForeColor = Color.White
            changyong_gongju.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            changyong_gongju.ForeColor = Color.Black
            xitong_shezhi.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            xitong_shezhi.ForeColor = Color.Black
        ElseIf ckqh1 = "CommonTools" Then
            shouye_1.Checked = False
            huiyuan_guanli.Checked = False
            shangping_guanli.Checked = False
            renshi_guanli.Checked = False
            caiwu_guanli.Checked = False
            changyong_gongju.Checked = True
            xitong_shezhi.Checked = False

            shouye_1.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            shouye_1.ForeColor = Color.Black
            huiyuan_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            huiyuan_guanli.ForeColor = Color.Black
            shangping_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            shangping_guanli.ForeColor = Color.Black
            renshi_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            renshi_guanli.ForeColor = Color.Black
            caiwu_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            caiwu_guanli.ForeColor = Color.Black
            changyong_gongju.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
            changyong_gongju.ForeColor = Color.White
            xitong_shezhi.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            xitong_shezhi.ForeColor = Color.Black
        ElseIf ckqh1 = "SystemSettings" Then
            shouye_1.Checked = False
            huiyuan_guanli.Checked = False
            shangping_guanli.Checked = False
            renshi_guanli.Checked = False
            caiwu_guanli.Checked = False
            changyong_gongju.Checked = False
            xitong_shezhi.Checked = True

            shouye_1.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            shouye_1.ForeColor = Color.Black
            huiyuan_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            huiyuan_guanli.ForeColor = Color.Black
            shangping_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            shangping_guanli.ForeColor = Color.Black
            renshi_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            renshi_guanli.ForeColor = Color.Black
            caiwu_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            caiwu_guanli.ForeColor = Color.Black
            changyong_gongju.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
            changyong_gongju.ForeColor = Color.Black
            ' Only xitong_shezhi gets the Magenta/White highlight in this branch. The six lines
            ' above reset the others, so a button highlighted by an earlier call is cleared.
            xitong_shezhi.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
            xitong_shezhi.ForeColor = Color.White
        End If
    End Sub

End Class
