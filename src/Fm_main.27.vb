' Filters the rows of D2xzi, the candidate table, using groups of digit checkboxes on the form.
' Each group follows the same pattern: a function returns its checkboxes in a fixed order, a
' button toggles between "全" and "清" to check or clear the whole group, and a CheckedChanged
' handler on every box calls S_ComSet_ChkRC with the group and its paired reverse checkbox. Each
' S_cal_* routine joins the checked boxes' texts into one string and walks D2xzi from the last row
' to the first. For each row it removes the "-" separators from column 0 and tests the remaining
' digits. A row that matches the group's rejection rule is removed, or, when the paired reverse
' checkbox is checked, it is kept and the number in column 1 goes up by one.
Imports renvetia.KFun

Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form


#Region "二星直选"

    ''' <summary>
    ''' Builds a new ten-element array on every call. Array positions 0 to 9 set the order in which
    ''' S_cal_2x_alldan reads the boxes and joins their text, and that order does not follow the
    ''' numeric suffixes of the control names. There is no return type, so the result is an Object,
    ''' and callers index it and read .checked and .text through late binding.
    ''' </summary>
    Private Function F_2x_alldan()
        Dim com(9) As CheckBox
        com(0) = CheckBox283
        com(1) = CheckBox288
        com(2) = CheckBox299
        com(3) = CheckBox319
        com(4) = CheckBox349

        com(5) = CheckBox346
        com(6) = CheckBox336
        com(7) = CheckBox326
        com(8) = CheckBox316
        com(9) = CheckBox306

        Return com
    End Function

    ''' <summary>
    ''' The button's caption holds the toggle state: "全" checks every box in the group and flips the
    ''' caption to "清", and "清" clears them and flips it back. A caption with any other text does
    ''' nothing, so the caption has to start as one of these two strings.
    ''' </summary>
    Private Sub Button75_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button75.Click
        If Button75.Text = "全" Then
            S_ComSet_Chk(F_2x_alldan, 1, 1000, 1000)
            Button75.Text = "清"
        ElseIf Button75.Text = "清" Then
            S_ComSet_Chk(F_2x_alldan, 0, 1000, 1000)
            Button75.Text = "全"
        End If

    End Sub

    ''' <summary>
    ''' Keeps only rows that contain at least one selected digit in any position. A row with none of
    ''' the selected digits is removed, or has its column 1 counter increased when CheckBox293
    ''' (reverse) is checked.
    ''' </summary>
    Private Sub S_cal_2x_alldan() ' 二星直选 全单
        Dim i, j, k As Integer
        Dim num As Integer = 0
        Dim nums As String
        Dim nums_temp As String = ""

        nums = ""
        Dim nums2zi As String = ""
        ' F_2x_alldan is called again for each test and each text read, so a new array is built
        ' every time. The loop depends only on the boxes' current Checked and Text values, and
        ' nums ends up as their texts joined in array order.
        For i = 0 To 9
            If F_2x_alldan(i).checked = True Then
                num = num + 1

                nums = nums & F_2x_alldan(i).text
            End If
        Next

        ' With no box checked there is no filter, and the table is left untouched rather than
        ' emptied.
        If num = 0 Then
            Exit Sub
        End If

        ' The loop runs from the last row to the first so that removing row i does not shift the
        ' rows that have not been visited yet. A forward loop would skip the row after each
        ' removal and would run past the shrinking row count.
        For i = D2xzi.Rows.Count - 1 To 0 Step -1

            nums_temp = D2xzi.Rows(i).Item(0)
            nums2zi = ""

            ' Drops every "-" so that only the digits are compared. Mid is 1-based, so j runs from
            ' 1 to Length. For example, "3-8" becomes "38".
            For j = 1 To nums_temp.Length
                If Mid(nums_temp, j, 1) <> "-" Then
                    nums2zi = nums2zi & Mid(nums_temp, j, 1)
                End If
            Next

            k = 0

            ' k counts how many of the row's digits appear anywhere in nums. The Exit For stops at
            ' the first match, so each row digit adds at most one. For example, with nums "13" and
            ' row "3-8", k = 1 and the row passes. With row "2-4", k = 0 and the row is rejected.
            For j = 1 To nums2zi.Length
                For ii As Integer = 1 To nums.Length
                    If Mid(nums2zi, j, 1) = Mid(nums, ii, 1) Then
                        k = k + 1
                        Exit For

                    End If

                Next
            Next
            ' Only k = 0 leads to a rejection. Any overlap with the selected digits keeps the row
            ' unchanged.
            If k = 0 Then '不包含
                If Me.CheckBox293.Checked = False Then

                    D2xzi.Rows.Remove(D2xzi.Rows.Item(i))


                Else ' 反选


                    ' In reverse mode the row stays and column 1 counts one more rejection. Each
                    ' filter that rejects a kept row adds one in the same way, so the column adds
                    ' up rejections across filters. The addition relies on late binding of the
                    ' cell value.
                    D2xzi.Rows.Item(i).Item(1) = (D2xzi.Rows.Item(i).Item(1) + 1)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Every box in the group is wired to the same call with the same reverse box, CheckBox293. A
    ''' box added to F_2x_alldan also needs a handler like these to take part.
    ''' </summary>
    Private Sub CheckBox283_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox283.CheckedChanged
        S_ComSet_ChkRC(F_2x_alldan, Me.CheckBox293)
    End Sub

    Private Sub CheckBox288_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox288.CheckedChanged
        S_ComSet_ChkRC(F_2x_alldan, Me.CheckBox293)
    End Sub

    Private Sub CheckBox299_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox299.CheckedChanged
        S_ComSet_ChkRC(F_2x_alldan, Me.CheckBox293)
    End Sub

    Private Sub CheckBox319_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox319.CheckedChanged
        S_ComSet_ChkRC(F_2x_alldan, Me.CheckBox293)
    End Sub

    Private Sub CheckBox349_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox349.CheckedChanged
        S_ComSet_ChkRC(F_2x_alldan, Me.CheckBox293)
    End Sub

    Private Sub CheckBox346_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox346.CheckedChanged
        S_ComSet_ChkRC(F_2x_alldan, Me.CheckBox293)
    End Sub

    Private Sub CheckBox336_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox336.CheckedChanged
        S_ComSet_ChkRC(F_2x_alldan, Me.CheckBox293)
    End Sub

    Private Sub CheckBox326_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox326.CheckedChanged
        S_ComSet_ChkRC(F_2x_alldan, Me.CheckBox293)
    End Sub

    Private Sub CheckBox316_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox316.CheckedChanged
        S_ComSet_ChkRC(F_2x_alldan, Me.CheckBox293)
    End Sub

    Private Sub CheckBox306_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox306.CheckedChanged
        S_ComSet_ChkRC(F_2x_alldan, Me.CheckBox293)
    End Sub

