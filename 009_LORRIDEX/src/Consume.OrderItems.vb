' Saves each row of the product grid and builds receipt text from the same rows. SaveProductItems
' reads flags from the first row of sz and picks one of four save routines for each row.
' CreatePrnList lists each row's cells 1, 5 and 6, then adds their total.
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar.Controls
Imports CallaFen
Imports DevComponents.DotNetBar
Imports System.Windows.Forms
Imports MoneyBox


Partial Public Class Consume
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' 保存商品项
    ''' </summary>
    ''' <remarks></remarks>
    Sub SaveProductItems()
        If Me.DataGridViewX2.Rows.Count > 0 Then
            For Each R As DataGridViewRow In Me.DataGridViewX2.Rows
                ' The routine is chosen from Discount_commission, Multi_commission and
                ' Commission_classification. A row whose flags match none of the listed values is
                ' skipped without being saved.
                If sz.Rows(0)("Discount_commission").ToString = "Y" Then
                    If sz.Rows(0)("Multi_commission").ToString = "Y" Then '按（有折扣有佣金多提）标准处理
                        SaveProductItemDX(R)
                    ElseIf sz.Rows(0)("Multi_commission").ToString = "N" Then '按（有折扣无佣金多提）标准处理
                        SaveProductItem(R)
                    End If
                Else '无折扣有佣金
                    If sz.Rows(0)("Multi_commission").ToString = "Y" Then '按（无折扣佣金可以多提）标准处理
                        If sz.Rows(0)("Commission_classification").ToString = "1" Then
                            SaveProductItemDX(R)
                        ElseIf sz.Rows(0)("Commission_classification").ToString = "2" Then '单独处理
                            SaveProductTDHY(R)
                        End If
                    Else '按（无折扣佣金多提不能）标准处理
                        If sz.Rows(0)("Commission_classification").ToString = "1" Then
                            SaveProductItem(R)
                        ElseIf sz.Rows(0)("Commission_classification").ToString = "2" Then '单独处理
                            SaveProductDYG(R)
                        End If
                    End If
                    ' Points referral runs only on the no-discount branch, and only when
                    ' Redeem_open is "Y" and a member number is entered.
                    If SysInfo("Redeem_open").ToString = "Y" And Me.MEMBER_NO.Text.Trim <> "" Then '兑换开关是开
                        '积分推荐人操作
                        PointsReferral1(R)
                    End If
                End If
            Next
        End If
    End Sub

    Function CreatePrnList()
        Dim Lst = ""
        Dim SumMoney As Double
        For Each D As DataGridViewRow In Me.DataGridViewX2.Rows
            ' Len counts the two-character vbCrLf. A cell 1 value of eight characters gives 10, so
            ' cells 5 and 6 go on their own indented line.
            If Len(vbCrLf & D.Cells.Item(1).Value) >= 10 Then
                Lst = Lst & vbCrLf & D.Cells.Item(1).Value & vbCrLf & "                " & D.Cells.Item(5).Value & "    " & D.Cells.Item(6).Value & "元"
            Else
                Lst = Lst & vbCrLf & D.Cells.Item(1).Value & "    " & D.Cells.Item(5).Value & "    " & D.Cells.Item(6).Value & "元"
            End If
            ' Cell 6 of every row adds to the total.
            SumMoney += D.Cells.Item(6).Value
        Next
        Lst = Lst + vbCrLf
        ' The total appears twice: as a number, then through MK.NumToString.
        Lst = Lst & vbCrLf & "合计：" & SumMoney & " 元" & vbCrLf & "大写：" & MK.NumToString(SumMoney) & vbCrLf
        Return Lst
    End Function

End Class
