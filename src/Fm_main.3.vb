' Manages three panels of numbered ball controls held in the arrays F_2xball, F_3xball and
' F_5xball, where a ball counts as picked when its BackColor is HotPink and as clear when it is
' WhiteSmoke. Toggle buttons fill or clear one run of ten indices, or a whole array, and keep
' their toggle state in their own Text, flipping between two captions on each click. For F_2xball,
' three radio buttons decide which two of the three ten-ball runs may be used; S_2xballstate
' applies that choice, and the F_2xball toggle buttons refuse to act until one radio button is
' checked. Single-ball buttons and the submit buttons pass straight on to S_ball_corlor and the
' S_*_touzu routines.
Partial Public Class Fm_main
    Inherits Form

    ''' <summary>
    ''' Enables exactly two of the three ten-ball runs of F_2xball (indices 0-9, 10-19 and 20-29)
    ''' according to the checked radio button, and disables and clears the third. For example, with
    ''' RadioButton2 checked, indices 10 through 29 become usable and 0 through 9 are disabled and
    ''' set to WhiteSmoke. Balls that stay enabled keep their color, so picks made in a run that
    ''' remains usable survive the switch.
    ''' </summary>
    Private Sub S_2xballstate()

        Dim a1 As Integer

        ' Because this is an ElseIf chain, only the first checked button in the order 1, 2, 3 is
        ' applied; in a normal radio group only one is checked anyway.
        If Me.RadioButton1.Checked = True Then

            For a1 = 0 To 19

                Me.F_2xball(a1).enabled = True

            Next


            For a1 = 20 To 29

                Me.F_2xball(a1).enabled = False

                ' Clearing the color together with disabling keeps a ball that can no longer be
                ' clicked from still counting as picked.
                Me.F_2xball(a1).BackColor = Color.WhiteSmoke

            Next

        ElseIf Me.RadioButton2.Checked = True Then

            For a1 = 10 To 29

                Me.F_2xball(a1).enabled = True

            Next


            For a1 = 0 To 9

                Me.F_2xball(a1).enabled = False

                Me.F_2xball(a1).BackColor = Color.WhiteSmoke

            Next

        ElseIf Me.RadioButton3.Checked = True Then

            For a1 = 0 To 9

                Me.F_2xball(a1).enabled = True


                Me.F_2xball(a1 + 20).enabled = True

            Next


            For a1 = 10 To 19

                Me.F_2xball(a1).enabled = False

                Me.F_2xball(a1).BackColor = Color.WhiteSmoke

            Next
        End If

        ' This check is separate from the chain above. With no radio button checked none of the
        ' branches ran, so every ball is disabled and cleared, which is the state the F_2xball
        ' toggle buttons guard against.
        If Me.RadioButton1.Checked = False And Me.RadioButton2.Checked = False And Me.RadioButton3.Checked = False Then

            For a1 = 0 To 29

                Me.F_2xball(a1).enabled = False

                Me.F_2xball(a1).BackColor = Color.WhiteSmoke

            Next

        End If

    End Sub

    ''' <summary>
    ''' Toggles F_3xball indices 0 through 9. The button's Text is the only state: a click with the
    ''' first caption paints the run HotPink and switches the caption, and the next click paints it
    ''' WhiteSmoke and switches back. Any other Text leaves the balls alone.
    ''' </summary>
    Private Sub Button146_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button146.Click

        Dim a1 As Integer


        If Me.Button146.Text = "全" Then

            For a1 = 0 To 9

                Me.F_3xball(a1).backcolor = Color.HotPink

            Next

            Me.Button146.Text = "清"

        ElseIf Me.Button146.Text = "清" Then


            For a1 = 0 To 9

                Me.F_3xball(a1).backcolor = Color.WhiteSmoke

            Next

            Me.Button146.Text = "全"

        End If

        ' Focus moves to Dgw_d after every click, including one where the Text matched neither
        ' caption.
        Dgw_d.Focus()

    End Sub

    ''' <summary>
    ''' Does the same toggle as Button146 for F_3xball indices 10 through 19. Its caption is not
    ''' kept in step with Btn_touzu_sel, so after a whole-array select this button may still offer
    ''' to select.
    ''' </summary>
    Private Sub Button197_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button197.Click

        Dim a1 As Integer

        If Me.Button197.Text = "全" Then

            For a1 = 10 To 19

                Me.F_3xball(a1).backcolor = Color.HotPink

            Next

            Me.Button197.Text = "清"

        ElseIf Me.Button197.Text = "清" Then


            For a1 = 10 To 19

                Me.F_3xball(a1).backcolor = Color.WhiteSmoke

            Next

            Me.Button197.Text = "全"

        End If

        Dgw_d.Focus()

    End Sub


    ''' <summary>
    ''' Does the same toggle for F_3xball indices 20 through 29, the last of the three fixed runs on
    ''' this panel.
    ''' </summary>
    Private Sub Button278_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button278.Click

        Dim a1 As Integer

        If Me.Button278.Text = "全" Then

            For a1 = 20 To 29

                Me.F_3xball(a1).backcolor = Color.HotPink

            Next

            Me.Button278.Text = "清"

        ElseIf Me.Button278.Text = "清" Then


            For a1 = 20 To 29

                Me.F_3xball(a1).backcolor = Color.WhiteSmoke

            Next

            Me.Button278.Text = "全"

        End If

        Dgw_d.Focus()


    End Sub

    ''' <summary>
    ''' Toggles every element of F_3xball. The loop is bounded by the array length rather than a
    ''' fixed 29, so it covers whatever size F_3xball has. It changes no per-run caption, so
    ''' Button146, Button197 and Button278 can show the opposite action to what their runs now look
    ''' like.
    ''' </summary>
    Private Sub Btn_touzu_sel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_touzu_sel.Click


        Dim a1 As Integer


        If Me.Btn_touzu_sel.Text = "全选" Then

            For a1 = 0 To (Me.F_3xball.length - 1)

                Me.F_3xball(a1).backcolor = Color.HotPink

            Next

            Me.Btn_touzu_sel.Text = "全清"

        ElseIf Me.Btn_touzu_sel.Text = "全清" Then


            For a1 = 0 To (Me.F_3xball.length - 1)

                Me.F_3xball(a1).backcolor = Color.WhiteSmoke

            Next

            Me.Btn_touzu_sel.Text = "全选"

        End If

        Dgw_d.Focus()


    End Sub

    ''' <summary>
    ''' Hands off to S_3x_touzu; no selection or radio state is checked here first.
    ''' </summary>
    Private Sub Btn_3x_touzu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_3xtouzu.Click


        S_3x_touzu()

    End Sub

    ''' <summary>
    ''' Passes straight on to S_5x_touzu with no checks in this handler.
    ''' </summary>
    Private Sub Btn_touzhu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_touzhu.Click

        S_5x_touzu()

    End Sub

    ''' <summary>
    ''' Acts as the whole-array toggle for F_5xball, bounded by its length. It uses the same
    ''' two-caption state as Btn_touzu_sel and is likewise not synced with the per-run buttons
    ''' Button161 to Button165.
    ''' </summary>
    Private Sub Btn_cln_alltzunum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_cln_alltzunum.Click


        Dim a1 As Integer


        If Me.Btn_cln_alltzunum.Text = "全选" Then

            For a1 = 0 To (Me.F_5xball.length - 1)

                Me.F_5xball(a1).backcolor = Color.HotPink

            Next

            Me.Btn_cln_alltzunum.Text = "全清"

        ElseIf Me.Btn_cln_alltzunum.Text = "全清" Then


            For a1 = 0 To (Me.F_5xball.length - 1)

                Me.F_5xball(a1).backcolor = Color.WhiteSmoke

            Next

            Me.Btn_cln_alltzunum.Text = "全选"

        End If

        Dgw_d.Focus()


    End Sub

    ''' <summary>
    ''' Passes straight on to S_2x_touzu; unlike the F_2xball toggle buttons, it does not require a
    ''' radio button to be checked.
    ''' </summary>
    Private Sub Button45_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button45.Click

        S_2x_touzu()

    End Sub

    ''' <summary>
    ''' All three radio handlers call S_2xballstate. Switching buttons raises CheckedChanged on both
    ''' the old and the new button, so it may run twice; since it reads only the current Checked
    ''' values, the last run leaves the panel matching the final choice.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged

        S_2xballstate()

    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged

        S_2xballstate()

    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged

        S_2xballstate()

    End Sub

    ''' <summary>
    ''' Toggles F_2xball indices 0 through 9 and requires a radio button to be checked. Otherwise it
    ''' shows a message through KFun.S_MsgA and leaves both caption and colors untouched.
    ''' </summary>
    Private Sub Button41_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button41.Click


        Dim a1 As Integer


        If Me.RadioButton1.Checked = False And Me.RadioButton2.Checked = False And Me.RadioButton3.Checked = False Then

            KFun.S_MsgA("请先指定相应位!")
            Exit Sub

        End If

        If Me.Button41.Text = "全" Then

            For a1 = 0 To 9

                ' Only enabled balls are painted. With RadioButton2 checked the run 0-9 is
                ' disabled, so this select changes nothing visible, though the caption still
                ' flips.
                If Me.F_2xball(a1).enabled = True Then

                    Me.F_2xball(a1).backcolor = Color.HotPink

                End If

            Next

            Me.Button41.Text = "清"

        ElseIf Me.Button41.Text = "清" Then


            ' Clearing touches every ball in the run, enabled or not; disabled ones are already
            ' WhiteSmoke from S_2xballstate, so the result is the same.
            For a1 = 0 To 9

                Me.F_2xball(a1).backcolor = Color.WhiteSmoke

            Next

            Me.Button41.Text = "全"

        End If

        Dgw_d.Focus()


    End Sub

    ''' <summary>
    ''' Toggles F_2xball indices 10 through 19 with the same guard; this run is the one disabled
    ''' under RadioButton3.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button13.Click

        Dim a1 As Integer


        If Me.RadioButton1.Checked = False And Me.RadioButton2.Checked = False And Me.RadioButton3.Checked = False Then

            KFun.S_MsgA("请先指定相应位!")
            Exit Sub

        End If


        If Me.Button13.Text = "全" Then

            For a1 = 10 To 19

                If Me.F_2xball(a1).enabled = True Then

                    Me.F_2xball(a1).backcolor = Color.HotPink

                End If

            Next

            Me.Button13.Text = "清"

        ElseIf Me.Button13.Text = "清" Then


            For a1 = 10 To 19

                Me.F_2xball(a1).backcolor = Color.WhiteSmoke

            Next

            Me.Button13.Text = "全"

        End If

        Dgw_d.Focus()
    End Sub

    ''' <summary>
    ''' Toggles F_2xball indices 20 through 29 with the same guard; this run is the one disabled
    ''' under RadioButton1.
    ''' </summary>
    Private Sub Button360_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button360.Click


        Dim a1 As Integer


        If Me.RadioButton1.Checked = False And Me.RadioButton2.Checked = False And Me.RadioButton3.Checked = False Then

            KFun.S_MsgA("请先指定相应位!")
            Exit Sub

        End If


        If Me.Button360.Text = "全" Then

            For a1 = 20 To 29

                If Me.F_2xball(a1).enabled = True Then

                    Me.F_2xball(a1).backcolor = Color.HotPink

                End If

            Next

            Me.Button360.Text = "清"

        ElseIf Me.Button360.Text = "清" Then


            ' Unlike Button41 and Button13, the clear step here also skips disabled balls. Those
            ' were cleared when S_2xballstate disabled them, so unless something else colors a
            ' disabled ball the outcome matches.
            For a1 = 20 To 29

                If Me.F_2xball(a1).enabled = True Then

                    Me.F_2xball(a1).backcolor = Color.WhiteSmoke

                End If

            Next

            Me.Button360.Text = "全"

        End If

        Dgw_d.Focus()
    End Sub

    ''' <summary>
    ''' Acts as the whole-panel toggle for F_2xball over the fixed range 0 through 29, with the same
    ''' radio-button guard. Selecting paints only the enabled runs (20 balls under any of the three
    ''' choices), and clearing resets all 30.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button26.Click


        Dim a1 As Integer

        If Me.RadioButton1.Checked = False And Me.RadioButton2.Checked = False And Me.RadioButton3.Checked = False Then

            KFun.S_MsgA("请先指定相应位!")
            Exit Sub

        End If


        If Me.Button26.Text = "全选" Then

            For a1 = 0 To 29

                If Me.F_2xball(a1).enabled = True Then

                    Me.F_2xball(a1).backcolor = Color.HotPink


                End If

            Next

            Me.Button26.Text = "全清"

        ElseIf Me.Button26.Text = "全清" Then


            For a1 = 0 To 29

                Me.F_2xball(a1).backcolor = Color.WhiteSmoke

            Next

            Me.Button26.Text = "全选"

        End If

        Dgw_d.Focus()

    End Sub

    ''' <summary>
    ''' Button161 through Button165 each toggle one ten-ball run of F_5xball: 0-9, 10-19, 20-29,
    ''' 30-39 and 40-49, in that order. Unlike the F_2xball buttons, they need no radio button and
    ''' ignore Enabled.
    ''' </summary>
    Private Sub Button161_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button161.Click

        Dim a1 As Integer


        If Me.Button161.Text = "全" Then

            For a1 = 0 To 9

                Me.F_5xball(a1).backcolor = Color.HotPink

            Next

            Me.Button161.Text = "清"

        ElseIf Me.Button161.Text = "清" Then


            For a1 = 0 To 9

                Me.F_5xball(a1).backcolor = Color.WhiteSmoke

            Next

            Me.Button161.Text = "全"

        End If

        Dgw_d.Focus()


    End Sub

    Private Sub Button162_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button162.Click

        Dim a1 As Integer


        If Me.Button162.Text = "全" Then

            For a1 = 10 To 19

                Me.F_5xball(a1).backcolor = Color.HotPink

            Next

            Me.Button162.Text = "清"

        ElseIf Me.Button162.Text = "清" Then


            For a1 = 10 To 19

                Me.F_5xball(a1).backcolor = Color.WhiteSmoke

            Next

            Me.Button162.Text = "全"

        End If

        Dgw_d.Focus()


    End Sub

    Private Sub Button163_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button163.Click

        Dim a1 As Integer

        If Me.Button163.Text = "全" Then

            For a1 = 20 To 29

                Me.F_5xball(a1).backcolor = Color.HotPink

            Next

            Me.Button163.Text = "清"

        ElseIf Me.Button163.Text = "清" Then


            For a1 = 20 To 29

                Me.F_5xball(a1).backcolor = Color.WhiteSmoke

            Next

            Me.Button163.Text = "全"

        End If

        Dgw_d.Focus()


    End Sub

    ''' <summary>
    ''' Covers indices 30 through 39, the fourth run.
    ''' </summary>
    Private Sub Button164_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button164.Click

        Dim a1 As Integer

        If Me.Button164.Text = "全" Then

            For a1 = 30 To 39

                Me.F_5xball(a1).backcolor = Color.HotPink

            Next

            Me.Button164.Text = "清"

        ElseIf Me.Button164.Text = "清" Then


            For a1 = 30 To 39

                Me.F_5xball(a1).backcolor = Color.WhiteSmoke

            Next

            Me.Button164.Text = "全"

        End If

        Dgw_d.Focus()


    End Sub

    ''' <summary>
    ''' Covers indices 40 through 49, so F_5xball must hold at least 50 elements for this loop to
    ''' stay in range.
    ''' </summary>
    Private Sub Button165_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button165.Click

        Dim a1 As Integer

        If Me.Button165.Text = "全" Then

            For a1 = 40 To 49

                Me.F_5xball(a1).backcolor = Color.HotPink

            Next

            Me.Button165.Text = "清"

        ElseIf Me.Button165.Text = "清" Then


            For a1 = 40 To 49

                Me.F_5xball(a1).backcolor = Color.WhiteSmoke

            Next

            Me.Button165.Text = "全"

        End If

        Dgw_d.Focus()


    End Sub


    ''' <summary>
    ''' Each single-ball button passes itself to S_ball_corlor, which decides how that ball's color
    ''' changes; there is one handler per button.
    ''' </summary>
    Private Sub Btn_b0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_b0.Click
        S_ball_corlor(btn_b0)
    End Sub

    Private Sub Btn_b1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_b1.Click
        S_ball_corlor(btn_b1)
    End Sub

    Private Sub Btn_b2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_b2.Click
        S_ball_corlor(btn_b2)
    End Sub

    ''' <summary>
    ''' Handles refers to btn_b3 with a lower-case b while the first three use Btn_; VB names are
    ''' case-insensitive, so both spellings reach the same field.
    ''' </summary>
    Private Sub Btn_b3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_b3.Click
        S_ball_corlor(btn_b3)
    End Sub

    Private Sub Btn_b4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_b4.Click
        S_ball_corlor(btn_b4)
    End Sub

    Private Sub Btn_b5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_b5.Click

        S_ball_corlor(btn_b5)

    End Sub

    Private Sub Btn_b6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_b6.Click
        S_ball_corlor(btn_b6)
    End Sub

    Private Sub Btn_b7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_b7.Click
        S_ball_corlor(btn_b7)
    End Sub

    Private Sub Btn_b8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_b8.Click
        S_ball_corlor(btn_b8)
    End Sub

    Private Sub Btn_b9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_b9.Click
        S_ball_corlor(btn_b9)
    End Sub


    ''' <summary>
    ''' The s set follows the same pattern, btn_s0 through btn_s9, each forwarding itself to
    ''' S_ball_corlor.
    ''' </summary>
    Private Sub btn_s0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_s0.Click
        S_ball_corlor(btn_s0)
    End Sub

    Private Sub btn_s1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_s1.Click
        S_ball_corlor(btn_s1)
    End Sub

    Private Sub btn_s2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_s2.Click
        S_ball_corlor(btn_s2)
    End Sub

    Private Sub btn_s3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_s3.Click
        S_ball_corlor(btn_s3)
    End Sub

    Private Sub btn_s4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_s4.Click
        S_ball_corlor(btn_s4)
    End Sub

    Private Sub btn_s5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_s5.Click
        S_ball_corlor(btn_s5)
    End Sub

    Private Sub btn_s6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_s6.Click
        S_ball_corlor(btn_s6)
    End Sub


    Private Sub btn_s7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_s7.Click
        S_ball_corlor(btn_s7)
    End Sub

    Private Sub btn_s8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_s8.Click
        S_ball_corlor(btn_s8)
    End Sub

    Private Sub btn_s9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_s9.Click
        S_ball_corlor(btn_s9)
    End Sub


    ''' <summary>
    ''' The g set here covers btn_g0 through btn_g7, each forwarding itself to S_ball_corlor.
    ''' </summary>
    Private Sub btn_g0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_g0.Click
        S_ball_corlor(btn_g0)
    End Sub

    Private Sub btn_g1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_g1.Click
        S_ball_corlor(btn_g1)
    End Sub

    Private Sub btn_g2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_g2.Click
        S_ball_corlor(btn_g2)
    End Sub


    Private Sub btn_g3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_g3.Click
        S_ball_corlor(btn_g3)
    End Sub

    Private Sub btn_g4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_g4.Click
        S_ball_corlor(btn_g4)
    End Sub

    Private Sub btn_g5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_g5.Click
        S_ball_corlor(btn_g5)
    End Sub

    Private Sub btn_g6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_g6.Click
        S_ball_corlor(btn_g6)
    End Sub

    Private Sub btn_g7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_g7.Click
        S_ball_corlor(btn_g7)
    End Sub

End Class