#End Region

#Region "二星直选 二码必杀 全单"
    ''' <summary>
    ''' Ten boxes whose array order sets the digit order read by S_cal_2x_allkill. The array is
    ''' rebuilt on each call, just like F_2x_alldan.
    ''' </summary>
    Private Function F_2x_allkill()
        Dim com(9) As CheckBox
        com(0) = CheckBox284
        com(1) = CheckBox289
        com(2) = CheckBox301
        com(3) = CheckBox321
        com(4) = CheckBox351

        com(5) = CheckBox344
        com(6) = CheckBox334
        com(7) = CheckBox324
        com(8) = CheckBox314
        com(9) = CheckBox304

        Return com
    End Function

    Private Sub Button74_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button74.Click
        If Button74.Text = "全" Then
            S_ComSet_Chk(F_2x_allkill, 1, 1000, 1000)
            Button74.Text = "清"
        ElseIf Button74.Text = "清" Then
            S_ComSet_Chk(F_2x_allkill, 0, 1000, 1000)
            Button74.Text = "全"
        End If

    End Sub

    ''' <summary>
    ''' Does the opposite of S_cal_2x_alldan: a row is rejected if any of its digits is among the
    ''' selected ones. Rejected rows are removed, or have column 1 increased when CheckBox294 is
    ''' checked.
    ''' </summary>
    Private Sub S_cal_2x_allkill() ' 二星直选 二码必杀
        Dim i, j, k As Integer
        Dim num As Integer = 0
        Dim nums As String
        Dim nums_temp As String = ""

        nums = ""
        Dim nums2zi As String = ""

        For i = 0 To 9
            If F_2x_allkill(i).checked = True Then
                num = num + 1

                nums = nums & F_2x_allkill(i).text
            End If
        Next


        If num = 0 Then
            Exit Sub
        End If

        For i = D2xzi.Rows.Count - 1 To 0 Step -1

            nums_temp = D2xzi.Rows(i).Item(0)
            nums2zi = ""

            For j = 1 To nums_temp.Length
                If Mid(nums_temp, j, 1) <> "-" Then
                    nums2zi = nums2zi & Mid(nums_temp, j, 1)
                End If
            Next

            k = 0

            For j = 1 To nums2zi.Length
                For ii As Integer = 1 To nums.Length
                    If Mid(nums2zi, j, 1) = Mid(nums, ii, 1) Then
                        k = k + 1
                        Exit For
                    End If
                Next
            Next
            ' For example, with nums "7", row "7-0" gives k = 1 and is rejected, while row "2-5"
            ' gives k = 0 and is left unchanged.
            If k > 0 Then ' 包含
                If Me.CheckBox294.Checked = False Then

                    D2xzi.Rows.Remove(D2xzi.Rows.Item(i))

                Else
                    ' 反选


                    D2xzi.Rows.Item(i).Item(1) = (D2xzi.Rows.Item(i).Item(1) + 1)
                End If
            End If
        Next
    End Sub

    Private Sub CheckBox284_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox284.CheckedChanged
        S_ComSet_ChkRC(F_2x_allkill, Me.CheckBox294)
    End Sub

    Private Sub CheckBox289_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox289.CheckedChanged
        S_ComSet_ChkRC(F_2x_allkill, Me.CheckBox294)
    End Sub

    Private Sub CheckBox301_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox301.CheckedChanged
        S_ComSet_ChkRC(F_2x_allkill, Me.CheckBox294)
    End Sub

    Private Sub CheckBox321_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox321.CheckedChanged
        S_ComSet_ChkRC(F_2x_allkill, Me.CheckBox294)
    End Sub

    Private Sub CheckBox351_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox351.CheckedChanged
        S_ComSet_ChkRC(F_2x_allkill, Me.CheckBox294)
    End Sub

    Private Sub CheckBox344_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox344.CheckedChanged
        S_ComSet_ChkRC(F_2x_allkill, Me.CheckBox294)
    End Sub

    Private Sub CheckBox334_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox334.CheckedChanged
        S_ComSet_ChkRC(F_2x_allkill, Me.CheckBox294)
    End Sub

    Private Sub CheckBox324_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox324.CheckedChanged
        S_ComSet_ChkRC(F_2x_allkill, Me.CheckBox294)
    End Sub

    Private Sub CheckBox314_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox314.CheckedChanged
        S_ComSet_ChkRC(F_2x_allkill, Me.CheckBox294)
    End Sub

    Private Sub CheckBox304_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox304.CheckedChanged
        S_ComSet_ChkRC(F_2x_allkill, Me.CheckBox294)
    End Sub
#End Region

#Region "二星直选 单位A"

    ''' <summary>
    ''' Ten boxes for the position-A filter. Their array order sets the digit order joined into nums
    ''' by S_cal_2x_dwdan_a.
    ''' </summary>
    Private Function F_2x_dwdan_a()
        Dim com(9) As CheckBox

        com(0) = CheckBox167
        com(1) = CheckBox198
        com(2) = CheckBox278
        com(3) = CheckBox195
        com(4) = CheckBox175
        com(5) = CheckBox178
        com(6) = CheckBox182
        com(7) = CheckBox186
        com(8) = CheckBox196
        com(9) = CheckBox203
        Return com
    End Function

    ''' <summary>
    ''' Same caption-driven toggle as Button75, applied to the position-A group.
    ''' </summary>
    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click
        If Button43.Text = "全" Then
            S_ComSet_Chk(F_2x_dwdan_a, 1, 1000, 1000)
            Button43.Text = "清"
        ElseIf Button43.Text = "清" Then
            S_ComSet_Chk(F_2x_dwdan_a, 0, 1000, 1000)
            Button43.Text = "全"
        End If

    End Sub

    ''' <summary>
    ''' Looks only at the first digit of each row. A row whose first digit is selected is rejected:
    ''' it is removed, or has column 1 increased when CheckBox279 is checked.
    ''' </summary>
    Private Sub S_cal_2x_dwdan_a()
        Dim i, j As Integer
        Dim num As Integer = 0
        Dim nums As String
        Dim nums_temp As String = ""
        nums = ""
        Dim nums2zi As String = ""

        For i = 0 To 9
            If F_2x_dwdan_a(i).checked = True Then
                num = num + 1

                nums = nums & F_2x_dwdan_a(i).text
            End If
        Next
        If num = 0 Then
            Exit Sub
        End If
        For i = D2xzi.Rows.Count - 1 To 0 Step -1
            nums_temp = D2xzi.Rows(i).Item(0)
            nums2zi = ""
            For j = 1 To nums_temp.Length
                If Mid(nums_temp, j, 1) <> "-" Then
                    nums2zi = nums2zi & Mid(nums_temp, j, 1)
                End If

            Next
            ' Keeps just the first character after the separators are stripped. For example, "5-2"
            ' becomes "52" and then "5", so only 5 is compared against nums.
            nums2zi = Mid(nums2zi, 1, 1)
            Dim kkk As Integer = 0

            For ii As Integer = 1 To nums.Length
                If nums2zi = Mid(nums, ii, 1) Then
                    kkk = kkk + 1
                    Exit For

                End If

            Next
            ' kkk is 0 or 1 because of the Exit For. Any match means rejection, so this group
            ' removes selected first digits instead of keeping them.
            If kkk > 0 Then
                If Me.CheckBox279.Checked = False Then
                    D2xzi.Rows.Remove(D2xzi.Rows.Item(i))
                Else ' 反选


                    D2xzi.Rows.Item(i).Item(1) = (D2xzi.Rows.Item(i).Item(1) + 1)
                End If
            End If
        Next

    End Sub

    Private Sub CheckBox167_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox167.CheckedChanged
        S_ComSet_ChkRC(F_2x_dwdan_a, Me.CheckBox279)
    End Sub

    Private Sub CheckBox198_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox198.CheckedChanged
        S_ComSet_ChkRC(F_2x_dwdan_a, Me.CheckBox279)
    End Sub

    Private Sub CheckBox278_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox278.CheckedChanged
        S_ComSet_ChkRC(F_2x_dwdan_a, Me.CheckBox279)
    End Sub

    Private Sub CheckBox195_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox195.CheckedChanged
        S_ComSet_ChkRC(F_2x_dwdan_a, Me.CheckBox279)
    End Sub

    Private Sub CheckBox175_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox175.CheckedChanged
        S_ComSet_ChkRC(F_2x_dwdan_a, Me.CheckBox279)
    End Sub

    Private Sub CheckBox178_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox178.CheckedChanged
        S_ComSet_ChkRC(F_2x_dwdan_a, Me.CheckBox279)
    End Sub

    Private Sub CheckBox182_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox182.CheckedChanged
        S_ComSet_ChkRC(F_2x_dwdan_a, Me.CheckBox279)
    End Sub

    Private Sub CheckBox186_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox186.CheckedChanged
        S_ComSet_ChkRC(F_2x_dwdan_a, Me.CheckBox279)
    End Sub

    Private Sub CheckBox196_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox196.CheckedChanged
        S_ComSet_ChkRC(F_2x_dwdan_a, Me.CheckBox279)
    End Sub

    Private Sub CheckBox203_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox203.CheckedChanged
        S_ComSet_ChkRC(F_2x_dwdan_a, Me.CheckBox279)
    End Sub

