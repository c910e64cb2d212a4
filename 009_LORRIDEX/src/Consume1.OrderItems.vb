' Saves every row of the DataGridViewX2 order grid through one of several item-save routines,
' picked by commission flags in the first row of sz. It can also award referral points per row. It
' builds a printable item list ending in a total, read from the same grid.
Imports System.Data
Imports CallaFen
Imports DevComponents.DotNetBar
Imports System.Windows.Forms
Imports DevComponents.DotNetBar.Controls
Imports System.Drawing
Imports System.Data.SqlClient
Imports System.Web.HttpUtility

Partial Public Class Consume1
    Inherits System.Windows.Forms.Form

#Region "保存产品明细交易"
    Public Sub SaveProductItems()
        If DataGridViewX2.Rows.Count > 0 Then
            For Each row As DataGridViewRow In DataGridViewX2.Rows
                ' When Discount_commission is "Y", only Multi_commission picks the routine, and
                ' referral points are never awarded; a Multi_commission other than "Y" or "N"
                ' saves nothing for the row.
                If sz.Rows(0).Item("Discount_commission").ToString = "Y" Then
                    If sz.Rows(0).Item("Multi_commission").ToString = "Y" Then
                        SaveProductItemDX(row)
                    ElseIf sz.Rows(0).Item("Multi_commission").ToString = "N" Then
                        SaveProductItem(row)
                    End If
                Else
                    If sz.Rows(0).Item("Multi_commission").ToString = "Y" Then
                        ' A Commission_classification other than "1" or "2" saves nothing for the
                        ' row.
                        If sz.Rows(0).Item("Commission_classification").ToString = "1" Then
                            SaveProductItemDX(row)
                        ElseIf sz.Rows(0).Item("Commission_classification").ToString = "2" Then
                            SaveProductTDHY(row)
                        End If
                    Else
                        If sz.Rows(0).Item("Commission_classification").ToString = "1" Then
                            SaveProductItem(row)
                        ElseIf sz.Rows(0).Item("Commission_classification").ToString = "2" Then
                            SaveProductDYG(row)
                        End If
                    End If
                    ' Runs per row after the save, whenever Redeem_open is "Y" and a member number
                    ' is entered.
                    If SysInfo("Redeem_open").ToString() = "Y" And MEMBER_NO.Text.Trim <> "" Then '是否参与调用推荐人积分过程
                        PointsReferral1(row)
                    End If
                End If
            Next
        End If
    End Sub
#End Region
    Public Function CreatePrnList()

        Dim checkstr As String = ""
        Dim money As Double
        For Each row As DataGridViewRow In DataGridViewX2.Rows
            ' vbCrLf adds two characters, so names of eight or more characters push cells 5 and 6
            ' onto an indented next line.
            If Len(vbCrLf & row.Cells(1).Value) >= 10 Then
                checkstr = checkstr & vbCrLf & row.Cells(1).Value & vbCrLf & "                " & row.Cells(5).Value & "    " & row.Cells(6).Value & "元"
            Else
                checkstr = checkstr & vbCrLf & row.Cells(1).Value & "    " & row.Cells(5).Value & "    " & row.Cells(6).Value & "元"
            End If
            ' CDbl throws if cell 6 is empty or not numeric.
            money += CDbl(row.Cells(6).Value)
        Next
        checkstr = checkstr & vbCrLf
        checkstr = checkstr & vbCrLf & "合计：" & money & " 元"
        checkstr = checkstr & vbCrLf & "大写：" & NumToString(money) & vbCrLf
        Return checkstr
    End Function
End Class
