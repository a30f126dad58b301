' Routes a selection in the TVW tree view to the method that builds the matching view, then shows
' the chosen entry's text in lb_wning. Selecting one of the grouping entries listed first ends the
' handler before any view runs or the label changes. Every other text is compared against each
' branch in turn. No compared string appears twice, so one selection runs at most one view method,
' and a text that matches nothing still updates the label. Many entries share one method and
' differ only in the integer arguments passed here, so those arguments are what tell the variants
' apart.
Imports System.Data.OleDb
Imports System.Math

Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

     ''' <summary>
     ''' Dispatch goes only by the node's display text, so renaming a tree node without changing the
     ''' matching string here leaves that entry without a view.
     ''' </summary>
     Private Sub TVW_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TVW.AfterSelect
        ' Grouping and separator entries of the tree, 15 texts in all; none of them has a view of
        ' its own.
        Dim nodestr() As String = {"走势", "统计", "预测", _
                      "二星走势", "三星走势", "五星走势", "二星统计", "三星统计", "五星统计", "二星预测", "三星预测", "五星预测", "方案容错", "一键中奖", "----------"}
        Dim i As Integer

        For i = 0 To nodestr.Length - 1
            ' Leaving here also skips the label update at the end, so lb_wning keeps naming the
            ' view shown before the grouping node was clicked.
            If e.Node.Text = nodestr(i) Then Exit Sub
        Next
        '------------二星走势调用---------------------
        If e.Node.Text = "二星位遗" Then
            S_2x_zshi_wyl()
        ElseIf e.Node.Text = "二星号遗" Then
            S_2x_zshi_hyl()
        End If
        ' Each block starts a fresh If instead of continuing the previous ElseIf chain, so every
        ' block is tested on every click; this only works because no text appears in two blocks.
        If e.Node.Text = "二星形态" Then
            S_2x_zshi_xt()
        ElseIf e.Node.Text = "二星连号" Then
            S_2x_zshi_link()
        End If
        If e.Node.Text = "二星和" Then S_2x_zshi_he()
        If e.Node.Text = "二星合" Then
            ' S_2X_zshi_allhew takes a selector from 0 to 3, and the four entries of this chain
            ' are its only callers in this handler.
            S_2X_zshi_allhew(0)
        ElseIf e.Node.Text = "二星跨度" Then
            S_2X_zshi_allhew(1)
        ElseIf e.Node.Text = "二星积尾合" Then
            S_2X_zshi_allhew(2)
        ElseIf e.Node.Text = "二星位积合" Then
            S_2X_zshi_allhew(3)
        End If

        '------------三星走势调用---------------------
        If e.Node.Text = "三星位遗" Then
            S_3x_zshi_dwei()
        ElseIf e.Node.Text = "三星号遗" Then
            S_3x_zshi_hyl()
        End If

        If e.Node.Text = "号码个数" Then
            S_3x_zshi_nums()
        ElseIf e.Node.Text = "连号类型" Then
            S_3x_zshi_link()
        ElseIf e.Node.Text = "凹凸特征" Then
            S_3x_zshi_updn()
        ElseIf e.Node.Text = "号码区段" Then
            S_3x_zshi_quduang()
        End If

        If e.Node.Text = "三星跨度" Then
            ' S_3X_zshi_allhew is reached from three blocks: 7–9 here, 10–11 and 0–6 further down.
            ' Together each value 0 through 11 is used by exactly one entry, so a new entry needs
            ' a value not yet taken.
            S_3X_zshi_allhew(7)
        ElseIf e.Node.Text = "三星散度" Then
            S_3X_zshi_allhew(8)
        ElseIf e.Node.Text = "三星偏度" Then
            S_3X_zshi_allhew(9)
        End If

        If e.Node.Text = "大小" Then
            ' S_3x_zshi_XT gets 0, 1 and 2 for 大小, 奇偶 and 质合, while 余数 goes to its own method. The
            ' 定位 block below splits the same way between S_3x_zshi_DWxt and S_3x_zshi_W012.
            S_3x_zshi_XT(0)
        ElseIf e.Node.Text = "奇偶" Then
            S_3x_zshi_XT(1)
        ElseIf e.Node.Text = "质合" Then
            S_3x_zshi_XT(2)
        ElseIf e.Node.Text = "余数" Then
            S_3x_zshi_012()
        End If

        If e.Node.Text = "定位大小" Then
            S_3x_zshi_DWxt(0)
        ElseIf e.Node.Text = "定位奇偶" Then
            S_3x_zshi_DWxt(1)
        ElseIf e.Node.Text = "定位质合" Then
            S_3x_zshi_DWxt(2)
        ElseIf e.Node.Text = "定位余数" Then
            S_3x_zshi_W012()
        End If

        If e.Node.Text = "大中小" Then
            ' Selector 0–3 follows the order of the four entries; the 定位 variants below each call
            ' a separate method with no argument.
            S_3x_zshi_Kind(0)
        ElseIf e.Node.Text = "冷温热" Then
            S_3x_zshi_Kind(1)
        ElseIf e.Node.Text = "传邻孤" Then
            S_3x_zshi_Kind(2)
        ElseIf e.Node.Text = "复隔中" Then
            S_3x_zshi_Kind(3)
        End If

        If e.Node.Text = "定位大中小" Then
            S_3x_zshi_weidzx()
        ElseIf e.Node.Text = "定位冷温热" Then
            S_3x_zshi_weicwh()
        ElseIf e.Node.Text = "定位传邻孤" Then
            S_3x_zshi_weiclg()
        ElseIf e.Node.Text = "定位复隔中" Then
            S_3x_zshi_weifgz()
        End If

        If e.Node.Text = "三星和值" Then
            S_3x_zshi_he()
        ElseIf e.Node.Text = "三星积尾合" Then
            S_3X_zshi_allhew(10)
        ElseIf e.Node.Text = "三星位积合" Then
            S_3X_zshi_allhew(11)
        End If

        If e.Node.Text = "三星合" Then
            S_3X_zshi_allhew(0)
        ElseIf e.Node.Text = "百十合" Then
            S_3X_zshi_allhew(1)
        ElseIf e.Node.Text = "十个合" Then
            S_3X_zshi_allhew(2)
        ElseIf e.Node.Text = "百个合" Then
            S_3X_zshi_allhew(3)
        End If
        If e.Node.Text = "百十差" Then
            S_3X_zshi_allhew(4)
        ElseIf e.Node.Text = "十个差" Then
            S_3X_zshi_allhew(5)
        ElseIf e.Node.Text = "百个差" Then
            S_3X_zshi_allhew(6)
        End If

        If e.Node.Text = "中等号" Then
            S_3x_zshi_modnum()
        ElseIf e.Node.Text = "边距" Then
            S_3x_bianju()
        End If

        If e.Node.Text = "3星_向心指数" Then
            ' The 3星_ prefix keeps these texts distinct from the unprefixed index entries further
            ' down, which go to S_5x_ToHeart. Without it, both blocks would match and both views
            ' would run for one click.
            S_3x_ToHeart(0)
        ElseIf e.Node.Text = "3星_对称指数" Then
            S_3x_ToHeart(1)
        ElseIf e.Node.Text = "3星_聚合指数" Then
            S_3x_ToHeart(2)
        ElseIf e.Node.Text = "3星_同位波动指数" Then
            S_3x_ToHeart(3)
        ElseIf e.Node.Text = "3星_综合复杂指数" Then
            S_3x_ToHeart(4)
        End If

        If e.Node.Text = "聚波组合" Then S_3x_pbol()
        '------------五星走势调用---------------------
        If e.Node.Text = "五星号遗" Then S_5x_zshi_hyl()
        If e.Node.Text = "万位" Then
            ' Positions count from the left, from 万 as 1 through 个 as 5.
            S_5x_zshi_dingw(1)
        ElseIf e.Node.Text = "千位" Then
            S_5x_zshi_dingw(2)
        ElseIf e.Node.Text = "百位" Then
            S_5x_zshi_dingw(3)
        ElseIf e.Node.Text = "十位" Then
            S_5x_zshi_dingw(4)
        ElseIf e.Node.Text = "个位" Then
            S_5x_zshi_dingw(5)
        End If
        If e.Node.Text = "五星个数" Then
            S_5x_zshi_nums()
        ElseIf e.Node.Text = "五星AC值" Then
            ' S_5x_zshi_allhew selectors are spread over several blocks: 13 here, 11 and 12 next,
            ' 0–4, 5–8 and 9–10 below. Each value from 0 through 13 belongs to exactly one entry.
            S_5x_zshi_allhew(13)
        ElseIf e.Node.Text = "五星边距" Then
            S_5x_bianju()
        End If

        If e.Node.Text = "五星散度" Then
            S_5x_zshi_allhew(11)
        ElseIf e.Node.Text = "五星偏度" Then
            S_5x_zshi_allhew(12)
        End If

        If e.Node.Text = "五星大小" Then
            S_5x_zshi_dx()
        ElseIf e.Node.Text = "五星奇偶" Then
            S_5x_zshi_jr()
        ElseIf e.Node.Text = "五星质合" Then
            S_5x_zshi_zh()
        ElseIf e.Node.Text = "五星余数" Then
            S_5x_zshi_012()
        End If

        If e.Node.Text = "五星合" Then
            S_5x_zshi_allhew(0)
        ElseIf e.Node.Text = "五星前三合" Then
            S_5x_zshi_allhew(1)
        ElseIf e.Node.Text = "五星中三合" Then
            S_5x_zshi_allhew(2)
        ElseIf e.Node.Text = "五星后三合" Then
            S_5x_zshi_allhew(3)
        ElseIf e.Node.Text = "五星首尾合" Then
            S_5x_zshi_allhew(4)
        End If

        If e.Node.Text = "五星跨度" Then
            S_5x_zshi_allhew(5)
        ElseIf e.Node.Text = "前三跨度" Then
            S_5x_zshi_allhew(6)
        ElseIf e.Node.Text = "中三跨度" Then
            S_5x_zshi_allhew(7)
        ElseIf e.Node.Text = "后三跨度" Then
            S_5x_zshi_allhew(8)
        End If
        If e.Node.Text = "五星间距合" Then
            S_5x_zshi_allhew(9)
        ElseIf e.Node.Text = "五星位积合" Then
            S_5x_zshi_allhew(10)
        End If

        If e.Node.Text = "向心指数" Then
            S_5x_ToHeart(0)
        ElseIf e.Node.Text = "对称指数" Then
            S_5x_ToHeart(1)
        ElseIf e.Node.Text = "聚合指数" Then
            S_5x_ToHeart(2)
        ElseIf e.Node.Text = "同位波动指数" Then
            S_5x_ToHeart(3)
        ElseIf e.Node.Text = "综合复杂指数" Then
            S_5x_ToHeart(4)
        End If

        If e.Node.Text = "中三聚波组合" Then
            S_5x_pbol_z3w()
        ElseIf e.Node.Text = "五星聚波组合" Then
            S_5x_pbol()
        End If
        '------------二,三,五星重现统计---------------------
        If e.Node.Text = "2星重现" Then
            ' The first argument repeats the group size 2, 3 or 5, while the second numbers the
            ' six entries 0 through 5 in order.
            S_TJ_hiscwei(2, 0)
        ElseIf e.Node.Text = "2星组选重现" Then
            S_TJ_hiscwei(2, 1)
        ElseIf e.Node.Text = "3星重现" Then
            S_TJ_hiscwei(3, 2)
        ElseIf e.Node.Text = "3星组选重现" Then
            S_TJ_hiscwei(3, 3)
        ElseIf e.Node.Text = "5星重现" Then
            S_TJ_hiscwei(5, 4)
        ElseIf e.Node.Text = "5星尾组重现" Then
            S_TJ_hiscwei(5, 5)
        End If
        '-------------二,三,五星色彩和号码统计-----------------------
        If e.Node.Text = "2星出号" Then
            ' A first argument of 0 selects 出号 over the whole group, and the second argument is
            ' the group size.
            S_TJ_anynum(0, 2)
        ElseIf e.Node.Text = "3星出号" Then
            S_TJ_anynum(0, 3)
        ElseIf e.Node.Text = "5星出号" Then
            S_TJ_anynum(0, 5)
        End If
        If e.Node.Text = "3星组选" Then S_TJ_zuxian(3)
        If e.Node.Text = "二星十位" Then
            ' A nonzero first argument is the digit's place counted from 1 at the leftmost
            ' position of the group. For 二星 that is 十 1 and 个 2; for 三星 it is 百 1, 十 2, 个 3; for
            ' 五星 it is 万 1 through 个 5. So 三星十位 passes (2, 3) and 五星十位 passes (4, 5).
            S_TJ_anynum(1, 2)
        ElseIf e.Node.Text = "三星十位" Then
            S_TJ_anynum(2, 3)
        ElseIf e.Node.Text = "五星十位" Then
            S_TJ_anynum(4, 5)
        End If
        If e.Node.Text = "二星个位" Then
            S_TJ_anynum(2, 2)
        ElseIf e.Node.Text = "三星个位" Then
            S_TJ_anynum(3, 3)
        ElseIf e.Node.Text = "五星个位" Then
            S_TJ_anynum(5, 5)
        End If
        If e.Node.Text = "三星百位" Then
            S_TJ_anynum(1, 3)
        ElseIf e.Node.Text = "五星百位" Then
            S_TJ_anynum(3, 5)
        End If
        If e.Node.Text = "五星千位" Then S_TJ_anynum(2, 5)
        If e.Node.Text = "五星万位" Then S_TJ_anynum(1, 5)

        '-------------二,三,四位和合及遗漏合-----------------------
        If e.Node.Text = "两位和" Then
            ' The second argument chooses between the 和 entries (0) and the 合 entries (1);
            ' S_TJ_weiylHe below uses the same convention.
            S_TJ_weiHe(2, 0)
        ElseIf e.Node.Text = "三位和" Then
            S_TJ_weiHe(3, 0)
        ElseIf e.Node.Text = "四位和" Then
            S_TJ_weiHe(4, 0)
        End If

        If e.Node.Text = "两位合" Then
            S_TJ_weiHe(2, 1)
        ElseIf e.Node.Text = "三位合" Then
            S_TJ_weiHe(3, 1)
        ElseIf e.Node.Text = "四位合" Then
            S_TJ_weiHe(4, 1)
        End If

        If e.Node.Text = "两位遗漏和" Then
            S_TJ_weiylHe(2, 0)
        ElseIf e.Node.Text = "三位遗漏和" Then
            S_TJ_weiylHe(3, 0)
        ElseIf e.Node.Text = "四位遗漏和" Then
            S_TJ_weiylHe(4, 0)
        End If

        If e.Node.Text = "两位遗漏合" Then
            S_TJ_weiylHe(2, 1)
        ElseIf e.Node.Text = "三位遗漏合" Then
            S_TJ_weiylHe(3, 1)
        ElseIf e.Node.Text = "四位遗漏合" Then
            S_TJ_weiylHe(4, 1)
        End If

        If e.Node.Text = "2星和" Then
            ' A first argument of 0 means 和 over the whole group; the 合 entries pass 4, and the
            ' three 三星 pair entries pass 1–3.
            S_TJ_he(0, 2)
        ElseIf e.Node.Text = "3星和" Then
            S_TJ_he(0, 3)
        ElseIf e.Node.Text = "5星和" Then
            S_TJ_he(0, 5)
        End If

        If e.Node.Text = "2星合" Then
            S_TJ_he(4, 2)
        ElseIf e.Node.Text = "3星合" Then
            S_TJ_he(4, 3)
        ElseIf e.Node.Text = "5星合" Then
            S_TJ_he(4, 5)
        End If
        If e.Node.Text = "3星百十合" Then
            S_TJ_he(1, 3)
        ElseIf e.Node.Text = "3星十个合" Then
            S_TJ_he(2, 3)
        ElseIf e.Node.Text = "3星百个合" Then
            S_TJ_he(3, 3)
        End If

        If e.Node.Text = "2星跨" Then
            ' S_TJ_ca uses the same layout as S_TJ_he: 0 for the whole group and 1–3 for the 三星
            ' pair entries.
            S_TJ_ca(0, 2)
        ElseIf e.Node.Text = "3星跨" Then
            S_TJ_ca(0, 3)
        ElseIf e.Node.Text = "5星跨" Then
            S_TJ_ca(0, 5)
        End If
        If e.Node.Text = "3星百十差" Then
            S_TJ_ca(1, 3)
        ElseIf e.Node.Text = "3星十个差" Then
            S_TJ_ca(2, 3)
        ElseIf e.Node.Text = "3星百个差" Then
            S_TJ_ca(3, 3)
        End If

        If e.Node.Text = "2星奇偶" Then
            ' Here the selector order is 奇偶 0, 大小 1, 质合 2, 012 3, unlike S_3x_zshi_XT above where
            ' 大小 is 0 and 奇偶 is 1. Take care when copying entries between these blocks.
            S_TJ_xt(0, 2)
        ElseIf e.Node.Text = "2星大小" Then
            S_TJ_xt(1, 2)
        ElseIf e.Node.Text = "2星质合" Then
            S_TJ_xt(2, 2)
        ElseIf e.Node.Text = "2星012" Then
            S_TJ_xt(3, 2)
        End If

        If e.Node.Text = "3星奇偶" Then
            S_TJ_xt(0, 3)
        ElseIf e.Node.Text = "3星大小" Then
            S_TJ_xt(1, 3)
        ElseIf e.Node.Text = "3星质合" Then
            S_TJ_xt(2, 3)
        ElseIf e.Node.Text = "3星012" Then
            S_TJ_xt(3, 3)
        End If

        If e.Node.Text = "四码定式" Then
            ' The argument equals the count named in the entry, from 4 through 8.
            S_TJ_fs(4)
        ElseIf e.Node.Text = "五码定式" Then
            S_TJ_fs(5)
        ElseIf e.Node.Text = "六码定式" Then
            S_TJ_fs(6)
        ElseIf e.Node.Text = "七码定式" Then
            S_TJ_fs(7)
        ElseIf e.Node.Text = "八码定式" Then
            S_TJ_fs(8)
        End If

        If e.Node.Text = "三星区段" Then
            S_TJ_quduang()
        ElseIf e.Node.Text = "5星AC值" Then
            S_TJ_5xAC()
        End If

        '----------二,三,五星选号------------

        If e.Node.Text = "2星第1-3项" Then
            ' Each prediction entry calls its own method with no arguments, so adding one needs a
            ' new branch and method rather than a new selector value.
            S_2xJH_N123()
        ElseIf e.Node.Text = "2星第4-10项" Then
            S_2xJH_Nsec()
        ElseIf e.Node.Text = "2星预测总容错" Then
            S_2X_RC()
        ElseIf e.Node.Text = "2星一键中奖" Then
            S_JH_2xOnekey()
        End If

        If e.Node.Text = "3星第123489项" Then
            S_3xJH_N123489()
        ElseIf e.Node.Text = "3星第5-7项" Then
            S_3xJH_N567()
        ElseIf e.Node.Text = "3星第10-13项" Then
            S_3xJH_Nreg()
        ElseIf e.Node.Text = "3星预测总容错" Then
            S_3X_RC()
        ElseIf e.Node.Text = "3星一键中奖" Then
            S_JH_3xOnekey()
        End If

        If e.Node.Text = "5星第1-4项" Then
            S_5xJH_N1234()
        ElseIf e.Node.Text = "5星第5-10项" Then
            S_5xJH_N510()
        ElseIf e.Node.Text = "5星第11-12项" Then
            S_5xJH_N1112()
        ElseIf e.Node.Text = "5星预测总容错" Then
            S_5X_RC()
        End If

        If e.Node.Text = "实验" Then S_TEST()

        ' Reached for every non-grouping selection, including texts that matched none of the
        ' branches above, so the label can name an entry that produced no new view.
        lb_wning.Text = "当前显示:" & e.Node.Text
    End Sub


End Class