#End Region

#Region "二星直选 单位B"

    ''' <summary>
    ''' Ten boxes for the position-B filter, in the order read by S_cal_2x_dwdan_b.
    ''' </summary>
    Private Function F_2x_dwdan_b()
        Dim com(9) As CheckBox
        com(0) = CheckBox187
        com(1) = CheckBox202
        com(2) = CheckBox248
        com(3) = CheckBox194
        com(4) = CheckBox174
        com(5) = CheckBox179
        com(6) = CheckBox183
        com(7) = CheckBox188
        com(8) = CheckBox199
        com(9) = CheckBox204

        Return com
    End Function

    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click
        If Button42.Text = "全" Then
            S_ComSet_Chk(F_2x_dwdan_b, 1, 1000, 1000)
            Button42.Text = "清"
        ElseIf Button42.Text = "清" Then
            S_ComSet_Chk(F_2x_dwdan_b, 0, 1000, 1000)
            Button42.Text = "全"
        End If

    End Sub

    ''' <summary>
    ''' Works like S_cal_2x_dwdan_a but tests the second digit of each row against the selected set,
    ''' with CheckBox280 as the reverse switch.
    ''' </summary>
    Private Sub S_cal_2x_dwdan_b()
        Dim i, j As Integer
        Dim num As Integer = 0
        Dim nums As String
        Dim nums_temp As String = ""
        nums = ""
        Dim nums2zi As String = ""

        For i = 0 To 9
            If F_2x_dwdan_b(i).checked = True Then
                num = num + 1

                nums = nums & F_2x_dwdan_b(i).text
            End If
        Next
        If num = 0 Then
            Exit Sub
        End If
        For i = D2xzi.Rows.Count - 1 To 0 Step -1
            nums_temp = D2xzi.Rows(i).Item(0)
            nums2zi = ""
            For j = 1 To nums_temp.Length

                If Mid(nums_temp, j, 1) <> "-" Then
                    nums2zi = nums2zi & Mid(nums_temp, j, 1)
                End If
            Next
            ' Keeps the second character. If the stripped row has fewer than two characters, Mid
            ' returns an empty string, which never equals a single character of nums, so such a
            ' row is never rejected here.
            nums2zi = Mid(nums2zi, 2, 1)
            Dim kkk As Integer = 0

            For ii As Integer = 1 To nums.Length
                If nums2zi = Mid(nums, ii, 1) Then
                    kkk = kkk + 1
                    Exit For
                End If
            Next
            If kkk > 0 Then
                If Me.CheckBox280.Checked = False Then

                    D2xzi.Rows.Remove(D2xzi.Rows.Item(i))
                Else ' 反选

                    D2xzi.Rows.Item(i).Item(1) = (D2xzi.Rows.Item(i).Item(1) + 1)
                End If
            End If
        Next

    End Sub


    ''' <summary>
    ''' All ten position-B boxes call S_ComSet_ChkRC with the same group and the same reverse box,
    ''' CheckBox280.
    ''' </summary>
    Private Sub CheckBox187_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox187.CheckedChanged
        S_ComSet_ChkRC(F_2x_dwdan_b, Me.CheckBox280)
    End Sub

    Private Sub CheckBox202_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox202.CheckedChanged

        S_ComSet_ChkRC(F_2x_dwdan_b, Me.CheckBox280)
    End Sub

    Private Sub CheckBox248_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox248.CheckedChanged
        S_ComSet_ChkRC(F_2x_dwdan_b, Me.CheckBox280)
    End Sub

    Private Sub CheckBox194_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox194.CheckedChanged
        S_ComSet_ChkRC(F_2x_dwdan_b, Me.CheckBox280)
    End Sub

    Private Sub CheckBox174_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox174.CheckedChanged
        S_ComSet_ChkRC(F_2x_dwdan_b, Me.CheckBox280)
    End Sub

    Private Sub CheckBox179_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox179.CheckedChanged
        S_ComSet_ChkRC(F_2x_dwdan_b, Me.CheckBox280)
    End Sub

    Private Sub CheckBox183_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox183.CheckedChanged
        S_ComSet_ChkRC(F_2x_dwdan_b, Me.CheckBox280)
    End Sub

    Private Sub CheckBox188_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox188.CheckedChanged
        S_ComSet_ChkRC(F_2x_dwdan_b, Me.CheckBox280)
    End Sub

    Private Sub CheckBox199_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox199.CheckedChanged
        S_ComSet_ChkRC(F_2x_dwdan_b, Me.CheckBox280)
    End Sub

    Private Sub CheckBox204_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox204.CheckedChanged
        S_ComSet_ChkRC(F_2x_dwdan_b, Me.CheckBox280)
    End Sub

    ''' <summary>
    ''' Clears the four digit groups (all-in, all-kill, position A and position B) and resets their
    ''' toggle captions to "全" so the next click checks them again. The odd/even and 质数 groups, with
    ''' their buttons Button54 and Button44, are not touched here.
    ''' </summary>
    Private Sub Button293_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button293.Click
        S_ComSet_Chk(F_2x_alldan, 0, 1000, 1000)
        Button75.Text = "全"

        S_ComSet_Chk(F_2x_allkill, 0, 1000, 1000)
        Button74.Text = "全"
        S_ComSet_Chk(F_2x_dwdan_a, 0, 1000, 1000)
        Button43.Text = "全"
        S_ComSet_Chk(F_2x_dwdan_b, 0, 1000, 1000)
        Button42.Text = "全"
    End Sub

#End Region


#Region "二星直选 奇偶"

    ''' <summary>
    ''' Three boxes, so the loops over this group use the array's Length instead of a fixed upper
    ''' bound of 9.
    ''' </summary>
    Private Function F_2x_cnums_ji()

        Dim com(2) As CheckBox
        com(0) = CheckBox309
        com(1) = CheckBox311
        com(2) = CheckBox312

        Return com
    End Function

    ''' <summary>
    ''' Same toggle pattern for the odd/even group; its caption must also start as "全" or "清".
    ''' </summary>
    Private Sub Button54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button54.Click
        If Button54.Text = "全" Then
            S_ComSet_Chk(F_2x_cnums_ji, 1, 1000, 1000)
            Button54.Text = "清"
        ElseIf Button54.Text = "清" Then
            S_ComSet_Chk(F_2x_cnums_ji, 0, 1000, 1000)
            Button54.Text = "全"
        End If
    End Sub

    ''' <summary>
    ''' Counts the odd digits in each row and keeps the row only if that count, written as one
    ''' character, equals a character of some checked box's text. Otherwise the row is removed, or
    ''' has column 1 increased when CheckBox462 is checked.
    ''' </summary>
    Private Sub S_cal_2x_cnums_ji()
        Dim i, j As Integer
        Dim num As Integer = 0
        Dim nums As String
        Dim nums_temp As String = ""
        nums = ""
        Dim nums2zi As String = ""

        For i = 0 To F_2x_cnums_ji.length - 1
            If F_2x_cnums_ji(i).checked = True Then
                num = num + 1

                nums = nums & F_2x_cnums_ji(i).text
            End If
        Next
        If num = 0 Then
            Exit Sub
        End If

        For i = D2xzi.Rows.Count - 1 To 0 Step -1

            nums_temp = D2xzi.Rows(i).Item(0)
            nums2zi = ""
            For j = 1 To nums_temp.Length

                If Mid(nums_temp, j, 1) <> "-" Then
                    nums2zi = nums2zi & Mid(nums_temp, j, 1)
                End If
            Next


            Dim jishu As Integer = 0
            Dim cc As Integer = 0

            ' Val turns each character into a number, and Mod 2 = 1 marks it as odd. For example,
            ' row "3-8" gives digits 3 and 8, so jishu = 1.
            For j = 1 To nums2zi.Length

                cc = Val(Mid(nums2zi, j, 1))

                If cc Mod 2 = 1 Then
                    jishu = jishu + 1
                End If
            Next

            Dim kkk As Integer = 0

            ' The comparison is character by character against the joined texts, so a box whose
            ' text has several characters matches on any one of them. With jishu = 1 and nums
            ' "02", nothing matches and the row is rejected.
            For j = 1 To nums.Length

                If jishu.ToString = Mid(nums, j, 1) Then
                    kkk = kkk + 1
                    Exit For

                End If

            Next
            ' Unlike the position filters, this group rejects when nothing matches, so checking a
            ' box means that count is allowed.
            If kkk = 0 Then
                If Me.CheckBox462.Checked = False Then

                    D2xzi.Rows.Remove(D2xzi.Rows.Item(i))

                Else
                    ' 反选


                    D2xzi.Rows.Item(i).Item(1) = (D2xzi.Rows.Item(i).Item(1) + 1)
                End If
            End If
        Next
    End Sub

    Private Sub CheckBox309_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox309.CheckedChanged
        S_ComSet_ChkRC(F_2x_cnums_ji, Me.CheckBox462)
    End Sub

    Private Sub CheckBox311_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox311.CheckedChanged
        S_ComSet_ChkRC(F_2x_cnums_ji, Me.CheckBox462)
    End Sub

    Private Sub CheckBox312_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox312.CheckedChanged
        S_ComSet_ChkRC(F_2x_cnums_ji, Me.CheckBox462)
    End Sub

#End Region

#Region "二星直选 质数"

    ''' <summary>
    ''' Three boxes for the 质数 count filter, read through Length in S_cal_2x_cnums_zi.
    ''' </summary>
    Private Function F_2x_cnums_zi()

        Dim com(2) As CheckBox
        com(0) = CheckBox290
        com(1) = CheckBox302
        com(2) = CheckBox303

        Return com
    End Function

    ''' <summary>
    ''' Same caption-driven toggle for the 质数 group.
    ''' </summary>
    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        If Button44.Text = "全" Then
            S_ComSet_Chk(F_2x_cnums_zi, 1, 1000, 1000)
            Button44.Text = "清"
        ElseIf Button44.Text = "清" Then
            S_ComSet_Chk(F_2x_cnums_zi, 0, 1000, 1000)
            Button44.Text = "全"
        End If

    End Sub

    ''' <summary>
    ''' Same flow as S_cal_2x_cnums_ji, but it counts the digits for which F_zh_int returns 1, and
    ''' CheckBox461 is the reverse switch.
    ''' </summary>
    Private Sub S_cal_2x_cnums_zi()
        Dim i, j As Integer
        Dim num As Integer = 0
        Dim nums As String
        Dim nums_temp As String = ""
        nums = ""
        Dim nums2zi As String = ""

        For i = 0 To F_2x_cnums_zi.length - 1
            If F_2x_cnums_zi(i).checked = True Then
                num = num + 1

                nums = nums & F_2x_cnums_zi(i).text
            End If
        Next
        If num = 0 Then
            Exit Sub
        End If

        For i = D2xzi.Rows.Count - 1 To 0 Step -1

            nums_temp = D2xzi.Rows(i).Item(0)
            nums2zi = ""
            For j = 1 To nums_temp.Length

                If Mid(nums_temp, j, 1) <> "-" Then
                    nums2zi = nums2zi & Mid(nums_temp, j, 1)
                End If
            Next


            Dim zishu As Integer = 0
            Dim cc As Integer = 0

            For j = 1 To nums2zi.Length

                cc = Val(Mid(nums2zi, j, 1))

                ' Only a return value of exactly 1 adds to the count, and any other value leaves
                ' zishu unchanged.
                If F_zh_int(cc) = 1 Then
                    zishu = zishu + 1
                End If
            Next

            Dim kkk As Integer = 0
            For j = 1 To nums.Length

                ' zishu.ToString is compared with single characters of nums, so it matches only
                ' when the count and a box character are the same digit.
                If zishu.ToString = Mid(nums, j, 1) Then
                    kkk = kkk + 1
                    Exit For

                End If

            Next
            ' A row whose count matches no checked box's character is rejected: it is removed, or
            ' has column 1 increased in reverse mode.
            If kkk = 0 Then
                If Me.CheckBox461.Checked = False Then

                    D2xzi.Rows.Remove(D2xzi.Rows.Item(i))

                Else
                    ' 反选


                    D2xzi.Rows.Item(i).Item(1) = (D2xzi.Rows.Item(i).Item(1) + 1)
                End If
            End If
        Next
    End Sub

#End Region


End Class
