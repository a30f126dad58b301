<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fm_main
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabPage36 As System.Windows.Forms.TabPage
    Friend WithEvents Button246 As System.Windows.Forms.Button
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox52 As System.Windows.Forms.GroupBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label214 = New System.Windows.Forms.Label
        Me.Label242 = New System.Windows.Forms.Label
        Me.Label241 = New System.Windows.Forms.Label
        Me.Label240 = New System.Windows.Forms.Label
        Me.Label239 = New System.Windows.Forms.Label
        Me.Label238 = New System.Windows.Forms.Label
        Me.Label237 = New System.Windows.Forms.Label
        Me.Dgw_d = New System.Windows.Forms.DataGridView
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolS_set = New System.Windows.Forms.ToolStripButton
        Me.ToolS_xcal = New System.Windows.Forms.ToolStripButton
        Me.Tools_award = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.cTools_datas = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.Tools_about = New System.Windows.Forms.ToolStripButton
        Me.Tools_key = New System.Windows.Forms.ToolStripButton
        Me.Tab_filter = New System.Windows.Forms.TabControl
        Me.Tab_ft3x = New System.Windows.Forms.TabPage
        Me.Lb_num_3xzi = New System.Windows.Forms.Label
        Me.Lb_num_3xzu = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Dgw_3xzi = New System.Windows.Forms.DataGridView
        Me.Label64 = New System.Windows.Forms.Label
        Me.Tab_3xfilter = New System.Windows.Forms.TabControl
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.CheckBox663 = New System.Windows.Forms.CheckBox
        Me.CheckBox669 = New System.Windows.Forms.CheckBox
        Me.CheckBox668 = New System.Windows.Forms.CheckBox
        Me.CheckBox667 = New System.Windows.Forms.CheckBox
        Me.CheckBox666 = New System.Windows.Forms.CheckBox
        Me.CheckBox665 = New System.Windows.Forms.CheckBox
        Me.CheckBox664 = New System.Windows.Forms.CheckBox
        Me.CheckBox662 = New System.Windows.Forms.CheckBox
        Me.CheckBox661 = New System.Windows.Forms.CheckBox
        Me.CheckBox660 = New System.Windows.Forms.CheckBox
        Me.CheckBox659 = New System.Windows.Forms.CheckBox
        Me.CheckBox658 = New System.Windows.Forms.CheckBox
        Me.CheckBox657 = New System.Windows.Forms.CheckBox
        Me.Label247 = New System.Windows.Forms.Label
        Me.Button309 = New System.Windows.Forms.Button
        Me.Button289 = New System.Windows.Forms.Button
        Me.ComboBox10 = New System.Windows.Forms.ComboBox
        Me.Label223 = New System.Windows.Forms.Label
        Me.Label222 = New System.Windows.Forms.Label
        Me.Label307 = New System.Windows.Forms.Label
        Me.Label302 = New System.Windows.Forms.Label
        Me.Label218 = New System.Windows.Forms.Label
        Me.Label236 = New System.Windows.Forms.Label
        Me.Label221 = New System.Windows.Forms.Label
        Me.Label217 = New System.Windows.Forms.Label
        Me.Label216 = New System.Windows.Forms.Label
        Me.Label220 = New System.Windows.Forms.Label
        Me.Label215 = New System.Windows.Forms.Label
        Me.CheckBox598 = New System.Windows.Forms.CheckBox
        Me.CheckBox597 = New System.Windows.Forms.CheckBox
        Me.CheckBox579 = New System.Windows.Forms.CheckBox
        Me.CheckBox585 = New System.Windows.Forms.CheckBox
        Me.CheckBox578 = New System.Windows.Forms.CheckBox
        Me.CheckBox584 = New System.Windows.Forms.CheckBox
        Me.CheckBox577 = New System.Windows.Forms.CheckBox
        Me.CheckBox583 = New System.Windows.Forms.CheckBox
        Me.CheckBox576 = New System.Windows.Forms.CheckBox
        Me.CheckBox582 = New System.Windows.Forms.CheckBox
        Me.CheckBox575 = New System.Windows.Forms.CheckBox
        Me.CheckBox581 = New System.Windows.Forms.CheckBox
        Me.CheckBox574 = New System.Windows.Forms.CheckBox
        Me.Label207 = New System.Windows.Forms.Label
        Me.Label235 = New System.Windows.Forms.Label
        Me.Label213 = New System.Windows.Forms.Label
        Me.Label234 = New System.Windows.Forms.Label
        Me.Label206 = New System.Windows.Forms.Label
        Me.Label233 = New System.Windows.Forms.Label
        Me.Label212 = New System.Windows.Forms.Label
        Me.Label232 = New System.Windows.Forms.Label
        Me.Label205 = New System.Windows.Forms.Label
        Me.Label231 = New System.Windows.Forms.Label
        Me.Label211 = New System.Windows.Forms.Label
        Me.Label230 = New System.Windows.Forms.Label
        Me.Label204 = New System.Windows.Forms.Label
        Me.Label229 = New System.Windows.Forms.Label
        Me.Label210 = New System.Windows.Forms.Label
        Me.Label228 = New System.Windows.Forms.Label
        Me.Label203 = New System.Windows.Forms.Label
        Me.Label227 = New System.Windows.Forms.Label
        Me.Label209 = New System.Windows.Forms.Label
        Me.Label226 = New System.Windows.Forms.Label
        Me.Label202 = New System.Windows.Forms.Label
        Me.Label225 = New System.Windows.Forms.Label
        Me.Label224 = New System.Windows.Forms.Label
        Me.Label208 = New System.Windows.Forms.Label
        Me.Label201 = New System.Windows.Forms.Label
        Me.Label196 = New System.Windows.Forms.Label
        Me.Label197 = New System.Windows.Forms.Label
        Me.Label198 = New System.Windows.Forms.Label
        Me.Label199 = New System.Windows.Forms.Label
        Me.Label200 = New System.Windows.Forms.Label
        Me.Label188 = New System.Windows.Forms.Label
        Me.Label189 = New System.Windows.Forms.Label
        Me.Label190 = New System.Windows.Forms.Label
        Me.Label191 = New System.Windows.Forms.Label
        Me.Label192 = New System.Windows.Forms.Label
        Me.Label193 = New System.Windows.Forms.Label
        Me.Label194 = New System.Windows.Forms.Label
        Me.Label195 = New System.Windows.Forms.Label
        Me.Tab_dan = New System.Windows.Forms.TabPage
        Me.Button241 = New System.Windows.Forms.Button
        Me.GroupBox43 = New System.Windows.Forms.GroupBox
        Me.Button212 = New System.Windows.Forms.Button
        Me.Button211 = New System.Windows.Forms.Button
        Me.Button210 = New System.Windows.Forms.Button
        Me.CheckBox190 = New System.Windows.Forms.CheckBox
        Me.CheckBox191 = New System.Windows.Forms.CheckBox
        Me.CheckBox184 = New System.Windows.Forms.CheckBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.C_dwdan_g_4 = New System.Windows.Forms.CheckBox
        Me.Btn_dwdan_g_selcln = New System.Windows.Forms.Button
        Me.C_dwdan_b_0 = New System.Windows.Forms.CheckBox
        Me.C_dwdan_s_4 = New System.Windows.Forms.CheckBox
        Me.Btn_dwdan_s_selcln = New System.Windows.Forms.Button
        Me.C_dwdan_g_5 = New System.Windows.Forms.CheckBox
        Me.Btn_dwdan_b_selcln = New System.Windows.Forms.Button
        Me.C_dwdan_s_5 = New System.Windows.Forms.CheckBox
        Me.C_dwdan_b_2 = New System.Windows.Forms.CheckBox
        Me.C_dwdan_b_1 = New System.Windows.Forms.CheckBox
        Me.C_dwdan_g_6 = New System.Windows.Forms.CheckBox
        Me.C_dwdan_b_5 = New System.Windows.Forms.CheckBox
        Me.C_dwdan_b_3 = New System.Windows.Forms.CheckBox
        Me.C_dwdan_s_6 = New System.Windows.Forms.CheckBox
        Me.C_dwdan_g_7 = New System.Windows.Forms.CheckBox
        Me.C_dwdan_b_4 = New System.Windows.Forms.CheckBox
        Me.C_dwdan_b_9 = New System.Windows.Forms.CheckBox
        Me.C_dwdan_g_8 = New System.Windows.Forms.CheckBox
        Me.C_dwdan_b_8 = New System.Windows.Forms.CheckBox
        Me.C_dwdan_g_9 = New System.Windows.Forms.CheckBox
        Me.C_dwdan_g_0 = New System.Windows.Forms.CheckBox
        Me.C_dwdan_b_6 = New System.Windows.Forms.CheckBox
        Me.C_dwdan_g_3 = New System.Windows.Forms.CheckBox
        Me.C_dwdan_b_7 = New System.Windows.Forms.CheckBox
        Me.C_dwdan_s_7 = New System.Windows.Forms.CheckBox
        Me.C_dwdan_s_0 = New System.Windows.Forms.CheckBox
        Me.C_dwdan_s_2 = New System.Windows.Forms.CheckBox
        Me.C_dwdan_g_1 = New System.Windows.Forms.CheckBox
        Me.C_dwdan_g_2 = New System.Windows.Forms.CheckBox
        Me.C_dwdan_s_1 = New System.Windows.Forms.CheckBox
        Me.C_dwdan_s_3 = New System.Windows.Forms.CheckBox
        Me.C_dwdan_s_9 = New System.Windows.Forms.CheckBox
        Me.C_dwdan_s_8 = New System.Windows.Forms.CheckBox
        Me.GroupBox41 = New System.Windows.Forms.GroupBox
        Me.Chk_dan2_0 = New System.Windows.Forms.CheckBox
        Me.Chk_dan2_1 = New System.Windows.Forms.CheckBox
        Me.Chk_dan2_2 = New System.Windows.Forms.CheckBox
        Me.CheckBox180 = New System.Windows.Forms.CheckBox
        Me.Btn_d4_c_selcln = New System.Windows.Forms.Button
        Me.Chk_dan2_9 = New System.Windows.Forms.CheckBox
        Me.Chk_dan2_8 = New System.Windows.Forms.CheckBox
        Me.Chk_dan2_3 = New System.Windows.Forms.CheckBox
        Me.Chk_dan2_4 = New System.Windows.Forms.CheckBox
        Me.Chk_dan2_7 = New System.Windows.Forms.CheckBox
        Me.Chk_dan2_6 = New System.Windows.Forms.CheckBox
        Me.Chk_dan2_5 = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CheckBox173 = New System.Windows.Forms.CheckBox
        Me.Btn_d1_selcln = New System.Windows.Forms.Button
        Me.Chk_dan1_0 = New System.Windows.Forms.CheckBox
        Me.Chk_dan1_1 = New System.Windows.Forms.CheckBox
        Me.Chk_dan1_2 = New System.Windows.Forms.CheckBox
        Me.Chk_dan1_9 = New System.Windows.Forms.CheckBox
        Me.Chk_dan1_8 = New System.Windows.Forms.CheckBox
        Me.Chk_dan1_3 = New System.Windows.Forms.CheckBox
        Me.Chk_dan1_7 = New System.Windows.Forms.CheckBox
        Me.Chk_dan1_6 = New System.Windows.Forms.CheckBox
        Me.Chk_dan1_5 = New System.Windows.Forms.CheckBox
        Me.Chk_dan1_4 = New System.Windows.Forms.CheckBox
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.Button218 = New System.Windows.Forms.Button
        Me.Button217 = New System.Windows.Forms.Button
        Me.Button216 = New System.Windows.Forms.Button
        Me.Button215 = New System.Windows.Forms.Button
        Me.Button214 = New System.Windows.Forms.Button
        Me.Button213 = New System.Windows.Forms.Button
        Me.CheckBox557 = New System.Windows.Forms.CheckBox
        Me.Button186 = New System.Windows.Forms.Button
        Me.Chk_nums_sel_sun1 = New System.Windows.Forms.CheckBox
        Me.Chk_nums_sel_chang0 = New System.Windows.Forms.CheckBox
        Me.CheckBox556 = New System.Windows.Forms.CheckBox
        Me.CheckBox555 = New System.Windows.Forms.CheckBox
        Me.Chk_nums_sel_sun0 = New System.Windows.Forms.CheckBox
        Me.Chk_nums_sel_sun2 = New System.Windows.Forms.CheckBox
        Me.CheckBox554 = New System.Windows.Forms.CheckBox
        Me.Chk_nums_sel_chang1 = New System.Windows.Forms.CheckBox
        Me.Chk_nums_sel_sun3 = New System.Windows.Forms.CheckBox
        Me.Button184 = New System.Windows.Forms.Button
        Me.Chk_nums_sel_da0 = New System.Windows.Forms.CheckBox
        Me.Btn_nums_cln_sun = New System.Windows.Forms.Button
        Me.CheckBox551 = New System.Windows.Forms.CheckBox
        Me.Chk_nums_sel_chang2 = New System.Windows.Forms.CheckBox
        Me.CheckBox207 = New System.Windows.Forms.CheckBox
        Me.Chk_nums_sel_da1 = New System.Windows.Forms.CheckBox
        Me.Chk_nums_sel_chang3 = New System.Windows.Forms.CheckBox
        Me.Chk_nums_sel_zi0 = New System.Windows.Forms.CheckBox
        Me.Btn_nums_cln_chang = New System.Windows.Forms.Button
        Me.Chk_nums_sel_da2 = New System.Windows.Forms.CheckBox
        Me.CheckBox206 = New System.Windows.Forms.CheckBox
        Me.Chk_nums_sel_zi1 = New System.Windows.Forms.CheckBox
        Me.Chk_nums_sel_da3 = New System.Windows.Forms.CheckBox
        Me.Label168 = New System.Windows.Forms.Label
        Me.Label167 = New System.Windows.Forms.Label
        Me.Label166 = New System.Windows.Forms.Label
        Me.Label165 = New System.Windows.Forms.Label
        Me.Btn_nums_cln_da = New System.Windows.Forms.Button
        Me.Label164 = New System.Windows.Forms.Label
        Me.CheckBox205 = New System.Windows.Forms.CheckBox
        Me.Chk_nums_sel_zi2 = New System.Windows.Forms.CheckBox
        Me.Label296 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Chk_nums_sel_zi3 = New System.Windows.Forms.CheckBox
        Me.Chk_nums_sel_ji0 = New System.Windows.Forms.CheckBox
        Me.Btn_nums_cln_zi = New System.Windows.Forms.Button
        Me.Chk_nums_sel_ji1 = New System.Windows.Forms.CheckBox
        Me.CheckBox200 = New System.Windows.Forms.CheckBox
        Me.Chk_nums_sel_ji2 = New System.Windows.Forms.CheckBox
        Me.Chk_nums_sel_ji3 = New System.Windows.Forms.CheckBox
        Me.Btn_nums_cln_ji = New System.Windows.Forms.Button
        Me.CheckBox192 = New System.Windows.Forms.CheckBox
        Me.TabPage29 = New System.Windows.Forms.TabPage
        Me.Button207 = New System.Windows.Forms.Button
        Me.chk_cnum0 = New System.Windows.Forms.CheckBox
        Me.chk_cnum1 = New System.Windows.Forms.CheckBox
        Me.Btn_go_cln = New System.Windows.Forms.Button
        Me.Chk_go_0 = New System.Windows.Forms.CheckBox
        Me.Btn_num_selcln = New System.Windows.Forms.Button
        Me.chk_cnum2 = New System.Windows.Forms.CheckBox
        Me.Chk_go_1 = New System.Windows.Forms.CheckBox
        Me.Chk_go_2 = New System.Windows.Forms.CheckBox
        Me.Btn_num_add = New System.Windows.Forms.Button
        Me.chk_cnum3 = New System.Windows.Forms.CheckBox
        Me.Btn_num_releas = New System.Windows.Forms.Button
        Me.Chk_go_3 = New System.Windows.Forms.CheckBox
        Me.Rad_num_del = New System.Windows.Forms.RadioButton
        Me.chk_cnum4 = New System.Windows.Forms.CheckBox
        Me.Rad_num_sv = New System.Windows.Forms.RadioButton
        Me.chk_cnum5 = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.chk_cnum6 = New System.Windows.Forms.CheckBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.chk_cnum7 = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.chk_cnum8 = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.chk_cnum9 = New System.Windows.Forms.CheckBox
        Me.btn_cln_cnum = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button185 = New System.Windows.Forms.Button
        Me.CheckBox558 = New System.Windows.Forms.CheckBox
        Me.CheckBox559 = New System.Windows.Forms.CheckBox
        Me.CheckBox560 = New System.Windows.Forms.CheckBox
        Me.CheckBox561 = New System.Windows.Forms.CheckBox
        Me.CheckBox562 = New System.Windows.Forms.CheckBox
        Me.Btn_num_del = New System.Windows.Forms.Button
        Me.Dgw_nums = New System.Windows.Forms.DataGridView
        Me.Tab_xt = New System.Windows.Forms.TabPage
        Me.Button242 = New System.Windows.Forms.Button
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me.Chk_rc_dzx = New System.Windows.Forms.CheckBox
        Me.tp_xxz = New System.Windows.Forms.CheckBox
        Me.tp_xxx = New System.Windows.Forms.CheckBox
        Me.tp_xxd = New System.Windows.Forms.CheckBox
        Me.Button24 = New System.Windows.Forms.Button
        Me.tp_xzx = New System.Windows.Forms.CheckBox
        Me.tp_zdd = New System.Windows.Forms.CheckBox
        Me.tp_xzz = New System.Windows.Forms.CheckBox
        Me.tp_ddd = New System.Windows.Forms.CheckBox
        Me.tp_xzd = New System.Windows.Forms.CheckBox
        Me.tp_dxx = New System.Windows.Forms.CheckBox
        Me.tp_xdd = New System.Windows.Forms.CheckBox
        Me.tp_xdx = New System.Windows.Forms.CheckBox
        Me.tp_dxz = New System.Windows.Forms.CheckBox
        Me.tp_xdz = New System.Windows.Forms.CheckBox
        Me.tp_zdz = New System.Windows.Forms.CheckBox
        Me.tp_ddz = New System.Windows.Forms.CheckBox
        Me.tp_ddx = New System.Windows.Forms.CheckBox
        Me.tp_dzd = New System.Windows.Forms.CheckBox
        Me.tp_zdx = New System.Windows.Forms.CheckBox
        Me.tp_zxx = New System.Windows.Forms.CheckBox
        Me.tp_zxd = New System.Windows.Forms.CheckBox
        Me.tp_zxz = New System.Windows.Forms.CheckBox
        Me.tp_zzx = New System.Windows.Forms.CheckBox
        Me.tp_dzx = New System.Windows.Forms.CheckBox
        Me.tp_zzd = New System.Windows.Forms.CheckBox
        Me.tp_dxd = New System.Windows.Forms.CheckBox
        Me.tp_dzz = New System.Windows.Forms.CheckBox
        Me.tp_zzz = New System.Windows.Forms.CheckBox
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.Button222 = New System.Windows.Forms.Button
        Me.Chk_rc_012 = New System.Windows.Forms.CheckBox
        Me.TP_k012_0_002 = New System.Windows.Forms.CheckBox
        Me.TP_k012_0_012 = New System.Windows.Forms.CheckBox
        Me.Button23 = New System.Windows.Forms.Button
        Me.TP_k012_2_210 = New System.Windows.Forms.CheckBox
        Me.TP_k012_0_000 = New System.Windows.Forms.CheckBox
        Me.TP_k012_0_011 = New System.Windows.Forms.CheckBox
        Me.TP_k012_1_102 = New System.Windows.Forms.CheckBox
        Me.TP_k012_2_221 = New System.Windows.Forms.CheckBox
        Me.TP_k012_0_022 = New System.Windows.Forms.CheckBox
        Me.TP_k012_0_010 = New System.Windows.Forms.CheckBox
        Me.TP_k012_0_021 = New System.Windows.Forms.CheckBox
        Me.TP_k012_0_001 = New System.Windows.Forms.CheckBox
        Me.TP_k012_2_220 = New System.Windows.Forms.CheckBox
        Me.TP_k012_0_020 = New System.Windows.Forms.CheckBox
        Me.TP_k012_1_111 = New System.Windows.Forms.CheckBox
        Me.TP_k012_1_110 = New System.Windows.Forms.CheckBox
        Me.TP_k012_1_100 = New System.Windows.Forms.CheckBox
        Me.TP_k012_2_212 = New System.Windows.Forms.CheckBox
        Me.TP_k012_1_101 = New System.Windows.Forms.CheckBox
        Me.TP_k012_2_211 = New System.Windows.Forms.CheckBox
        Me.TP_k012_2_202 = New System.Windows.Forms.CheckBox
        Me.TP_k012_1_112 = New System.Windows.Forms.CheckBox
        Me.TP_k012_1_120 = New System.Windows.Forms.CheckBox
        Me.TP_k012_2_200 = New System.Windows.Forms.CheckBox
        Me.TP_k012_2_201 = New System.Windows.Forms.CheckBox
        Me.TP_k012_2_222 = New System.Windows.Forms.CheckBox
        Me.TP_k012_1_121 = New System.Windows.Forms.CheckBox
        Me.TP_k012_1_122 = New System.Windows.Forms.CheckBox
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.Button221 = New System.Windows.Forms.Button
        Me.Chk_rc_zh = New System.Windows.Forms.CheckBox
        Me.Button20 = New System.Windows.Forms.Button
        Me.TP_cg_zh_qz = New System.Windows.Forms.CheckBox
        Me.TP_cg_zh_zhh = New System.Windows.Forms.CheckBox
        Me.TP_cg_zh_zzh = New System.Windows.Forms.CheckBox
        Me.TP_cg_zh_hzh = New System.Windows.Forms.CheckBox
        Me.TP_cg_zh_hhz = New System.Windows.Forms.CheckBox
        Me.TP_cg_zh_zhz = New System.Windows.Forms.CheckBox
        Me.TP_cg_zh_qh = New System.Windows.Forms.CheckBox
        Me.TP_cg_zh_hzz = New System.Windows.Forms.CheckBox
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.Button220 = New System.Windows.Forms.Button
        Me.Chk_rc_dx = New System.Windows.Forms.CheckBox
        Me.Button19 = New System.Windows.Forms.Button
        Me.TP_cg_dx_ddx = New System.Windows.Forms.CheckBox
        Me.TP_cg_dx_xdx = New System.Windows.Forms.CheckBox
        Me.TP_cg_dx_xxd = New System.Windows.Forms.CheckBox
        Me.TP_cg_dx_qd = New System.Windows.Forms.CheckBox
        Me.TP_cg_dx_dxx = New System.Windows.Forms.CheckBox
        Me.TP_cg_dx_qx = New System.Windows.Forms.CheckBox
        Me.TP_cg_dx_xdd = New System.Windows.Forms.CheckBox
        Me.TP_cg_dx_dxd = New System.Windows.Forms.CheckBox
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.Button219 = New System.Windows.Forms.Button
        Me.Chk_rc_jr = New System.Windows.Forms.CheckBox
        Me.Button18 = New System.Windows.Forms.Button
        Me.TP_cg_jr_qj = New System.Windows.Forms.CheckBox
        Me.TP_cg_jr_jrj = New System.Windows.Forms.CheckBox
        Me.TP_cg_jr_jrr = New System.Windows.Forms.CheckBox
        Me.TP_cg_jr_rjr = New System.Windows.Forms.CheckBox
        Me.TP_cg_jr_qr = New System.Windows.Forms.CheckBox
        Me.TP_cg_jr_rjj = New System.Windows.Forms.CheckBox
        Me.TP_cg_jr_rrj = New System.Windows.Forms.CheckBox
        Me.TP_cg_jr_jjr = New System.Windows.Forms.CheckBox
        Me.Tab_kind = New System.Windows.Forms.TabPage
        Me.Button243 = New System.Windows.Forms.Button
        Me.GroupBox59 = New System.Windows.Forms.GroupBox
        Me.CheckBox281 = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Chk_3ge = New System.Windows.Forms.CheckBox
        Me.chk_2ge = New System.Windows.Forms.CheckBox
        Me.Chk_noge = New System.Windows.Forms.CheckBox
        Me.GroupBox57 = New System.Windows.Forms.GroupBox
        Me.CheckBox286 = New System.Windows.Forms.CheckBox
        Me.Button48 = New System.Windows.Forms.Button
        Me.Chk_aaa = New System.Windows.Forms.CheckBox
        Me.Chk_aab = New System.Windows.Forms.CheckBox
        Me.Chk_aba = New System.Windows.Forms.CheckBox
        Me.Chk_abc = New System.Windows.Forms.CheckBox
        Me.Chk_abb = New System.Windows.Forms.CheckBox
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.CheckBox254 = New System.Windows.Forms.CheckBox
        Me.Button17 = New System.Windows.Forms.Button
        Me.Chk_bz = New System.Windows.Forms.CheckBox
        Me.Chk_zx6 = New System.Windows.Forms.CheckBox
        Me.Chk_zx3 = New System.Windows.Forms.CheckBox
        Me.GroupBox32 = New System.Windows.Forms.GroupBox
        Me.CheckBox255 = New System.Windows.Forms.CheckBox
        Me.Button38 = New System.Windows.Forms.Button
        Me.Chk_aq = New System.Windows.Forms.CheckBox
        Me.Chk_bq = New System.Windows.Forms.CheckBox
        Me.Chk_eq = New System.Windows.Forms.CheckBox
        Me.Chk_cq = New System.Windows.Forms.CheckBox
        Me.Chk_dq = New System.Windows.Forms.CheckBox
        Me.GroupBox31 = New System.Windows.Forms.GroupBox
        Me.CheckBox253 = New System.Windows.Forms.CheckBox
        Me.Button37 = New System.Windows.Forms.Button
        Me.Chk_up = New System.Windows.Forms.CheckBox
        Me.chk_down = New System.Windows.Forms.CheckBox
        Me.chk_ao = New System.Windows.Forms.CheckBox
        Me.chk_tu = New System.Windows.Forms.CheckBox
        Me.chk_pin = New System.Windows.Forms.CheckBox
        Me.chk_pian = New System.Windows.Forms.CheckBox
        Me.GroupBox30 = New System.Windows.Forms.GroupBox
        Me.CheckBox252 = New System.Windows.Forms.CheckBox
        Me.Button36 = New System.Windows.Forms.Button
        Me.chk_lk_no = New System.Windows.Forms.CheckBox
        Me.chk_lk_bs2 = New System.Windows.Forms.CheckBox
        Me.chk_lk_bg2 = New System.Windows.Forms.CheckBox
        Me.chk_lk_z32 = New System.Windows.Forms.CheckBox
        Me.chk_lk_sg2 = New System.Windows.Forms.CheckBox
        Me.chk_lk_sx3 = New System.Windows.Forms.CheckBox
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.CheckBox111 = New System.Windows.Forms.CheckBox
        Me.GroupBox62 = New System.Windows.Forms.GroupBox
        Me.Button284 = New System.Windows.Forms.Button
        Me.Label159 = New System.Windows.Forms.Label
        Me.Button52 = New System.Windows.Forms.Button
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.CheckBox291 = New System.Windows.Forms.CheckBox
        Me.chk_ccg = New System.Windows.Forms.CheckBox
        Me.chk_lgl = New System.Windows.Forms.CheckBox
        Me.chk_ccc = New System.Windows.Forms.CheckBox
        Me.chk_cgg = New System.Windows.Forms.CheckBox
        Me.chk_ccl = New System.Windows.Forms.CheckBox
        Me.chk_clc = New System.Windows.Forms.CheckBox
        Me.chk_cgc = New System.Windows.Forms.CheckBox
        Me.chk_ggg = New System.Windows.Forms.CheckBox
        Me.chk_llc = New System.Windows.Forms.CheckBox
        Me.chk_cgl = New System.Windows.Forms.CheckBox
        Me.chk_gcl = New System.Windows.Forms.CheckBox
        Me.chk_lcl = New System.Windows.Forms.CheckBox
        Me.chk_cll = New System.Windows.Forms.CheckBox
        Me.chk_clg = New System.Windows.Forms.CheckBox
        Me.Chk_glc = New System.Windows.Forms.CheckBox
        Me.chk_llg = New System.Windows.Forms.CheckBox
        Me.chk_gcg = New System.Windows.Forms.CheckBox
        Me.chk_glg = New System.Windows.Forms.CheckBox
        Me.chk_ggl = New System.Windows.Forms.CheckBox
        Me.chk_lcg = New System.Windows.Forms.CheckBox
        Me.chk_gll = New System.Windows.Forms.CheckBox
        Me.chk_lgc = New System.Windows.Forms.CheckBox
        Me.chk_ggc = New System.Windows.Forms.CheckBox
        Me.chk_lgg = New System.Windows.Forms.CheckBox
        Me.chk_lcc = New System.Windows.Forms.CheckBox
        Me.chk_lll = New System.Windows.Forms.CheckBox
        Me.chk_gcc = New System.Windows.Forms.CheckBox
        Me.GroupBox61 = New System.Windows.Forms.GroupBox
        Me.Button285 = New System.Windows.Forms.Button
        Me.Label162 = New System.Windows.Forms.Label
        Me.Button81 = New System.Windows.Forms.Button
        Me.CheckBox292 = New System.Windows.Forms.CheckBox
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.Chk_zzg = New System.Windows.Forms.CheckBox
        Me.Chk_zzf = New System.Windows.Forms.CheckBox
        Me.Chk_zzz = New System.Windows.Forms.CheckBox
        Me.Chk_zgg = New System.Windows.Forms.CheckBox
        Me.Chk_zgf = New System.Windows.Forms.CheckBox
        Me.Chk_zgz = New System.Windows.Forms.CheckBox
        Me.Chk_zfz = New System.Windows.Forms.CheckBox
        Me.Chk_zfg = New System.Windows.Forms.CheckBox
        Me.Chk_zff = New System.Windows.Forms.CheckBox
        Me.Chk_gfz = New System.Windows.Forms.CheckBox
        Me.Chk_gzg = New System.Windows.Forms.CheckBox
        Me.Chk_gfg = New System.Windows.Forms.CheckBox
        Me.Chk_gzf = New System.Windows.Forms.CheckBox
        Me.Chk_ggf = New System.Windows.Forms.CheckBox
        Me.Chk_gegege = New System.Windows.Forms.CheckBox
        Me.Chk_gff = New System.Windows.Forms.CheckBox
        Me.Chk_gzz = New System.Windows.Forms.CheckBox
        Me.Chk_ggz = New System.Windows.Forms.CheckBox
        Me.Chk_fgf = New System.Windows.Forms.CheckBox
        Me.Chk_ffz = New System.Windows.Forms.CheckBox
        Me.Chk_fzg = New System.Windows.Forms.CheckBox
        Me.Chk_fgz = New System.Windows.Forms.CheckBox
        Me.Chk_fzf = New System.Windows.Forms.CheckBox
        Me.Chk_ffg = New System.Windows.Forms.CheckBox
        Me.Chk_fzz = New System.Windows.Forms.CheckBox
        Me.Chk_fff = New System.Windows.Forms.CheckBox
        Me.Chk_fgg = New System.Windows.Forms.CheckBox
        Me.GroupBox60 = New System.Windows.Forms.GroupBox
        Me.Button283 = New System.Windows.Forms.Button
        Me.Label153 = New System.Windows.Forms.Label
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.Button50 = New System.Windows.Forms.Button
        Me.CheckBox287 = New System.Windows.Forms.CheckBox
        Me.TP_cwc = New System.Windows.Forms.CheckBox
        Me.TP_hhh = New System.Windows.Forms.CheckBox
        Me.TP_hhw = New System.Windows.Forms.CheckBox
        Me.TP_wcc = New System.Windows.Forms.CheckBox
        Me.TP_hhc = New System.Windows.Forms.CheckBox
        Me.TP_hwh = New System.Windows.Forms.CheckBox
        Me.TP_wwh = New System.Windows.Forms.CheckBox
        Me.TP_hww = New System.Windows.Forms.CheckBox
        Me.TP_hwc = New System.Windows.Forms.CheckBox
        Me.TP_hch = New System.Windows.Forms.CheckBox
        Me.TP_hcc = New System.Windows.Forms.CheckBox
        Me.TP_whw = New System.Windows.Forms.CheckBox
        Me.TP_cch = New System.Windows.Forms.CheckBox
        Me.TP_wch = New System.Windows.Forms.CheckBox
        Me.TP_hcw = New System.Windows.Forms.CheckBox
        Me.TP_chw = New System.Windows.Forms.CheckBox
        Me.TP_cwh = New System.Windows.Forms.CheckBox
        Me.TP_whc = New System.Windows.Forms.CheckBox
        Me.TP_whh = New System.Windows.Forms.CheckBox
        Me.TP_chh = New System.Windows.Forms.CheckBox
        Me.TP_wwc = New System.Windows.Forms.CheckBox
        Me.TP_cww = New System.Windows.Forms.CheckBox
        Me.TP_ccw = New System.Windows.Forms.CheckBox
        Me.TP_chc = New System.Windows.Forms.CheckBox
        Me.TP_www = New System.Windows.Forms.CheckBox
        Me.TP_ccc = New System.Windows.Forms.CheckBox
        Me.TP_wcw = New System.Windows.Forms.CheckBox
        Me.Tab_hew = New System.Windows.Forms.TabPage
        Me.Button244 = New System.Windows.Forms.Button
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.Button240 = New System.Windows.Forms.Button
        Me.CheckBox259 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he26 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he0 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he25 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he27 = New System.Windows.Forms.CheckBox
        Me.Button22 = New System.Windows.Forms.Button
        Me.TP_khe_he23 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he1 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he3 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he22 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he24 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he6 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he20 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he14 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he19 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he17 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he2 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he21 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he16 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he7 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he13 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he4 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he5 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he18 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he10 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he11 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he15 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he9 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he8 = New System.Windows.Forms.CheckBox
        Me.TP_khe_he12 = New System.Windows.Forms.CheckBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Button233 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.CheckBox131 = New System.Windows.Forms.CheckBox
        Me.CheckBox258 = New System.Windows.Forms.CheckBox
        Me.CheckBox125 = New System.Windows.Forms.CheckBox
        Me.CheckBox129 = New System.Windows.Forms.CheckBox
        Me.CheckBox126 = New System.Windows.Forms.CheckBox
        Me.CheckBox128 = New System.Windows.Forms.CheckBox
        Me.CheckBox124 = New System.Windows.Forms.CheckBox
        Me.CheckBox130 = New System.Windows.Forms.CheckBox
        Me.CheckBox132 = New System.Windows.Forms.CheckBox
        Me.CheckBox127 = New System.Windows.Forms.CheckBox
        Me.CheckBox123 = New System.Windows.Forms.CheckBox
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.Btn_he1_sel = New System.Windows.Forms.Button
        Me.CheckBox133 = New System.Windows.Forms.CheckBox
        Me.C_he1_2 = New System.Windows.Forms.CheckBox
        Me.C_he1_0 = New System.Windows.Forms.CheckBox
        Me.C_he1_1 = New System.Windows.Forms.CheckBox
        Me.C_he1_5 = New System.Windows.Forms.CheckBox
        Me.C_he1_6 = New System.Windows.Forms.CheckBox
        Me.C_he1_7 = New System.Windows.Forms.CheckBox
        Me.C_he1_3 = New System.Windows.Forms.CheckBox
        Me.C_he1_4 = New System.Windows.Forms.CheckBox
        Me.C_he1_8 = New System.Windows.Forms.CheckBox
        Me.C_he1_9 = New System.Windows.Forms.CheckBox
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.Button232 = New System.Windows.Forms.Button
        Me.Button231 = New System.Windows.Forms.Button
        Me.Button230 = New System.Windows.Forms.Button
        Me.CheckBox262 = New System.Windows.Forms.CheckBox
        Me.CheckBox261 = New System.Windows.Forms.CheckBox
        Me.CheckBox260 = New System.Windows.Forms.CheckBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.CheckBox504 = New System.Windows.Forms.CheckBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.CheckBox523 = New System.Windows.Forms.CheckBox
        Me.CheckBox510 = New System.Windows.Forms.CheckBox
        Me.Button32 = New System.Windows.Forms.Button
        Me.CheckBox524 = New System.Windows.Forms.CheckBox
        Me.Button31 = New System.Windows.Forms.Button
        Me.CheckBox513 = New System.Windows.Forms.CheckBox
        Me.Button21 = New System.Windows.Forms.Button
        Me.CheckBox522 = New System.Windows.Forms.CheckBox
        Me.CheckBox530 = New System.Windows.Forms.CheckBox
        Me.CheckBox536 = New System.Windows.Forms.CheckBox
        Me.CheckBox541 = New System.Windows.Forms.CheckBox
        Me.CheckBox520 = New System.Windows.Forms.CheckBox
        Me.CheckBox521 = New System.Windows.Forms.CheckBox
        Me.CheckBox546 = New System.Windows.Forms.CheckBox
        Me.CheckBox550 = New System.Windows.Forms.CheckBox
        Me.CheckBox519 = New System.Windows.Forms.CheckBox
        Me.CheckBox511 = New System.Windows.Forms.CheckBox
        Me.CheckBox552 = New System.Windows.Forms.CheckBox
        Me.CheckBox553 = New System.Windows.Forms.CheckBox
        Me.CheckBox501 = New System.Windows.Forms.CheckBox
        Me.CheckBox518 = New System.Windows.Forms.CheckBox
        Me.CheckBox502 = New System.Windows.Forms.CheckBox
        Me.CheckBox508 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_16 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_88 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_23 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_69 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_07 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_99 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_11 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_77 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_02 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_49 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_19 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_29 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_09 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_34 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_15 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_35 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_01 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_55 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_03 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_24 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_08 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_25 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_04 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_27 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_56 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_33 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_38 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_44 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_57 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_48 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_37 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_28 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_26 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_47 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_46 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_39 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_36 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_45 = New System.Windows.Forms.CheckBox
        Me.TabPage25 = New System.Windows.Forms.TabPage
        Me.RadioButton48 = New System.Windows.Forms.RadioButton
        Me.RadioButton47 = New System.Windows.Forms.RadioButton
        Me.Button191 = New System.Windows.Forms.Button
        Me.Button192 = New System.Windows.Forms.Button
        Me.Button193 = New System.Windows.Forms.Button
        Me.Label175 = New System.Windows.Forms.Label
        Me.Label174 = New System.Windows.Forms.Label
        Me.Label297 = New System.Windows.Forms.Label
        Me.Label176 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.GroupBox45 = New System.Windows.Forms.GroupBox
        Me.Button190 = New System.Windows.Forms.Button
        Me.CheckBox466 = New System.Windows.Forms.CheckBox
        Me.CheckBox467 = New System.Windows.Forms.CheckBox
        Me.CheckBox468 = New System.Windows.Forms.CheckBox
        Me.CheckBox469 = New System.Windows.Forms.CheckBox
        Me.CheckBox470 = New System.Windows.Forms.CheckBox
        Me.Button189 = New System.Windows.Forms.Button
        Me.Dgw_danzu = New System.Windows.Forms.DataGridView
        Me.Btn_cln_fjstxt = New System.Windows.Forms.Button
        Me.Tbx_fj1_1 = New System.Windows.Forms.TextBox
        Me.Tbx_fj1_0 = New System.Windows.Forms.TextBox
        Me.TabPage24 = New System.Windows.Forms.TabPage
        Me.Button183 = New System.Windows.Forms.Button
        Me.Dgw_duangw = New System.Windows.Forms.DataGridView
        Me.Button181 = New System.Windows.Forms.Button
        Me.GroupBox89 = New System.Windows.Forms.GroupBox
        Me.Button182 = New System.Windows.Forms.Button
        Me.CheckBox275 = New System.Windows.Forms.CheckBox
        Me.CheckBox277 = New System.Windows.Forms.CheckBox
        Me.CheckBox494 = New System.Windows.Forms.CheckBox
        Me.CheckBox496 = New System.Windows.Forms.CheckBox
        Me.CheckBox503 = New System.Windows.Forms.CheckBox
        Me.RadioButton46 = New System.Windows.Forms.RadioButton
        Me.RadioButton45 = New System.Windows.Forms.RadioButton
        Me.Label150 = New System.Windows.Forms.Label
        Me.Button178 = New System.Windows.Forms.Button
        Me.Label158 = New System.Windows.Forms.Label
        Me.Button179 = New System.Windows.Forms.Button
        Me.Label156 = New System.Windows.Forms.Label
        Me.Button180 = New System.Windows.Forms.Button
        Me.Label155 = New System.Windows.Forms.Label
        Me.TP_samew0 = New System.Windows.Forms.CheckBox
        Me.Btn_selpp_b = New System.Windows.Forms.Button
        Me.TP_samew1 = New System.Windows.Forms.CheckBox
        Me.Btn_selpp_s = New System.Windows.Forms.Button
        Me.Label295 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.Button187 = New System.Windows.Forms.Button
        Me.Btn_selpp_g = New System.Windows.Forms.Button
        Me.TP_samew2 = New System.Windows.Forms.CheckBox
        Me.Btn_p_b4 = New System.Windows.Forms.Button
        Me.Btn_p_g7 = New System.Windows.Forms.Button
        Me.TP_samew3 = New System.Windows.Forms.CheckBox
        Me.Btn_p_b0 = New System.Windows.Forms.Button
        Me.Label151 = New System.Windows.Forms.Label
        Me.Btn_p_b1 = New System.Windows.Forms.Button
        Me.Btn_p_s0 = New System.Windows.Forms.Button
        Me.Btn_p_s3 = New System.Windows.Forms.Button
        Me.Btn_p_b5 = New System.Windows.Forms.Button
        Me.Btn_p_g5 = New System.Windows.Forms.Button
        Me.Btn_p_g3 = New System.Windows.Forms.Button
        Me.Btn_p_g4 = New System.Windows.Forms.Button
        Me.Btn_p_s7 = New System.Windows.Forms.Button
        Me.Btn_p_b9 = New System.Windows.Forms.Button
        Me.Btn_p_g8 = New System.Windows.Forms.Button
        Me.Btn_p_g2 = New System.Windows.Forms.Button
        Me.Btn_p_b2 = New System.Windows.Forms.Button
        Me.Btn_p_g1 = New System.Windows.Forms.Button
        Me.Btn_p_s1 = New System.Windows.Forms.Button
        Me.Btn_p_b7 = New System.Windows.Forms.Button
        Me.Btn_p_b6 = New System.Windows.Forms.Button
        Me.Btn_p_g0 = New System.Windows.Forms.Button
        Me.Btn_p_s8 = New System.Windows.Forms.Button
        Me.Btn_p_g6 = New System.Windows.Forms.Button
        Me.Btn_p_g9 = New System.Windows.Forms.Button
        Me.Btn_p_b3 = New System.Windows.Forms.Button
        Me.Btn_p_s2 = New System.Windows.Forms.Button
        Me.Btn_p_s4 = New System.Windows.Forms.Button
        Me.Btn_p_s9 = New System.Windows.Forms.Button
        Me.Btn_p_b8 = New System.Windows.Forms.Button
        Me.Btn_p_s6 = New System.Windows.Forms.Button
        Me.Btn_p_s5 = New System.Windows.Forms.Button
        Me.Tab_zu = New System.Windows.Forms.TabPage
        Me.Button177 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Button11 = New System.Windows.Forms.Button
        Me.CheckBox273 = New System.Windows.Forms.CheckBox
        Me.CheckBox274 = New System.Windows.Forms.CheckBox
        Me.CheckBox488 = New System.Windows.Forms.CheckBox
        Me.CheckBox491 = New System.Windows.Forms.CheckBox
        Me.CheckBox492 = New System.Windows.Forms.CheckBox
        Me.Dgw_duanzu = New System.Windows.Forms.DataGridView
        Me.RadioButton44 = New System.Windows.Forms.RadioButton
        Me.RadioButton43 = New System.Windows.Forms.RadioButton
        Me.Button188 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button175 = New System.Windows.Forms.Button
        Me.Button176 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label187 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Tbx_dz1_2 = New System.Windows.Forms.TextBox
        Me.C_dz1_2 = New System.Windows.Forms.CheckBox
        Me.Tbx_dz1_1 = New System.Windows.Forms.TextBox
        Me.C_dz1_0 = New System.Windows.Forms.CheckBox
        Me.Tbx_dz1_0 = New System.Windows.Forms.TextBox
        Me.C_dz1_1 = New System.Windows.Forms.CheckBox
        Me.Tab_jj = New System.Windows.Forms.TabPage
        Me.GroupBox35 = New System.Windows.Forms.GroupBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Dgw_meg = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label34 = New System.Windows.Forms.Label
        Me.Button39 = New System.Windows.Forms.Button
        Me.Label35 = New System.Windows.Forms.Label
        Me.Button40 = New System.Windows.Forms.Button
        Me.GroupBox33 = New System.Windows.Forms.GroupBox
        Me.CheckBox642 = New System.Windows.Forms.CheckBox
        Me.Lb_jj_sv = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Dgw_jjsv = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label82 = New System.Windows.Forms.Label
        Me.Btn_imp_jjres = New System.Windows.Forms.Button
        Me.Label80 = New System.Windows.Forms.Label
        Me.Btn_cln_jjres = New System.Windows.Forms.Button
        Me.GroupBox34 = New System.Windows.Forms.GroupBox
        Me.CheckBox643 = New System.Windows.Forms.CheckBox
        Me.Lb_jj_del = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Dgw_jjcln = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Btn_imp_jjdel = New System.Windows.Forms.Button
        Me.Btn_cln_jjdel = New System.Windows.Forms.Button
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.TabPage23 = New System.Windows.Forms.TabPage
        Me.Button174 = New System.Windows.Forms.Button
        Me.GroupBox88 = New System.Windows.Forms.GroupBox
        Me.Button173 = New System.Windows.Forms.Button
        Me.CheckBox481 = New System.Windows.Forms.CheckBox
        Me.CheckBox482 = New System.Windows.Forms.CheckBox
        Me.CheckBox484 = New System.Windows.Forms.CheckBox
        Me.CheckBox486 = New System.Windows.Forms.CheckBox
        Me.CheckBox487 = New System.Windows.Forms.CheckBox
        Me.Btn_xt_clnline = New System.Windows.Forms.Button
        Me.Dgw_cal = New System.Windows.Forms.DataGridView
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Cmb_xt_he = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Cmb_xt_bai = New System.Windows.Forms.ComboBox
        Me.Cmb_xt_shi = New System.Windows.Forms.ComboBox
        Me.Cmb_xt_ge = New System.Windows.Forms.ComboBox
        Me.Rad_xt_k = New System.Windows.Forms.RadioButton
        Me.Label12 = New System.Windows.Forms.Label
        Me.Rad_xt_d = New System.Windows.Forms.RadioButton
        Me.Label10 = New System.Windows.Forms.Label
        Me.Btn_xt_cln = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Btn_xt_releas = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Btn_xt_add = New System.Windows.Forms.Button
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.Button172 = New System.Windows.Forms.Button
        Me.GroupBox86 = New System.Windows.Forms.GroupBox
        Me.Button171 = New System.Windows.Forms.Button
        Me.CheckBox480 = New System.Windows.Forms.CheckBox
        Me.CheckBox479 = New System.Windows.Forms.CheckBox
        Me.CheckBox478 = New System.Windows.Forms.CheckBox
        Me.CheckBox477 = New System.Windows.Forms.CheckBox
        Me.CheckBox113 = New System.Windows.Forms.CheckBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button239 = New System.Windows.Forms.Button
        Me.Label122 = New System.Windows.Forms.Label
        Me.Rad_spec_kinda = New System.Windows.Forms.RadioButton
        Me.Cmb_speche_item = New System.Windows.Forms.ComboBox
        Me.Rad_spec_kindb = New System.Windows.Forms.RadioButton
        Me.Label121 = New System.Windows.Forms.Label
        Me.Cmb_speche_max = New System.Windows.Forms.ComboBox
        Me.Label124 = New System.Windows.Forms.Label
        Me.Cmb_speche_min = New System.Windows.Forms.ComboBox
        Me.Label125 = New System.Windows.Forms.Label
        Me.Btn_speche_cln = New System.Windows.Forms.Button
        Me.Label157 = New System.Windows.Forms.Label
        Me.Btn_speche_release = New System.Windows.Forms.Button
        Me.Btn_speche_add = New System.Windows.Forms.Button
        Me.Dgw_zhonghe = New System.Windows.Forms.DataGridView
        Me.Cmb_3x_rcB = New System.Windows.Forms.ComboBox
        Me.Btn_touzu_sel = New System.Windows.Forms.Button
        Me.Btn_b0 = New System.Windows.Forms.Button
        Me.btn_b4 = New System.Windows.Forms.Button
        Me.Btn_b1 = New System.Windows.Forms.Button
        Me.btn_b5 = New System.Windows.Forms.Button
        Me.Btn_3xtouzu = New System.Windows.Forms.Button
        Me.btn_b9 = New System.Windows.Forms.Button
        Me.Lb_touzuwei_c = New System.Windows.Forms.Label
        Me.Lb_touzuwei_a = New System.Windows.Forms.Label
        Me.Btn_b2 = New System.Windows.Forms.Button
        Me.btn_g7 = New System.Windows.Forms.Button
        Me.btn_b7 = New System.Windows.Forms.Button
        Me.btn_s3 = New System.Windows.Forms.Button
        Me.btn_b6 = New System.Windows.Forms.Button
        Me.btn_g5 = New System.Windows.Forms.Button
        Me.btn_b3 = New System.Windows.Forms.Button
        Me.btn_b8 = New System.Windows.Forms.Button
        Me.btn_g4 = New System.Windows.Forms.Button
        Me.Lb_touzuwei_b = New System.Windows.Forms.Label
        Me.btn_g3 = New System.Windows.Forms.Button
        Me.btn_s1 = New System.Windows.Forms.Button
        Me.btn_g9 = New System.Windows.Forms.Button
        Me.btn_s8 = New System.Windows.Forms.Button
        Me.btn_g2 = New System.Windows.Forms.Button
        Me.btn_s7 = New System.Windows.Forms.Button
        Me.btn_g6 = New System.Windows.Forms.Button
        Me.btn_s0 = New System.Windows.Forms.Button
        Me.btn_g8 = New System.Windows.Forms.Button
        Me.btn_s2 = New System.Windows.Forms.Button
        Me.btn_g0 = New System.Windows.Forms.Button
        Me.btn_g1 = New System.Windows.Forms.Button
        Me.btn_s4 = New System.Windows.Forms.Button
        Me.btn_s5 = New System.Windows.Forms.Button
        Me.btn_s9 = New System.Windows.Forms.Button
        Me.btn_s6 = New System.Windows.Forms.Button
        Me.Cmb_3x_rcA = New System.Windows.Forms.ComboBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Btn_tmhe_clnall = New System.Windows.Forms.Button
        Me.Btn_filter = New System.Windows.Forms.Button
        Me.Tab_ft2x = New System.Windows.Forms.TabPage
        Me.Tab_2xfilter = New System.Windows.Forms.TabControl
        Me.TabPage26 = New System.Windows.Forms.TabPage
        Me.CheckBox679 = New System.Windows.Forms.CheckBox
        Me.CheckBox678 = New System.Windows.Forms.CheckBox
        Me.CheckBox677 = New System.Windows.Forms.CheckBox
        Me.CheckBox676 = New System.Windows.Forms.CheckBox
        Me.CheckBox675 = New System.Windows.Forms.CheckBox
        Me.CheckBox499 = New System.Windows.Forms.CheckBox
        Me.CheckBox500 = New System.Windows.Forms.CheckBox
        Me.CheckBox505 = New System.Windows.Forms.CheckBox
        Me.CheckBox506 = New System.Windows.Forms.CheckBox
        Me.CheckBox507 = New System.Windows.Forms.CheckBox
        Me.CheckBox514 = New System.Windows.Forms.CheckBox
        Me.CheckBox515 = New System.Windows.Forms.CheckBox
        Me.CheckBox516 = New System.Windows.Forms.CheckBox
        Me.CheckBox517 = New System.Windows.Forms.CheckBox
        Me.CheckBox674 = New System.Windows.Forms.CheckBox
        Me.CheckBox673 = New System.Windows.Forms.CheckBox
        Me.CheckBox672 = New System.Windows.Forms.CheckBox
        Me.CheckBox671 = New System.Windows.Forms.CheckBox
        Me.CheckBox670 = New System.Windows.Forms.CheckBox
        Me.ComboBox12 = New System.Windows.Forms.ComboBox
        Me.Button311 = New System.Windows.Forms.Button
        Me.Button290 = New System.Windows.Forms.Button
        Me.Label294 = New System.Windows.Forms.Label
        Me.CheckBox630 = New System.Windows.Forms.CheckBox
        Me.CheckBox626 = New System.Windows.Forms.CheckBox
        Me.CheckBox629 = New System.Windows.Forms.CheckBox
        Me.CheckBox625 = New System.Windows.Forms.CheckBox
        Me.CheckBox628 = New System.Windows.Forms.CheckBox
        Me.CheckBox624 = New System.Windows.Forms.CheckBox
        Me.CheckBox631 = New System.Windows.Forms.CheckBox
        Me.CheckBox627 = New System.Windows.Forms.CheckBox
        Me.CheckBox623 = New System.Windows.Forms.CheckBox
        Me.CheckBox580 = New System.Windows.Forms.CheckBox
        Me.Label269 = New System.Windows.Forms.Label
        Me.Label266 = New System.Windows.Forms.Label
        Me.Label261 = New System.Windows.Forms.Label
        Me.Label276 = New System.Windows.Forms.Label
        Me.Label275 = New System.Windows.Forms.Label
        Me.Label272 = New System.Windows.Forms.Label
        Me.Label268 = New System.Windows.Forms.Label
        Me.Label274 = New System.Windows.Forms.Label
        Me.Label283 = New System.Windows.Forms.Label
        Me.Label282 = New System.Windows.Forms.Label
        Me.Label279 = New System.Windows.Forms.Label
        Me.Label267 = New System.Windows.Forms.Label
        Me.Label271 = New System.Windows.Forms.Label
        Me.Label265 = New System.Windows.Forms.Label
        Me.Label281 = New System.Windows.Forms.Label
        Me.Label273 = New System.Windows.Forms.Label
        Me.Label278 = New System.Windows.Forms.Label
        Me.Label264 = New System.Windows.Forms.Label
        Me.Label270 = New System.Windows.Forms.Label
        Me.Label280 = New System.Windows.Forms.Label
        Me.Label262 = New System.Windows.Forms.Label
        Me.Label277 = New System.Windows.Forms.Label
        Me.Label263 = New System.Windows.Forms.Label
        Me.Label284 = New System.Windows.Forms.Label
        Me.Label287 = New System.Windows.Forms.Label
        Me.Label289 = New System.Windows.Forms.Label
        Me.Label288 = New System.Windows.Forms.Label
        Me.Label286 = New System.Windows.Forms.Label
        Me.Label259 = New System.Windows.Forms.Label
        Me.Label260 = New System.Windows.Forms.Label
        Me.Label285 = New System.Windows.Forms.Label
        Me.Label309 = New System.Windows.Forms.Label
        Me.Label308 = New System.Windows.Forms.Label
        Me.Label258 = New System.Windows.Forms.Label
        Me.Label255 = New System.Windows.Forms.Label
        Me.Label257 = New System.Windows.Forms.Label
        Me.Label253 = New System.Windows.Forms.Label
        Me.Label256 = New System.Windows.Forms.Label
        Me.Label254 = New System.Windows.Forms.Label
        Me.Label252 = New System.Windows.Forms.Label
        Me.Label248 = New System.Windows.Forms.Label
        Me.Label249 = New System.Windows.Forms.Label
        Me.Label250 = New System.Windows.Forms.Label
        Me.Label251 = New System.Windows.Forms.Label
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Button293 = New System.Windows.Forms.Button
        Me.GroupBox47 = New System.Windows.Forms.GroupBox
        Me.Button74 = New System.Windows.Forms.Button
        Me.CheckBox351 = New System.Windows.Forms.CheckBox
        Me.Button28 = New System.Windows.Forms.Button
        Me.Button29 = New System.Windows.Forms.Button
        Me.Button30 = New System.Windows.Forms.Button
        Me.Button33 = New System.Windows.Forms.Button
        Me.CheckBox134 = New System.Windows.Forms.CheckBox
        Me.CheckBox161 = New System.Windows.Forms.CheckBox
        Me.CheckBox172 = New System.Windows.Forms.CheckBox
        Me.CheckBox176 = New System.Windows.Forms.CheckBox
        Me.CheckBox177 = New System.Windows.Forms.CheckBox
        Me.CheckBox181 = New System.Windows.Forms.CheckBox
        Me.CheckBox185 = New System.Windows.Forms.CheckBox
        Me.CheckBox189 = New System.Windows.Forms.CheckBox
        Me.CheckBox193 = New System.Windows.Forms.CheckBox
        Me.CheckBox197 = New System.Windows.Forms.CheckBox
        Me.CheckBox201 = New System.Windows.Forms.CheckBox
        Me.CheckBox208 = New System.Windows.Forms.CheckBox
        Me.CheckBox209 = New System.Windows.Forms.CheckBox
        Me.CheckBox210 = New System.Windows.Forms.CheckBox
        Me.CheckBox211 = New System.Windows.Forms.CheckBox
        Me.CheckBox212 = New System.Windows.Forms.CheckBox
        Me.CheckBox213 = New System.Windows.Forms.CheckBox
        Me.CheckBox214 = New System.Windows.Forms.CheckBox
        Me.CheckBox215 = New System.Windows.Forms.CheckBox
        Me.CheckBox216 = New System.Windows.Forms.CheckBox
        Me.CheckBox217 = New System.Windows.Forms.CheckBox
        Me.CheckBox218 = New System.Windows.Forms.CheckBox
        Me.CheckBox219 = New System.Windows.Forms.CheckBox
        Me.CheckBox220 = New System.Windows.Forms.CheckBox
        Me.CheckBox221 = New System.Windows.Forms.CheckBox
        Me.CheckBox222 = New System.Windows.Forms.CheckBox
        Me.CheckBox223 = New System.Windows.Forms.CheckBox
        Me.CheckBox224 = New System.Windows.Forms.CheckBox
        Me.CheckBox225 = New System.Windows.Forms.CheckBox
        Me.CheckBox226 = New System.Windows.Forms.CheckBox
        Me.CheckBox227 = New System.Windows.Forms.CheckBox
        Me.CheckBox228 = New System.Windows.Forms.CheckBox
        Me.CheckBox229 = New System.Windows.Forms.CheckBox
        Me.CheckBox230 = New System.Windows.Forms.CheckBox
        Me.CheckBox231 = New System.Windows.Forms.CheckBox
        Me.CheckBox232 = New System.Windows.Forms.CheckBox
        Me.CheckBox233 = New System.Windows.Forms.CheckBox
        Me.CheckBox234 = New System.Windows.Forms.CheckBox
        Me.CheckBox235 = New System.Windows.Forms.CheckBox
        Me.CheckBox236 = New System.Windows.Forms.CheckBox
        Me.CheckBox237 = New System.Windows.Forms.CheckBox
        Me.CheckBox263 = New System.Windows.Forms.CheckBox
        Me.CheckBox264 = New System.Windows.Forms.CheckBox
        Me.CheckBox265 = New System.Windows.Forms.CheckBox
        Me.CheckBox344 = New System.Windows.Forms.CheckBox
        Me.CheckBox334 = New System.Windows.Forms.CheckBox
        Me.CheckBox284 = New System.Windows.Forms.CheckBox
        Me.CheckBox324 = New System.Windows.Forms.CheckBox
        Me.CheckBox321 = New System.Windows.Forms.CheckBox
        Me.CheckBox289 = New System.Windows.Forms.CheckBox
        Me.CheckBox314 = New System.Windows.Forms.CheckBox
        Me.CheckBox304 = New System.Windows.Forms.CheckBox
        Me.CheckBox294 = New System.Windows.Forms.CheckBox
        Me.CheckBox301 = New System.Windows.Forms.CheckBox
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Button248 = New System.Windows.Forms.Button
        Me.Button247 = New System.Windows.Forms.Button
        Me.CheckBox167 = New System.Windows.Forms.CheckBox
        Me.CheckBox174 = New System.Windows.Forms.CheckBox
        Me.CheckBox175 = New System.Windows.Forms.CheckBox
        Me.CheckBox178 = New System.Windows.Forms.CheckBox
        Me.CheckBox179 = New System.Windows.Forms.CheckBox
        Me.CheckBox182 = New System.Windows.Forms.CheckBox
        Me.Button42 = New System.Windows.Forms.Button
        Me.CheckBox183 = New System.Windows.Forms.CheckBox
        Me.Button43 = New System.Windows.Forms.Button
        Me.CheckBox186 = New System.Windows.Forms.CheckBox
        Me.CheckBox187 = New System.Windows.Forms.CheckBox
        Me.CheckBox188 = New System.Windows.Forms.CheckBox
        Me.CheckBox194 = New System.Windows.Forms.CheckBox
        Me.CheckBox195 = New System.Windows.Forms.CheckBox
        Me.CheckBox196 = New System.Windows.Forms.CheckBox
        Me.CheckBox198 = New System.Windows.Forms.CheckBox
        Me.CheckBox199 = New System.Windows.Forms.CheckBox
        Me.CheckBox202 = New System.Windows.Forms.CheckBox
        Me.CheckBox203 = New System.Windows.Forms.CheckBox
        Me.CheckBox204 = New System.Windows.Forms.CheckBox
        Me.CheckBox248 = New System.Windows.Forms.CheckBox
        Me.CheckBox278 = New System.Windows.Forms.CheckBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.CheckBox279 = New System.Windows.Forms.CheckBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.CheckBox280 = New System.Windows.Forms.CheckBox
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.Button75 = New System.Windows.Forms.Button
        Me.CheckBox283 = New System.Windows.Forms.CheckBox
        Me.CheckBox288 = New System.Windows.Forms.CheckBox
        Me.CheckBox293 = New System.Windows.Forms.CheckBox
        Me.CheckBox299 = New System.Windows.Forms.CheckBox
        Me.CheckBox306 = New System.Windows.Forms.CheckBox
        Me.CheckBox316 = New System.Windows.Forms.CheckBox
        Me.CheckBox319 = New System.Windows.Forms.CheckBox
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button245 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.CheckBox135 = New System.Windows.Forms.CheckBox
        Me.CheckBox136 = New System.Windows.Forms.CheckBox
        Me.CheckBox137 = New System.Windows.Forms.CheckBox
        Me.CheckBox138 = New System.Windows.Forms.CheckBox
        Me.CheckBox139 = New System.Windows.Forms.CheckBox
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.CheckBox140 = New System.Windows.Forms.CheckBox
        Me.CheckBox141 = New System.Windows.Forms.CheckBox
        Me.CheckBox142 = New System.Windows.Forms.CheckBox
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.CheckBox153 = New System.Windows.Forms.CheckBox
        Me.CheckBox154 = New System.Windows.Forms.CheckBox
        Me.CheckBox155 = New System.Windows.Forms.CheckBox
        Me.CheckBox156 = New System.Windows.Forms.CheckBox
        Me.CheckBox157 = New System.Windows.Forms.CheckBox
        Me.CheckBox158 = New System.Windows.Forms.CheckBox
        Me.CheckBox159 = New System.Windows.Forms.CheckBox
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.CheckBox160 = New System.Windows.Forms.CheckBox
        Me.CheckBox162 = New System.Windows.Forms.CheckBox
        Me.CheckBox163 = New System.Windows.Forms.CheckBox
        Me.CheckBox164 = New System.Windows.Forms.CheckBox
        Me.CheckBox165 = New System.Windows.Forms.CheckBox
        Me.CheckBox166 = New System.Windows.Forms.CheckBox
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.CheckBox18 = New System.Windows.Forms.CheckBox
        Me.CheckBox19 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox20 = New System.Windows.Forms.CheckBox
        Me.CheckBox21 = New System.Windows.Forms.CheckBox
        Me.CheckBox22 = New System.Windows.Forms.CheckBox
        Me.CheckBox23 = New System.Windows.Forms.CheckBox
        Me.CheckBox24 = New System.Windows.Forms.CheckBox
        Me.CheckBox25 = New System.Windows.Forms.CheckBox
        Me.CheckBox26 = New System.Windows.Forms.CheckBox
        Me.CheckBox266 = New System.Windows.Forms.CheckBox
        Me.CheckBox267 = New System.Windows.Forms.CheckBox
        Me.CheckBox27 = New System.Windows.Forms.CheckBox
        Me.CheckBox28 = New System.Windows.Forms.CheckBox
        Me.CheckBox29 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox30 = New System.Windows.Forms.CheckBox
        Me.CheckBox31 = New System.Windows.Forms.CheckBox
        Me.CheckBox32 = New System.Windows.Forms.CheckBox
        Me.CheckBox33 = New System.Windows.Forms.CheckBox
        Me.CheckBox34 = New System.Windows.Forms.CheckBox
        Me.CheckBox35 = New System.Windows.Forms.CheckBox
        Me.CheckBox36 = New System.Windows.Forms.CheckBox
        Me.CheckBox37 = New System.Windows.Forms.CheckBox
        Me.CheckBox38 = New System.Windows.Forms.CheckBox
        Me.CheckBox39 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox40 = New System.Windows.Forms.CheckBox
        Me.CheckBox41 = New System.Windows.Forms.CheckBox
        Me.CheckBox42 = New System.Windows.Forms.CheckBox
        Me.CheckBox43 = New System.Windows.Forms.CheckBox
        Me.CheckBox44 = New System.Windows.Forms.CheckBox
        Me.CheckBox45 = New System.Windows.Forms.CheckBox
        Me.CheckBox46 = New System.Windows.Forms.CheckBox
        Me.CheckBox47 = New System.Windows.Forms.CheckBox
        Me.CheckBox48 = New System.Windows.Forms.CheckBox
        Me.CheckBox49 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox50 = New System.Windows.Forms.CheckBox
        Me.CheckBox51 = New System.Windows.Forms.CheckBox
        Me.CheckBox52 = New System.Windows.Forms.CheckBox
        Me.CheckBox53 = New System.Windows.Forms.CheckBox
        Me.CheckBox54 = New System.Windows.Forms.CheckBox
        Me.CheckBox55 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_00 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_05 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_06 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_12 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_13 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_14 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_17 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_18 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_22 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_58 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_59 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_66 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_67 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_68 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_78 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_79 = New System.Windows.Forms.CheckBox
        Me.TP_dwzx_all_89 = New System.Windows.Forms.CheckBox
        Me.CheckBox326 = New System.Windows.Forms.CheckBox
        Me.CheckBox336 = New System.Windows.Forms.CheckBox
        Me.CheckBox346 = New System.Windows.Forms.CheckBox
        Me.CheckBox349 = New System.Windows.Forms.CheckBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Button86 = New System.Windows.Forms.Button
        Me.GroupBox46 = New System.Windows.Forms.GroupBox
        Me.Button194 = New System.Windows.Forms.Button
        Me.CheckBox471 = New System.Windows.Forms.CheckBox
        Me.GroupBox50 = New System.Windows.Forms.GroupBox
        Me.Button254 = New System.Windows.Forms.Button
        Me.Button253 = New System.Windows.Forms.Button
        Me.Button252 = New System.Windows.Forms.Button
        Me.Button251 = New System.Windows.Forms.Button
        Me.Button250 = New System.Windows.Forms.Button
        Me.Button249 = New System.Windows.Forms.Button
        Me.Label59 = New System.Windows.Forms.Label
        Me.Button55 = New System.Windows.Forms.Button
        Me.CheckBox312 = New System.Windows.Forms.CheckBox
        Me.Button73 = New System.Windows.Forms.Button
        Me.CheckBox311 = New System.Windows.Forms.CheckBox
        Me.CheckBox463 = New System.Windows.Forms.CheckBox
        Me.CheckBox309 = New System.Windows.Forms.CheckBox
        Me.CheckBox464 = New System.Windows.Forms.CheckBox
        Me.CheckBox303 = New System.Windows.Forms.CheckBox
        Me.Button85 = New System.Windows.Forms.Button
        Me.Label58 = New System.Windows.Forms.Label
        Me.CheckBox465 = New System.Windows.Forms.CheckBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Button25 = New System.Windows.Forms.Button
        Me.CheckBox302 = New System.Windows.Forms.CheckBox
        Me.CheckBox460 = New System.Windows.Forms.CheckBox
        Me.CheckBox295 = New System.Windows.Forms.CheckBox
        Me.Button44 = New System.Windows.Forms.Button
        Me.CheckBox290 = New System.Windows.Forms.CheckBox
        Me.CheckBox461 = New System.Windows.Forms.CheckBox
        Me.CheckBox285 = New System.Windows.Forms.CheckBox
        Me.Button54 = New System.Windows.Forms.Button
        Me.CheckBox282 = New System.Windows.Forms.CheckBox
        Me.CheckBox462 = New System.Windows.Forms.CheckBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.CheckBox313 = New System.Windows.Forms.CheckBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.CheckBox322 = New System.Windows.Forms.CheckBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.CheckBox323 = New System.Windows.Forms.CheckBox
        Me.CheckBox352 = New System.Windows.Forms.CheckBox
        Me.CheckBox329 = New System.Windows.Forms.CheckBox
        Me.CheckBox342 = New System.Windows.Forms.CheckBox
        Me.CheckBox331 = New System.Windows.Forms.CheckBox
        Me.CheckBox333 = New System.Windows.Forms.CheckBox
        Me.CheckBox332 = New System.Windows.Forms.CheckBox
        Me.Button16 = New System.Windows.Forms.Button
        Me.CheckBox100 = New System.Windows.Forms.CheckBox
        Me.CheckBox101 = New System.Windows.Forms.CheckBox
        Me.CheckBox102 = New System.Windows.Forms.CheckBox
        Me.CheckBox103 = New System.Windows.Forms.CheckBox
        Me.CheckBox104 = New System.Windows.Forms.CheckBox
        Me.CheckBox105 = New System.Windows.Forms.CheckBox
        Me.CheckBox106 = New System.Windows.Forms.CheckBox
        Me.CheckBox107 = New System.Windows.Forms.CheckBox
        Me.CheckBox108 = New System.Windows.Forms.CheckBox
        Me.CheckBox109 = New System.Windows.Forms.CheckBox
        Me.CheckBox110 = New System.Windows.Forms.CheckBox
        Me.CheckBox268 = New System.Windows.Forms.CheckBox
        Me.CheckBox269 = New System.Windows.Forms.CheckBox
        Me.CheckBox56 = New System.Windows.Forms.CheckBox
        Me.CheckBox57 = New System.Windows.Forms.CheckBox
        Me.CheckBox58 = New System.Windows.Forms.CheckBox
        Me.CheckBox59 = New System.Windows.Forms.CheckBox
        Me.CheckBox60 = New System.Windows.Forms.CheckBox
        Me.CheckBox61 = New System.Windows.Forms.CheckBox
        Me.CheckBox62 = New System.Windows.Forms.CheckBox
        Me.CheckBox63 = New System.Windows.Forms.CheckBox
        Me.CheckBox64 = New System.Windows.Forms.CheckBox
        Me.CheckBox65 = New System.Windows.Forms.CheckBox
        Me.CheckBox66 = New System.Windows.Forms.CheckBox
        Me.CheckBox67 = New System.Windows.Forms.CheckBox
        Me.CheckBox68 = New System.Windows.Forms.CheckBox
        Me.CheckBox69 = New System.Windows.Forms.CheckBox
        Me.CheckBox70 = New System.Windows.Forms.CheckBox
        Me.CheckBox71 = New System.Windows.Forms.CheckBox
        Me.CheckBox72 = New System.Windows.Forms.CheckBox
        Me.CheckBox73 = New System.Windows.Forms.CheckBox
        Me.CheckBox74 = New System.Windows.Forms.CheckBox
        Me.CheckBox75 = New System.Windows.Forms.CheckBox
        Me.CheckBox76 = New System.Windows.Forms.CheckBox
        Me.CheckBox77 = New System.Windows.Forms.CheckBox
        Me.CheckBox78 = New System.Windows.Forms.CheckBox
        Me.CheckBox79 = New System.Windows.Forms.CheckBox
        Me.CheckBox80 = New System.Windows.Forms.CheckBox
        Me.CheckBox81 = New System.Windows.Forms.CheckBox
        Me.CheckBox82 = New System.Windows.Forms.CheckBox
        Me.CheckBox83 = New System.Windows.Forms.CheckBox
        Me.CheckBox84 = New System.Windows.Forms.CheckBox
        Me.CheckBox85 = New System.Windows.Forms.CheckBox
        Me.CheckBox86 = New System.Windows.Forms.CheckBox
        Me.CheckBox87 = New System.Windows.Forms.CheckBox
        Me.CheckBox88 = New System.Windows.Forms.CheckBox
        Me.CheckBox89 = New System.Windows.Forms.CheckBox
        Me.CheckBox90 = New System.Windows.Forms.CheckBox
        Me.CheckBox91 = New System.Windows.Forms.CheckBox
        Me.CheckBox92 = New System.Windows.Forms.CheckBox
        Me.CheckBox93 = New System.Windows.Forms.CheckBox
        Me.CheckBox94 = New System.Windows.Forms.CheckBox
        Me.CheckBox95 = New System.Windows.Forms.CheckBox
        Me.CheckBox96 = New System.Windows.Forms.CheckBox
        Me.CheckBox97 = New System.Windows.Forms.CheckBox
        Me.CheckBox98 = New System.Windows.Forms.CheckBox
        Me.CheckBox99 = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Button94 = New System.Windows.Forms.Button
        Me.GroupBox36 = New System.Windows.Forms.GroupBox
        Me.CheckBox353 = New System.Windows.Forms.CheckBox
        Me.Button76 = New System.Windows.Forms.Button
        Me.CheckBox360 = New System.Windows.Forms.CheckBox
        Me.CheckBox362 = New System.Windows.Forms.CheckBox
        Me.CheckBox365 = New System.Windows.Forms.CheckBox
        Me.CheckBox368 = New System.Windows.Forms.CheckBox
        Me.CheckBox369 = New System.Windows.Forms.CheckBox
        Me.CheckBox370 = New System.Windows.Forms.CheckBox
        Me.CheckBox376 = New System.Windows.Forms.CheckBox
        Me.CheckBox378 = New System.Windows.Forms.CheckBox
        Me.CheckBox379 = New System.Windows.Forms.CheckBox
        Me.GroupBox37 = New System.Windows.Forms.GroupBox
        Me.CheckBox381 = New System.Windows.Forms.CheckBox
        Me.CheckBox382 = New System.Windows.Forms.CheckBox
        Me.CheckBox383 = New System.Windows.Forms.CheckBox
        Me.Button77 = New System.Windows.Forms.Button
        Me.CheckBox385 = New System.Windows.Forms.CheckBox
        Me.CheckBox386 = New System.Windows.Forms.CheckBox
        Me.CheckBox389 = New System.Windows.Forms.CheckBox
        Me.CheckBox390 = New System.Windows.Forms.CheckBox
        Me.CheckBox391 = New System.Windows.Forms.CheckBox
        Me.CheckBox392 = New System.Windows.Forms.CheckBox
        Me.CheckBox394 = New System.Windows.Forms.CheckBox
        Me.GroupBox38 = New System.Windows.Forms.GroupBox
        Me.CheckBox409 = New System.Windows.Forms.CheckBox
        Me.Button78 = New System.Windows.Forms.Button
        Me.CheckBox410 = New System.Windows.Forms.CheckBox
        Me.CheckBox411 = New System.Windows.Forms.CheckBox
        Me.CheckBox412 = New System.Windows.Forms.CheckBox
        Me.CheckBox415 = New System.Windows.Forms.CheckBox
        Me.GroupBox39 = New System.Windows.Forms.GroupBox
        Me.CheckBox418 = New System.Windows.Forms.CheckBox
        Me.Button79 = New System.Windows.Forms.Button
        Me.CheckBox419 = New System.Windows.Forms.CheckBox
        Me.CheckBox422 = New System.Windows.Forms.CheckBox
        Me.CheckBox423 = New System.Windows.Forms.CheckBox
        Me.CheckBox426 = New System.Windows.Forms.CheckBox
        Me.GroupBox40 = New System.Windows.Forms.GroupBox
        Me.CheckBox427 = New System.Windows.Forms.CheckBox
        Me.Button80 = New System.Windows.Forms.Button
        Me.CheckBox428 = New System.Windows.Forms.CheckBox
        Me.CheckBox429 = New System.Windows.Forms.CheckBox
        Me.CheckBox430 = New System.Windows.Forms.CheckBox
        Me.CheckBox435 = New System.Windows.Forms.CheckBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Button95 = New System.Windows.Forms.Button
        Me.Label69 = New System.Windows.Forms.Label
        Me.GroupBox42 = New System.Windows.Forms.GroupBox
        Me.Button261 = New System.Windows.Forms.Button
        Me.CheckBox440 = New System.Windows.Forms.CheckBox
        Me.Button82 = New System.Windows.Forms.Button
        Me.CheckBox441 = New System.Windows.Forms.CheckBox
        Me.CheckBox442 = New System.Windows.Forms.CheckBox
        Me.CheckBox443 = New System.Windows.Forms.CheckBox
        Me.CheckBox444 = New System.Windows.Forms.CheckBox
        Me.CheckBox445 = New System.Windows.Forms.CheckBox
        Me.GroupBox44 = New System.Windows.Forms.GroupBox
        Me.Button260 = New System.Windows.Forms.Button
        Me.CheckBox453 = New System.Windows.Forms.CheckBox
        Me.Button84 = New System.Windows.Forms.Button
        Me.CheckBox454 = New System.Windows.Forms.CheckBox
        Me.CheckBox455 = New System.Windows.Forms.CheckBox
        Me.CheckBox456 = New System.Windows.Forms.CheckBox
        Me.CheckBox457 = New System.Windows.Forms.CheckBox
        Me.CheckBox458 = New System.Windows.Forms.CheckBox
        Me.CheckBox459 = New System.Windows.Forms.CheckBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Button288 = New System.Windows.Forms.Button
        Me.GroupBox51 = New System.Windows.Forms.GroupBox
        Me.Button265 = New System.Windows.Forms.Button
        Me.Button93 = New System.Windows.Forms.Button
        Me.CheckBox586 = New System.Windows.Forms.CheckBox
        Me.CheckBox587 = New System.Windows.Forms.CheckBox
        Me.CheckBox588 = New System.Windows.Forms.CheckBox
        Me.CheckBox589 = New System.Windows.Forms.CheckBox
        Me.CheckBox590 = New System.Windows.Forms.CheckBox
        Me.CheckBox591 = New System.Windows.Forms.CheckBox
        Me.CheckBox592 = New System.Windows.Forms.CheckBox
        Me.CheckBox593 = New System.Windows.Forms.CheckBox
        Me.CheckBox594 = New System.Windows.Forms.CheckBox
        Me.CheckBox595 = New System.Windows.Forms.CheckBox
        Me.CheckBox596 = New System.Windows.Forms.CheckBox
        Me.GroupBox54 = New System.Windows.Forms.GroupBox
        Me.Button264 = New System.Windows.Forms.Button
        Me.CheckBox609 = New System.Windows.Forms.CheckBox
        Me.Button96 = New System.Windows.Forms.Button
        Me.CheckBox610 = New System.Windows.Forms.CheckBox
        Me.CheckBox611 = New System.Windows.Forms.CheckBox
        Me.CheckBox612 = New System.Windows.Forms.CheckBox
        Me.CheckBox614 = New System.Windows.Forms.CheckBox
        Me.CheckBox617 = New System.Windows.Forms.CheckBox
        Me.CheckBox613 = New System.Windows.Forms.CheckBox
        Me.CheckBox618 = New System.Windows.Forms.CheckBox
        Me.CheckBox619 = New System.Windows.Forms.CheckBox
        Me.CheckBox616 = New System.Windows.Forms.CheckBox
        Me.CheckBox615 = New System.Windows.Forms.CheckBox
        Me.GroupBox48 = New System.Windows.Forms.GroupBox
        Me.Button262 = New System.Windows.Forms.Button
        Me.Button88 = New System.Windows.Forms.Button
        Me.CheckBox483 = New System.Windows.Forms.CheckBox
        Me.CheckBox485 = New System.Windows.Forms.CheckBox
        Me.CheckBox489 = New System.Windows.Forms.CheckBox
        Me.CheckBox490 = New System.Windows.Forms.CheckBox
        Me.CheckBox493 = New System.Windows.Forms.CheckBox
        Me.CheckBox495 = New System.Windows.Forms.CheckBox
        Me.CheckBox497 = New System.Windows.Forms.CheckBox
        Me.CheckBox498 = New System.Windows.Forms.CheckBox
        Me.CheckBox509 = New System.Windows.Forms.CheckBox
        Me.CheckBox512 = New System.Windows.Forms.CheckBox
        Me.CheckBox525 = New System.Windows.Forms.CheckBox
        Me.CheckBox526 = New System.Windows.Forms.CheckBox
        Me.CheckBox527 = New System.Windows.Forms.CheckBox
        Me.CheckBox528 = New System.Windows.Forms.CheckBox
        Me.CheckBox529 = New System.Windows.Forms.CheckBox
        Me.CheckBox531 = New System.Windows.Forms.CheckBox
        Me.CheckBox532 = New System.Windows.Forms.CheckBox
        Me.CheckBox533 = New System.Windows.Forms.CheckBox
        Me.CheckBox534 = New System.Windows.Forms.CheckBox
        Me.CheckBox535 = New System.Windows.Forms.CheckBox
        Me.GroupBox49 = New System.Windows.Forms.GroupBox
        Me.Button263 = New System.Windows.Forms.Button
        Me.Button89 = New System.Windows.Forms.Button
        Me.CheckBox537 = New System.Windows.Forms.CheckBox
        Me.CheckBox538 = New System.Windows.Forms.CheckBox
        Me.CheckBox539 = New System.Windows.Forms.CheckBox
        Me.CheckBox540 = New System.Windows.Forms.CheckBox
        Me.CheckBox542 = New System.Windows.Forms.CheckBox
        Me.CheckBox543 = New System.Windows.Forms.CheckBox
        Me.CheckBox544 = New System.Windows.Forms.CheckBox
        Me.CheckBox545 = New System.Windows.Forms.CheckBox
        Me.CheckBox547 = New System.Windows.Forms.CheckBox
        Me.CheckBox548 = New System.Windows.Forms.CheckBox
        Me.CheckBox549 = New System.Windows.Forms.CheckBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.Label84 = New System.Windows.Forms.Label
        Me.GroupBox58 = New System.Windows.Forms.GroupBox
        Me.CheckBox720 = New System.Windows.Forms.CheckBox
        Me.CheckBox721 = New System.Windows.Forms.CheckBox
        Me.Button102 = New System.Windows.Forms.Button
        Me.CheckBox722 = New System.Windows.Forms.CheckBox
        Me.CheckBox723 = New System.Windows.Forms.CheckBox
        Me.CheckBox724 = New System.Windows.Forms.CheckBox
        Me.CheckBox725 = New System.Windows.Forms.CheckBox
        Me.CheckBox726 = New System.Windows.Forms.CheckBox
        Me.CheckBox727 = New System.Windows.Forms.CheckBox
        Me.CheckBox728 = New System.Windows.Forms.CheckBox
        Me.CheckBox729 = New System.Windows.Forms.CheckBox
        Me.CheckBox730 = New System.Windows.Forms.CheckBox
        Me.CheckBox731 = New System.Windows.Forms.CheckBox
        Me.CheckBox732 = New System.Windows.Forms.CheckBox
        Me.CheckBox733 = New System.Windows.Forms.CheckBox
        Me.CheckBox734 = New System.Windows.Forms.CheckBox
        Me.CheckBox735 = New System.Windows.Forms.CheckBox
        Me.CheckBox736 = New System.Windows.Forms.CheckBox
        Me.CheckBox737 = New System.Windows.Forms.CheckBox
        Me.CheckBox738 = New System.Windows.Forms.CheckBox
        Me.CheckBox739 = New System.Windows.Forms.CheckBox
        Me.CheckBox740 = New System.Windows.Forms.CheckBox
        Me.CheckBox741 = New System.Windows.Forms.CheckBox
        Me.CheckBox742 = New System.Windows.Forms.CheckBox
        Me.CheckBox743 = New System.Windows.Forms.CheckBox
        Me.CheckBox744 = New System.Windows.Forms.CheckBox
        Me.CheckBox745 = New System.Windows.Forms.CheckBox
        Me.CheckBox746 = New System.Windows.Forms.CheckBox
        Me.CheckBox747 = New System.Windows.Forms.CheckBox
        Me.CheckBox748 = New System.Windows.Forms.CheckBox
        Me.CheckBox749 = New System.Windows.Forms.CheckBox
        Me.CheckBox750 = New System.Windows.Forms.CheckBox
        Me.CheckBox751 = New System.Windows.Forms.CheckBox
        Me.CheckBox752 = New System.Windows.Forms.CheckBox
        Me.CheckBox753 = New System.Windows.Forms.CheckBox
        Me.CheckBox754 = New System.Windows.Forms.CheckBox
        Me.CheckBox755 = New System.Windows.Forms.CheckBox
        Me.CheckBox756 = New System.Windows.Forms.CheckBox
        Me.CheckBox757 = New System.Windows.Forms.CheckBox
        Me.CheckBox758 = New System.Windows.Forms.CheckBox
        Me.CheckBox759 = New System.Windows.Forms.CheckBox
        Me.CheckBox760 = New System.Windows.Forms.CheckBox
        Me.CheckBox761 = New System.Windows.Forms.CheckBox
        Me.CheckBox762 = New System.Windows.Forms.CheckBox
        Me.CheckBox763 = New System.Windows.Forms.CheckBox
        Me.CheckBox764 = New System.Windows.Forms.CheckBox
        Me.CheckBox765 = New System.Windows.Forms.CheckBox
        Me.CheckBox766 = New System.Windows.Forms.CheckBox
        Me.CheckBox767 = New System.Windows.Forms.CheckBox
        Me.CheckBox768 = New System.Windows.Forms.CheckBox
        Me.CheckBox769 = New System.Windows.Forms.CheckBox
        Me.CheckBox770 = New System.Windows.Forms.CheckBox
        Me.CheckBox771 = New System.Windows.Forms.CheckBox
        Me.CheckBox772 = New System.Windows.Forms.CheckBox
        Me.CheckBox773 = New System.Windows.Forms.CheckBox
        Me.CheckBox774 = New System.Windows.Forms.CheckBox
        Me.CheckBox775 = New System.Windows.Forms.CheckBox
        Me.TabPage31 = New System.Windows.Forms.TabPage
        Me.Button305 = New System.Windows.Forms.Button
        Me.RadioButton54 = New System.Windows.Forms.RadioButton
        Me.RadioButton55 = New System.Windows.Forms.RadioButton
        Me.Label300 = New System.Windows.Forms.Label
        Me.Button302 = New System.Windows.Forms.Button
        Me.Label301 = New System.Windows.Forms.Label
        Me.Button303 = New System.Windows.Forms.Button
        Me.Button304 = New System.Windows.Forms.Button
        Me.Label303 = New System.Windows.Forms.Label
        Me.CheckBox654 = New System.Windows.Forms.CheckBox
        Me.CheckBox655 = New System.Windows.Forms.CheckBox
        Me.Button306 = New System.Windows.Forms.Button
        Me.Label304 = New System.Windows.Forms.Label
        Me.Label305 = New System.Windows.Forms.Label
        Me.Button307 = New System.Windows.Forms.Button
        Me.Button308 = New System.Windows.Forms.Button
        Me.CheckBox656 = New System.Windows.Forms.CheckBox
        Me.Button310 = New System.Windows.Forms.Button
        Me.Label306 = New System.Windows.Forms.Label
        Me.Button313 = New System.Windows.Forms.Button
        Me.Button314 = New System.Windows.Forms.Button
        Me.Button316 = New System.Windows.Forms.Button
        Me.Button317 = New System.Windows.Forms.Button
        Me.Button318 = New System.Windows.Forms.Button
        Me.Button319 = New System.Windows.Forms.Button
        Me.Button321 = New System.Windows.Forms.Button
        Me.Button322 = New System.Windows.Forms.Button
        Me.Button324 = New System.Windows.Forms.Button
        Me.Button325 = New System.Windows.Forms.Button
        Me.Button328 = New System.Windows.Forms.Button
        Me.Button329 = New System.Windows.Forms.Button
        Me.Button330 = New System.Windows.Forms.Button
        Me.Button331 = New System.Windows.Forms.Button
        Me.Button333 = New System.Windows.Forms.Button
        Me.Button334 = New System.Windows.Forms.Button
        Me.Button335 = New System.Windows.Forms.Button
        Me.Button337 = New System.Windows.Forms.Button
        Me.Button338 = New System.Windows.Forms.Button
        Me.Button300 = New System.Windows.Forms.Button
        Me.GroupBox95 = New System.Windows.Forms.GroupBox
        Me.Button301 = New System.Windows.Forms.Button
        Me.CheckBox649 = New System.Windows.Forms.CheckBox
        Me.CheckBox650 = New System.Windows.Forms.CheckBox
        Me.CheckBox651 = New System.Windows.Forms.CheckBox
        Me.CheckBox652 = New System.Windows.Forms.CheckBox
        Me.CheckBox653 = New System.Windows.Forms.CheckBox
        Me.Dgw_2xcuwei = New System.Windows.Forms.DataGridView
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.GroupBox63 = New System.Windows.Forms.GroupBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Dgw_2xmeg = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label102 = New System.Windows.Forms.Label
        Me.Button114 = New System.Windows.Forms.Button
        Me.Label103 = New System.Windows.Forms.Label
        Me.Button115 = New System.Windows.Forms.Button
        Me.GroupBox64 = New System.Windows.Forms.GroupBox
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.Dgw_2xsv = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label106 = New System.Windows.Forms.Label
        Me.Button116 = New System.Windows.Forms.Button
        Me.Label110 = New System.Windows.Forms.Label
        Me.Button117 = New System.Windows.Forms.Button
        Me.GroupBox65 = New System.Windows.Forms.GroupBox
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.Dgw_2xdel = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Button118 = New System.Windows.Forms.Button
        Me.Button119 = New System.Windows.Forms.Button
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.TabPage30 = New System.Windows.Forms.TabPage
        Me.GroupBox93 = New System.Windows.Forms.GroupBox
        Me.GroupBox94 = New System.Windows.Forms.GroupBox
        Me.Label299 = New System.Windows.Forms.Label
        Me.CheckBox648 = New System.Windows.Forms.CheckBox
        Me.CheckBox647 = New System.Windows.Forms.CheckBox
        Me.CheckBox646 = New System.Windows.Forms.CheckBox
        Me.CheckBox645 = New System.Windows.Forms.CheckBox
        Me.CheckBox644 = New System.Windows.Forms.CheckBox
        Me.Button299 = New System.Windows.Forms.Button
        Me.Dgw_cov52 = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn86 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn87 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label298 = New System.Windows.Forms.Label
        Me.Label292 = New System.Windows.Forms.Label
        Me.Label293 = New System.Windows.Forms.Label
        Me.Button297 = New System.Windows.Forms.Button
        Me.Button296 = New System.Windows.Forms.Button
        Me.GroupBox56 = New System.Windows.Forms.GroupBox
        Me.GroupBox92 = New System.Windows.Forms.GroupBox
        Me.Button298 = New System.Windows.Forms.Button
        Me.RadioButton51 = New System.Windows.Forms.RadioButton
        Me.RadioButton52 = New System.Windows.Forms.RadioButton
        Me.RadioButton53 = New System.Windows.Forms.RadioButton
        Me.Label245 = New System.Windows.Forms.Label
        Me.Label291 = New System.Windows.Forms.Label
        Me.Button295 = New System.Windows.Forms.Button
        Me.Button294 = New System.Windows.Forms.Button
        Me.Dgw_cov32 = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn84 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn85 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label244 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Cmb_2xtotalrcB = New System.Windows.Forms.ComboBox
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button26 = New System.Windows.Forms.Button
        Me.Button41 = New System.Windows.Forms.Button
        Me.Button45 = New System.Windows.Forms.Button
        Me.Label25 = New System.Windows.Forms.Label
        Me.Button49 = New System.Windows.Forms.Button
        Me.Button51 = New System.Windows.Forms.Button
        Me.Button53 = New System.Windows.Forms.Button
        Me.Button56 = New System.Windows.Forms.Button
        Me.Label27 = New System.Windows.Forms.Label
        Me.Button57 = New System.Windows.Forms.Button
        Me.Button58 = New System.Windows.Forms.Button
        Me.Button59 = New System.Windows.Forms.Button
        Me.Button60 = New System.Windows.Forms.Button
        Me.Button61 = New System.Windows.Forms.Button
        Me.Button62 = New System.Windows.Forms.Button
        Me.Button63 = New System.Windows.Forms.Button
        Me.Button64 = New System.Windows.Forms.Button
        Me.Button65 = New System.Windows.Forms.Button
        Me.Button66 = New System.Windows.Forms.Button
        Me.Button67 = New System.Windows.Forms.Button
        Me.Button68 = New System.Windows.Forms.Button
        Me.Button69 = New System.Windows.Forms.Button
        Me.Button70 = New System.Windows.Forms.Button
        Me.Button71 = New System.Windows.Forms.Button
        Me.Button72 = New System.Windows.Forms.Button
        Me.Cmb_2xtotalrcA = New System.Windows.Forms.ComboBox
        Me.Button46 = New System.Windows.Forms.Button
        Me.Lb_num_2xzi = New System.Windows.Forms.Label
        Me.Button27 = New System.Windows.Forms.Button
        Me.Dgw_2xzi = New System.Windows.Forms.DataGridView
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Lb_num_2xzu = New System.Windows.Forms.Label
        Me.Dgw_2xzu = New System.Windows.Forms.DataGridView
        Me.Tab_ft5x = New System.Windows.Forms.TabPage
        Me.Label21 = New System.Windows.Forms.Label
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.Button166 = New System.Windows.Forms.Button
        Me.Button167 = New System.Windows.Forms.Button
        Me.Button165 = New System.Windows.Forms.Button
        Me.Button164 = New System.Windows.Forms.Button
        Me.Button163 = New System.Windows.Forms.Button
        Me.Button162 = New System.Windows.Forms.Button
        Me.Button161 = New System.Windows.Forms.Button
        Me.Label85 = New System.Windows.Forms.Label
        Me.Btn_touzhu = New System.Windows.Forms.Button
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Btn_w9 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Btn_w7 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Btn_cln_alltzunum = New System.Windows.Forms.Button
        Me.Btn_w3 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Btn_w8 = New System.Windows.Forms.Button
        Me.Button34 = New System.Windows.Forms.Button
        Me.Btn_q9 = New System.Windows.Forms.Button
        Me.Button35 = New System.Windows.Forms.Button
        Me.Button47 = New System.Windows.Forms.Button
        Me.Btn_w6 = New System.Windows.Forms.Button
        Me.Button83 = New System.Windows.Forms.Button
        Me.Btn_w2 = New System.Windows.Forms.Button
        Me.Button87 = New System.Windows.Forms.Button
        Me.Btn_q7 = New System.Windows.Forms.Button
        Me.Button90 = New System.Windows.Forms.Button
        Me.Btn_w5 = New System.Windows.Forms.Button
        Me.Button91 = New System.Windows.Forms.Button
        Me.Btn_w1 = New System.Windows.Forms.Button
        Me.Button92 = New System.Windows.Forms.Button
        Me.Button97 = New System.Windows.Forms.Button
        Me.Btn_q3 = New System.Windows.Forms.Button
        Me.Button98 = New System.Windows.Forms.Button
        Me.Btn_w4 = New System.Windows.Forms.Button
        Me.Button99 = New System.Windows.Forms.Button
        Me.Btn_w0 = New System.Windows.Forms.Button
        Me.Btn_q0 = New System.Windows.Forms.Button
        Me.Button100 = New System.Windows.Forms.Button
        Me.Button101 = New System.Windows.Forms.Button
        Me.Button103 = New System.Windows.Forms.Button
        Me.Btn_q1 = New System.Windows.Forms.Button
        Me.Button104 = New System.Windows.Forms.Button
        Me.Btn_q8 = New System.Windows.Forms.Button
        Me.Button105 = New System.Windows.Forms.Button
        Me.Btn_q2 = New System.Windows.Forms.Button
        Me.Button106 = New System.Windows.Forms.Button
        Me.Btn_q6 = New System.Windows.Forms.Button
        Me.Button107 = New System.Windows.Forms.Button
        Me.Btn_q5 = New System.Windows.Forms.Button
        Me.Button108 = New System.Windows.Forms.Button
        Me.Btn_q4 = New System.Windows.Forms.Button
        Me.Button109 = New System.Windows.Forms.Button
        Me.Button110 = New System.Windows.Forms.Button
        Me.Button111 = New System.Windows.Forms.Button
        Me.Button112 = New System.Windows.Forms.Button
        Me.Button113 = New System.Windows.Forms.Button
        Me.Button120 = New System.Windows.Forms.Button
        Me.Button121 = New System.Windows.Forms.Button
        Me.Button122 = New System.Windows.Forms.Button
        Me.Tab_5xfilter = New System.Windows.Forms.TabControl
        Me.TabPage13 = New System.Windows.Forms.TabPage
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.Button270 = New System.Windows.Forms.Button
        Me.Button269 = New System.Windows.Forms.Button
        Me.Button268 = New System.Windows.Forms.Button
        Me.Button267 = New System.Windows.Forms.Button
        Me.Button266 = New System.Windows.Forms.Button
        Me.CheckBox446 = New System.Windows.Forms.CheckBox
        Me.CheckBox421 = New System.Windows.Forms.CheckBox
        Me.CheckBox276 = New System.Windows.Forms.CheckBox
        Me.CheckBox296 = New System.Windows.Forms.CheckBox
        Me.CheckBox298 = New System.Windows.Forms.CheckBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.CheckBox439 = New System.Windows.Forms.CheckBox
        Me.CheckBox420 = New System.Windows.Forms.CheckBox
        Me.CheckBox307 = New System.Windows.Forms.CheckBox
        Me.Button141 = New System.Windows.Forms.Button
        Me.CheckBox358 = New System.Windows.Forms.CheckBox
        Me.CheckBox359 = New System.Windows.Forms.CheckBox
        Me.CheckBox361 = New System.Windows.Forms.CheckBox
        Me.CheckBox363 = New System.Windows.Forms.CheckBox
        Me.CheckBox364 = New System.Windows.Forms.CheckBox
        Me.GroupBox66 = New System.Windows.Forms.GroupBox
        Me.CheckBox366 = New System.Windows.Forms.CheckBox
        Me.CheckBox367 = New System.Windows.Forms.CheckBox
        Me.CheckBox371 = New System.Windows.Forms.CheckBox
        Me.CheckBox372 = New System.Windows.Forms.CheckBox
        Me.Button138 = New System.Windows.Forms.Button
        Me.CheckBox373 = New System.Windows.Forms.CheckBox
        Me.CheckBox374 = New System.Windows.Forms.CheckBox
        Me.CheckBox375 = New System.Windows.Forms.CheckBox
        Me.CheckBox377 = New System.Windows.Forms.CheckBox
        Me.CheckBox380 = New System.Windows.Forms.CheckBox
        Me.CheckBox384 = New System.Windows.Forms.CheckBox
        Me.CheckBox387 = New System.Windows.Forms.CheckBox
        Me.GroupBox67 = New System.Windows.Forms.GroupBox
        Me.CheckBox388 = New System.Windows.Forms.CheckBox
        Me.Button139 = New System.Windows.Forms.Button
        Me.CheckBox393 = New System.Windows.Forms.CheckBox
        Me.CheckBox395 = New System.Windows.Forms.CheckBox
        Me.CheckBox396 = New System.Windows.Forms.CheckBox
        Me.CheckBox397 = New System.Windows.Forms.CheckBox
        Me.CheckBox398 = New System.Windows.Forms.CheckBox
        Me.CheckBox399 = New System.Windows.Forms.CheckBox
        Me.CheckBox400 = New System.Windows.Forms.CheckBox
        Me.CheckBox401 = New System.Windows.Forms.CheckBox
        Me.CheckBox402 = New System.Windows.Forms.CheckBox
        Me.CheckBox403 = New System.Windows.Forms.CheckBox
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.Button276 = New System.Windows.Forms.Button
        Me.Button275 = New System.Windows.Forms.Button
        Me.Button274 = New System.Windows.Forms.Button
        Me.Button273 = New System.Windows.Forms.Button
        Me.Button272 = New System.Windows.Forms.Button
        Me.Button271 = New System.Windows.Forms.Button
        Me.Button160 = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.CheckBox238 = New System.Windows.Forms.CheckBox
        Me.CheckBox148 = New System.Windows.Forms.CheckBox
        Me.Label144 = New System.Windows.Forms.Label
        Me.CheckBox121 = New System.Windows.Forms.CheckBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Button124 = New System.Windows.Forms.Button
        Me.Button127 = New System.Windows.Forms.Button
        Me.CheckBox144 = New System.Windows.Forms.CheckBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.CheckBox145 = New System.Windows.Forms.CheckBox
        Me.CheckBox568 = New System.Windows.Forms.CheckBox
        Me.CheckBox566 = New System.Windows.Forms.CheckBox
        Me.CheckBox564 = New System.Windows.Forms.CheckBox
        Me.CheckBox448 = New System.Windows.Forms.CheckBox
        Me.CheckBox308 = New System.Windows.Forms.CheckBox
        Me.CheckBox300 = New System.Windows.Forms.CheckBox
        Me.CheckBox171 = New System.Windows.Forms.CheckBox
        Me.CheckBox117 = New System.Windows.Forms.CheckBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.CheckBox122 = New System.Windows.Forms.CheckBox
        Me.CheckBox152 = New System.Windows.Forms.CheckBox
        Me.CheckBox472 = New System.Windows.Forms.CheckBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.CheckBox567 = New System.Windows.Forms.CheckBox
        Me.CheckBox565 = New System.Windows.Forms.CheckBox
        Me.CheckBox563 = New System.Windows.Forms.CheckBox
        Me.CheckBox447 = New System.Windows.Forms.CheckBox
        Me.CheckBox305 = New System.Windows.Forms.CheckBox
        Me.CheckBox297 = New System.Windows.Forms.CheckBox
        Me.CheckBox120 = New System.Windows.Forms.CheckBox
        Me.CheckBox170 = New System.Windows.Forms.CheckBox
        Me.CheckBox149 = New System.Windows.Forms.CheckBox
        Me.CheckBox476 = New System.Windows.Forms.CheckBox
        Me.Button123 = New System.Windows.Forms.Button
        Me.Button126 = New System.Windows.Forms.Button
        Me.CheckBox146 = New System.Windows.Forms.CheckBox
        Me.CheckBox114 = New System.Windows.Forms.CheckBox
        Me.Button159 = New System.Windows.Forms.Button
        Me.CheckBox151 = New System.Windows.Forms.CheckBox
        Me.CheckBox143 = New System.Windows.Forms.CheckBox
        Me.CheckBox118 = New System.Windows.Forms.CheckBox
        Me.CheckBox168 = New System.Windows.Forms.CheckBox
        Me.CheckBox475 = New System.Windows.Forms.CheckBox
        Me.CheckBox116 = New System.Windows.Forms.CheckBox
        Me.CheckBox169 = New System.Windows.Forms.CheckBox
        Me.Button125 = New System.Windows.Forms.Button
        Me.CheckBox115 = New System.Windows.Forms.CheckBox
        Me.CheckBox473 = New System.Windows.Forms.CheckBox
        Me.CheckBox474 = New System.Windows.Forms.CheckBox
        Me.CheckBox119 = New System.Windows.Forms.CheckBox
        Me.CheckBox147 = New System.Windows.Forms.CheckBox
        Me.CheckBox150 = New System.Windows.Forms.CheckBox
        Me.CheckBox239 = New System.Windows.Forms.CheckBox
        Me.TabPage27 = New System.Windows.Forms.TabPage
        Me.GroupBox71 = New System.Windows.Forms.GroupBox
        Me.CheckBox240 = New System.Windows.Forms.CheckBox
        Me.Button143 = New System.Windows.Forms.Button
        Me.CheckBox449 = New System.Windows.Forms.CheckBox
        Me.CheckBox450 = New System.Windows.Forms.CheckBox
        Me.CheckBox451 = New System.Windows.Forms.CheckBox
        Me.CheckBox452 = New System.Windows.Forms.CheckBox
        Me.Button128 = New System.Windows.Forms.Button
        Me.Button129 = New System.Windows.Forms.Button
        Me.Button130 = New System.Windows.Forms.Button
        Me.Dgw_5x_nums = New System.Windows.Forms.DataGridView
        Me.Button134 = New System.Windows.Forms.Button
        Me.Button131 = New System.Windows.Forms.Button
        Me.Button132 = New System.Windows.Forms.Button
        Me.RadioButton12 = New System.Windows.Forms.RadioButton
        Me.RadioButton13 = New System.Windows.Forms.RadioButton
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Button133 = New System.Windows.Forms.Button
        Me.CheckBox241 = New System.Windows.Forms.CheckBox
        Me.CheckBox242 = New System.Windows.Forms.CheckBox
        Me.CheckBox243 = New System.Windows.Forms.CheckBox
        Me.CheckBox244 = New System.Windows.Forms.CheckBox
        Me.CheckBox245 = New System.Windows.Forms.CheckBox
        Me.CheckBox246 = New System.Windows.Forms.CheckBox
        Me.CheckBox272 = New System.Windows.Forms.CheckBox
        Me.CheckBox271 = New System.Windows.Forms.CheckBox
        Me.CheckBox247 = New System.Windows.Forms.CheckBox
        Me.CheckBox249 = New System.Windows.Forms.CheckBox
        Me.CheckBox250 = New System.Windows.Forms.CheckBox
        Me.CheckBox251 = New System.Windows.Forms.CheckBox
        Me.CheckBox256 = New System.Windows.Forms.CheckBox
        Me.CheckBox257 = New System.Windows.Forms.CheckBox
        Me.CheckBox270 = New System.Windows.Forms.CheckBox
        Me.CheckBox569 = New System.Windows.Forms.CheckBox
        Me.Lb_r = New System.Windows.Forms.Label
        Me.TabPage15 = New System.Windows.Forms.TabPage
        Me.Button144 = New System.Windows.Forms.Button
        Me.RadioButton50 = New System.Windows.Forms.RadioButton
        Me.RadioButton49 = New System.Windows.Forms.RadioButton
        Me.Button282 = New System.Windows.Forms.Button
        Me.Label243 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Cmb_weixt = New System.Windows.Forms.ComboBox
        Me.btn_release_weixt = New System.Windows.Forms.Button
        Me.Cmb_xt_w1 = New System.Windows.Forms.ComboBox
        Me.btn_cln_weixt = New System.Windows.Forms.Button
        Me.Cmb_xt_w2 = New System.Windows.Forms.ComboBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.Cmb_xt_w3 = New System.Windows.Forms.ComboBox
        Me.btn_add_weixt = New System.Windows.Forms.Button
        Me.Cmb_xt_w4 = New System.Windows.Forms.ComboBox
        Me.Chk_xt_c0 = New System.Windows.Forms.CheckBox
        Me.Cmb_xt_w5 = New System.Windows.Forms.ComboBox
        Me.Chk_xt_c5 = New System.Windows.Forms.CheckBox
        Me.Label99 = New System.Windows.Forms.Label
        Me.Button203 = New System.Windows.Forms.Button
        Me.Button202 = New System.Windows.Forms.Button
        Me.Chk_xt_ccln = New System.Windows.Forms.Button
        Me.Label72 = New System.Windows.Forms.Label
        Me.Chk_xt_c4 = New System.Windows.Forms.CheckBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.Chk_xt_c3 = New System.Windows.Forms.CheckBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.Chk_xt_c2 = New System.Windows.Forms.CheckBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.Chk_xt_c1 = New System.Windows.Forms.CheckBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.GroupBox69 = New System.Windows.Forms.GroupBox
        Me.Chk_xtwr0 = New System.Windows.Forms.CheckBox
        Me.Btn_cln_xtwr = New System.Windows.Forms.Button
        Me.Chk_xtwr4 = New System.Windows.Forms.CheckBox
        Me.Chk_xtwr3 = New System.Windows.Forms.CheckBox
        Me.Chk_xtwr2 = New System.Windows.Forms.CheckBox
        Me.Chk_xtwr1 = New System.Windows.Forms.CheckBox
        Me.Dgw_5x_xt = New System.Windows.Forms.DataGridView
        Me.Button195 = New System.Windows.Forms.Button
        Me.TabPage16 = New System.Windows.Forms.TabPage
        Me.Button145 = New System.Windows.Forms.Button
        Me.Button277 = New System.Windows.Forms.Button
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Btn_tp_he_add = New System.Windows.Forms.Button
        Me.Label91 = New System.Windows.Forms.Label
        Me.Btn_tp_cln_he = New System.Windows.Forms.Button
        Me.Rad_he_kinda = New System.Windows.Forms.RadioButton
        Me.Cmb_tphe_a = New System.Windows.Forms.ComboBox
        Me.Rad_he_kindb = New System.Windows.Forms.RadioButton
        Me.Cmb_tphe_b = New System.Windows.Forms.ComboBox
        Me.Btn_tp_he_release = New System.Windows.Forms.Button
        Me.Cbx_tphe_w1 = New System.Windows.Forms.CheckBox
        Me.Btn_tphe_cln_wei = New System.Windows.Forms.Button
        Me.Cbx_tphe_w2 = New System.Windows.Forms.CheckBox
        Me.Cbx_tphe_w5 = New System.Windows.Forms.CheckBox
        Me.Cbx_tphe_w4 = New System.Windows.Forms.CheckBox
        Me.Cbx_tphe_w3 = New System.Windows.Forms.CheckBox
        Me.GroupBox73 = New System.Windows.Forms.GroupBox
        Me.Chk_hewr0 = New System.Windows.Forms.CheckBox
        Me.Btn_cln_hewr = New System.Windows.Forms.Button
        Me.Chk_hewr4 = New System.Windows.Forms.CheckBox
        Me.Chk_hewr3 = New System.Windows.Forms.CheckBox
        Me.Chk_hewr2 = New System.Windows.Forms.CheckBox
        Me.Chk_hewr1 = New System.Windows.Forms.CheckBox
        Me.Dgw_5xhe = New System.Windows.Forms.DataGridView
        Me.Button196 = New System.Windows.Forms.Button
        Me.TabPage18 = New System.Windows.Forms.TabPage
        Me.Button147 = New System.Windows.Forms.Button
        Me.Button279 = New System.Windows.Forms.Button
        Me.Label116 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.Rad_ca_kinda = New System.Windows.Forms.RadioButton
        Me.Label109 = New System.Windows.Forms.Label
        Me.Rad_ca_kindb = New System.Windows.Forms.RadioButton
        Me.Label98 = New System.Windows.Forms.Label
        Me.Btn_tp_ca_release = New System.Windows.Forms.Button
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Cmb_tp_dwca_d = New System.Windows.Forms.ComboBox
        Me.Btn_tp_ca_add = New System.Windows.Forms.Button
        Me.cmb_tp_dw_cab = New System.Windows.Forms.ComboBox
        Me.Btn_tp_cln_ca = New System.Windows.Forms.Button
        Me.Cmb_tp_dwca_x = New System.Windows.Forms.ComboBox
        Me.cmb_tp_dw_caa = New System.Windows.Forms.ComboBox
        Me.GroupBox77 = New System.Windows.Forms.GroupBox
        Me.Chk_cawr0 = New System.Windows.Forms.CheckBox
        Me.Btn_cln_cawr = New System.Windows.Forms.Button
        Me.Chk_cawr4 = New System.Windows.Forms.CheckBox
        Me.Chk_cawr3 = New System.Windows.Forms.CheckBox
        Me.Chk_cawr2 = New System.Windows.Forms.CheckBox
        Me.Chk_cawr1 = New System.Windows.Forms.CheckBox
        Me.Dgw_5xca = New System.Windows.Forms.DataGridView
        Me.Button198 = New System.Windows.Forms.Button
        Me.TabPage14 = New System.Windows.Forms.TabPage
        Me.GroupBox70 = New System.Windows.Forms.GroupBox
        Me.Chk_ywr0 = New System.Windows.Forms.CheckBox
        Me.Btn_cln_ywr = New System.Windows.Forms.Button
        Me.Chk_ywr4 = New System.Windows.Forms.CheckBox
        Me.Chk_ywr3 = New System.Windows.Forms.CheckBox
        Me.Chk_ywr2 = New System.Windows.Forms.CheckBox
        Me.Chk_ywr1 = New System.Windows.Forms.CheckBox
        Me.Button142 = New System.Windows.Forms.Button
        Me.Button280 = New System.Windows.Forms.Button
        Me.Rad_cu2 = New System.Windows.Forms.RadioButton
        Me.Rad_cu3 = New System.Windows.Forms.RadioButton
        Me.Rad_cu4 = New System.Windows.Forms.RadioButton
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label149 = New System.Windows.Forms.Label
        Me.Rad_yushu_kinda = New System.Windows.Forms.RadioButton
        Me.Label119 = New System.Windows.Forms.Label
        Me.Label140 = New System.Windows.Forms.Label
        Me.Rad_yushu_kindb = New System.Windows.Forms.RadioButton
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label141 = New System.Windows.Forms.Label
        Me.Tbx_yushu3 = New System.Windows.Forms.TextBox
        Me.Label120 = New System.Windows.Forms.Label
        Me.Tbx_yushu2 = New System.Windows.Forms.TextBox
        Me.Label123 = New System.Windows.Forms.Label
        Me.Tbx_yushu1 = New System.Windows.Forms.TextBox
        Me.Label163 = New System.Windows.Forms.Label
        Me.Tbx_yushu0 = New System.Windows.Forms.TextBox
        Me.Btn_yushu_add = New System.Windows.Forms.Button
        Me.Btn_yushu_clnall = New System.Windows.Forms.Button
        Me.Btn_yushu_release = New System.Windows.Forms.Button
        Me.Dgw_yushu = New System.Windows.Forms.DataGridView
        Me.Button200 = New System.Windows.Forms.Button
        Me.TabPage28 = New System.Windows.Forms.TabPage
        Me.Button206 = New System.Windows.Forms.Button
        Me.Label184 = New System.Windows.Forms.Label
        Me.Btn_dwp_add = New System.Windows.Forms.Button
        Me.Btn_dwp_release = New System.Windows.Forms.Button
        Me.Btn_pp_gall = New System.Windows.Forms.Button
        Me.Btn_p_numno = New System.Windows.Forms.Button
        Me.Btn_pp_sall = New System.Windows.Forms.Button
        Me.But_dwp_clnall = New System.Windows.Forms.Button
        Me.Btn_pp_ball = New System.Windows.Forms.Button
        Me.Chk_p5 = New System.Windows.Forms.CheckBox
        Me.Btn_pp_qall = New System.Windows.Forms.Button
        Me.Label186 = New System.Windows.Forms.Label
        Me.Btn_pp_wall = New System.Windows.Forms.Button
        Me.Chk_p4 = New System.Windows.Forms.CheckBox
        Me.Btn_pw_9 = New System.Windows.Forms.Button
        Me.Label185 = New System.Windows.Forms.Label
        Me.Btn_pb_9 = New System.Windows.Forms.Button
        Me.Chk_p3 = New System.Windows.Forms.CheckBox
        Me.Btn_pw_7 = New System.Windows.Forms.Button
        Me.Rad_dwp_sv = New System.Windows.Forms.RadioButton
        Me.Btn_pb_7 = New System.Windows.Forms.Button
        Me.Chk_p2 = New System.Windows.Forms.CheckBox
        Me.Btn_pw_3 = New System.Windows.Forms.Button
        Me.Rad_dwp_del = New System.Windows.Forms.RadioButton
        Me.Btn_pb_3 = New System.Windows.Forms.Button
        Me.Chk_p1 = New System.Windows.Forms.CheckBox
        Me.Btn_pw_8 = New System.Windows.Forms.Button
        Me.Chk_p0 = New System.Windows.Forms.CheckBox
        Me.Btn_pb_8 = New System.Windows.Forms.Button
        Me.Label183 = New System.Windows.Forms.Label
        Me.Btn_pq_9 = New System.Windows.Forms.Button
        Me.Label182 = New System.Windows.Forms.Label
        Me.Btn_ps_9 = New System.Windows.Forms.Button
        Me.Label181 = New System.Windows.Forms.Label
        Me.Btn_pg_9 = New System.Windows.Forms.Button
        Me.Label180 = New System.Windows.Forms.Label
        Me.Btn_pw_6 = New System.Windows.Forms.Button
        Me.Label179 = New System.Windows.Forms.Label
        Me.Btn_pb_6 = New System.Windows.Forms.Button
        Me.Label178 = New System.Windows.Forms.Label
        Me.Btn_pw_2 = New System.Windows.Forms.Button
        Me.Btn_pg_5 = New System.Windows.Forms.Button
        Me.Btn_pb_2 = New System.Windows.Forms.Button
        Me.Btn_pg_4 = New System.Windows.Forms.Button
        Me.Btn_pq_7 = New System.Windows.Forms.Button
        Me.Btn_pg_2 = New System.Windows.Forms.Button
        Me.Btn_ps_7 = New System.Windows.Forms.Button
        Me.Btn_pg_1 = New System.Windows.Forms.Button
        Me.Btn_pw_5 = New System.Windows.Forms.Button
        Me.Btn_pg_0 = New System.Windows.Forms.Button
        Me.Btn_pb_5 = New System.Windows.Forms.Button
        Me.Btn_pg_6 = New System.Windows.Forms.Button
        Me.Btn_pw_1 = New System.Windows.Forms.Button
        Me.Btn_ps_4 = New System.Windows.Forms.Button
        Me.Btn_pb_1 = New System.Windows.Forms.Button
        Me.Btn_ps_5 = New System.Windows.Forms.Button
        Me.Btn_pg_7 = New System.Windows.Forms.Button
        Me.Btn_pq_4 = New System.Windows.Forms.Button
        Me.Btn_pq_3 = New System.Windows.Forms.Button
        Me.Btn_ps_6 = New System.Windows.Forms.Button
        Me.Btn_ps_3 = New System.Windows.Forms.Button
        Me.Btn_pq_5 = New System.Windows.Forms.Button
        Me.Btn_pw_4 = New System.Windows.Forms.Button
        Me.Btn_ps_2 = New System.Windows.Forms.Button
        Me.Btn_pb_4 = New System.Windows.Forms.Button
        Me.Btn_pq_6 = New System.Windows.Forms.Button
        Me.Btn_pw_0 = New System.Windows.Forms.Button
        Me.Btn_ps_8 = New System.Windows.Forms.Button
        Me.Btn_pq_0 = New System.Windows.Forms.Button
        Me.Btn_pq_2 = New System.Windows.Forms.Button
        Me.Btn_pb_0 = New System.Windows.Forms.Button
        Me.Btn_ps_1 = New System.Windows.Forms.Button
        Me.Btn_ps_0 = New System.Windows.Forms.Button
        Me.Btn_pq_8 = New System.Windows.Forms.Button
        Me.Btn_pg_3 = New System.Windows.Forms.Button
        Me.Btn_pg_8 = New System.Windows.Forms.Button
        Me.Btn_pq_1 = New System.Windows.Forms.Button
        Me.GroupBox53 = New System.Windows.Forms.GroupBox
        Me.CheckBox570 = New System.Windows.Forms.CheckBox
        Me.Button205 = New System.Windows.Forms.Button
        Me.CheckBox571 = New System.Windows.Forms.CheckBox
        Me.CheckBox572 = New System.Windows.Forms.CheckBox
        Me.CheckBox573 = New System.Windows.Forms.CheckBox
        Me.CheckBox680 = New System.Windows.Forms.CheckBox
        Me.Button204 = New System.Windows.Forms.Button
        Me.Dgw_5x_duangw = New System.Windows.Forms.DataGridView
        Me.TabPage19 = New System.Windows.Forms.TabPage
        Me.RadioButton42 = New System.Windows.Forms.RadioButton
        Me.RadioButton41 = New System.Windows.Forms.RadioButton
        Me.Label90 = New System.Windows.Forms.Label
        Me.Button148 = New System.Windows.Forms.Button
        Me.GroupBox79 = New System.Windows.Forms.GroupBox
        Me.Chk_calwr0 = New System.Windows.Forms.CheckBox
        Me.Btn_cln_calwr = New System.Windows.Forms.Button
        Me.Chk_calwr4 = New System.Windows.Forms.CheckBox
        Me.Chk_calwr3 = New System.Windows.Forms.CheckBox
        Me.Chk_calwr2 = New System.Windows.Forms.CheckBox
        Me.Chk_calwr1 = New System.Windows.Forms.CheckBox
        Me.Button199 = New System.Windows.Forms.Button
        Me.Btn_freecal_clnall = New System.Windows.Forms.Button
        Me.Dgw_freecal = New System.Windows.Forms.DataGridView
        Me.Btn_freecal_add = New System.Windows.Forms.Button
        Me.Btn_freecal_release = New System.Windows.Forms.Button
        Me.Chk_freecal_wei5 = New System.Windows.Forms.CheckBox
        Me.Chk_freecal_wei4 = New System.Windows.Forms.CheckBox
        Me.Chk_freecal_wei3 = New System.Windows.Forms.CheckBox
        Me.Chk_freecal_wei2 = New System.Windows.Forms.CheckBox
        Me.Chk_freecal_wei1 = New System.Windows.Forms.CheckBox
        Me.Label134 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label177 = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label133 = New System.Windows.Forms.Label
        Me.cmb_freecal_Opr6 = New System.Windows.Forms.ComboBox
        Me.cmb_freecal_Opr5 = New System.Windows.Forms.ComboBox
        Me.cmb_freecal_Opr4 = New System.Windows.Forms.ComboBox
        Me.cmb_freecal_Opr3 = New System.Windows.Forms.ComboBox
        Me.cmb_freecal_Opr2 = New System.Windows.Forms.ComboBox
        Me.cmb_freecal_Opr1 = New System.Windows.Forms.ComboBox
        Me.TabPage20 = New System.Windows.Forms.TabPage
        Me.GroupBox82 = New System.Windows.Forms.GroupBox
        Me.Label171 = New System.Windows.Forms.Label
        Me.Label137 = New System.Windows.Forms.Label
        Me.Dgw_5x_jjmeg = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Button153 = New System.Windows.Forms.Button
        Me.Button154 = New System.Windows.Forms.Button
        Me.Label131 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.GroupBox80 = New System.Windows.Forms.GroupBox
        Me.Label170 = New System.Windows.Forms.Label
        Me.Label136 = New System.Windows.Forms.Label
        Me.Dgw_5x_jjres = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.zux = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Button149 = New System.Windows.Forms.Button
        Me.Button150 = New System.Windows.Forms.Button
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label127 = New System.Windows.Forms.Label
        Me.GroupBox81 = New System.Windows.Forms.GroupBox
        Me.Label169 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.Dgw_5x_jjdel = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Button151 = New System.Windows.Forms.Button
        Me.Button152 = New System.Windows.Forms.Button
        Me.Label128 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.TabPage21 = New System.Windows.Forms.TabPage
        Me.Button281 = New System.Windows.Forms.Button
        Me.Label142 = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label143 = New System.Windows.Forms.Label
        Me.RadioButton14 = New System.Windows.Forms.RadioButton
        Me.Lb_spcwn = New System.Windows.Forms.Label
        Me.RadioButton15 = New System.Windows.Forms.RadioButton
        Me.Label139 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label138 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Button157 = New System.Windows.Forms.Button
        Me.Button155 = New System.Windows.Forms.Button
        Me.Button156 = New System.Windows.Forms.Button
        Me.Button158 = New System.Windows.Forms.Button
        Me.GroupBox83 = New System.Windows.Forms.GroupBox
        Me.Chk_spwr0 = New System.Windows.Forms.CheckBox
        Me.Btn_cln_spwr = New System.Windows.Forms.Button
        Me.Chk_spwr4 = New System.Windows.Forms.CheckBox
        Me.Chk_spwr3 = New System.Windows.Forms.CheckBox
        Me.Chk_spwr2 = New System.Windows.Forms.CheckBox
        Me.Chk_spwr1 = New System.Windows.Forms.CheckBox
        Me.Dgw_5x_spec = New System.Windows.Forms.DataGridView
        Me.Button201 = New System.Windows.Forms.Button
        Me.TabPage22 = New System.Windows.Forms.TabPage
        Me.Button170 = New System.Windows.Forms.Button
        Me.Gb0 = New System.Windows.Forms.GroupBox
        Me.Label173 = New System.Windows.Forms.Label
        Me.Label172 = New System.Windows.Forms.Label
        Me.Button169 = New System.Windows.Forms.Button
        Me.Button168 = New System.Windows.Forms.Button
        Me.btn_import_h3 = New System.Windows.Forms.Button
        Me.Btn_import_q3 = New System.Windows.Forms.Button
        Me.Dgw_hou = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgw_qian = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Btn_sv_h3 = New System.Windows.Forms.Button
        Me.Label145 = New System.Windows.Forms.Label
        Me.Label146 = New System.Windows.Forms.Label
        Me.Btn_sv_q3 = New System.Windows.Forms.Button
        Me.Label147 = New System.Windows.Forms.Label
        Me.Label246 = New System.Windows.Forms.Label
        Me.GroupBox85 = New System.Windows.Forms.GroupBox
        Me.c6 = New System.Windows.Forms.CheckBox
        Me.btn_clncenter = New System.Windows.Forms.Button
        Me.c3 = New System.Windows.Forms.CheckBox
        Me.c4 = New System.Windows.Forms.CheckBox
        Me.c5 = New System.Windows.Forms.CheckBox
        Me.c0 = New System.Windows.Forms.CheckBox
        Me.c1 = New System.Windows.Forms.CheckBox
        Me.c7 = New System.Windows.Forms.CheckBox
        Me.C9 = New System.Windows.Forms.CheckBox
        Me.c2 = New System.Windows.Forms.CheckBox
        Me.C8 = New System.Windows.Forms.CheckBox
        Me.Label310 = New System.Windows.Forms.Label
        Me.Btn_jump_up = New System.Windows.Forms.Button
        Me.Lb_5x_page = New System.Windows.Forms.Label
        Me.Lb_num_5x = New System.Windows.Forms.Label
        Me.Tx_CurPage = New System.Windows.Forms.TextBox
        Me.Btn_jump_dn = New System.Windows.Forms.Button
        Me.Dgw_5x = New System.Windows.Forms.DataGridView
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CMu3xzi = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cTool_3xzi_op = New System.Windows.Forms.ToolStripMenuItem
        Me.cTool_3xzi_svs = New System.Windows.Forms.ToolStripMenuItem
        Me.cTool_3xzi_svh = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.cTool_3xzi_cpselc = New System.Windows.Forms.ToolStripMenuItem
        Me.cTool_3xzi_cpall = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.cTool_delzu3 = New System.Windows.Forms.ToolStripMenuItem
        Me.cTool_delzu6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.cTool_3xzi_delre = New System.Windows.Forms.ToolStripMenuItem
        Me.cTool_3xzi_sort = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.cTool_3xzi_delselc = New System.Windows.Forms.ToolStripMenuItem
        Me.cTool_3xzi_clnall = New System.Windows.Forms.ToolStripMenuItem
        Me.CMu3xzu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cTool_3xzu_svs = New System.Windows.Forms.ToolStripMenuItem
        Me.cTool_3xzu_svh = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.cTool_3xzu_cpselc = New System.Windows.Forms.ToolStripMenuItem
        Me.cTool_3xzu_cpall = New System.Windows.Forms.ToolStripMenuItem
        Me.CMenu_d = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.R_Tool_svyday = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.R_Tool_svtoday = New System.Windows.Forms.ToolStripMenuItem
        Me.CMu5x = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cTool_5x_op = New System.Windows.Forms.ToolStripMenuItem
        Me.cTool_5x_sv = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.cTool_5x_c3 = New System.Windows.Forms.ToolStripMenuItem
        Me.cTool_5x_cpselc = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.cTool_5x_delselc = New System.Windows.Forms.ToolStripMenuItem
        Me.cTool_5x_delall = New System.Windows.Forms.ToolStripMenuItem
        Me.CMu2xzu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cTool_2xzu_svs = New System.Windows.Forms.ToolStripMenuItem
        Me.cTool_2xzu_svh = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.cTool_2xzu_cpselc = New System.Windows.Forms.ToolStripMenuItem
        Me.cTool_2xzu_cpall = New System.Windows.Forms.ToolStripMenuItem
        Me.Openf1 = New System.Windows.Forms.OpenFileDialog
        Me.CMu2xzi = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cTool_2xzi_op = New System.Windows.Forms.ToolStripMenuItem
        Me.cTool_2xzi_svs = New System.Windows.Forms.ToolStripMenuItem
        Me.cTool_2xzi_svh = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.cTool_2xzi_cpselc = New System.Windows.Forms.ToolStripMenuItem
        Me.cTool_2xzi_cpall = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.cTool_2xzi_delre = New System.Windows.Forms.ToolStripMenuItem
        Me.cTool_2xzi_sort = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.GroupBox98 = New System.Windows.Forms.GroupBox
        Me.Label339 = New System.Windows.Forms.Label
        Me.Label340 = New System.Windows.Forms.Label
        Me.Dgw_5x_h3 = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn89 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn94 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label341 = New System.Windows.Forms.Label
        Me.Button323 = New System.Windows.Forms.Button
        Me.Label342 = New System.Windows.Forms.Label
        Me.Button326 = New System.Windows.Forms.Button
        Me.GroupBox99 = New System.Windows.Forms.GroupBox
        Me.Label343 = New System.Windows.Forms.Label
        Me.Label344 = New System.Windows.Forms.Label
        Me.Dgw_5x_z3 = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn95 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn96 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label345 = New System.Windows.Forms.Label
        Me.Button327 = New System.Windows.Forms.Button
        Me.Label346 = New System.Windows.Forms.Label
        Me.Button332 = New System.Windows.Forms.Button
        Me.GroupBox100 = New System.Windows.Forms.GroupBox
        Me.Label347 = New System.Windows.Forms.Label
        Me.Label348 = New System.Windows.Forms.Label
        Me.Dgw_5x_q3 = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn97 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn98 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Button336 = New System.Windows.Forms.Button
        Me.Button339 = New System.Windows.Forms.Button
        Me.Label349 = New System.Windows.Forms.Label
        Me.Label350 = New System.Windows.Forms.Label
        Me.Button342 = New System.Windows.Forms.Button
        Me.Button341 = New System.Windows.Forms.Button
        Me.Button340 = New System.Windows.Forms.Button
        Me.GroupBox101 = New System.Windows.Forms.GroupBox
        Me.TabPage34 = New System.Windows.Forms.TabPage
        Me.GroupBox102 = New System.Windows.Forms.GroupBox
        Me.Label351 = New System.Windows.Forms.Label
        Me.Label352 = New System.Windows.Forms.Label
        Me.Dgw_5x_h3b = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn99 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn100 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label353 = New System.Windows.Forms.Label
        Me.Button343 = New System.Windows.Forms.Button
        Me.Label354 = New System.Windows.Forms.Label
        Me.Button344 = New System.Windows.Forms.Button
        Me.GroupBox103 = New System.Windows.Forms.GroupBox
        Me.Label355 = New System.Windows.Forms.Label
        Me.Label356 = New System.Windows.Forms.Label
        Me.Dgw_5x_z3b = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn101 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn102 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label357 = New System.Windows.Forms.Label
        Me.Button345 = New System.Windows.Forms.Button
        Me.Label358 = New System.Windows.Forms.Label
        Me.Button346 = New System.Windows.Forms.Button
        Me.GroupBox104 = New System.Windows.Forms.GroupBox
        Me.Label359 = New System.Windows.Forms.Label
        Me.Label360 = New System.Windows.Forms.Label
        Me.Dgw_5x_q3b = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn103 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn104 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Button347 = New System.Windows.Forms.Button
        Me.Button348 = New System.Windows.Forms.Button
        Me.Label361 = New System.Windows.Forms.Label
        Me.Label362 = New System.Windows.Forms.Label
        Me.Cmb_his = New System.Windows.Forms.ComboBox
        Me.Label363 = New System.Windows.Forms.Label
        Me.GroupBox105 = New System.Windows.Forms.GroupBox
        Me.Label367 = New System.Windows.Forms.Label
        Me.Label366 = New System.Windows.Forms.Label
        Me.Label365 = New System.Windows.Forms.Label
        Me.Label364 = New System.Windows.Forms.Label
        Me.Label378 = New System.Windows.Forms.Label
        Me.Label372 = New System.Windows.Forms.Label
        Me.Label154 = New System.Windows.Forms.Label
        Me.Label377 = New System.Windows.Forms.Label
        Me.Label371 = New System.Windows.Forms.Label
        Me.Label376 = New System.Windows.Forms.Label
        Me.Label370 = New System.Windows.Forms.Label
        Me.Label375 = New System.Windows.Forms.Label
        Me.Label152 = New System.Windows.Forms.Label
        Me.Label369 = New System.Windows.Forms.Label
        Me.Label374 = New System.Windows.Forms.Label
        Me.Label368 = New System.Windows.Forms.Label
        Me.Label373 = New System.Windows.Forms.Label
        Me.Label160 = New System.Windows.Forms.Label
        Me.Label379 = New System.Windows.Forms.Label
        Me.Label380 = New System.Windows.Forms.Label
        Me.Button349 = New System.Windows.Forms.Button
        Me.Label384 = New System.Windows.Forms.Label
        Me.Label383 = New System.Windows.Forms.Label
        Me.Dgw_zhong = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn105 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn106 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label381 = New System.Windows.Forms.Label
        Me.Label382 = New System.Windows.Forms.Label
        Me.Btn_sv_z3 = New System.Windows.Forms.Button
        Me.Label385 = New System.Windows.Forms.Label
        Me.Button350 = New System.Windows.Forms.Button
        Me.Button291 = New System.Windows.Forms.Button
        Me.Button360 = New System.Windows.Forms.Button
        Me.Button359 = New System.Windows.Forms.Button
        Me.Label386 = New System.Windows.Forms.Label
        Me.Button358 = New System.Windows.Forms.Button
        Me.Button357 = New System.Windows.Forms.Button
        Me.Button356 = New System.Windows.Forms.Button
        Me.Button355 = New System.Windows.Forms.Button
        Me.Button354 = New System.Windows.Forms.Button
        Me.Button353 = New System.Windows.Forms.Button
        Me.Button352 = New System.Windows.Forms.Button
        Me.Button351 = New System.Windows.Forms.Button
        Me.Button292 = New System.Windows.Forms.Button
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Label387 = New System.Windows.Forms.Label
        Me.Button208 = New System.Windows.Forms.Button
        Me.Tools_mov = New System.Windows.Forms.ToolStripDropDownButton
        Me.cToolS_hlps = New System.Windows.Forms.ToolStripMenuItem
        Me.cToolS_mov = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolS_plan = New System.Windows.Forms.ToolStripDropDownButton
        Me.cToolS_ftplan_sv3x = New System.Windows.Forms.ToolStripMenuItem
        Me.cToolS_ftplan_op3x = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.cToolS_ftplan_sv2x = New System.Windows.Forms.ToolStripMenuItem
        Me.cToolS_ftplan_op2x = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.cToolS_ftplan_sv5x = New System.Windows.Forms.ToolStripMenuItem
        Me.cToolS_ftplan_op5x = New System.Windows.Forms.ToolStripMenuItem
        Me.Cmb_lot = New System.Windows.Forms.ComboBox
        Me.Cmb_q = New System.Windows.Forms.ComboBox
        Me.Btn_dataadd = New System.Windows.Forms.Button
        Me.Tbx_DataWar = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lb_wning = New System.Windows.Forms.ToolStripStatusLabel
        Me.Bar = New System.Windows.Forms.ToolStripProgressBar
        Me.StatusS_1 = New System.Windows.Forms.StatusStrip
        Me.lb_m_wning = New System.Windows.Forms.ToolStripStatusLabel
        Me.bar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.CheckBox599 = New System.Windows.Forms.CheckBox
        Me.CheckBox600 = New System.Windows.Forms.CheckBox
        Me.CheckBox601 = New System.Windows.Forms.CheckBox
        Me.CheckBox602 = New System.Windows.Forms.CheckBox
        Me.CheckBox603 = New System.Windows.Forms.CheckBox
        Me.CheckBox604 = New System.Windows.Forms.CheckBox
        Me.CheckBox605 = New System.Windows.Forms.CheckBox
        Me.CheckBox606 = New System.Windows.Forms.CheckBox
        Me.CheckBox607 = New System.Windows.Forms.CheckBox
        Me.CheckBox608 = New System.Windows.Forms.CheckBox
        Me.CheckBox620 = New System.Windows.Forms.CheckBox
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.Label92 = New System.Windows.Forms.Label
        Me.CheckBox621 = New System.Windows.Forms.CheckBox
        Me.CheckBox622 = New System.Windows.Forms.CheckBox
        Me.CheckBox632 = New System.Windows.Forms.CheckBox
        Me.CheckBox633 = New System.Windows.Forms.CheckBox
        Me.Button278 = New System.Windows.Forms.Button
        Me.Button197 = New System.Windows.Forms.Button
        Me.Button146 = New System.Windows.Forms.Button
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.ComboBox14 = New System.Windows.Forms.ComboBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.Button362 = New System.Windows.Forms.Button
        Me.Button364 = New System.Windows.Forms.Button
        Me.Button363 = New System.Windows.Forms.Button
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox634 = New System.Windows.Forms.CheckBox
        Me.CheckBox635 = New System.Windows.Forms.CheckBox
        Me.CheckBox636 = New System.Windows.Forms.CheckBox
        Me.Button365 = New System.Windows.Forms.Button
        Me.CheckBox637 = New System.Windows.Forms.CheckBox
        Me.CheckBox638 = New System.Windows.Forms.CheckBox
        Me.CheckBox639 = New System.Windows.Forms.CheckBox
        Me.CheckBox640 = New System.Windows.Forms.CheckBox
        Me.CheckBox641 = New System.Windows.Forms.CheckBox
        Me.CheckBox703 = New System.Windows.Forms.CheckBox
        Me.CheckBox704 = New System.Windows.Forms.CheckBox
        Me.Button366 = New System.Windows.Forms.Button
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Dgw_3xzu = New System.Windows.Forms.DataGridView
        Me.Button367 = New System.Windows.Forms.Button
        Me.Button368 = New System.Windows.Forms.Button
        Me.Button369 = New System.Windows.Forms.Button
        Me.Button372 = New System.Windows.Forms.Button
        Me.Button371 = New System.Windows.Forms.Button
        Me.Button370 = New System.Windows.Forms.Button
        Me.Button223 = New System.Windows.Forms.Button
        Me.Button229 = New System.Windows.Forms.Button
        Me.Button228 = New System.Windows.Forms.Button
        Me.Button227 = New System.Windows.Forms.Button
        Me.Button226 = New System.Windows.Forms.Button
        Me.Button225 = New System.Windows.Forms.Button
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Clum1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ds = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.x1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xx1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage17 = New System.Windows.Forms.TabPage
        Me.Button256 = New System.Windows.Forms.Button
        Me.Button257 = New System.Windows.Forms.Button
        Me.CheckBox706 = New System.Windows.Forms.CheckBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.Button258 = New System.Windows.Forms.Button
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.Button259 = New System.Windows.Forms.Button
        Me.CheckBox707 = New System.Windows.Forms.CheckBox
        Me.CheckBox708 = New System.Windows.Forms.CheckBox
        Me.CheckBox709 = New System.Windows.Forms.CheckBox
        Me.CheckBox710 = New System.Windows.Forms.CheckBox
        Me.CheckBox711 = New System.Windows.Forms.CheckBox
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.CheckBox712 = New System.Windows.Forms.CheckBox
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.Button286 = New System.Windows.Forms.Button
        Me.CheckBox716 = New System.Windows.Forms.CheckBox
        Me.ComboBox9 = New System.Windows.Forms.ComboBox
        Me.Button287 = New System.Windows.Forms.Button
        Me.ComboBox11 = New System.Windows.Forms.ComboBox
        Me.Label389 = New System.Windows.Forms.Label
        Me.CheckBox718 = New System.Windows.Forms.CheckBox
        Me.Label390 = New System.Windows.Forms.Label
        Me.Label391 = New System.Windows.Forms.Label
        Me.Label392 = New System.Windows.Forms.Label
        Me.Button320 = New System.Windows.Forms.Button
        Me.Label393 = New System.Windows.Forms.Label
        Me.Dgw_3xyl = New System.Windows.Forms.DataGridView
        Me.Button361 = New System.Windows.Forms.Button
        Me.Label394 = New System.Windows.Forms.Label
        Me.TabPage35 = New System.Windows.Forms.TabPage
        Me.Button209 = New System.Windows.Forms.Button
        Me.Btn_wn_yl = New System.Windows.Forms.Button
        Me.CheckBox705 = New System.Windows.Forms.CheckBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Rad_yl_he = New System.Windows.Forms.RadioButton
        Me.Rad_yl_hew = New System.Windows.Forms.RadioButton
        Me.Button255 = New System.Windows.Forms.Button
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Btn_cln_yl_rc = New System.Windows.Forms.Button
        Me.Chk_w_ysp1 = New System.Windows.Forms.CheckBox
        Me.Chk_w_ysp4 = New System.Windows.Forms.CheckBox
        Me.Chk_w_ysp0 = New System.Windows.Forms.CheckBox
        Me.Chk_w_ysp3 = New System.Windows.Forms.CheckBox
        Me.Chk_w_ysp2 = New System.Windows.Forms.CheckBox
        Me.Rad_yl_del = New System.Windows.Forms.RadioButton
        Me.Chk_ysp_w2 = New System.Windows.Forms.CheckBox
        Me.Rad_yl_sv = New System.Windows.Forms.RadioButton
        Me.Btn_yl_release = New System.Windows.Forms.Button
        Me.Chk_ysp_w4 = New System.Windows.Forms.CheckBox
        Me.Chk_ysp_w3 = New System.Windows.Forms.CheckBox
        Me.Cmb_yl_vb = New System.Windows.Forms.ComboBox
        Me.Btn_yl_add = New System.Windows.Forms.Button
        Me.Chk_ysp_w5 = New System.Windows.Forms.CheckBox
        Me.Cmb_yl_va = New System.Windows.Forms.ComboBox
        Me.Label95 = New System.Windows.Forms.Label
        Me.Chk_ysp_w1 = New System.Windows.Forms.CheckBox
        Me.Label148 = New System.Windows.Forms.Label
        Me.Label161 = New System.Windows.Forms.Label
        Me.Label219 = New System.Windows.Forms.Label
        Me.Btn_cln_yl_w = New System.Windows.Forms.Button
        Me.Label290 = New System.Windows.Forms.Label
        Me.Dgw_yl = New System.Windows.Forms.DataGridView
        Me.Btn_cln_yl_all = New System.Windows.Forms.Button
        Me.Label388 = New System.Windows.Forms.Label
        Me.CMenu_5xyilouhw = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem31 = New System.Windows.Forms.ToolStripMenuItem
        Me.Label395 = New System.Windows.Forms.Label
        Me.Label396 = New System.Windows.Forms.Label
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn70 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn71 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn72 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn73 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn107 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn108 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn109 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn110 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn111 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn112 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn74 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn75 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.CheckBox717 = New System.Windows.Forms.CheckBox
        Me.CheckBox713 = New System.Windows.Forms.CheckBox
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Button374 = New System.Windows.Forms.Button
        Me.Button373 = New System.Windows.Forms.Button
        Me.CheckBox719 = New System.Windows.Forms.CheckBox
        Me.SaveF1 = New System.Windows.Forms.SaveFileDialog
        Me.CheckBox310 = New System.Windows.Forms.CheckBox
        Me.CheckBox315 = New System.Windows.Forms.CheckBox
        Me.CheckBox438 = New System.Windows.Forms.CheckBox
        Me.CheckBox417 = New System.Windows.Forms.CheckBox
        Me.CheckBox317 = New System.Windows.Forms.CheckBox
        Me.CheckBox318 = New System.Windows.Forms.CheckBox
        Me.CheckBox320 = New System.Windows.Forms.CheckBox
        Me.CheckBox325 = New System.Windows.Forms.CheckBox
        Me.CheckBox437 = New System.Windows.Forms.CheckBox
        Me.CheckBox416 = New System.Windows.Forms.CheckBox
        Me.CheckBox327 = New System.Windows.Forms.CheckBox
        Me.CheckBox328 = New System.Windows.Forms.CheckBox
        Me.CheckBox330 = New System.Windows.Forms.CheckBox
        Me.CheckBox335 = New System.Windows.Forms.CheckBox
        Me.CheckBox436 = New System.Windows.Forms.CheckBox
        Me.CheckBox414 = New System.Windows.Forms.CheckBox
        Me.CheckBox337 = New System.Windows.Forms.CheckBox
        Me.CheckBox338 = New System.Windows.Forms.CheckBox
        Me.CheckBox339 = New System.Windows.Forms.CheckBox
        Me.CheckBox434 = New System.Windows.Forms.CheckBox
        Me.CheckBox413 = New System.Windows.Forms.CheckBox
        Me.CheckBox340 = New System.Windows.Forms.CheckBox
        Me.CheckBox341 = New System.Windows.Forms.CheckBox
        Me.CheckBox433 = New System.Windows.Forms.CheckBox
        Me.CheckBox408 = New System.Windows.Forms.CheckBox
        Me.CheckBox343 = New System.Windows.Forms.CheckBox
        Me.CheckBox432 = New System.Windows.Forms.CheckBox
        Me.CheckBox407 = New System.Windows.Forms.CheckBox
        Me.CheckBox431 = New System.Windows.Forms.CheckBox
        Me.CheckBox345 = New System.Windows.Forms.CheckBox
        Me.CheckBox406 = New System.Windows.Forms.CheckBox
        Me.CheckBox347 = New System.Windows.Forms.CheckBox
        Me.CheckBox348 = New System.Windows.Forms.CheckBox
        Me.CheckBox350 = New System.Windows.Forms.CheckBox
        Me.CheckBox354 = New System.Windows.Forms.CheckBox
        Me.CheckBox425 = New System.Windows.Forms.CheckBox
        Me.CheckBox355 = New System.Windows.Forms.CheckBox
        Me.CheckBox405 = New System.Windows.Forms.CheckBox
        Me.CheckBox424 = New System.Windows.Forms.CheckBox
        Me.CheckBox356 = New System.Windows.Forms.CheckBox
        Me.CheckBox404 = New System.Windows.Forms.CheckBox
        Me.CheckBox357 = New System.Windows.Forms.CheckBox
        Me.CheckBox112 = New System.Windows.Forms.CheckBox
        Me.kd = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ComboBox13 = New System.Windows.Forms.ComboBox
        Me.Label312 = New System.Windows.Forms.Label
        Me.CheckBox681 = New System.Windows.Forms.CheckBox
        Me.CheckBox702 = New System.Windows.Forms.CheckBox
        Me.CheckBox700 = New System.Windows.Forms.CheckBox
        Me.CheckBox698 = New System.Windows.Forms.CheckBox
        Me.CheckBox696 = New System.Windows.Forms.CheckBox
        Me.CheckBox694 = New System.Windows.Forms.CheckBox
        Me.CheckBox692 = New System.Windows.Forms.CheckBox
        Me.CheckBox690 = New System.Windows.Forms.CheckBox
        Me.CheckBox688 = New System.Windows.Forms.CheckBox
        Me.CheckBox686 = New System.Windows.Forms.CheckBox
        Me.CheckBox684 = New System.Windows.Forms.CheckBox
        Me.CheckBox701 = New System.Windows.Forms.CheckBox
        Me.CheckBox682 = New System.Windows.Forms.CheckBox
        Me.CheckBox699 = New System.Windows.Forms.CheckBox
        Me.CheckBox697 = New System.Windows.Forms.CheckBox
        Me.CheckBox695 = New System.Windows.Forms.CheckBox
        Me.CheckBox693 = New System.Windows.Forms.CheckBox
        Me.CheckBox691 = New System.Windows.Forms.CheckBox
        Me.CheckBox689 = New System.Windows.Forms.CheckBox
        Me.CheckBox687 = New System.Windows.Forms.CheckBox
        Me.CheckBox685 = New System.Windows.Forms.CheckBox
        Me.CheckBox683 = New System.Windows.Forms.CheckBox
        Me.Button315 = New System.Windows.Forms.Button
        Me.Button312 = New System.Windows.Forms.Button
        Me.CheckBox715 = New System.Windows.Forms.CheckBox
        Me.CheckBox714 = New System.Windows.Forms.CheckBox
        Me.Label322 = New System.Windows.Forms.Label
        Me.Label320 = New System.Windows.Forms.Label
        Me.Label318 = New System.Windows.Forms.Label
        Me.Label316 = New System.Windows.Forms.Label
        Me.Label314 = New System.Windows.Forms.Label
        Me.Label332 = New System.Windows.Forms.Label
        Me.Label330 = New System.Windows.Forms.Label
        Me.Label328 = New System.Windows.Forms.Label
        Me.Label326 = New System.Windows.Forms.Label
        Me.Label324 = New System.Windows.Forms.Label
        Me.Label338 = New System.Windows.Forms.Label
        Me.Button140 = New System.Windows.Forms.Button
        Me.Button135 = New System.Windows.Forms.Button
        Me.Button136 = New System.Windows.Forms.Button
        Me.Button137 = New System.Windows.Forms.Button
        Me.cTool_2xzi_delselc = New System.Windows.Forms.ToolStripMenuItem
        Me.cTool_2xzi_delall = New System.Windows.Forms.ToolStripMenuItem
        Me.TabPage32 = New System.Windows.Forms.TabPage
        Me.Label311 = New System.Windows.Forms.Label
        Me.Label321 = New System.Windows.Forms.Label
        Me.Label319 = New System.Windows.Forms.Label
        Me.Label317 = New System.Windows.Forms.Label
        Me.Label315 = New System.Windows.Forms.Label
        Me.Label313 = New System.Windows.Forms.Label
        Me.Label331 = New System.Windows.Forms.Label
        Me.Label329 = New System.Windows.Forms.Label
        Me.Label327 = New System.Windows.Forms.Label
        Me.Label325 = New System.Windows.Forms.Label
        Me.Label323 = New System.Windows.Forms.Label
        Me.Label334 = New System.Windows.Forms.Label
        Me.Label333 = New System.Windows.Forms.Label
        Me.Label335 = New System.Windows.Forms.Label
        Me.Label336 = New System.Windows.Forms.Label
        Me.Label337 = New System.Windows.Forms.Label
        Me.TabPage33 = New System.Windows.Forms.TabPage
        Me.TabPage36 = New System.Windows.Forms.TabPage
        Me.Button246 = New System.Windows.Forms.Button
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.GroupBox52 = New System.Windows.Forms.GroupBox
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Tab_filter.SuspendLayout()
        Me.Tab_ft3x.SuspendLayout()
        Me.Tab_3xfilter.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.Tab_dan.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage29.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Tab_xt.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.Tab_kind.SuspendLayout()
        Me.GroupBox59.SuspendLayout()
        Me.GroupBox57.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox62.SuspendLayout()
        Me.GroupBox61.SuspendLayout()
        Me.GroupBox60.SuspendLayout()
        Me.Tab_hew.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.TabPage25.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.TabPage24.SuspendLayout()
        Me.GroupBox89.SuspendLayout()
        Me.Tab_zu.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Tab_jj.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.TabPage23.SuspendLayout()
        Me.GroupBox88.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.GroupBox86.SuspendLayout()
        Me.Tab_ft2x.SuspendLayout()
        Me.Tab_2xfilter.SuspendLayout()
        Me.TabPage26.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox50.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.GroupBox44.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox51.SuspendLayout()
        Me.GroupBox54.SuspendLayout()
        Me.GroupBox48.SuspendLayout()
        Me.GroupBox49.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox58.SuspendLayout()
        Me.TabPage31.SuspendLayout()
        Me.GroupBox95.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox63.SuspendLayout()
        Me.GroupBox64.SuspendLayout()
        Me.GroupBox65.SuspendLayout()
        Me.TabPage30.SuspendLayout()
        Me.GroupBox93.SuspendLayout()
        Me.GroupBox94.SuspendLayout()
        Me.GroupBox56.SuspendLayout()
        Me.GroupBox92.SuspendLayout()
        Me.Tab_ft5x.SuspendLayout()
        Me.Tab_5xfilter.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox66.SuspendLayout()
        Me.GroupBox67.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.TabPage27.SuspendLayout()
        Me.GroupBox71.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.GroupBox69.SuspendLayout()
        Me.TabPage16.SuspendLayout()
        Me.GroupBox73.SuspendLayout()
        Me.TabPage18.SuspendLayout()
        Me.GroupBox77.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.GroupBox70.SuspendLayout()
        Me.TabPage28.SuspendLayout()
        Me.GroupBox53.SuspendLayout()
        Me.TabPage19.SuspendLayout()
        Me.GroupBox79.SuspendLayout()
        Me.TabPage20.SuspendLayout()
        Me.GroupBox82.SuspendLayout()
        Me.GroupBox80.SuspendLayout()
        Me.GroupBox81.SuspendLayout()
        Me.TabPage21.SuspendLayout()
        Me.GroupBox83.SuspendLayout()
        Me.TabPage22.SuspendLayout()
        Me.Gb0.SuspendLayout()
        Me.GroupBox85.SuspendLayout()
        Me.CMu3xzi.SuspendLayout()
        Me.CMu3xzu.SuspendLayout()
        Me.CMenu_d.SuspendLayout()
        Me.CMu5x.SuspendLayout()
        Me.CMu2xzu.SuspendLayout()
        Me.CMu2xzi.SuspendLayout()
        Me.GroupBox98.SuspendLayout()
        Me.GroupBox99.SuspendLayout()
        Me.GroupBox100.SuspendLayout()
        Me.GroupBox101.SuspendLayout()
        Me.TabPage34.SuspendLayout()
        Me.GroupBox102.SuspendLayout()
        Me.GroupBox103.SuspendLayout()
        Me.GroupBox104.SuspendLayout()
        Me.GroupBox105.SuspendLayout()
        Me.StatusS_1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage17.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.TabPage35.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.CMenu_5xyilouhw.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.TabPage32.SuspendLayout()
        Me.TabPage33.SuspendLayout()
        Me.TabPage36.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox52.SuspendLayout()
        CType(Me.Dgw_d, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_3xzi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_nums, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_danzu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_duangw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_duanzu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_meg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_jjsv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_jjcln, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_cal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_zhonghe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_2xcuwei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_2xmeg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_2xsv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_2xdel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_cov52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_cov32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_2xzi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_2xzu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_5x_nums, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_5x_xt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_5xhe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_5xca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_yushu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_5x_duangw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_freecal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_5x_jjmeg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_5x_jjres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_5x_jjdel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_5x_spec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_hou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgw_qian, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_5x, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_5x_h3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_5x_z3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_5x_q3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_5x_h3b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_5x_z3b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_5x_q3b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_zhong, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_3xzu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_3xyl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_yl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label214
        '
        Me.Label214.Location = New System.Drawing.Point(243, 179)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(126, 16)
        Me.Label214.Text = ""
        '
        'Label242
        '
        Me.Label242.Location = New System.Drawing.Point(113, 323)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(126, 16)
        Me.Label242.Text = ""
        '
        'Label241
        '
        Me.Label241.Location = New System.Drawing.Point(113, 299)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(126, 16)
        Me.Label241.Text = ""
        '
        'Label240
        '
        Me.Label240.Location = New System.Drawing.Point(113, 275)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(126, 16)
        Me.Label240.Text = ""
        '
        'Label239
        '
        Me.Label239.Location = New System.Drawing.Point(113, 251)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(126, 16)
        Me.Label239.Text = ""
        '
        'Label238
        '
        Me.Label238.Location = New System.Drawing.Point(243, 227)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(126, 16)
        Me.Label238.Text = ""
        '
        'Label237
        '
        Me.Label237.Location = New System.Drawing.Point(243, 203)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(126, 16)
        Me.Label237.Text = ""
        '
        'Dgw_d
        '
        Me.Dgw_d.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9, Me.Column10})
        Me.Dgw_d.Location = New System.Drawing.Point(3, 3)
        Me.Dgw_d.Name = "Dgw_d"
        Me.Dgw_d.Size = New System.Drawing.Size(194, 400)
        Me.Dgw_d.AllowUserToAddRows = False
        Me.Dgw_d.RowHeadersVisible = False
        Me.Dgw_d.ContextMenuStrip = Me.CMenu_d
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_16)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_88)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_23)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_69)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_07)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_99)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_11)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_77)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_02)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_49)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_19)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_29)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_09)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_34)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_15)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_35)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_01)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_55)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_03)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_24)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_08)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_25)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_04)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_27)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_56)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_33)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_38)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_44)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_57)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_48)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_37)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_28)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_26)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_47)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_46)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_39)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_36)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_45)
        Me.GroupBox3.Controls.Add(Me.Button14)
        Me.GroupBox3.Controls.Add(Me.CheckBox267)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_00)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_05)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_06)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_12)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_13)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_14)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_17)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_18)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_22)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_58)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_59)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_66)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_67)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_68)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_78)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_79)
        Me.GroupBox3.Controls.Add(Me.TP_dwzx_all_89)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(382, 182)
        Me.GroupBox3.Text = "百/十位"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Controls.Add(Me.Button15)
        Me.GroupBox4.Controls.Add(Me.CheckBox10)
        Me.GroupBox4.Controls.Add(Me.CheckBox11)
        Me.GroupBox4.Controls.Add(Me.CheckBox12)
        Me.GroupBox4.Controls.Add(Me.CheckBox13)
        Me.GroupBox4.Controls.Add(Me.CheckBox14)
        Me.GroupBox4.Controls.Add(Me.CheckBox15)
        Me.GroupBox4.Controls.Add(Me.CheckBox16)
        Me.GroupBox4.Controls.Add(Me.CheckBox17)
        Me.GroupBox4.Controls.Add(Me.CheckBox18)
        Me.GroupBox4.Controls.Add(Me.CheckBox19)
        Me.GroupBox4.Controls.Add(Me.CheckBox2)
        Me.GroupBox4.Controls.Add(Me.CheckBox20)
        Me.GroupBox4.Controls.Add(Me.CheckBox21)
        Me.GroupBox4.Controls.Add(Me.CheckBox22)
        Me.GroupBox4.Controls.Add(Me.CheckBox23)
        Me.GroupBox4.Controls.Add(Me.CheckBox24)
        Me.GroupBox4.Controls.Add(Me.CheckBox25)
        Me.GroupBox4.Controls.Add(Me.CheckBox26)
        Me.GroupBox4.Controls.Add(Me.CheckBox27)
        Me.GroupBox4.Controls.Add(Me.CheckBox28)
        Me.GroupBox4.Controls.Add(Me.CheckBox29)
        Me.GroupBox4.Controls.Add(Me.CheckBox3)
        Me.GroupBox4.Controls.Add(Me.CheckBox30)
        Me.GroupBox4.Controls.Add(Me.CheckBox31)
        Me.GroupBox4.Controls.Add(Me.CheckBox32)
        Me.GroupBox4.Controls.Add(Me.CheckBox33)
        Me.GroupBox4.Controls.Add(Me.CheckBox34)
        Me.GroupBox4.Controls.Add(Me.CheckBox35)
        Me.GroupBox4.Controls.Add(Me.CheckBox36)
        Me.GroupBox4.Controls.Add(Me.CheckBox37)
        Me.GroupBox4.Controls.Add(Me.CheckBox38)
        Me.GroupBox4.Controls.Add(Me.CheckBox39)
        Me.GroupBox4.Controls.Add(Me.CheckBox4)
        Me.GroupBox4.Controls.Add(Me.CheckBox40)
        Me.GroupBox4.Controls.Add(Me.CheckBox41)
        Me.GroupBox4.Controls.Add(Me.CheckBox42)
        Me.GroupBox4.Controls.Add(Me.CheckBox43)
        Me.GroupBox4.Controls.Add(Me.CheckBox44)
        Me.GroupBox4.Controls.Add(Me.CheckBox45)
        Me.GroupBox4.Controls.Add(Me.CheckBox46)
        Me.GroupBox4.Controls.Add(Me.CheckBox47)
        Me.GroupBox4.Controls.Add(Me.CheckBox48)
        Me.GroupBox4.Controls.Add(Me.CheckBox49)
        Me.GroupBox4.Controls.Add(Me.CheckBox5)
        Me.GroupBox4.Controls.Add(Me.CheckBox50)
        Me.GroupBox4.Controls.Add(Me.CheckBox51)
        Me.GroupBox4.Controls.Add(Me.CheckBox52)
        Me.GroupBox4.Controls.Add(Me.CheckBox53)
        Me.GroupBox4.Controls.Add(Me.CheckBox54)
        Me.GroupBox4.Controls.Add(Me.CheckBox55)
        Me.GroupBox4.Controls.Add(Me.CheckBox6)
        Me.GroupBox4.Controls.Add(Me.CheckBox7)
        Me.GroupBox4.Controls.Add(Me.CheckBox8)
        Me.GroupBox4.Controls.Add(Me.CheckBox9)
        Me.GroupBox4.Controls.Add(Me.CheckBox268)
        Me.GroupBox4.Controls.Add(Me.CheckBox112)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 191)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(382, 182)
        Me.GroupBox4.Text = "十/个位"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.Button16)
        Me.GroupBox5.Controls.Add(Me.CheckBox100)
        Me.GroupBox5.Controls.Add(Me.CheckBox101)
        Me.GroupBox5.Controls.Add(Me.CheckBox102)
        Me.GroupBox5.Controls.Add(Me.CheckBox103)
        Me.GroupBox5.Controls.Add(Me.CheckBox104)
        Me.GroupBox5.Controls.Add(Me.CheckBox105)
        Me.GroupBox5.Controls.Add(Me.CheckBox106)
        Me.GroupBox5.Controls.Add(Me.CheckBox107)
        Me.GroupBox5.Controls.Add(Me.CheckBox108)
        Me.GroupBox5.Controls.Add(Me.CheckBox109)
        Me.GroupBox5.Controls.Add(Me.CheckBox110)
        Me.GroupBox5.Controls.Add(Me.CheckBox269)
        Me.GroupBox5.Controls.Add(Me.CheckBox56)
        Me.GroupBox5.Controls.Add(Me.CheckBox57)
        Me.GroupBox5.Controls.Add(Me.CheckBox58)
        Me.GroupBox5.Controls.Add(Me.CheckBox59)
        Me.GroupBox5.Controls.Add(Me.CheckBox60)
        Me.GroupBox5.Controls.Add(Me.CheckBox61)
        Me.GroupBox5.Controls.Add(Me.CheckBox62)
        Me.GroupBox5.Controls.Add(Me.CheckBox63)
        Me.GroupBox5.Controls.Add(Me.CheckBox64)
        Me.GroupBox5.Controls.Add(Me.CheckBox65)
        Me.GroupBox5.Controls.Add(Me.CheckBox66)
        Me.GroupBox5.Controls.Add(Me.CheckBox67)
        Me.GroupBox5.Controls.Add(Me.CheckBox68)
        Me.GroupBox5.Controls.Add(Me.CheckBox69)
        Me.GroupBox5.Controls.Add(Me.CheckBox70)
        Me.GroupBox5.Controls.Add(Me.CheckBox71)
        Me.GroupBox5.Controls.Add(Me.CheckBox72)
        Me.GroupBox5.Controls.Add(Me.CheckBox73)
        Me.GroupBox5.Controls.Add(Me.CheckBox74)
        Me.GroupBox5.Controls.Add(Me.CheckBox75)
        Me.GroupBox5.Controls.Add(Me.CheckBox76)
        Me.GroupBox5.Controls.Add(Me.CheckBox77)
        Me.GroupBox5.Controls.Add(Me.CheckBox78)
        Me.GroupBox5.Controls.Add(Me.CheckBox79)
        Me.GroupBox5.Controls.Add(Me.CheckBox80)
        Me.GroupBox5.Controls.Add(Me.CheckBox81)
        Me.GroupBox5.Controls.Add(Me.CheckBox82)
        Me.GroupBox5.Controls.Add(Me.CheckBox83)
        Me.GroupBox5.Controls.Add(Me.CheckBox84)
        Me.GroupBox5.Controls.Add(Me.CheckBox85)
        Me.GroupBox5.Controls.Add(Me.CheckBox86)
        Me.GroupBox5.Controls.Add(Me.CheckBox87)
        Me.GroupBox5.Controls.Add(Me.CheckBox88)
        Me.GroupBox5.Controls.Add(Me.CheckBox89)
        Me.GroupBox5.Controls.Add(Me.CheckBox90)
        Me.GroupBox5.Controls.Add(Me.CheckBox91)
        Me.GroupBox5.Controls.Add(Me.CheckBox92)
        Me.GroupBox5.Controls.Add(Me.CheckBox93)
        Me.GroupBox5.Controls.Add(Me.CheckBox94)
        Me.GroupBox5.Controls.Add(Me.CheckBox95)
        Me.GroupBox5.Controls.Add(Me.CheckBox96)
        Me.GroupBox5.Controls.Add(Me.CheckBox97)
        Me.GroupBox5.Controls.Add(Me.CheckBox98)
        Me.GroupBox5.Controls.Add(Me.CheckBox99)
        Me.GroupBox5.Location = New System.Drawing.Point(3, 379)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(382, 182)
        Me.GroupBox5.Text = "百/个位"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(6, 18)
        Me.Label29.Name = "Label29"
        Me.Label29.AutoSize = True
        Me.Label29.Text = "百/个位"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(6, 18)
        Me.Label30.Name = "Label30"
        Me.Label30.AutoSize = True
        Me.Label30.Text = "百/十位"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(6, 18)
        Me.Label32.Name = "Label32"
        Me.Label32.AutoSize = True
        Me.Label32.Text = "十/个位"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolS_set, Me.ToolS_xcal, Me.Tools_award, Me.ToolStripSeparator1, Me.ToolS_plan, Me.ToolStripSeparator2, Me.cTools_datas, Me.ToolStripSeparator11, Me.Tools_mov, Me.Tools_about, Me.Tools_key})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'ToolS_set
        '
        Me.ToolS_set.Name = "ToolS_set"
        Me.ToolS_set.Text = "设置"
        '
        'ToolS_xcal
        '
        Me.ToolS_xcal.Name = "ToolS_xcal"
        Me.ToolS_xcal.Text = "计算器"
        '
        'Tools_award
        '
        Me.Tools_award.Name = "Tools_award"
        Me.Tools_award.Text = "中奖查询"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'cTools_datas
        '
        Me.cTools_datas.Name = "cTools_datas"
        Me.cTools_datas.Text = "开奖数据"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        '
        'Tools_about
        '
        Me.Tools_about.Name = "Tools_about"
        Me.Tools_about.Text = "关于"
        '
        'Tools_key
        '
        Me.Tools_key.Name = "Tools_key"
        Me.Tools_key.Text = "注册"
        '
        'Tab_filter
        '
        Me.Tab_filter.Controls.Add(Me.Tab_ft3x)
        Me.Tab_filter.Controls.Add(Me.Tab_ft2x)
        Me.Tab_filter.Controls.Add(Me.Tab_ft5x)
        Me.Tab_filter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tab_filter.Name = "Tab_filter"
        '
        'Tab_ft3x
        '
        Me.Tab_ft3x.Controls.Add(Me.Lb_num_3xzi)
        Me.Tab_ft3x.Controls.Add(Me.Lb_num_3xzu)
        Me.Tab_ft3x.Controls.Add(Me.Label38)
        Me.Tab_ft3x.Controls.Add(Me.Dgw_3xzi)
        Me.Tab_ft3x.Controls.Add(Me.Label64)
        Me.Tab_ft3x.Controls.Add(Me.Tab_3xfilter)
        Me.Tab_ft3x.Controls.Add(Me.Cmb_3x_rcB)
        Me.Tab_ft3x.Controls.Add(Me.Btn_touzu_sel)
        Me.Tab_ft3x.Controls.Add(Me.Btn_b0)
        Me.Tab_ft3x.Controls.Add(Me.btn_b4)
        Me.Tab_ft3x.Controls.Add(Me.Btn_b1)
        Me.Tab_ft3x.Controls.Add(Me.btn_b5)
        Me.Tab_ft3x.Controls.Add(Me.Btn_3xtouzu)
        Me.Tab_ft3x.Controls.Add(Me.btn_b9)
        Me.Tab_ft3x.Controls.Add(Me.Lb_touzuwei_c)
        Me.Tab_ft3x.Controls.Add(Me.Lb_touzuwei_a)
        Me.Tab_ft3x.Controls.Add(Me.Btn_b2)
        Me.Tab_ft3x.Controls.Add(Me.btn_g7)
        Me.Tab_ft3x.Controls.Add(Me.btn_b7)
        Me.Tab_ft3x.Controls.Add(Me.btn_s3)
        Me.Tab_ft3x.Controls.Add(Me.btn_b6)
        Me.Tab_ft3x.Controls.Add(Me.btn_g5)
        Me.Tab_ft3x.Controls.Add(Me.btn_b3)
        Me.Tab_ft3x.Controls.Add(Me.btn_b8)
        Me.Tab_ft3x.Controls.Add(Me.btn_g4)
        Me.Tab_ft3x.Controls.Add(Me.Lb_touzuwei_b)
        Me.Tab_ft3x.Controls.Add(Me.btn_g3)
        Me.Tab_ft3x.Controls.Add(Me.btn_s1)
        Me.Tab_ft3x.Controls.Add(Me.btn_g9)
        Me.Tab_ft3x.Controls.Add(Me.btn_s8)
        Me.Tab_ft3x.Controls.Add(Me.btn_g2)
        Me.Tab_ft3x.Controls.Add(Me.btn_s7)
        Me.Tab_ft3x.Controls.Add(Me.btn_g6)
        Me.Tab_ft3x.Controls.Add(Me.btn_s0)
        Me.Tab_ft3x.Controls.Add(Me.btn_g8)
        Me.Tab_ft3x.Controls.Add(Me.btn_s2)
        Me.Tab_ft3x.Controls.Add(Me.btn_g0)
        Me.Tab_ft3x.Controls.Add(Me.btn_g1)
        Me.Tab_ft3x.Controls.Add(Me.btn_s4)
        Me.Tab_ft3x.Controls.Add(Me.btn_s5)
        Me.Tab_ft3x.Controls.Add(Me.btn_s9)
        Me.Tab_ft3x.Controls.Add(Me.btn_s6)
        Me.Tab_ft3x.Controls.Add(Me.Cmb_3x_rcA)
        Me.Tab_ft3x.Controls.Add(Me.Label37)
        Me.Tab_ft3x.Controls.Add(Me.Btn_tmhe_clnall)
        Me.Tab_ft3x.Controls.Add(Me.Btn_filter)
        Me.Tab_ft3x.Controls.Add(Me.Button278)
        Me.Tab_ft3x.Controls.Add(Me.Button197)
        Me.Tab_ft3x.Controls.Add(Me.Button146)
        Me.Tab_ft3x.Controls.Add(Me.Dgw_3xzu)
        Me.Tab_ft3x.Name = "Tab_ft3x"
        Me.Tab_ft3x.AutoScroll = True
        Me.Tab_ft3x.Text = "三星"
        '
        'Lb_num_3xzi
        '
        Me.Lb_num_3xzi.Location = New System.Drawing.Point(70, 543)
        Me.Lb_num_3xzi.Name = "Lb_num_3xzi"
        Me.Lb_num_3xzi.AutoSize = True
        Me.Lb_num_3xzi.Text = "0"
        '
        'Lb_num_3xzu
        '
        Me.Lb_num_3xzu.Location = New System.Drawing.Point(201, 543)
        Me.Lb_num_3xzu.Name = "Lb_num_3xzu"
        Me.Lb_num_3xzu.AutoSize = True
        Me.Lb_num_3xzu.Text = "0"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(3, 543)
        Me.Label38.Name = "Label38"
        Me.Label38.AutoSize = True
        Me.Label38.Text = "直选注数:"
        '
        'Dgw_3xzi
        '
        Me.Dgw_3xzi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Clum1, Me.ds})
        Me.Dgw_3xzi.Location = New System.Drawing.Point(3, 562)
        Me.Dgw_3xzi.Name = "Dgw_3xzi"
        Me.Dgw_3xzi.Size = New System.Drawing.Size(250, 200)
        Me.Dgw_3xzi.AllowUserToAddRows = False
        Me.Dgw_3xzi.RowHeadersVisible = False
        Me.Dgw_3xzi.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgw_3xzi.ContextMenuStrip = Me.CMu3xzi
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(134, 543)
        Me.Label64.Name = "Label64"
        Me.Label64.AutoSize = True
        Me.Label64.Text = "组选注数:"
        '
        'Tab_3xfilter
        '
        Me.Tab_3xfilter.Controls.Add(Me.TabPage11)
        Me.Tab_3xfilter.Controls.Add(Me.Tab_dan)
        Me.Tab_3xfilter.Controls.Add(Me.TabPage7)
        Me.Tab_3xfilter.Controls.Add(Me.TabPage29)
        Me.Tab_3xfilter.Controls.Add(Me.TabPage24)
        Me.Tab_3xfilter.Controls.Add(Me.Tab_xt)
        Me.Tab_3xfilter.Controls.Add(Me.Tab_kind)
        Me.Tab_3xfilter.Controls.Add(Me.TabPage9)
        Me.Tab_3xfilter.Controls.Add(Me.TabPage10)
        Me.Tab_3xfilter.Controls.Add(Me.Tab_hew)
        Me.Tab_3xfilter.Controls.Add(Me.TabPage36)
        Me.Tab_3xfilter.Controls.Add(Me.TabPage17)
        Me.Tab_3xfilter.Controls.Add(Me.TabPage25)
        Me.Tab_3xfilter.Controls.Add(Me.Tab_jj)
        Me.Tab_3xfilter.Controls.Add(Me.Tab_zu)
        Me.Tab_3xfilter.Controls.Add(Me.TabPage23)
        Me.Tab_3xfilter.Location = New System.Drawing.Point(3, 3)
        Me.Tab_3xfilter.Name = "Tab_3xfilter"
        Me.Tab_3xfilter.Size = New System.Drawing.Size(772, 420)
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.Label214)
        Me.TabPage11.Controls.Add(Me.Label242)
        Me.TabPage11.Controls.Add(Me.Label241)
        Me.TabPage11.Controls.Add(Me.Label240)
        Me.TabPage11.Controls.Add(Me.Label239)
        Me.TabPage11.Controls.Add(Me.Label238)
        Me.TabPage11.Controls.Add(Me.Label237)
        Me.TabPage11.Controls.Add(Me.CheckBox663)
        Me.TabPage11.Controls.Add(Me.CheckBox669)
        Me.TabPage11.Controls.Add(Me.CheckBox668)
        Me.TabPage11.Controls.Add(Me.CheckBox667)
        Me.TabPage11.Controls.Add(Me.CheckBox666)
        Me.TabPage11.Controls.Add(Me.CheckBox665)
        Me.TabPage11.Controls.Add(Me.CheckBox664)
        Me.TabPage11.Controls.Add(Me.CheckBox662)
        Me.TabPage11.Controls.Add(Me.CheckBox661)
        Me.TabPage11.Controls.Add(Me.CheckBox660)
        Me.TabPage11.Controls.Add(Me.CheckBox659)
        Me.TabPage11.Controls.Add(Me.CheckBox658)
        Me.TabPage11.Controls.Add(Me.CheckBox657)
        Me.TabPage11.Controls.Add(Me.Label247)
        Me.TabPage11.Controls.Add(Me.Button309)
        Me.TabPage11.Controls.Add(Me.Button289)
        Me.TabPage11.Controls.Add(Me.ComboBox10)
        Me.TabPage11.Controls.Add(Me.Label223)
        Me.TabPage11.Controls.Add(Me.Label222)
        Me.TabPage11.Controls.Add(Me.Label307)
        Me.TabPage11.Controls.Add(Me.Label302)
        Me.TabPage11.Controls.Add(Me.Label218)
        Me.TabPage11.Controls.Add(Me.Label236)
        Me.TabPage11.Controls.Add(Me.Label221)
        Me.TabPage11.Controls.Add(Me.Label217)
        Me.TabPage11.Controls.Add(Me.Label216)
        Me.TabPage11.Controls.Add(Me.Label220)
        Me.TabPage11.Controls.Add(Me.Label215)
        Me.TabPage11.Controls.Add(Me.CheckBox598)
        Me.TabPage11.Controls.Add(Me.CheckBox597)
        Me.TabPage11.Controls.Add(Me.CheckBox579)
        Me.TabPage11.Controls.Add(Me.CheckBox585)
        Me.TabPage11.Controls.Add(Me.CheckBox578)
        Me.TabPage11.Controls.Add(Me.CheckBox584)
        Me.TabPage11.Controls.Add(Me.CheckBox577)
        Me.TabPage11.Controls.Add(Me.CheckBox583)
        Me.TabPage11.Controls.Add(Me.CheckBox576)
        Me.TabPage11.Controls.Add(Me.CheckBox582)
        Me.TabPage11.Controls.Add(Me.CheckBox575)
        Me.TabPage11.Controls.Add(Me.CheckBox581)
        Me.TabPage11.Controls.Add(Me.CheckBox574)
        Me.TabPage11.Controls.Add(Me.Label207)
        Me.TabPage11.Controls.Add(Me.Label235)
        Me.TabPage11.Controls.Add(Me.Label213)
        Me.TabPage11.Controls.Add(Me.Label234)
        Me.TabPage11.Controls.Add(Me.Label206)
        Me.TabPage11.Controls.Add(Me.Label233)
        Me.TabPage11.Controls.Add(Me.Label212)
        Me.TabPage11.Controls.Add(Me.Label232)
        Me.TabPage11.Controls.Add(Me.Label205)
        Me.TabPage11.Controls.Add(Me.Label231)
        Me.TabPage11.Controls.Add(Me.Label211)
        Me.TabPage11.Controls.Add(Me.Label230)
        Me.TabPage11.Controls.Add(Me.Label204)
        Me.TabPage11.Controls.Add(Me.Label229)
        Me.TabPage11.Controls.Add(Me.Label210)
        Me.TabPage11.Controls.Add(Me.Label228)
        Me.TabPage11.Controls.Add(Me.Label203)
        Me.TabPage11.Controls.Add(Me.Label227)
        Me.TabPage11.Controls.Add(Me.Label209)
        Me.TabPage11.Controls.Add(Me.Label226)
        Me.TabPage11.Controls.Add(Me.Label202)
        Me.TabPage11.Controls.Add(Me.Label225)
        Me.TabPage11.Controls.Add(Me.Label224)
        Me.TabPage11.Controls.Add(Me.Label208)
        Me.TabPage11.Controls.Add(Me.Label201)
        Me.TabPage11.Controls.Add(Me.Label196)
        Me.TabPage11.Controls.Add(Me.Label197)
        Me.TabPage11.Controls.Add(Me.Label198)
        Me.TabPage11.Controls.Add(Me.Label199)
        Me.TabPage11.Controls.Add(Me.Label200)
        Me.TabPage11.Controls.Add(Me.Label188)
        Me.TabPage11.Controls.Add(Me.Label189)
        Me.TabPage11.Controls.Add(Me.Label190)
        Me.TabPage11.Controls.Add(Me.Label191)
        Me.TabPage11.Controls.Add(Me.Label192)
        Me.TabPage11.Controls.Add(Me.Label193)
        Me.TabPage11.Controls.Add(Me.Label194)
        Me.TabPage11.Controls.Add(Me.Label195)
        Me.TabPage11.Controls.Add(Me.Button350)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.AutoScroll = True
        Me.TabPage11.Text = "一键预测"
        '
        'CheckBox663
        '
        Me.CheckBox663.Location = New System.Drawing.Point(373, 176)
        Me.CheckBox663.Name = "CheckBox663"
        Me.CheckBox663.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox663.Text = "滤"
        '
        'CheckBox669
        '
        Me.CheckBox669.Location = New System.Drawing.Point(373, 320)
        Me.CheckBox669.Name = "CheckBox669"
        Me.CheckBox669.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox669.Text = "滤"
        '
        'CheckBox668
        '
        Me.CheckBox668.Location = New System.Drawing.Point(373, 296)
        Me.CheckBox668.Name = "CheckBox668"
        Me.CheckBox668.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox668.Text = "滤"
        '
        'CheckBox667
        '
        Me.CheckBox667.Location = New System.Drawing.Point(373, 272)
        Me.CheckBox667.Name = "CheckBox667"
        Me.CheckBox667.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox667.Text = "滤"
        '
        'CheckBox666
        '
        Me.CheckBox666.Location = New System.Drawing.Point(373, 248)
        Me.CheckBox666.Name = "CheckBox666"
        Me.CheckBox666.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox666.Text = "滤"
        '
        'CheckBox665
        '
        Me.CheckBox665.Location = New System.Drawing.Point(373, 224)
        Me.CheckBox665.Name = "CheckBox665"
        Me.CheckBox665.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox665.Text = "滤"
        '
        'CheckBox664
        '
        Me.CheckBox664.Location = New System.Drawing.Point(373, 200)
        Me.CheckBox664.Name = "CheckBox664"
        Me.CheckBox664.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox664.Text = "滤"
        '
        'CheckBox662
        '
        Me.CheckBox662.Location = New System.Drawing.Point(373, 152)
        Me.CheckBox662.Name = "CheckBox662"
        Me.CheckBox662.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox662.Text = "滤"
        '
        'CheckBox661
        '
        Me.CheckBox661.Location = New System.Drawing.Point(373, 128)
        Me.CheckBox661.Name = "CheckBox661"
        Me.CheckBox661.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox661.Text = "滤"
        '
        'CheckBox660
        '
        Me.CheckBox660.Location = New System.Drawing.Point(373, 104)
        Me.CheckBox660.Name = "CheckBox660"
        Me.CheckBox660.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox660.Text = "滤"
        '
        'CheckBox659
        '
        Me.CheckBox659.Location = New System.Drawing.Point(373, 80)
        Me.CheckBox659.Name = "CheckBox659"
        Me.CheckBox659.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox659.Text = "滤"
        '
        'CheckBox658
        '
        Me.CheckBox658.Location = New System.Drawing.Point(373, 56)
        Me.CheckBox658.Name = "CheckBox658"
        Me.CheckBox658.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox658.Text = "滤"
        '
        'CheckBox657
        '
        Me.CheckBox657.Location = New System.Drawing.Point(373, 32)
        Me.CheckBox657.Name = "CheckBox657"
        Me.CheckBox657.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox657.Text = "滤"
        '
        'Label247
        '
        Me.Label247.Location = New System.Drawing.Point(3, 3)
        Me.Label247.Name = "Label247"
        Me.Label247.AutoSize = True
        Me.Label247.Text = ""
        '
        'Button309
        '
        Me.Button309.Location = New System.Drawing.Point(11, 3)
        Me.Button309.Name = "Button309"
        Me.Button309.Size = New System.Drawing.Size(27, 23)
        Me.Button309.Text = "全"
        '
        'Button289
        '
        Me.Button289.Location = New System.Drawing.Point(42, 3)
        Me.Button289.Name = "Button289"
        Me.Button289.Size = New System.Drawing.Size(27, 23)
        Me.Button289.Text = "全"
        '
        'ComboBox10
        '
        Me.ComboBox10.Location = New System.Drawing.Point(73, 3)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox10.Items.AddRange(New Object() {"--------", "一键中奖", "超级容错", "--------", "滤中0容1", "滤中0容2", "滤中1容2", "滤中0容3", "滤中1容3", "滤中2容3"})
        '
        'Label223
        '
        Me.Label223.Location = New System.Drawing.Point(167, 3)
        Me.Label223.Name = "Label223"
        Me.Label223.AutoSize = True
        Me.Label223.Text = ""
        '
        'Label222
        '
        Me.Label222.Location = New System.Drawing.Point(175, 3)
        Me.Label222.Name = "Label222"
        Me.Label222.AutoSize = True
        Me.Label222.Text = ""
        '
        'Label307
        '
        Me.Label307.Location = New System.Drawing.Point(183, 3)
        Me.Label307.Name = "Label307"
        Me.Label307.AutoSize = True
        Me.Label307.Text = ""
        '
        'Label302
        '
        Me.Label302.Location = New System.Drawing.Point(191, 3)
        Me.Label302.Name = "Label302"
        Me.Label302.AutoSize = True
        Me.Label302.Text = ""
        '
        'Label218
        '
        Me.Label218.Location = New System.Drawing.Point(199, 3)
        Me.Label218.Name = "Label218"
        Me.Label218.AutoSize = True
        Me.Label218.Text = ""
        '
        'Label236
        '
        Me.Label236.Location = New System.Drawing.Point(207, 3)
        Me.Label236.Name = "Label236"
        Me.Label236.AutoSize = True
        Me.Label236.Text = ""
        '
        'Label221
        '
        Me.Label221.Location = New System.Drawing.Point(215, 3)
        Me.Label221.Name = "Label221"
        Me.Label221.AutoSize = True
        Me.Label221.Text = ""
        '
        'Label217
        '
        Me.Label217.Location = New System.Drawing.Point(223, 3)
        Me.Label217.Name = "Label217"
        Me.Label217.AutoSize = True
        Me.Label217.Text = ""
        '
        'Label216
        '
        Me.Label216.Location = New System.Drawing.Point(231, 3)
        Me.Label216.Name = "Label216"
        Me.Label216.AutoSize = True
        Me.Label216.Text = ""
        '
        'Label220
        '
        Me.Label220.Location = New System.Drawing.Point(239, 3)
        Me.Label220.Name = "Label220"
        Me.Label220.AutoSize = True
        Me.Label220.Text = ""
        '
        'Label215
        '
        Me.Label215.Location = New System.Drawing.Point(247, 3)
        Me.Label215.Name = "Label215"
        Me.Label215.AutoSize = True
        Me.Label215.Text = ""
        '
        'CheckBox598
        '
        Me.CheckBox598.Location = New System.Drawing.Point(412, 176)
        Me.CheckBox598.Name = "CheckBox598"
        Me.CheckBox598.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox598.Text = "容"
        '
        'CheckBox597
        '
        Me.CheckBox597.Location = New System.Drawing.Point(412, 320)
        Me.CheckBox597.Name = "CheckBox597"
        Me.CheckBox597.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox597.Text = "容"
        '
        'CheckBox579
        '
        Me.CheckBox579.Location = New System.Drawing.Point(412, 128)
        Me.CheckBox579.Name = "CheckBox579"
        Me.CheckBox579.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox579.Text = "容"
        '
        'CheckBox585
        '
        Me.CheckBox585.Location = New System.Drawing.Point(412, 296)
        Me.CheckBox585.Name = "CheckBox585"
        Me.CheckBox585.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox585.Text = "容"
        '
        'CheckBox578
        '
        Me.CheckBox578.Location = New System.Drawing.Point(412, 152)
        Me.CheckBox578.Name = "CheckBox578"
        Me.CheckBox578.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox578.Text = "容"
        '
        'CheckBox584
        '
        Me.CheckBox584.Location = New System.Drawing.Point(412, 272)
        Me.CheckBox584.Name = "CheckBox584"
        Me.CheckBox584.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox584.Text = "容"
        '
        'CheckBox577
        '
        Me.CheckBox577.Location = New System.Drawing.Point(412, 104)
        Me.CheckBox577.Name = "CheckBox577"
        Me.CheckBox577.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox577.Text = "容"
        '
        'CheckBox583
        '
        Me.CheckBox583.Location = New System.Drawing.Point(412, 248)
        Me.CheckBox583.Name = "CheckBox583"
        Me.CheckBox583.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox583.Text = "容"
        '
        'CheckBox576
        '
        Me.CheckBox576.Location = New System.Drawing.Point(412, 80)
        Me.CheckBox576.Name = "CheckBox576"
        Me.CheckBox576.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox576.Text = "容"
        '
        'CheckBox582
        '
        Me.CheckBox582.Location = New System.Drawing.Point(412, 224)
        Me.CheckBox582.Name = "CheckBox582"
        Me.CheckBox582.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox582.Text = "容"
        '
        'CheckBox575
        '
        Me.CheckBox575.Location = New System.Drawing.Point(412, 56)
        Me.CheckBox575.Name = "CheckBox575"
        Me.CheckBox575.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox575.Text = "容"
        '
        'CheckBox581
        '
        Me.CheckBox581.Location = New System.Drawing.Point(412, 200)
        Me.CheckBox581.Name = "CheckBox581"
        Me.CheckBox581.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox581.Text = "容"
        '
        'CheckBox574
        '
        Me.CheckBox574.Location = New System.Drawing.Point(412, 32)
        Me.CheckBox574.Name = "CheckBox574"
        Me.CheckBox574.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox574.Text = "容"
        '
        'Label207
        '
        Me.Label207.Location = New System.Drawing.Point(113, 179)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(126, 16)
        Me.Label207.Text = ""
        '
        'Label235
        '
        Me.Label235.Location = New System.Drawing.Point(255, 3)
        Me.Label235.Name = "Label235"
        Me.Label235.AutoSize = True
        Me.Label235.Text = ""
        '
        'Label213
        '
        Me.Label213.Location = New System.Drawing.Point(263, 3)
        Me.Label213.Name = "Label213"
        Me.Label213.AutoSize = True
        Me.Label213.Text = ""
        '
        'Label234
        '
        Me.Label234.Location = New System.Drawing.Point(243, 323)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(126, 16)
        Me.Label234.Text = ""
        '
        'Label206
        '
        Me.Label206.Location = New System.Drawing.Point(113, 131)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(126, 16)
        Me.Label206.Text = ""
        '
        'Label233
        '
        Me.Label233.Location = New System.Drawing.Point(271, 3)
        Me.Label233.Name = "Label233"
        Me.Label233.AutoSize = True
        Me.Label233.Text = ""
        '
        'Label212
        '
        Me.Label212.Location = New System.Drawing.Point(279, 3)
        Me.Label212.Name = "Label212"
        Me.Label212.AutoSize = True
        Me.Label212.Text = ""
        '
        'Label232
        '
        Me.Label232.Location = New System.Drawing.Point(243, 299)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(126, 16)
        Me.Label232.Text = ""
        '
        'Label205
        '
        Me.Label205.Location = New System.Drawing.Point(113, 155)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(126, 16)
        Me.Label205.Text = ""
        '
        'Label231
        '
        Me.Label231.Location = New System.Drawing.Point(287, 3)
        Me.Label231.Name = "Label231"
        Me.Label231.AutoSize = True
        Me.Label231.Text = ""
        '
        'Label211
        '
        Me.Label211.Location = New System.Drawing.Point(295, 3)
        Me.Label211.Name = "Label211"
        Me.Label211.AutoSize = True
        Me.Label211.Text = ""
        '
        'Label230
        '
        Me.Label230.Location = New System.Drawing.Point(243, 275)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(126, 16)
        Me.Label230.Text = ""
        '
        'Label204
        '
        Me.Label204.Location = New System.Drawing.Point(113, 107)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(126, 16)
        Me.Label204.Text = ""
        '
        'Label229
        '
        Me.Label229.Location = New System.Drawing.Point(303, 3)
        Me.Label229.Name = "Label229"
        Me.Label229.AutoSize = True
        Me.Label229.Text = ""
        '
        'Label210
        '
        Me.Label210.Location = New System.Drawing.Point(311, 3)
        Me.Label210.Name = "Label210"
        Me.Label210.AutoSize = True
        Me.Label210.Text = ""
        '
        'Label228
        '
        Me.Label228.Location = New System.Drawing.Point(243, 251)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(126, 16)
        Me.Label228.Text = ""
        '
        'Label203
        '
        Me.Label203.Location = New System.Drawing.Point(113, 83)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(126, 16)
        Me.Label203.Text = ""
        '
        'Label227
        '
        Me.Label227.Location = New System.Drawing.Point(319, 3)
        Me.Label227.Name = "Label227"
        Me.Label227.AutoSize = True
        Me.Label227.Text = ""
        '
        'Label209
        '
        Me.Label209.Location = New System.Drawing.Point(327, 3)
        Me.Label209.Name = "Label209"
        Me.Label209.AutoSize = True
        Me.Label209.Text = ""
        '
        'Label226
        '
        Me.Label226.Location = New System.Drawing.Point(113, 227)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(126, 16)
        Me.Label226.Text = ""
        '
        'Label202
        '
        Me.Label202.Location = New System.Drawing.Point(113, 59)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(126, 16)
        Me.Label202.Text = ""
        '
        'Label225
        '
        Me.Label225.Location = New System.Drawing.Point(335, 3)
        Me.Label225.Name = "Label225"
        Me.Label225.AutoSize = True
        Me.Label225.Text = ""
        '
        'Label224
        '
        Me.Label224.Location = New System.Drawing.Point(113, 203)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(126, 16)
        Me.Label224.Text = ""
        '
        'Label208
        '
        Me.Label208.Location = New System.Drawing.Point(343, 3)
        Me.Label208.Name = "Label208"
        Me.Label208.AutoSize = True
        Me.Label208.Text = ""
        '
        'Label201
        '
        Me.Label201.Location = New System.Drawing.Point(113, 35)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(126, 16)
        Me.Label201.Text = ""
        '
        'Label196
        '
        Me.Label196.Location = New System.Drawing.Point(3, 227)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(106, 16)
        Me.Label196.Text = "单位置杀号"
        '
        'Label197
        '
        Me.Label197.Location = New System.Drawing.Point(3, 251)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(106, 16)
        Me.Label197.Text = "二码反杀"
        '
        'Label198
        '
        Me.Label198.Location = New System.Drawing.Point(3, 275)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(106, 16)
        Me.Label198.Text = "形态反杀"
        '
        'Label199
        '
        Me.Label199.Location = New System.Drawing.Point(3, 299)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(106, 16)
        Me.Label199.Text = "和尾反杀"
        '
        'Label200
        '
        Me.Label200.Location = New System.Drawing.Point(3, 323)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(106, 16)
        Me.Label200.Text = "差值反杀"
        '
        'Label188
        '
        Me.Label188.Location = New System.Drawing.Point(3, 35)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(106, 16)
        Me.Label188.Text = "二码杀号"
        '
        'Label189
        '
        Me.Label189.Location = New System.Drawing.Point(3, 59)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(106, 16)
        Me.Label189.Text = "二码杀和值"
        '
        'Label190
        '
        Me.Label190.Location = New System.Drawing.Point(3, 83)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(106, 16)
        Me.Label190.Text = "三码杀号"
        '
        'Label191
        '
        Me.Label191.Location = New System.Drawing.Point(3, 107)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(106, 16)
        Me.Label191.Text = "三码杀和值"
        '
        'Label192
        '
        Me.Label192.Location = New System.Drawing.Point(3, 131)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(106, 16)
        Me.Label192.Text = "尾杀值"
        '
        'Label193
        '
        Me.Label193.Location = New System.Drawing.Point(3, 155)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(106, 16)
        Me.Label193.Text = "四杀点(一)"
        '
        'Label194
        '
        Me.Label194.Location = New System.Drawing.Point(3, 179)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(106, 16)
        Me.Label194.Text = "四杀点(二)"
        '
        'Label195
        '
        Me.Label195.Location = New System.Drawing.Point(3, 203)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(106, 16)
        Me.Label195.Text = "条件杀号"
        '
        'Tab_dan
        '
        Me.Tab_dan.Controls.Add(Me.Button241)
        Me.Tab_dan.Controls.Add(Me.GroupBox43)
        Me.Tab_dan.Controls.Add(Me.GroupBox41)
        Me.Tab_dan.Controls.Add(Me.GroupBox1)
        Me.Tab_dan.Name = "Tab_dan"
        Me.Tab_dan.AutoScroll = True
        Me.Tab_dan.Text = "胆杀定位"
        '
        'Button241
        '
        Me.Button241.Location = New System.Drawing.Point(3, 3)
        Me.Button241.Name = "Button241"
        Me.Button241.Size = New System.Drawing.Size(40, 23)
        Me.Button241.Text = "清空"
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.Button212)
        Me.GroupBox43.Controls.Add(Me.Button211)
        Me.GroupBox43.Controls.Add(Me.Button210)
        Me.GroupBox43.Controls.Add(Me.CheckBox190)
        Me.GroupBox43.Controls.Add(Me.CheckBox191)
        Me.GroupBox43.Controls.Add(Me.CheckBox184)
        Me.GroupBox43.Controls.Add(Me.Label15)
        Me.GroupBox43.Controls.Add(Me.Label16)
        Me.GroupBox43.Controls.Add(Me.Label17)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_g_4)
        Me.GroupBox43.Controls.Add(Me.Btn_dwdan_g_selcln)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_b_0)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_s_4)
        Me.GroupBox43.Controls.Add(Me.Btn_dwdan_s_selcln)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_g_5)
        Me.GroupBox43.Controls.Add(Me.Btn_dwdan_b_selcln)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_s_5)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_b_2)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_b_1)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_g_6)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_b_5)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_b_3)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_s_6)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_g_7)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_b_4)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_b_9)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_g_8)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_b_8)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_g_9)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_g_0)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_b_6)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_g_3)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_b_7)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_s_7)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_s_0)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_s_2)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_g_1)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_g_2)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_s_1)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_s_3)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_s_9)
        Me.GroupBox43.Controls.Add(Me.C_dwdan_s_8)
        Me.GroupBox43.Location = New System.Drawing.Point(47, 3)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Size = New System.Drawing.Size(454, 136)
        Me.GroupBox43.Text = "定位胆码"
        '
        'Button212
        '
        Me.Button212.Location = New System.Drawing.Point(6, 18)
        Me.Button212.Name = "Button212"
        Me.Button212.Size = New System.Drawing.Size(40, 23)
        Me.Button212.Text = "历史"
        '
        'Button211
        '
        Me.Button211.Location = New System.Drawing.Point(50, 18)
        Me.Button211.Name = "Button211"
        Me.Button211.Size = New System.Drawing.Size(40, 23)
        Me.Button211.Text = "历史"
        '
        'Button210
        '
        Me.Button210.Location = New System.Drawing.Point(94, 18)
        Me.Button210.Name = "Button210"
        Me.Button210.Size = New System.Drawing.Size(40, 23)
        Me.Button210.Text = "历史"
        '
        'CheckBox190
        '
        Me.CheckBox190.Location = New System.Drawing.Point(399, 99)
        Me.CheckBox190.Name = "CheckBox190"
        Me.CheckBox190.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox190.Text = "容错"
        '
        'CheckBox191
        '
        Me.CheckBox191.Location = New System.Drawing.Point(399, 45)
        Me.CheckBox191.Name = "CheckBox191"
        Me.CheckBox191.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox191.Text = "容错"
        '
        'CheckBox184
        '
        Me.CheckBox184.Location = New System.Drawing.Point(399, 72)
        Me.CheckBox184.Name = "CheckBox184"
        Me.CheckBox184.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox184.Text = "容错"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(6, 45)
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.Label15.Text = "百位"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(6, 72)
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.Label16.Text = "十位"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(6, 99)
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.Label17.Text = "个位"
        '
        'C_dwdan_g_4
        '
        Me.C_dwdan_g_4.Location = New System.Drawing.Point(171, 99)
        Me.C_dwdan_g_4.Name = "C_dwdan_g_4"
        Me.C_dwdan_g_4.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_g_4.Text = "4"
        '
        'Btn_dwdan_g_selcln
        '
        Me.Btn_dwdan_g_selcln.Location = New System.Drawing.Point(369, 99)
        Me.Btn_dwdan_g_selcln.Name = "Btn_dwdan_g_selcln"
        Me.Btn_dwdan_g_selcln.Size = New System.Drawing.Size(27, 23)
        Me.Btn_dwdan_g_selcln.Text = "全"
        '
        'C_dwdan_b_0
        '
        Me.C_dwdan_b_0.Location = New System.Drawing.Point(39, 45)
        Me.C_dwdan_b_0.Name = "C_dwdan_b_0"
        Me.C_dwdan_b_0.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_b_0.Text = "0"
        '
        'C_dwdan_s_4
        '
        Me.C_dwdan_s_4.Location = New System.Drawing.Point(171, 72)
        Me.C_dwdan_s_4.Name = "C_dwdan_s_4"
        Me.C_dwdan_s_4.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_s_4.Text = "4"
        '
        'Btn_dwdan_s_selcln
        '
        Me.Btn_dwdan_s_selcln.Location = New System.Drawing.Point(369, 72)
        Me.Btn_dwdan_s_selcln.Name = "Btn_dwdan_s_selcln"
        Me.Btn_dwdan_s_selcln.Size = New System.Drawing.Size(27, 23)
        Me.Btn_dwdan_s_selcln.Text = "全"
        '
        'C_dwdan_g_5
        '
        Me.C_dwdan_g_5.Location = New System.Drawing.Point(204, 99)
        Me.C_dwdan_g_5.Name = "C_dwdan_g_5"
        Me.C_dwdan_g_5.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_g_5.Text = "5"
        '
        'Btn_dwdan_b_selcln
        '
        Me.Btn_dwdan_b_selcln.Location = New System.Drawing.Point(369, 45)
        Me.Btn_dwdan_b_selcln.Name = "Btn_dwdan_b_selcln"
        Me.Btn_dwdan_b_selcln.Size = New System.Drawing.Size(27, 23)
        Me.Btn_dwdan_b_selcln.Text = "全"
        '
        'C_dwdan_s_5
        '
        Me.C_dwdan_s_5.Location = New System.Drawing.Point(204, 72)
        Me.C_dwdan_s_5.Name = "C_dwdan_s_5"
        Me.C_dwdan_s_5.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_s_5.Text = "5"
        '
        'C_dwdan_b_2
        '
        Me.C_dwdan_b_2.Location = New System.Drawing.Point(105, 45)
        Me.C_dwdan_b_2.Name = "C_dwdan_b_2"
        Me.C_dwdan_b_2.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_b_2.Text = "2"
        '
        'C_dwdan_b_1
        '
        Me.C_dwdan_b_1.Location = New System.Drawing.Point(72, 45)
        Me.C_dwdan_b_1.Name = "C_dwdan_b_1"
        Me.C_dwdan_b_1.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_b_1.Text = "1"
        '
        'C_dwdan_g_6
        '
        Me.C_dwdan_g_6.Location = New System.Drawing.Point(237, 99)
        Me.C_dwdan_g_6.Name = "C_dwdan_g_6"
        Me.C_dwdan_g_6.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_g_6.Text = "6"
        '
        'C_dwdan_b_5
        '
        Me.C_dwdan_b_5.Location = New System.Drawing.Point(204, 45)
        Me.C_dwdan_b_5.Name = "C_dwdan_b_5"
        Me.C_dwdan_b_5.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_b_5.Text = "5"
        '
        'C_dwdan_b_3
        '
        Me.C_dwdan_b_3.Location = New System.Drawing.Point(138, 45)
        Me.C_dwdan_b_3.Name = "C_dwdan_b_3"
        Me.C_dwdan_b_3.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_b_3.Text = "3"
        '
        'C_dwdan_s_6
        '
        Me.C_dwdan_s_6.Location = New System.Drawing.Point(237, 72)
        Me.C_dwdan_s_6.Name = "C_dwdan_s_6"
        Me.C_dwdan_s_6.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_s_6.Text = "6"
        '
        'C_dwdan_g_7
        '
        Me.C_dwdan_g_7.Location = New System.Drawing.Point(270, 99)
        Me.C_dwdan_g_7.Name = "C_dwdan_g_7"
        Me.C_dwdan_g_7.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_g_7.Text = "7"
        '
        'C_dwdan_b_4
        '
        Me.C_dwdan_b_4.Location = New System.Drawing.Point(171, 45)
        Me.C_dwdan_b_4.Name = "C_dwdan_b_4"
        Me.C_dwdan_b_4.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_b_4.Text = "4"
        '
        'C_dwdan_b_9
        '
        Me.C_dwdan_b_9.Location = New System.Drawing.Point(336, 45)
        Me.C_dwdan_b_9.Name = "C_dwdan_b_9"
        Me.C_dwdan_b_9.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_b_9.Text = "9"
        '
        'C_dwdan_g_8
        '
        Me.C_dwdan_g_8.Location = New System.Drawing.Point(303, 99)
        Me.C_dwdan_g_8.Name = "C_dwdan_g_8"
        Me.C_dwdan_g_8.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_g_8.Text = "8"
        '
        'C_dwdan_b_8
        '
        Me.C_dwdan_b_8.Location = New System.Drawing.Point(303, 45)
        Me.C_dwdan_b_8.Name = "C_dwdan_b_8"
        Me.C_dwdan_b_8.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_b_8.Text = "8"
        '
        'C_dwdan_g_9
        '
        Me.C_dwdan_g_9.Location = New System.Drawing.Point(336, 99)
        Me.C_dwdan_g_9.Name = "C_dwdan_g_9"
        Me.C_dwdan_g_9.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_g_9.Text = "9"
        '
        'C_dwdan_g_0
        '
        Me.C_dwdan_g_0.Location = New System.Drawing.Point(39, 99)
        Me.C_dwdan_g_0.Name = "C_dwdan_g_0"
        Me.C_dwdan_g_0.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_g_0.Text = "0"
        '
        'C_dwdan_b_6
        '
        Me.C_dwdan_b_6.Location = New System.Drawing.Point(237, 45)
        Me.C_dwdan_b_6.Name = "C_dwdan_b_6"
        Me.C_dwdan_b_6.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_b_6.Text = "6"
        '
        'C_dwdan_g_3
        '
        Me.C_dwdan_g_3.Location = New System.Drawing.Point(138, 99)
        Me.C_dwdan_g_3.Name = "C_dwdan_g_3"
        Me.C_dwdan_g_3.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_g_3.Text = "3"
        '
        'C_dwdan_b_7
        '
        Me.C_dwdan_b_7.Location = New System.Drawing.Point(270, 45)
        Me.C_dwdan_b_7.Name = "C_dwdan_b_7"
        Me.C_dwdan_b_7.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_b_7.Text = "7"
        '
        'C_dwdan_s_7
        '
        Me.C_dwdan_s_7.Location = New System.Drawing.Point(270, 72)
        Me.C_dwdan_s_7.Name = "C_dwdan_s_7"
        Me.C_dwdan_s_7.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_s_7.Text = "7"
        '
        'C_dwdan_s_0
        '
        Me.C_dwdan_s_0.Location = New System.Drawing.Point(39, 72)
        Me.C_dwdan_s_0.Name = "C_dwdan_s_0"
        Me.C_dwdan_s_0.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_s_0.Text = "0"
        '
        'C_dwdan_s_2
        '
        Me.C_dwdan_s_2.Location = New System.Drawing.Point(105, 72)
        Me.C_dwdan_s_2.Name = "C_dwdan_s_2"
        Me.C_dwdan_s_2.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_s_2.Text = "2"
        '
        'C_dwdan_g_1
        '
        Me.C_dwdan_g_1.Location = New System.Drawing.Point(72, 99)
        Me.C_dwdan_g_1.Name = "C_dwdan_g_1"
        Me.C_dwdan_g_1.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_g_1.Text = "1"
        '
        'C_dwdan_g_2
        '
        Me.C_dwdan_g_2.Location = New System.Drawing.Point(105, 99)
        Me.C_dwdan_g_2.Name = "C_dwdan_g_2"
        Me.C_dwdan_g_2.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_g_2.Text = "2"
        '
        'C_dwdan_s_1
        '
        Me.C_dwdan_s_1.Location = New System.Drawing.Point(72, 72)
        Me.C_dwdan_s_1.Name = "C_dwdan_s_1"
        Me.C_dwdan_s_1.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_s_1.Text = "1"
        '
        'C_dwdan_s_3
        '
        Me.C_dwdan_s_3.Location = New System.Drawing.Point(138, 72)
        Me.C_dwdan_s_3.Name = "C_dwdan_s_3"
        Me.C_dwdan_s_3.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_s_3.Text = "3"
        '
        'C_dwdan_s_9
        '
        Me.C_dwdan_s_9.Location = New System.Drawing.Point(336, 72)
        Me.C_dwdan_s_9.Name = "C_dwdan_s_9"
        Me.C_dwdan_s_9.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_s_9.Text = "9"
        '
        'C_dwdan_s_8
        '
        Me.C_dwdan_s_8.Location = New System.Drawing.Point(303, 72)
        Me.C_dwdan_s_8.Name = "C_dwdan_s_8"
        Me.C_dwdan_s_8.Size = New System.Drawing.Size(30, 18)
        Me.C_dwdan_s_8.Text = "8"
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.Chk_dan2_0)
        Me.GroupBox41.Controls.Add(Me.Chk_dan2_1)
        Me.GroupBox41.Controls.Add(Me.Chk_dan2_2)
        Me.GroupBox41.Controls.Add(Me.CheckBox180)
        Me.GroupBox41.Controls.Add(Me.Btn_d4_c_selcln)
        Me.GroupBox41.Controls.Add(Me.Chk_dan2_9)
        Me.GroupBox41.Controls.Add(Me.Chk_dan2_8)
        Me.GroupBox41.Controls.Add(Me.Chk_dan2_3)
        Me.GroupBox41.Controls.Add(Me.Chk_dan2_4)
        Me.GroupBox41.Controls.Add(Me.Chk_dan2_7)
        Me.GroupBox41.Controls.Add(Me.Chk_dan2_6)
        Me.GroupBox41.Controls.Add(Me.Chk_dan2_5)
        Me.GroupBox41.Location = New System.Drawing.Point(3, 145)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(421, 55)
        Me.GroupBox41.Text = "杀码"
        '
        'Chk_dan2_0
        '
        Me.Chk_dan2_0.Location = New System.Drawing.Point(6, 18)
        Me.Chk_dan2_0.Name = "Chk_dan2_0"
        Me.Chk_dan2_0.Size = New System.Drawing.Size(30, 18)
        Me.Chk_dan2_0.Text = "0"
        '
        'Chk_dan2_1
        '
        Me.Chk_dan2_1.Location = New System.Drawing.Point(39, 18)
        Me.Chk_dan2_1.Name = "Chk_dan2_1"
        Me.Chk_dan2_1.Size = New System.Drawing.Size(30, 18)
        Me.Chk_dan2_1.Text = "1"
        '
        'Chk_dan2_2
        '
        Me.Chk_dan2_2.Location = New System.Drawing.Point(72, 18)
        Me.Chk_dan2_2.Name = "Chk_dan2_2"
        Me.Chk_dan2_2.Size = New System.Drawing.Size(30, 18)
        Me.Chk_dan2_2.Text = "2"
        '
        'CheckBox180
        '
        Me.CheckBox180.Location = New System.Drawing.Point(366, 18)
        Me.CheckBox180.Name = "CheckBox180"
        Me.CheckBox180.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox180.Text = "容错"
        '
        'Btn_d4_c_selcln
        '
        Me.Btn_d4_c_selcln.Location = New System.Drawing.Point(336, 18)
        Me.Btn_d4_c_selcln.Name = "Btn_d4_c_selcln"
        Me.Btn_d4_c_selcln.Size = New System.Drawing.Size(27, 23)
        Me.Btn_d4_c_selcln.Text = "全"
        '
        'Chk_dan2_9
        '
        Me.Chk_dan2_9.Location = New System.Drawing.Point(303, 18)
        Me.Chk_dan2_9.Name = "Chk_dan2_9"
        Me.Chk_dan2_9.Size = New System.Drawing.Size(30, 18)
        Me.Chk_dan2_9.Text = "9"
        '
        'Chk_dan2_8
        '
        Me.Chk_dan2_8.Location = New System.Drawing.Point(270, 18)
        Me.Chk_dan2_8.Name = "Chk_dan2_8"
        Me.Chk_dan2_8.Size = New System.Drawing.Size(30, 18)
        Me.Chk_dan2_8.Text = "8"
        '
        'Chk_dan2_3
        '
        Me.Chk_dan2_3.Location = New System.Drawing.Point(105, 18)
        Me.Chk_dan2_3.Name = "Chk_dan2_3"
        Me.Chk_dan2_3.Size = New System.Drawing.Size(30, 18)
        Me.Chk_dan2_3.Text = "3"
        '
        'Chk_dan2_4
        '
        Me.Chk_dan2_4.Location = New System.Drawing.Point(138, 18)
        Me.Chk_dan2_4.Name = "Chk_dan2_4"
        Me.Chk_dan2_4.Size = New System.Drawing.Size(30, 18)
        Me.Chk_dan2_4.Text = "4"
        '
        'Chk_dan2_7
        '
        Me.Chk_dan2_7.Location = New System.Drawing.Point(237, 18)
        Me.Chk_dan2_7.Name = "Chk_dan2_7"
        Me.Chk_dan2_7.Size = New System.Drawing.Size(30, 18)
        Me.Chk_dan2_7.Text = "7"
        '
        'Chk_dan2_6
        '
        Me.Chk_dan2_6.Location = New System.Drawing.Point(204, 18)
        Me.Chk_dan2_6.Name = "Chk_dan2_6"
        Me.Chk_dan2_6.Size = New System.Drawing.Size(30, 18)
        Me.Chk_dan2_6.Text = "6"
        '
        'Chk_dan2_5
        '
        Me.Chk_dan2_5.Location = New System.Drawing.Point(171, 18)
        Me.Chk_dan2_5.Name = "Chk_dan2_5"
        Me.Chk_dan2_5.Size = New System.Drawing.Size(30, 18)
        Me.Chk_dan2_5.Text = "5"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox173)
        Me.GroupBox1.Controls.Add(Me.Btn_d1_selcln)
        Me.GroupBox1.Controls.Add(Me.Chk_dan1_0)
        Me.GroupBox1.Controls.Add(Me.Chk_dan1_1)
        Me.GroupBox1.Controls.Add(Me.Chk_dan1_2)
        Me.GroupBox1.Controls.Add(Me.Chk_dan1_9)
        Me.GroupBox1.Controls.Add(Me.Chk_dan1_8)
        Me.GroupBox1.Controls.Add(Me.Chk_dan1_3)
        Me.GroupBox1.Controls.Add(Me.Chk_dan1_7)
        Me.GroupBox1.Controls.Add(Me.Chk_dan1_6)
        Me.GroupBox1.Controls.Add(Me.Chk_dan1_5)
        Me.GroupBox1.Controls.Add(Me.Chk_dan1_4)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 206)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(421, 55)
        Me.GroupBox1.Text = "胆码"
        '
        'CheckBox173
        '
        Me.CheckBox173.Location = New System.Drawing.Point(366, 18)
        Me.CheckBox173.Name = "CheckBox173"
        Me.CheckBox173.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox173.Text = "容错"
        '
        'Btn_d1_selcln
        '
        Me.Btn_d1_selcln.Location = New System.Drawing.Point(336, 18)
        Me.Btn_d1_selcln.Name = "Btn_d1_selcln"
        Me.Btn_d1_selcln.Size = New System.Drawing.Size(27, 23)
        Me.Btn_d1_selcln.Text = "全"
        '
        'Chk_dan1_0
        '
        Me.Chk_dan1_0.Location = New System.Drawing.Point(6, 18)
        Me.Chk_dan1_0.Name = "Chk_dan1_0"
        Me.Chk_dan1_0.Size = New System.Drawing.Size(30, 18)
        Me.Chk_dan1_0.Text = "0"
        '
        'Chk_dan1_1
        '
        Me.Chk_dan1_1.Location = New System.Drawing.Point(39, 18)
        Me.Chk_dan1_1.Name = "Chk_dan1_1"
        Me.Chk_dan1_1.Size = New System.Drawing.Size(30, 18)
        Me.Chk_dan1_1.Text = "1"
        '
        'Chk_dan1_2
        '
        Me.Chk_dan1_2.Location = New System.Drawing.Point(72, 18)
        Me.Chk_dan1_2.Name = "Chk_dan1_2"
        Me.Chk_dan1_2.Size = New System.Drawing.Size(30, 18)
        Me.Chk_dan1_2.Text = "2"
        '
        'Chk_dan1_9
        '
        Me.Chk_dan1_9.Location = New System.Drawing.Point(303, 18)
        Me.Chk_dan1_9.Name = "Chk_dan1_9"
        Me.Chk_dan1_9.Size = New System.Drawing.Size(30, 18)
        Me.Chk_dan1_9.Text = "9"
        '
        'Chk_dan1_8
        '
        Me.Chk_dan1_8.Location = New System.Drawing.Point(270, 18)
        Me.Chk_dan1_8.Name = "Chk_dan1_8"
        Me.Chk_dan1_8.Size = New System.Drawing.Size(30, 18)
        Me.Chk_dan1_8.Text = "8"
        '
        'Chk_dan1_3
        '
        Me.Chk_dan1_3.Location = New System.Drawing.Point(105, 18)
        Me.Chk_dan1_3.Name = "Chk_dan1_3"
        Me.Chk_dan1_3.Size = New System.Drawing.Size(30, 18)
        Me.Chk_dan1_3.Text = "3"
        '
        'Chk_dan1_7
        '
        Me.Chk_dan1_7.Location = New System.Drawing.Point(237, 18)
        Me.Chk_dan1_7.Name = "Chk_dan1_7"
        Me.Chk_dan1_7.Size = New System.Drawing.Size(30, 18)
        Me.Chk_dan1_7.Text = "7"
        '
        'Chk_dan1_6
        '
        Me.Chk_dan1_6.Location = New System.Drawing.Point(204, 18)
        Me.Chk_dan1_6.Name = "Chk_dan1_6"
        Me.Chk_dan1_6.Size = New System.Drawing.Size(30, 18)
        Me.Chk_dan1_6.Text = "6"
        '
        'Chk_dan1_5
        '
        Me.Chk_dan1_5.Location = New System.Drawing.Point(171, 18)
        Me.Chk_dan1_5.Name = "Chk_dan1_5"
        Me.Chk_dan1_5.Size = New System.Drawing.Size(30, 18)
        Me.Chk_dan1_5.Text = "5"
        '
        'Chk_dan1_4
        '
        Me.Chk_dan1_4.Location = New System.Drawing.Point(138, 18)
        Me.Chk_dan1_4.Name = "Chk_dan1_4"
        Me.Chk_dan1_4.Size = New System.Drawing.Size(30, 18)
        Me.Chk_dan1_4.Text = "4"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Button218)
        Me.TabPage7.Controls.Add(Me.Button217)
        Me.TabPage7.Controls.Add(Me.Button216)
        Me.TabPage7.Controls.Add(Me.Button215)
        Me.TabPage7.Controls.Add(Me.Button214)
        Me.TabPage7.Controls.Add(Me.Button213)
        Me.TabPage7.Controls.Add(Me.CheckBox557)
        Me.TabPage7.Controls.Add(Me.Button186)
        Me.TabPage7.Controls.Add(Me.Chk_nums_sel_sun1)
        Me.TabPage7.Controls.Add(Me.Chk_nums_sel_chang0)
        Me.TabPage7.Controls.Add(Me.CheckBox556)
        Me.TabPage7.Controls.Add(Me.CheckBox555)
        Me.TabPage7.Controls.Add(Me.Chk_nums_sel_sun0)
        Me.TabPage7.Controls.Add(Me.Chk_nums_sel_sun2)
        Me.TabPage7.Controls.Add(Me.CheckBox554)
        Me.TabPage7.Controls.Add(Me.Chk_nums_sel_chang1)
        Me.TabPage7.Controls.Add(Me.Chk_nums_sel_sun3)
        Me.TabPage7.Controls.Add(Me.Button184)
        Me.TabPage7.Controls.Add(Me.Chk_nums_sel_da0)
        Me.TabPage7.Controls.Add(Me.Btn_nums_cln_sun)
        Me.TabPage7.Controls.Add(Me.CheckBox551)
        Me.TabPage7.Controls.Add(Me.Chk_nums_sel_chang2)
        Me.TabPage7.Controls.Add(Me.CheckBox207)
        Me.TabPage7.Controls.Add(Me.Chk_nums_sel_da1)
        Me.TabPage7.Controls.Add(Me.Chk_nums_sel_chang3)
        Me.TabPage7.Controls.Add(Me.Chk_nums_sel_zi0)
        Me.TabPage7.Controls.Add(Me.Btn_nums_cln_chang)
        Me.TabPage7.Controls.Add(Me.Chk_nums_sel_da2)
        Me.TabPage7.Controls.Add(Me.CheckBox206)
        Me.TabPage7.Controls.Add(Me.Chk_nums_sel_zi1)
        Me.TabPage7.Controls.Add(Me.Chk_nums_sel_da3)
        Me.TabPage7.Controls.Add(Me.Label168)
        Me.TabPage7.Controls.Add(Me.Label167)
        Me.TabPage7.Controls.Add(Me.Label166)
        Me.TabPage7.Controls.Add(Me.Label165)
        Me.TabPage7.Controls.Add(Me.Btn_nums_cln_da)
        Me.TabPage7.Controls.Add(Me.Label164)
        Me.TabPage7.Controls.Add(Me.CheckBox205)
        Me.TabPage7.Controls.Add(Me.Chk_nums_sel_zi2)
        Me.TabPage7.Controls.Add(Me.Label296)
        Me.TabPage7.Controls.Add(Me.Label19)
        Me.TabPage7.Controls.Add(Me.Chk_nums_sel_zi3)
        Me.TabPage7.Controls.Add(Me.Chk_nums_sel_ji0)
        Me.TabPage7.Controls.Add(Me.Btn_nums_cln_zi)
        Me.TabPage7.Controls.Add(Me.Chk_nums_sel_ji1)
        Me.TabPage7.Controls.Add(Me.CheckBox200)
        Me.TabPage7.Controls.Add(Me.Chk_nums_sel_ji2)
        Me.TabPage7.Controls.Add(Me.Chk_nums_sel_ji3)
        Me.TabPage7.Controls.Add(Me.Btn_nums_cln_ji)
        Me.TabPage7.Controls.Add(Me.CheckBox192)
        Me.TabPage7.Controls.Add(Me.GroupBox8)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.AutoScroll = True
        Me.TabPage7.Text = "数字特征"
        '
        'Button218
        '
        Me.Button218.Location = New System.Drawing.Point(188, 224)
        Me.Button218.Name = "Button218"
        Me.Button218.Size = New System.Drawing.Size(40, 23)
        Me.Button218.Text = "历史"
        '
        'Button217
        '
        Me.Button217.Location = New System.Drawing.Point(194, 197)
        Me.Button217.Name = "Button217"
        Me.Button217.Size = New System.Drawing.Size(40, 23)
        Me.Button217.Text = "历史"
        '
        'Button216
        '
        Me.Button216.Location = New System.Drawing.Point(194, 170)
        Me.Button216.Name = "Button216"
        Me.Button216.Size = New System.Drawing.Size(40, 23)
        Me.Button216.Text = "历史"
        '
        'Button215
        '
        Me.Button215.Location = New System.Drawing.Point(194, 143)
        Me.Button215.Name = "Button215"
        Me.Button215.Size = New System.Drawing.Size(40, 23)
        Me.Button215.Text = "历史"
        '
        'Button214
        '
        Me.Button214.Location = New System.Drawing.Point(194, 116)
        Me.Button214.Name = "Button214"
        Me.Button214.Size = New System.Drawing.Size(40, 23)
        Me.Button214.Text = "历史"
        '
        'Button213
        '
        Me.Button213.Location = New System.Drawing.Point(194, 89)
        Me.Button213.Name = "Button213"
        Me.Button213.Size = New System.Drawing.Size(40, 23)
        Me.Button213.Text = "历史"
        '
        'CheckBox557
        '
        Me.CheckBox557.Location = New System.Drawing.Point(89, 224)
        Me.CheckBox557.Name = "CheckBox557"
        Me.CheckBox557.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox557.Text = "1"
        '
        'Button186
        '
        Me.Button186.Location = New System.Drawing.Point(3, 3)
        Me.Button186.Name = "Button186"
        Me.Button186.Size = New System.Drawing.Size(40, 23)
        Me.Button186.Text = "清空"
        '
        'Chk_nums_sel_sun1
        '
        Me.Chk_nums_sel_sun1.Location = New System.Drawing.Point(95, 197)
        Me.Chk_nums_sel_sun1.Name = "Chk_nums_sel_sun1"
        Me.Chk_nums_sel_sun1.Size = New System.Drawing.Size(30, 18)
        Me.Chk_nums_sel_sun1.Text = "1"
        '
        'Chk_nums_sel_chang0
        '
        Me.Chk_nums_sel_chang0.Location = New System.Drawing.Point(62, 170)
        Me.Chk_nums_sel_chang0.Name = "Chk_nums_sel_chang0"
        Me.Chk_nums_sel_chang0.Size = New System.Drawing.Size(30, 18)
        Me.Chk_nums_sel_chang0.Text = "0"
        '
        'CheckBox556
        '
        Me.CheckBox556.Location = New System.Drawing.Point(56, 224)
        Me.CheckBox556.Name = "CheckBox556"
        Me.CheckBox556.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox556.Text = "0"
        '
        'CheckBox555
        '
        Me.CheckBox555.Location = New System.Drawing.Point(122, 224)
        Me.CheckBox555.Name = "CheckBox555"
        Me.CheckBox555.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox555.Text = "2"
        '
        'Chk_nums_sel_sun0
        '
        Me.Chk_nums_sel_sun0.Location = New System.Drawing.Point(62, 197)
        Me.Chk_nums_sel_sun0.Name = "Chk_nums_sel_sun0"
        Me.Chk_nums_sel_sun0.Size = New System.Drawing.Size(30, 18)
        Me.Chk_nums_sel_sun0.Text = "0"
        '
        'Chk_nums_sel_sun2
        '
        Me.Chk_nums_sel_sun2.Location = New System.Drawing.Point(128, 197)
        Me.Chk_nums_sel_sun2.Name = "Chk_nums_sel_sun2"
        Me.Chk_nums_sel_sun2.Size = New System.Drawing.Size(30, 18)
        Me.Chk_nums_sel_sun2.Text = "2"
        '
        'CheckBox554
        '
        Me.CheckBox554.Location = New System.Drawing.Point(155, 224)
        Me.CheckBox554.Name = "CheckBox554"
        Me.CheckBox554.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox554.Text = "3"
        '
        'Chk_nums_sel_chang1
        '
        Me.Chk_nums_sel_chang1.Location = New System.Drawing.Point(95, 170)
        Me.Chk_nums_sel_chang1.Name = "Chk_nums_sel_chang1"
        Me.Chk_nums_sel_chang1.Size = New System.Drawing.Size(30, 18)
        Me.Chk_nums_sel_chang1.Text = "1"
        '
        'Chk_nums_sel_sun3
        '
        Me.Chk_nums_sel_sun3.Location = New System.Drawing.Point(161, 197)
        Me.Chk_nums_sel_sun3.Name = "Chk_nums_sel_sun3"
        Me.Chk_nums_sel_sun3.Size = New System.Drawing.Size(30, 18)
        Me.Chk_nums_sel_sun3.Text = "3"
        '
        'Button184
        '
        Me.Button184.Location = New System.Drawing.Point(231, 224)
        Me.Button184.Name = "Button184"
        Me.Button184.Size = New System.Drawing.Size(27, 23)
        Me.Button184.Text = "全"
        '
        'Chk_nums_sel_da0
        '
        Me.Chk_nums_sel_da0.Location = New System.Drawing.Point(62, 143)
        Me.Chk_nums_sel_da0.Name = "Chk_nums_sel_da0"
        Me.Chk_nums_sel_da0.Size = New System.Drawing.Size(30, 18)
        Me.Chk_nums_sel_da0.Text = "0"
        '
        'Btn_nums_cln_sun
        '
        Me.Btn_nums_cln_sun.Location = New System.Drawing.Point(237, 197)
        Me.Btn_nums_cln_sun.Name = "Btn_nums_cln_sun"
        Me.Btn_nums_cln_sun.Size = New System.Drawing.Size(27, 23)
        Me.Btn_nums_cln_sun.Text = "全"
        '
        'CheckBox551
        '
        Me.CheckBox551.Location = New System.Drawing.Point(261, 224)
        Me.CheckBox551.Name = "CheckBox551"
        Me.CheckBox551.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox551.Text = "容错"
        '
        'Chk_nums_sel_chang2
        '
        Me.Chk_nums_sel_chang2.Location = New System.Drawing.Point(128, 170)
        Me.Chk_nums_sel_chang2.Name = "Chk_nums_sel_chang2"
        Me.Chk_nums_sel_chang2.Size = New System.Drawing.Size(30, 18)
        Me.Chk_nums_sel_chang2.Text = "2"
        '
        'CheckBox207
        '
        Me.CheckBox207.Location = New System.Drawing.Point(267, 197)
        Me.CheckBox207.Name = "CheckBox207"
        Me.CheckBox207.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox207.Text = "容错"
        '
        'Chk_nums_sel_da1
        '
        Me.Chk_nums_sel_da1.Location = New System.Drawing.Point(95, 143)
        Me.Chk_nums_sel_da1.Name = "Chk_nums_sel_da1"
        Me.Chk_nums_sel_da1.Size = New System.Drawing.Size(30, 18)
        Me.Chk_nums_sel_da1.Text = "1"
        '
        'Chk_nums_sel_chang3
        '
        Me.Chk_nums_sel_chang3.Location = New System.Drawing.Point(161, 170)
        Me.Chk_nums_sel_chang3.Name = "Chk_nums_sel_chang3"
        Me.Chk_nums_sel_chang3.Size = New System.Drawing.Size(30, 18)
        Me.Chk_nums_sel_chang3.Text = "3"
        '
        'Chk_nums_sel_zi0
        '
        Me.Chk_nums_sel_zi0.Location = New System.Drawing.Point(62, 116)
        Me.Chk_nums_sel_zi0.Name = "Chk_nums_sel_zi0"
        Me.Chk_nums_sel_zi0.Size = New System.Drawing.Size(30, 18)
        Me.Chk_nums_sel_zi0.Text = "0"
        '
        'Btn_nums_cln_chang
        '
        Me.Btn_nums_cln_chang.Location = New System.Drawing.Point(237, 170)
        Me.Btn_nums_cln_chang.Name = "Btn_nums_cln_chang"
        Me.Btn_nums_cln_chang.Size = New System.Drawing.Size(27, 23)
        Me.Btn_nums_cln_chang.Text = "全"
        '
        'Chk_nums_sel_da2
        '
        Me.Chk_nums_sel_da2.Location = New System.Drawing.Point(128, 143)
        Me.Chk_nums_sel_da2.Name = "Chk_nums_sel_da2"
        Me.Chk_nums_sel_da2.Size = New System.Drawing.Size(30, 18)
        Me.Chk_nums_sel_da2.Text = "2"
        '
        'CheckBox206
        '
        Me.CheckBox206.Location = New System.Drawing.Point(267, 170)
        Me.CheckBox206.Name = "CheckBox206"
        Me.CheckBox206.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox206.Text = "容错"
        '
        'Chk_nums_sel_zi1
        '
        Me.Chk_nums_sel_zi1.Location = New System.Drawing.Point(95, 116)
        Me.Chk_nums_sel_zi1.Name = "Chk_nums_sel_zi1"
        Me.Chk_nums_sel_zi1.Size = New System.Drawing.Size(30, 18)
        Me.Chk_nums_sel_zi1.Text = "1"
        '
        'Chk_nums_sel_da3
        '
        Me.Chk_nums_sel_da3.Location = New System.Drawing.Point(161, 143)
        Me.Chk_nums_sel_da3.Name = "Chk_nums_sel_da3"
        Me.Chk_nums_sel_da3.Size = New System.Drawing.Size(30, 18)
        Me.Chk_nums_sel_da3.Text = "3"
        '
        'Label168
        '
        Me.Label168.Location = New System.Drawing.Point(3, 197)
        Me.Label168.Name = "Label168"
        Me.Label168.AutoSize = True
        Me.Label168.Text = "阳号个数"
        '
        'Label167
        '
        Me.Label167.Location = New System.Drawing.Point(3, 170)
        Me.Label167.Name = "Label167"
        Me.Label167.AutoSize = True
        Me.Label167.Text = "传号个数"
        '
        'Label166
        '
        Me.Label166.Location = New System.Drawing.Point(3, 143)
        Me.Label166.Name = "Label166"
        Me.Label166.AutoSize = True
        Me.Label166.Text = "大号个数"
        '
        'Label165
        '
        Me.Label165.Location = New System.Drawing.Point(3, 116)
        Me.Label165.Name = "Label165"
        Me.Label165.AutoSize = True
        Me.Label165.Text = "质号个数"
        '
        'Btn_nums_cln_da
        '
        Me.Btn_nums_cln_da.Location = New System.Drawing.Point(237, 143)
        Me.Btn_nums_cln_da.Name = "Btn_nums_cln_da"
        Me.Btn_nums_cln_da.Size = New System.Drawing.Size(27, 23)
        Me.Btn_nums_cln_da.Text = "全"
        '
        'Label164
        '
        Me.Label164.Location = New System.Drawing.Point(3, 89)
        Me.Label164.Name = "Label164"
        Me.Label164.AutoSize = True
        Me.Label164.Text = "奇号个数"
        '
        'CheckBox205
        '
        Me.CheckBox205.Location = New System.Drawing.Point(267, 143)
        Me.CheckBox205.Name = "CheckBox205"
        Me.CheckBox205.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox205.Text = "容错"
        '
        'Chk_nums_sel_zi2
        '
        Me.Chk_nums_sel_zi2.Location = New System.Drawing.Point(128, 116)
        Me.Chk_nums_sel_zi2.Name = "Chk_nums_sel_zi2"
        Me.Chk_nums_sel_zi2.Size = New System.Drawing.Size(30, 18)
        Me.Chk_nums_sel_zi2.Text = "2"
        '
        'Label296
        '
        Me.Label296.Location = New System.Drawing.Point(3, 224)
        Me.Label296.Name = "Label296"
        Me.Label296.AutoSize = True
        Me.Label296.Text = "0路个数"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(47, 3)
        Me.Label19.Name = "Label19"
        Me.Label19.AutoSize = True
        Me.Label19.Text = ""
        '
        'Chk_nums_sel_zi3
        '
        Me.Chk_nums_sel_zi3.Location = New System.Drawing.Point(161, 116)
        Me.Chk_nums_sel_zi3.Name = "Chk_nums_sel_zi3"
        Me.Chk_nums_sel_zi3.Size = New System.Drawing.Size(30, 18)
        Me.Chk_nums_sel_zi3.Text = "3"
        '
        'Chk_nums_sel_ji0
        '
        Me.Chk_nums_sel_ji0.Location = New System.Drawing.Point(62, 89)
        Me.Chk_nums_sel_ji0.Name = "Chk_nums_sel_ji0"
        Me.Chk_nums_sel_ji0.Size = New System.Drawing.Size(30, 18)
        Me.Chk_nums_sel_ji0.Text = "0"
        '
        'Btn_nums_cln_zi
        '
        Me.Btn_nums_cln_zi.Location = New System.Drawing.Point(237, 116)
        Me.Btn_nums_cln_zi.Name = "Btn_nums_cln_zi"
        Me.Btn_nums_cln_zi.Size = New System.Drawing.Size(27, 23)
        Me.Btn_nums_cln_zi.Text = "全"
        '
        'Chk_nums_sel_ji1
        '
        Me.Chk_nums_sel_ji1.Location = New System.Drawing.Point(95, 89)
        Me.Chk_nums_sel_ji1.Name = "Chk_nums_sel_ji1"
        Me.Chk_nums_sel_ji1.Size = New System.Drawing.Size(30, 18)
        Me.Chk_nums_sel_ji1.Text = "1"
        '
        'CheckBox200
        '
        Me.CheckBox200.Location = New System.Drawing.Point(267, 116)
        Me.CheckBox200.Name = "CheckBox200"
        Me.CheckBox200.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox200.Text = "容错"
        '
        'Chk_nums_sel_ji2
        '
        Me.Chk_nums_sel_ji2.Location = New System.Drawing.Point(128, 89)
        Me.Chk_nums_sel_ji2.Name = "Chk_nums_sel_ji2"
        Me.Chk_nums_sel_ji2.Size = New System.Drawing.Size(30, 18)
        Me.Chk_nums_sel_ji2.Text = "2"
        '
        'Chk_nums_sel_ji3
        '
        Me.Chk_nums_sel_ji3.Location = New System.Drawing.Point(161, 89)
        Me.Chk_nums_sel_ji3.Name = "Chk_nums_sel_ji3"
        Me.Chk_nums_sel_ji3.Size = New System.Drawing.Size(30, 18)
        Me.Chk_nums_sel_ji3.Text = "3"
        '
        'Btn_nums_cln_ji
        '
        Me.Btn_nums_cln_ji.Location = New System.Drawing.Point(237, 89)
        Me.Btn_nums_cln_ji.Name = "Btn_nums_cln_ji"
        Me.Btn_nums_cln_ji.Size = New System.Drawing.Size(27, 23)
        Me.Btn_nums_cln_ji.Text = "全"
        '
        'CheckBox192
        '
        Me.CheckBox192.Location = New System.Drawing.Point(267, 89)
        Me.CheckBox192.Name = "CheckBox192"
        Me.CheckBox192.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox192.Text = "容错"
        '
        'TabPage29
        '
        Me.TabPage29.Controls.Add(Me.Button207)
        Me.TabPage29.Controls.Add(Me.chk_cnum0)
        Me.TabPage29.Controls.Add(Me.chk_cnum1)
        Me.TabPage29.Controls.Add(Me.Btn_go_cln)
        Me.TabPage29.Controls.Add(Me.Chk_go_0)
        Me.TabPage29.Controls.Add(Me.Btn_num_selcln)
        Me.TabPage29.Controls.Add(Me.chk_cnum2)
        Me.TabPage29.Controls.Add(Me.Chk_go_1)
        Me.TabPage29.Controls.Add(Me.Chk_go_2)
        Me.TabPage29.Controls.Add(Me.Btn_num_add)
        Me.TabPage29.Controls.Add(Me.chk_cnum3)
        Me.TabPage29.Controls.Add(Me.Btn_num_releas)
        Me.TabPage29.Controls.Add(Me.Chk_go_3)
        Me.TabPage29.Controls.Add(Me.Rad_num_del)
        Me.TabPage29.Controls.Add(Me.chk_cnum4)
        Me.TabPage29.Controls.Add(Me.Rad_num_sv)
        Me.TabPage29.Controls.Add(Me.chk_cnum5)
        Me.TabPage29.Controls.Add(Me.Label3)
        Me.TabPage29.Controls.Add(Me.chk_cnum6)
        Me.TabPage29.Controls.Add(Me.Label93)
        Me.TabPage29.Controls.Add(Me.chk_cnum7)
        Me.TabPage29.Controls.Add(Me.Label6)
        Me.TabPage29.Controls.Add(Me.chk_cnum8)
        Me.TabPage29.Controls.Add(Me.Label7)
        Me.TabPage29.Controls.Add(Me.chk_cnum9)
        Me.TabPage29.Controls.Add(Me.btn_cln_cnum)
        Me.TabPage29.Controls.Add(Me.GroupBox2)
        Me.TabPage29.Controls.Add(Me.Btn_num_del)
        Me.TabPage29.Controls.Add(Me.Dgw_nums)
        Me.TabPage29.Controls.Add(Me.CheckBox599)
        Me.TabPage29.Name = "TabPage29"
        Me.TabPage29.AutoScroll = True
        Me.TabPage29.Text = "号码同出"
        '
        'Button207
        '
        Me.Button207.Location = New System.Drawing.Point(3, 3)
        Me.Button207.Name = "Button207"
        Me.Button207.Size = New System.Drawing.Size(40, 23)
        Me.Button207.Text = "清空"
        '
        'chk_cnum0
        '
        Me.chk_cnum0.Location = New System.Drawing.Point(3, 218)
        Me.chk_cnum0.Name = "chk_cnum0"
        Me.chk_cnum0.Size = New System.Drawing.Size(30, 18)
        Me.chk_cnum0.Text = "0"
        '
        'chk_cnum1
        '
        Me.chk_cnum1.Location = New System.Drawing.Point(36, 218)
        Me.chk_cnum1.Name = "chk_cnum1"
        Me.chk_cnum1.Size = New System.Drawing.Size(30, 18)
        Me.chk_cnum1.Text = "1"
        '
        'Btn_go_cln
        '
        Me.Btn_go_cln.Location = New System.Drawing.Point(135, 245)
        Me.Btn_go_cln.Name = "Btn_go_cln"
        Me.Btn_go_cln.Size = New System.Drawing.Size(27, 23)
        Me.Btn_go_cln.Text = "全"
        '
        'Chk_go_0
        '
        Me.Chk_go_0.Location = New System.Drawing.Point(3, 245)
        Me.Chk_go_0.Name = "Chk_go_0"
        Me.Chk_go_0.Size = New System.Drawing.Size(30, 18)
        Me.Chk_go_0.Text = "0"
        '
        'Btn_num_selcln
        '
        Me.Btn_num_selcln.Location = New System.Drawing.Point(333, 218)
        Me.Btn_num_selcln.Name = "Btn_num_selcln"
        Me.Btn_num_selcln.Size = New System.Drawing.Size(27, 23)
        Me.Btn_num_selcln.Text = "全"
        '
        'chk_cnum2
        '
        Me.chk_cnum2.Location = New System.Drawing.Point(69, 218)
        Me.chk_cnum2.Name = "chk_cnum2"
        Me.chk_cnum2.Size = New System.Drawing.Size(30, 18)
        Me.chk_cnum2.Text = "2"
        '
        'Chk_go_1
        '
        Me.Chk_go_1.Location = New System.Drawing.Point(36, 245)
        Me.Chk_go_1.Name = "Chk_go_1"
        Me.Chk_go_1.Size = New System.Drawing.Size(30, 18)
        Me.Chk_go_1.Text = "1"
        '
        'Chk_go_2
        '
        Me.Chk_go_2.Location = New System.Drawing.Point(69, 245)
        Me.Chk_go_2.Name = "Chk_go_2"
        Me.Chk_go_2.Size = New System.Drawing.Size(30, 18)
        Me.Chk_go_2.Text = "2"
        '
        'Btn_num_add
        '
        Me.Btn_num_add.Location = New System.Drawing.Point(47, 3)
        Me.Btn_num_add.Name = "Btn_num_add"
        Me.Btn_num_add.Size = New System.Drawing.Size(40, 23)
        Me.Btn_num_add.Text = "添加"
        '
        'chk_cnum3
        '
        Me.chk_cnum3.Location = New System.Drawing.Point(102, 218)
        Me.chk_cnum3.Name = "chk_cnum3"
        Me.chk_cnum3.Size = New System.Drawing.Size(30, 18)
        Me.chk_cnum3.Text = "3"
        '
        'Btn_num_releas
        '
        Me.Btn_num_releas.Location = New System.Drawing.Point(91, 3)
        Me.Btn_num_releas.Name = "Btn_num_releas"
        Me.Btn_num_releas.Size = New System.Drawing.Size(40, 23)
        Me.Btn_num_releas.Text = "替换"
        '
        'Chk_go_3
        '
        Me.Chk_go_3.Location = New System.Drawing.Point(102, 245)
        Me.Chk_go_3.Name = "Chk_go_3"
        Me.Chk_go_3.Size = New System.Drawing.Size(30, 18)
        Me.Chk_go_3.Text = "3"
        '
        'Rad_num_del
        '
        Me.Rad_num_del.Location = New System.Drawing.Point(135, 3)
        Me.Rad_num_del.Name = "Rad_num_del"
        Me.Rad_num_del.Size = New System.Drawing.Size(54, 18)
        Me.Rad_num_del.Text = "定(D)"
        '
        'chk_cnum4
        '
        Me.chk_cnum4.Location = New System.Drawing.Point(135, 218)
        Me.chk_cnum4.Name = "chk_cnum4"
        Me.chk_cnum4.Size = New System.Drawing.Size(30, 18)
        Me.chk_cnum4.Text = "4"
        '
        'Rad_num_sv
        '
        Me.Rad_num_sv.Location = New System.Drawing.Point(193, 3)
        Me.Rad_num_sv.Name = "Rad_num_sv"
        Me.Rad_num_sv.Size = New System.Drawing.Size(54, 18)
        Me.Rad_num_sv.Text = "杀(K)"
        '
        'chk_cnum5
        '
        Me.chk_cnum5.Location = New System.Drawing.Point(168, 218)
        Me.chk_cnum5.Name = "chk_cnum5"
        Me.chk_cnum5.Size = New System.Drawing.Size(30, 18)
        Me.chk_cnum5.Text = "5"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(251, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.Label3.Text = ""
        '
        'chk_cnum6
        '
        Me.chk_cnum6.Location = New System.Drawing.Point(201, 218)
        Me.chk_cnum6.Name = "chk_cnum6"
        Me.chk_cnum6.Size = New System.Drawing.Size(30, 18)
        Me.chk_cnum6.Text = "6"
        '
        'Label93
        '
        Me.Label93.Location = New System.Drawing.Point(259, 3)
        Me.Label93.Name = "Label93"
        Me.Label93.AutoSize = True
        Me.Label93.Text = ""
        '
        'chk_cnum7
        '
        Me.chk_cnum7.Location = New System.Drawing.Point(234, 218)
        Me.chk_cnum7.Name = "chk_cnum7"
        Me.chk_cnum7.Size = New System.Drawing.Size(30, 18)
        Me.chk_cnum7.Text = "7"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(267, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.Label6.Text = ""
        '
        'chk_cnum8
        '
        Me.chk_cnum8.Location = New System.Drawing.Point(267, 218)
        Me.chk_cnum8.Name = "chk_cnum8"
        Me.chk_cnum8.Size = New System.Drawing.Size(30, 18)
        Me.chk_cnum8.Text = "8"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(275, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.Label7.Text = ""
        '
        'chk_cnum9
        '
        Me.chk_cnum9.Location = New System.Drawing.Point(300, 218)
        Me.chk_cnum9.Name = "chk_cnum9"
        Me.chk_cnum9.Size = New System.Drawing.Size(30, 18)
        Me.chk_cnum9.Text = "9"
        '
        'btn_cln_cnum
        '
        Me.btn_cln_cnum.Location = New System.Drawing.Point(283, 3)
        Me.btn_cln_cnum.Name = "btn_cln_cnum"
        Me.btn_cln_cnum.Size = New System.Drawing.Size(40, 23)
        Me.btn_cln_cnum.Text = "清空"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button185)
        Me.GroupBox2.Controls.Add(Me.CheckBox558)
        Me.GroupBox2.Controls.Add(Me.CheckBox559)
        Me.GroupBox2.Controls.Add(Me.CheckBox560)
        Me.GroupBox2.Controls.Add(Me.CheckBox561)
        Me.GroupBox2.Controls.Add(Me.CheckBox562)
        Me.GroupBox2.Location = New System.Drawing.Point(327, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(207, 55)
        Me.GroupBox2.Text = "同出次数"
        '
        'Button185
        '
        Me.Button185.Location = New System.Drawing.Point(171, 18)
        Me.Button185.Name = "Button185"
        Me.Button185.Size = New System.Drawing.Size(27, 23)
        Me.Button185.Text = "全"
        '
        'CheckBox558
        '
        Me.CheckBox558.Location = New System.Drawing.Point(138, 18)
        Me.CheckBox558.Name = "CheckBox558"
        Me.CheckBox558.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox558.Text = "4"
        '
        'CheckBox559
        '
        Me.CheckBox559.Location = New System.Drawing.Point(105, 18)
        Me.CheckBox559.Name = "CheckBox559"
        Me.CheckBox559.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox559.Text = "3"
        '
        'CheckBox560
        '
        Me.CheckBox560.Location = New System.Drawing.Point(72, 18)
        Me.CheckBox560.Name = "CheckBox560"
        Me.CheckBox560.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox560.Text = "2"
        '
        'CheckBox561
        '
        Me.CheckBox561.Location = New System.Drawing.Point(39, 18)
        Me.CheckBox561.Name = "CheckBox561"
        Me.CheckBox561.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox561.Text = "1"
        '
        'CheckBox562
        '
        Me.CheckBox562.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox562.Name = "CheckBox562"
        Me.CheckBox562.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox562.Text = "0"
        '
        'Btn_num_del
        '
        Me.Btn_num_del.Location = New System.Drawing.Point(538, 3)
        Me.Btn_num_del.Name = "Btn_num_del"
        Me.Btn_num_del.Size = New System.Drawing.Size(66, 23)
        Me.Btn_num_del.Text = "删除所选"
        '
        'Dgw_nums
        '
        Me.Dgw_nums.Location = New System.Drawing.Point(3, 64)
        Me.Dgw_nums.Name = "Dgw_nums"
        Me.Dgw_nums.Size = New System.Drawing.Size(288, 150)
        Me.Dgw_nums.AllowUserToAddRows = False
        Me.Dgw_nums.RowHeadersVisible = False
        Me.Dgw_nums.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgw_nums.ColumnCount = 4
        '
        'Tab_xt
        '
        Me.Tab_xt.Controls.Add(Me.Button242)
        Me.Tab_xt.Controls.Add(Me.GroupBox28)
        Me.Tab_xt.Controls.Add(Me.GroupBox25)
        Me.Tab_xt.Controls.Add(Me.GroupBox24)
        Me.Tab_xt.Controls.Add(Me.GroupBox23)
        Me.Tab_xt.Controls.Add(Me.GroupBox22)
        Me.Tab_xt.Name = "Tab_xt"
        Me.Tab_xt.AutoScroll = True
        Me.Tab_xt.Text = "形态"
        '
        'Button242
        '
        Me.Button242.Location = New System.Drawing.Point(3, 3)
        Me.Button242.Name = "Button242"
        Me.Button242.Size = New System.Drawing.Size(40, 23)
        Me.Button242.Text = "清空"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.Chk_rc_dzx)
        Me.GroupBox28.Controls.Add(Me.tp_xxz)
        Me.GroupBox28.Controls.Add(Me.tp_xxx)
        Me.GroupBox28.Controls.Add(Me.tp_xxd)
        Me.GroupBox28.Controls.Add(Me.Button24)
        Me.GroupBox28.Controls.Add(Me.tp_xzx)
        Me.GroupBox28.Controls.Add(Me.tp_zdd)
        Me.GroupBox28.Controls.Add(Me.tp_xzz)
        Me.GroupBox28.Controls.Add(Me.tp_ddd)
        Me.GroupBox28.Controls.Add(Me.tp_xzd)
        Me.GroupBox28.Controls.Add(Me.tp_dxx)
        Me.GroupBox28.Controls.Add(Me.tp_xdd)
        Me.GroupBox28.Controls.Add(Me.tp_xdx)
        Me.GroupBox28.Controls.Add(Me.tp_dxz)
        Me.GroupBox28.Controls.Add(Me.tp_xdz)
        Me.GroupBox28.Controls.Add(Me.tp_zdz)
        Me.GroupBox28.Controls.Add(Me.tp_ddz)
        Me.GroupBox28.Controls.Add(Me.tp_ddx)
        Me.GroupBox28.Controls.Add(Me.tp_dzd)
        Me.GroupBox28.Controls.Add(Me.tp_zdx)
        Me.GroupBox28.Controls.Add(Me.tp_zxx)
        Me.GroupBox28.Controls.Add(Me.tp_zxd)
        Me.GroupBox28.Controls.Add(Me.tp_zxz)
        Me.GroupBox28.Controls.Add(Me.tp_zzx)
        Me.GroupBox28.Controls.Add(Me.tp_dzx)
        Me.GroupBox28.Controls.Add(Me.tp_zzd)
        Me.GroupBox28.Controls.Add(Me.tp_dxd)
        Me.GroupBox28.Controls.Add(Me.tp_dzz)
        Me.GroupBox28.Controls.Add(Me.tp_zzz)
        Me.GroupBox28.Controls.Add(Me.Button367)
        Me.GroupBox28.Location = New System.Drawing.Point(47, 3)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(600, 148)
        Me.GroupBox28.Text = "大中小形态"
        '
        'Chk_rc_dzx
        '
        Me.Chk_rc_dzx.Location = New System.Drawing.Point(6, 116)
        Me.Chk_rc_dzx.Name = "Chk_rc_dzx"
        Me.Chk_rc_dzx.Size = New System.Drawing.Size(46, 18)
        Me.Chk_rc_dzx.Text = "容错"
        '
        'tp_xxz
        '
        Me.tp_xxz.Location = New System.Drawing.Point(440, 89)
        Me.tp_xxz.Name = "tp_xxz"
        Me.tp_xxz.Size = New System.Drawing.Size(59, 18)
        Me.tp_xxz.Text = "小小中"
        '
        'tp_xxx
        '
        Me.tp_xxx.Location = New System.Drawing.Point(502, 89)
        Me.tp_xxx.Name = "tp_xxx"
        Me.tp_xxx.Size = New System.Drawing.Size(59, 18)
        Me.tp_xxx.Text = "小小小"
        '
        'tp_xxd
        '
        Me.tp_xxd.Location = New System.Drawing.Point(378, 89)
        Me.tp_xxd.Name = "tp_xxd"
        Me.tp_xxd.Size = New System.Drawing.Size(59, 18)
        Me.tp_xxd.Text = "小小大"
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(564, 89)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(27, 23)
        Me.Button24.Text = "全"
        '
        'tp_xzx
        '
        Me.tp_xzx.Location = New System.Drawing.Point(316, 89)
        Me.tp_xzx.Name = "tp_xzx"
        Me.tp_xzx.Size = New System.Drawing.Size(59, 18)
        Me.tp_xzx.Text = "小中小"
        '
        'tp_zdd
        '
        Me.tp_zdd.Location = New System.Drawing.Point(6, 67)
        Me.tp_zdd.Name = "tp_zdd"
        Me.tp_zdd.Size = New System.Drawing.Size(59, 18)
        Me.tp_zdd.Text = "中大大"
        '
        'tp_xzz
        '
        Me.tp_xzz.Location = New System.Drawing.Point(254, 89)
        Me.tp_xzz.Name = "tp_xzz"
        Me.tp_xzz.Size = New System.Drawing.Size(59, 18)
        Me.tp_xzz.Text = "小中中"
        '
        'tp_ddd
        '
        Me.tp_ddd.Location = New System.Drawing.Point(6, 45)
        Me.tp_ddd.Name = "tp_ddd"
        Me.tp_ddd.Size = New System.Drawing.Size(59, 18)
        Me.tp_ddd.Text = "大大大"
        '
        'tp_xzd
        '
        Me.tp_xzd.Location = New System.Drawing.Point(192, 89)
        Me.tp_xzd.Name = "tp_xzd"
        Me.tp_xzd.Size = New System.Drawing.Size(59, 18)
        Me.tp_xzd.Text = "小中大"
        '
        'tp_dxx
        '
        Me.tp_dxx.Location = New System.Drawing.Point(502, 45)
        Me.tp_dxx.Name = "tp_dxx"
        Me.tp_dxx.Size = New System.Drawing.Size(59, 18)
        Me.tp_dxx.Text = "大小小"
        '
        'tp_xdd
        '
        Me.tp_xdd.Location = New System.Drawing.Point(6, 89)
        Me.tp_xdd.Name = "tp_xdd"
        Me.tp_xdd.Size = New System.Drawing.Size(59, 18)
        Me.tp_xdd.Text = "小大大"
        '
        'tp_xdx
        '
        Me.tp_xdx.Location = New System.Drawing.Point(130, 89)
        Me.tp_xdx.Name = "tp_xdx"
        Me.tp_xdx.Size = New System.Drawing.Size(59, 18)
        Me.tp_xdx.Text = "小大小"
        '
        'tp_dxz
        '
        Me.tp_dxz.Location = New System.Drawing.Point(440, 45)
        Me.tp_dxz.Name = "tp_dxz"
        Me.tp_dxz.Size = New System.Drawing.Size(59, 18)
        Me.tp_dxz.Text = "大小中"
        '
        'tp_xdz
        '
        Me.tp_xdz.Location = New System.Drawing.Point(68, 89)
        Me.tp_xdz.Name = "tp_xdz"
        Me.tp_xdz.Size = New System.Drawing.Size(59, 18)
        Me.tp_xdz.Text = "小大中"
        '
        'tp_zdz
        '
        Me.tp_zdz.Location = New System.Drawing.Point(68, 67)
        Me.tp_zdz.Name = "tp_zdz"
        Me.tp_zdz.Size = New System.Drawing.Size(59, 18)
        Me.tp_zdz.Text = "中大中"
        '
        'tp_ddz
        '
        Me.tp_ddz.Location = New System.Drawing.Point(68, 45)
        Me.tp_ddz.Name = "tp_ddz"
        Me.tp_ddz.Size = New System.Drawing.Size(59, 18)
        Me.tp_ddz.Text = "大大中"
        '
        'tp_ddx
        '
        Me.tp_ddx.Location = New System.Drawing.Point(130, 45)
        Me.tp_ddx.Name = "tp_ddx"
        Me.tp_ddx.Size = New System.Drawing.Size(59, 18)
        Me.tp_ddx.Text = "大大小"
        '
        'tp_dzd
        '
        Me.tp_dzd.Location = New System.Drawing.Point(192, 45)
        Me.tp_dzd.Name = "tp_dzd"
        Me.tp_dzd.Size = New System.Drawing.Size(59, 18)
        Me.tp_dzd.Text = "大中大"
        '
        'tp_zdx
        '
        Me.tp_zdx.Location = New System.Drawing.Point(130, 67)
        Me.tp_zdx.Name = "tp_zdx"
        Me.tp_zdx.Size = New System.Drawing.Size(59, 18)
        Me.tp_zdx.Text = "中大小"
        '
        'tp_zxx
        '
        Me.tp_zxx.Location = New System.Drawing.Point(502, 67)
        Me.tp_zxx.Name = "tp_zxx"
        Me.tp_zxx.Size = New System.Drawing.Size(59, 18)
        Me.tp_zxx.Text = "中小小"
        '
        'tp_zxd
        '
        Me.tp_zxd.Location = New System.Drawing.Point(378, 67)
        Me.tp_zxd.Name = "tp_zxd"
        Me.tp_zxd.Size = New System.Drawing.Size(59, 18)
        Me.tp_zxd.Text = "中小大"
        '
        'tp_zxz
        '
        Me.tp_zxz.Location = New System.Drawing.Point(440, 67)
        Me.tp_zxz.Name = "tp_zxz"
        Me.tp_zxz.Size = New System.Drawing.Size(59, 18)
        Me.tp_zxz.Text = "中小中"
        '
        'tp_zzx
        '
        Me.tp_zzx.Location = New System.Drawing.Point(316, 67)
        Me.tp_zzx.Name = "tp_zzx"
        Me.tp_zzx.Size = New System.Drawing.Size(59, 18)
        Me.tp_zzx.Text = "中中小"
        '
        'tp_dzx
        '
        Me.tp_dzx.Location = New System.Drawing.Point(316, 45)
        Me.tp_dzx.Name = "tp_dzx"
        Me.tp_dzx.Size = New System.Drawing.Size(59, 18)
        Me.tp_dzx.Text = "大中小"
        '
        'tp_zzd
        '
        Me.tp_zzd.Location = New System.Drawing.Point(192, 67)
        Me.tp_zzd.Name = "tp_zzd"
        Me.tp_zzd.Size = New System.Drawing.Size(59, 18)
        Me.tp_zzd.Text = "中中大"
        '
        'tp_dxd
        '
        Me.tp_dxd.Location = New System.Drawing.Point(378, 45)
        Me.tp_dxd.Name = "tp_dxd"
        Me.tp_dxd.Size = New System.Drawing.Size(59, 18)
        Me.tp_dxd.Text = "大小大"
        '
        'tp_dzz
        '
        Me.tp_dzz.Location = New System.Drawing.Point(254, 45)
        Me.tp_dzz.Name = "tp_dzz"
        Me.tp_dzz.Size = New System.Drawing.Size(59, 18)
        Me.tp_dzz.Text = "大中中"
        '
        'tp_zzz
        '
        Me.tp_zzz.Location = New System.Drawing.Point(254, 67)
        Me.tp_zzz.Name = "tp_zzz"
        Me.tp_zzz.Size = New System.Drawing.Size(59, 18)
        Me.tp_zzz.Text = "中中中"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.Button222)
        Me.GroupBox25.Controls.Add(Me.Chk_rc_012)
        Me.GroupBox25.Controls.Add(Me.TP_k012_0_002)
        Me.GroupBox25.Controls.Add(Me.TP_k012_0_012)
        Me.GroupBox25.Controls.Add(Me.Button23)
        Me.GroupBox25.Controls.Add(Me.TP_k012_2_210)
        Me.GroupBox25.Controls.Add(Me.TP_k012_0_000)
        Me.GroupBox25.Controls.Add(Me.TP_k012_0_011)
        Me.GroupBox25.Controls.Add(Me.TP_k012_1_102)
        Me.GroupBox25.Controls.Add(Me.TP_k012_2_221)
        Me.GroupBox25.Controls.Add(Me.TP_k012_0_022)
        Me.GroupBox25.Controls.Add(Me.TP_k012_0_010)
        Me.GroupBox25.Controls.Add(Me.TP_k012_0_021)
        Me.GroupBox25.Controls.Add(Me.TP_k012_0_001)
        Me.GroupBox25.Controls.Add(Me.TP_k012_2_220)
        Me.GroupBox25.Controls.Add(Me.TP_k012_0_020)
        Me.GroupBox25.Controls.Add(Me.TP_k012_1_111)
        Me.GroupBox25.Controls.Add(Me.TP_k012_1_110)
        Me.GroupBox25.Controls.Add(Me.TP_k012_1_100)
        Me.GroupBox25.Controls.Add(Me.TP_k012_2_212)
        Me.GroupBox25.Controls.Add(Me.TP_k012_1_101)
        Me.GroupBox25.Controls.Add(Me.TP_k012_2_211)
        Me.GroupBox25.Controls.Add(Me.TP_k012_2_202)
        Me.GroupBox25.Controls.Add(Me.TP_k012_1_112)
        Me.GroupBox25.Controls.Add(Me.TP_k012_1_120)
        Me.GroupBox25.Controls.Add(Me.TP_k012_2_200)
        Me.GroupBox25.Controls.Add(Me.TP_k012_2_201)
        Me.GroupBox25.Controls.Add(Me.TP_k012_2_222)
        Me.GroupBox25.Controls.Add(Me.TP_k012_1_121)
        Me.GroupBox25.Controls.Add(Me.TP_k012_1_122)
        Me.GroupBox25.Location = New System.Drawing.Point(3, 157)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(584, 126)
        Me.GroupBox25.Text = "012路形态"
        '
        'Button222
        '
        Me.Button222.Location = New System.Drawing.Point(6, 18)
        Me.Button222.Name = "Button222"
        Me.Button222.Size = New System.Drawing.Size(40, 23)
        Me.Button222.Text = "历史"
        '
        'Chk_rc_012
        '
        Me.Chk_rc_012.Location = New System.Drawing.Point(80, 89)
        Me.Chk_rc_012.Name = "Chk_rc_012"
        Me.Chk_rc_012.Size = New System.Drawing.Size(46, 18)
        Me.Chk_rc_012.Text = "容错"
        '
        'TP_k012_0_002
        '
        Me.TP_k012_0_002.Location = New System.Drawing.Point(226, 45)
        Me.TP_k012_0_002.Name = "TP_k012_0_002"
        Me.TP_k012_0_002.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_0_002.Text = "002"
        '
        'TP_k012_0_012
        '
        Me.TP_k012_0_012.Location = New System.Drawing.Point(138, 45)
        Me.TP_k012_0_012.Name = "TP_k012_0_012"
        Me.TP_k012_0_012.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_0_012.Text = "012"
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(50, 89)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(27, 23)
        Me.Button23.Text = "全"
        '
        'TP_k012_2_210
        '
        Me.TP_k012_2_210.Location = New System.Drawing.Point(534, 67)
        Me.TP_k012_2_210.Name = "TP_k012_2_210"
        Me.TP_k012_2_210.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_2_210.Text = "210"
        '
        'TP_k012_0_000
        '
        Me.TP_k012_0_000.Location = New System.Drawing.Point(6, 45)
        Me.TP_k012_0_000.Name = "TP_k012_0_000"
        Me.TP_k012_0_000.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_0_000.Text = "000"
        '
        'TP_k012_0_011
        '
        Me.TP_k012_0_011.Location = New System.Drawing.Point(94, 45)
        Me.TP_k012_0_011.Name = "TP_k012_0_011"
        Me.TP_k012_0_011.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_0_011.Text = "011"
        '
        'TP_k012_1_102
        '
        Me.TP_k012_1_102.Location = New System.Drawing.Point(534, 45)
        Me.TP_k012_1_102.Name = "TP_k012_1_102"
        Me.TP_k012_1_102.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_1_102.Text = "102"
        '
        'TP_k012_2_221
        '
        Me.TP_k012_2_221.Location = New System.Drawing.Point(490, 67)
        Me.TP_k012_2_221.Name = "TP_k012_2_221"
        Me.TP_k012_2_221.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_2_221.Text = "221"
        '
        'TP_k012_0_022
        '
        Me.TP_k012_0_022.Location = New System.Drawing.Point(270, 45)
        Me.TP_k012_0_022.Name = "TP_k012_0_022"
        Me.TP_k012_0_022.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_0_022.Text = "022"
        '
        'TP_k012_0_010
        '
        Me.TP_k012_0_010.Location = New System.Drawing.Point(182, 45)
        Me.TP_k012_0_010.Name = "TP_k012_0_010"
        Me.TP_k012_0_010.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_0_010.Text = "010"
        '
        'TP_k012_0_021
        '
        Me.TP_k012_0_021.Location = New System.Drawing.Point(314, 45)
        Me.TP_k012_0_021.Name = "TP_k012_0_021"
        Me.TP_k012_0_021.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_0_021.Text = "021"
        '
        'TP_k012_0_001
        '
        Me.TP_k012_0_001.Location = New System.Drawing.Point(50, 45)
        Me.TP_k012_0_001.Name = "TP_k012_0_001"
        Me.TP_k012_0_001.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_0_001.Text = "001"
        '
        'TP_k012_2_220
        '
        Me.TP_k012_2_220.Location = New System.Drawing.Point(270, 67)
        Me.TP_k012_2_220.Name = "TP_k012_2_220"
        Me.TP_k012_2_220.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_2_220.Text = "220"
        '
        'TP_k012_0_020
        '
        Me.TP_k012_0_020.Location = New System.Drawing.Point(358, 45)
        Me.TP_k012_0_020.Name = "TP_k012_0_020"
        Me.TP_k012_0_020.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_0_020.Text = "020"
        '
        'TP_k012_1_111
        '
        Me.TP_k012_1_111.Location = New System.Drawing.Point(402, 45)
        Me.TP_k012_1_111.Name = "TP_k012_1_111"
        Me.TP_k012_1_111.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_1_111.Text = "111"
        '
        'TP_k012_1_110
        '
        Me.TP_k012_1_110.Location = New System.Drawing.Point(446, 45)
        Me.TP_k012_1_110.Name = "TP_k012_1_110"
        Me.TP_k012_1_110.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_1_110.Text = "110"
        '
        'TP_k012_1_100
        '
        Me.TP_k012_1_100.Location = New System.Drawing.Point(490, 45)
        Me.TP_k012_1_100.Name = "TP_k012_1_100"
        Me.TP_k012_1_100.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_1_100.Text = "100"
        '
        'TP_k012_2_212
        '
        Me.TP_k012_2_212.Location = New System.Drawing.Point(402, 67)
        Me.TP_k012_2_212.Name = "TP_k012_2_212"
        Me.TP_k012_2_212.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_2_212.Text = "212"
        '
        'TP_k012_1_101
        '
        Me.TP_k012_1_101.Location = New System.Drawing.Point(6, 67)
        Me.TP_k012_1_101.Name = "TP_k012_1_101"
        Me.TP_k012_1_101.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_1_101.Text = "101"
        '
        'TP_k012_2_211
        '
        Me.TP_k012_2_211.Location = New System.Drawing.Point(314, 67)
        Me.TP_k012_2_211.Name = "TP_k012_2_211"
        Me.TP_k012_2_211.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_2_211.Text = "211"
        '
        'TP_k012_2_202
        '
        Me.TP_k012_2_202.Location = New System.Drawing.Point(6, 89)
        Me.TP_k012_2_202.Name = "TP_k012_2_202"
        Me.TP_k012_2_202.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_2_202.Text = "202"
        '
        'TP_k012_1_112
        '
        Me.TP_k012_1_112.Location = New System.Drawing.Point(50, 67)
        Me.TP_k012_1_112.Name = "TP_k012_1_112"
        Me.TP_k012_1_112.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_1_112.Text = "112"
        '
        'TP_k012_1_120
        '
        Me.TP_k012_1_120.Location = New System.Drawing.Point(138, 67)
        Me.TP_k012_1_120.Name = "TP_k012_1_120"
        Me.TP_k012_1_120.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_1_120.Text = "120"
        '
        'TP_k012_2_200
        '
        Me.TP_k012_2_200.Location = New System.Drawing.Point(446, 67)
        Me.TP_k012_2_200.Name = "TP_k012_2_200"
        Me.TP_k012_2_200.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_2_200.Text = "200"
        '
        'TP_k012_2_201
        '
        Me.TP_k012_2_201.Location = New System.Drawing.Point(358, 67)
        Me.TP_k012_2_201.Name = "TP_k012_2_201"
        Me.TP_k012_2_201.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_2_201.Text = "201"
        '
        'TP_k012_2_222
        '
        Me.TP_k012_2_222.Location = New System.Drawing.Point(226, 67)
        Me.TP_k012_2_222.Name = "TP_k012_2_222"
        Me.TP_k012_2_222.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_2_222.Text = "222"
        '
        'TP_k012_1_121
        '
        Me.TP_k012_1_121.Location = New System.Drawing.Point(182, 67)
        Me.TP_k012_1_121.Name = "TP_k012_1_121"
        Me.TP_k012_1_121.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_1_121.Text = "121"
        '
        'TP_k012_1_122
        '
        Me.TP_k012_1_122.Location = New System.Drawing.Point(94, 67)
        Me.TP_k012_1_122.Name = "TP_k012_1_122"
        Me.TP_k012_1_122.Size = New System.Drawing.Size(41, 18)
        Me.TP_k012_1_122.Text = "122"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Button221)
        Me.GroupBox24.Controls.Add(Me.Chk_rc_zh)
        Me.GroupBox24.Controls.Add(Me.Button20)
        Me.GroupBox24.Controls.Add(Me.TP_cg_zh_qz)
        Me.GroupBox24.Controls.Add(Me.TP_cg_zh_zhh)
        Me.GroupBox24.Controls.Add(Me.TP_cg_zh_zzh)
        Me.GroupBox24.Controls.Add(Me.TP_cg_zh_hzh)
        Me.GroupBox24.Controls.Add(Me.TP_cg_zh_hhz)
        Me.GroupBox24.Controls.Add(Me.TP_cg_zh_zhz)
        Me.GroupBox24.Controls.Add(Me.TP_cg_zh_qh)
        Me.GroupBox24.Controls.Add(Me.TP_cg_zh_hzz)
        Me.GroupBox24.Location = New System.Drawing.Point(3, 289)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(587, 82)
        Me.GroupBox24.Text = "质合形态"
        '
        'Button221
        '
        Me.Button221.Location = New System.Drawing.Point(6, 18)
        Me.Button221.Name = "Button221"
        Me.Button221.Size = New System.Drawing.Size(40, 23)
        Me.Button221.Text = "历史"
        '
        'Chk_rc_zh
        '
        Me.Chk_rc_zh.Location = New System.Drawing.Point(532, 45)
        Me.Chk_rc_zh.Name = "Chk_rc_zh"
        Me.Chk_rc_zh.Size = New System.Drawing.Size(46, 18)
        Me.Chk_rc_zh.Text = "容错"
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(502, 45)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(27, 23)
        Me.Button20.Text = "全"
        '
        'TP_cg_zh_qz
        '
        Me.TP_cg_zh_qz.Location = New System.Drawing.Point(6, 45)
        Me.TP_cg_zh_qz.Name = "TP_cg_zh_qz"
        Me.TP_cg_zh_qz.Size = New System.Drawing.Size(59, 18)
        Me.TP_cg_zh_qz.Text = "质质质"
        '
        'TP_cg_zh_zhh
        '
        Me.TP_cg_zh_zhh.Location = New System.Drawing.Point(130, 45)
        Me.TP_cg_zh_zhh.Name = "TP_cg_zh_zhh"
        Me.TP_cg_zh_zhh.Size = New System.Drawing.Size(59, 18)
        Me.TP_cg_zh_zhh.Text = "质合合"
        '
        'TP_cg_zh_zzh
        '
        Me.TP_cg_zh_zzh.Location = New System.Drawing.Point(68, 45)
        Me.TP_cg_zh_zzh.Name = "TP_cg_zh_zzh"
        Me.TP_cg_zh_zzh.Size = New System.Drawing.Size(59, 18)
        Me.TP_cg_zh_zzh.Text = "质质合"
        '
        'TP_cg_zh_hzh
        '
        Me.TP_cg_zh_hzh.Location = New System.Drawing.Point(440, 45)
        Me.TP_cg_zh_hzh.Name = "TP_cg_zh_hzh"
        Me.TP_cg_zh_hzh.Size = New System.Drawing.Size(59, 18)
        Me.TP_cg_zh_hzh.Text = "合质合"
        '
        'TP_cg_zh_hhz
        '
        Me.TP_cg_zh_hhz.Location = New System.Drawing.Point(378, 45)
        Me.TP_cg_zh_hhz.Name = "TP_cg_zh_hhz"
        Me.TP_cg_zh_hhz.Size = New System.Drawing.Size(59, 18)
        Me.TP_cg_zh_hhz.Text = "合合质"
        '
        'TP_cg_zh_zhz
        '
        Me.TP_cg_zh_zhz.Location = New System.Drawing.Point(192, 45)
        Me.TP_cg_zh_zhz.Name = "TP_cg_zh_zhz"
        Me.TP_cg_zh_zhz.Size = New System.Drawing.Size(59, 18)
        Me.TP_cg_zh_zhz.Text = "质合质"
        '
        'TP_cg_zh_qh
        '
        Me.TP_cg_zh_qh.Location = New System.Drawing.Point(254, 45)
        Me.TP_cg_zh_qh.Name = "TP_cg_zh_qh"
        Me.TP_cg_zh_qh.Size = New System.Drawing.Size(59, 18)
        Me.TP_cg_zh_qh.Text = "合合合"
        '
        'TP_cg_zh_hzz
        '
        Me.TP_cg_zh_hzz.Location = New System.Drawing.Point(316, 45)
        Me.TP_cg_zh_hzz.Name = "TP_cg_zh_hzz"
        Me.TP_cg_zh_hzz.Size = New System.Drawing.Size(59, 18)
        Me.TP_cg_zh_hzz.Text = "合质质"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Button220)
        Me.GroupBox23.Controls.Add(Me.Chk_rc_dx)
        Me.GroupBox23.Controls.Add(Me.Button19)
        Me.GroupBox23.Controls.Add(Me.TP_cg_dx_ddx)
        Me.GroupBox23.Controls.Add(Me.TP_cg_dx_xdx)
        Me.GroupBox23.Controls.Add(Me.TP_cg_dx_xxd)
        Me.GroupBox23.Controls.Add(Me.TP_cg_dx_qd)
        Me.GroupBox23.Controls.Add(Me.TP_cg_dx_dxx)
        Me.GroupBox23.Controls.Add(Me.TP_cg_dx_qx)
        Me.GroupBox23.Controls.Add(Me.TP_cg_dx_xdd)
        Me.GroupBox23.Controls.Add(Me.TP_cg_dx_dxd)
        Me.GroupBox23.Location = New System.Drawing.Point(3, 377)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(587, 82)
        Me.GroupBox23.Text = "大小形态"
        '
        'Button220
        '
        Me.Button220.Location = New System.Drawing.Point(6, 18)
        Me.Button220.Name = "Button220"
        Me.Button220.Size = New System.Drawing.Size(40, 23)
        Me.Button220.Text = "历史"
        '
        'Chk_rc_dx
        '
        Me.Chk_rc_dx.Location = New System.Drawing.Point(532, 45)
        Me.Chk_rc_dx.Name = "Chk_rc_dx"
        Me.Chk_rc_dx.Size = New System.Drawing.Size(46, 18)
        Me.Chk_rc_dx.Text = "容错"
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(502, 45)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(27, 23)
        Me.Button19.Text = "全"
        '
        'TP_cg_dx_ddx
        '
        Me.TP_cg_dx_ddx.Location = New System.Drawing.Point(68, 45)
        Me.TP_cg_dx_ddx.Name = "TP_cg_dx_ddx"
        Me.TP_cg_dx_ddx.Size = New System.Drawing.Size(59, 18)
        Me.TP_cg_dx_ddx.Text = "大大小"
        '
        'TP_cg_dx_xdx
        '
        Me.TP_cg_dx_xdx.Location = New System.Drawing.Point(440, 45)
        Me.TP_cg_dx_xdx.Name = "TP_cg_dx_xdx"
        Me.TP_cg_dx_xdx.Size = New System.Drawing.Size(59, 18)
        Me.TP_cg_dx_xdx.Text = "小大小"
        '
        'TP_cg_dx_xxd
        '
        Me.TP_cg_dx_xxd.Location = New System.Drawing.Point(378, 45)
        Me.TP_cg_dx_xxd.Name = "TP_cg_dx_xxd"
        Me.TP_cg_dx_xxd.Size = New System.Drawing.Size(59, 18)
        Me.TP_cg_dx_xxd.Text = "小小大"
        '
        'TP_cg_dx_qd
        '
        Me.TP_cg_dx_qd.Location = New System.Drawing.Point(6, 45)
        Me.TP_cg_dx_qd.Name = "TP_cg_dx_qd"
        Me.TP_cg_dx_qd.Size = New System.Drawing.Size(59, 18)
        Me.TP_cg_dx_qd.Text = "大大大"
        '
        'TP_cg_dx_dxx
        '
        Me.TP_cg_dx_dxx.Location = New System.Drawing.Point(130, 45)
        Me.TP_cg_dx_dxx.Name = "TP_cg_dx_dxx"
        Me.TP_cg_dx_dxx.Size = New System.Drawing.Size(59, 18)
        Me.TP_cg_dx_dxx.Text = "大小小"
        '
        'TP_cg_dx_qx
        '
        Me.TP_cg_dx_qx.Location = New System.Drawing.Point(254, 45)
        Me.TP_cg_dx_qx.Name = "TP_cg_dx_qx"
        Me.TP_cg_dx_qx.Size = New System.Drawing.Size(59, 18)
        Me.TP_cg_dx_qx.Text = "小小小"
        '
        'TP_cg_dx_xdd
        '
        Me.TP_cg_dx_xdd.Location = New System.Drawing.Point(316, 45)
        Me.TP_cg_dx_xdd.Name = "TP_cg_dx_xdd"
        Me.TP_cg_dx_xdd.Size = New System.Drawing.Size(59, 18)
        Me.TP_cg_dx_xdd.Text = "小大大"
        '
        'TP_cg_dx_dxd
        '
        Me.TP_cg_dx_dxd.Location = New System.Drawing.Point(192, 45)
        Me.TP_cg_dx_dxd.Name = "TP_cg_dx_dxd"
        Me.TP_cg_dx_dxd.Size = New System.Drawing.Size(59, 18)
        Me.TP_cg_dx_dxd.Text = "大小大"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.Button219)
        Me.GroupBox22.Controls.Add(Me.Chk_rc_jr)
        Me.GroupBox22.Controls.Add(Me.Button18)
        Me.GroupBox22.Controls.Add(Me.TP_cg_jr_qj)
        Me.GroupBox22.Controls.Add(Me.TP_cg_jr_jrj)
        Me.GroupBox22.Controls.Add(Me.TP_cg_jr_jrr)
        Me.GroupBox22.Controls.Add(Me.TP_cg_jr_rjr)
        Me.GroupBox22.Controls.Add(Me.TP_cg_jr_qr)
        Me.GroupBox22.Controls.Add(Me.TP_cg_jr_rjj)
        Me.GroupBox22.Controls.Add(Me.TP_cg_jr_rrj)
        Me.GroupBox22.Controls.Add(Me.TP_cg_jr_jjr)
        Me.GroupBox22.Location = New System.Drawing.Point(3, 465)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(587, 82)
        Me.GroupBox22.Text = "奇偶形态"
        '
        'Button219
        '
        Me.Button219.Location = New System.Drawing.Point(6, 18)
        Me.Button219.Name = "Button219"
        Me.Button219.Size = New System.Drawing.Size(40, 23)
        Me.Button219.Text = "历史"
        '
        'Chk_rc_jr
        '
        Me.Chk_rc_jr.Location = New System.Drawing.Point(532, 45)
        Me.Chk_rc_jr.Name = "Chk_rc_jr"
        Me.Chk_rc_jr.Size = New System.Drawing.Size(46, 18)
        Me.Chk_rc_jr.Text = "容错"
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(502, 45)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(27, 23)
        Me.Button18.Text = "全"
        '
        'TP_cg_jr_qj
        '
        Me.TP_cg_jr_qj.Location = New System.Drawing.Point(6, 45)
        Me.TP_cg_jr_qj.Name = "TP_cg_jr_qj"
        Me.TP_cg_jr_qj.Size = New System.Drawing.Size(59, 18)
        Me.TP_cg_jr_qj.Text = "奇奇奇"
        '
        'TP_cg_jr_jrj
        '
        Me.TP_cg_jr_jrj.Location = New System.Drawing.Point(192, 45)
        Me.TP_cg_jr_jrj.Name = "TP_cg_jr_jrj"
        Me.TP_cg_jr_jrj.Size = New System.Drawing.Size(59, 18)
        Me.TP_cg_jr_jrj.Text = "奇偶奇"
        '
        'TP_cg_jr_jrr
        '
        Me.TP_cg_jr_jrr.Location = New System.Drawing.Point(130, 45)
        Me.TP_cg_jr_jrr.Name = "TP_cg_jr_jrr"
        Me.TP_cg_jr_jrr.Size = New System.Drawing.Size(59, 18)
        Me.TP_cg_jr_jrr.Text = "奇偶偶"
        '
        'TP_cg_jr_rjr
        '
        Me.TP_cg_jr_rjr.Location = New System.Drawing.Point(440, 45)
        Me.TP_cg_jr_rjr.Name = "TP_cg_jr_rjr"
        Me.TP_cg_jr_rjr.Size = New System.Drawing.Size(59, 18)
        Me.TP_cg_jr_rjr.Text = "偶奇偶"
        '
        'TP_cg_jr_qr
        '
        Me.TP_cg_jr_qr.Location = New System.Drawing.Point(254, 45)
        Me.TP_cg_jr_qr.Name = "TP_cg_jr_qr"
        Me.TP_cg_jr_qr.Size = New System.Drawing.Size(59, 18)
        Me.TP_cg_jr_qr.Text = "偶偶偶"
        '
        'TP_cg_jr_rjj
        '
        Me.TP_cg_jr_rjj.Location = New System.Drawing.Point(316, 45)
        Me.TP_cg_jr_rjj.Name = "TP_cg_jr_rjj"
        Me.TP_cg_jr_rjj.Size = New System.Drawing.Size(59, 18)
        Me.TP_cg_jr_rjj.Text = "偶奇奇"
        '
        'TP_cg_jr_rrj
        '
        Me.TP_cg_jr_rrj.Location = New System.Drawing.Point(378, 45)
        Me.TP_cg_jr_rrj.Name = "TP_cg_jr_rrj"
        Me.TP_cg_jr_rrj.Size = New System.Drawing.Size(59, 18)
        Me.TP_cg_jr_rrj.Text = "偶偶奇"
        '
        'TP_cg_jr_jjr
        '
        Me.TP_cg_jr_jjr.Location = New System.Drawing.Point(68, 45)
        Me.TP_cg_jr_jjr.Name = "TP_cg_jr_jjr"
        Me.TP_cg_jr_jjr.Size = New System.Drawing.Size(59, 18)
        Me.TP_cg_jr_jjr.Text = "奇奇偶"
        '
        'Tab_kind
        '
        Me.Tab_kind.Controls.Add(Me.Button243)
        Me.Tab_kind.Controls.Add(Me.GroupBox59)
        Me.Tab_kind.Controls.Add(Me.GroupBox57)
        Me.Tab_kind.Controls.Add(Me.GroupBox26)
        Me.Tab_kind.Controls.Add(Me.GroupBox32)
        Me.Tab_kind.Controls.Add(Me.GroupBox31)
        Me.Tab_kind.Controls.Add(Me.GroupBox30)
        Me.Tab_kind.Name = "Tab_kind"
        Me.Tab_kind.AutoScroll = True
        Me.Tab_kind.Text = "类型"
        '
        'Button243
        '
        Me.Button243.Location = New System.Drawing.Point(3, 3)
        Me.Button243.Name = "Button243"
        Me.Button243.Size = New System.Drawing.Size(40, 23)
        Me.Button243.Text = "清空"
        '
        'GroupBox59
        '
        Me.GroupBox59.Controls.Add(Me.CheckBox281)
        Me.GroupBox59.Controls.Add(Me.Button1)
        Me.GroupBox59.Controls.Add(Me.Chk_3ge)
        Me.GroupBox59.Controls.Add(Me.chk_2ge)
        Me.GroupBox59.Controls.Add(Me.Chk_noge)
        Me.GroupBox59.Controls.Add(Me.Button223)
        Me.GroupBox59.Location = New System.Drawing.Point(47, 3)
        Me.GroupBox59.Name = "GroupBox59"
        Me.GroupBox59.Size = New System.Drawing.Size(277, 82)
        Me.GroupBox59.Text = "隔号类型"
        '
        'CheckBox281
        '
        Me.CheckBox281.Location = New System.Drawing.Point(222, 45)
        Me.CheckBox281.Name = "CheckBox281"
        Me.CheckBox281.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox281.Text = "容错"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(192, 45)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(27, 23)
        Me.Button1.Text = "全"
        '
        'Chk_3ge
        '
        Me.Chk_3ge.Location = New System.Drawing.Point(130, 45)
        Me.Chk_3ge.Name = "Chk_3ge"
        Me.Chk_3ge.Size = New System.Drawing.Size(59, 18)
        Me.Chk_3ge.Text = "三隔号"
        '
        'chk_2ge
        '
        Me.chk_2ge.Location = New System.Drawing.Point(68, 45)
        Me.chk_2ge.Name = "chk_2ge"
        Me.chk_2ge.Size = New System.Drawing.Size(59, 18)
        Me.chk_2ge.Text = "二隔号"
        '
        'Chk_noge
        '
        Me.Chk_noge.Location = New System.Drawing.Point(6, 45)
        Me.Chk_noge.Name = "Chk_noge"
        Me.Chk_noge.Size = New System.Drawing.Size(59, 18)
        Me.Chk_noge.Text = "无隔号"
        '
        'GroupBox57
        '
        Me.GroupBox57.Controls.Add(Me.CheckBox286)
        Me.GroupBox57.Controls.Add(Me.Button48)
        Me.GroupBox57.Controls.Add(Me.Chk_aaa)
        Me.GroupBox57.Controls.Add(Me.Chk_aab)
        Me.GroupBox57.Controls.Add(Me.Chk_aba)
        Me.GroupBox57.Controls.Add(Me.Chk_abc)
        Me.GroupBox57.Controls.Add(Me.Chk_abb)
        Me.GroupBox57.Controls.Add(Me.Button369)
        Me.GroupBox57.Location = New System.Drawing.Point(328, 3)
        Me.GroupBox57.Name = "GroupBox57"
        Me.GroupBox57.Size = New System.Drawing.Size(311, 82)
        Me.GroupBox57.Text = "开奖码型"
        '
        'CheckBox286
        '
        Me.CheckBox286.Location = New System.Drawing.Point(256, 45)
        Me.CheckBox286.Name = "CheckBox286"
        Me.CheckBox286.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox286.Text = "容错"
        '
        'Button48
        '
        Me.Button48.Location = New System.Drawing.Point(226, 45)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(27, 23)
        Me.Button48.Text = "全"
        '
        'Chk_aaa
        '
        Me.Chk_aaa.Location = New System.Drawing.Point(6, 45)
        Me.Chk_aaa.Name = "Chk_aaa"
        Me.Chk_aaa.Size = New System.Drawing.Size(41, 18)
        Me.Chk_aaa.Text = "AAA"
        '
        'Chk_aab
        '
        Me.Chk_aab.Location = New System.Drawing.Point(50, 45)
        Me.Chk_aab.Name = "Chk_aab"
        Me.Chk_aab.Size = New System.Drawing.Size(41, 18)
        Me.Chk_aab.Text = "AAB"
        '
        'Chk_aba
        '
        Me.Chk_aba.Location = New System.Drawing.Point(94, 45)
        Me.Chk_aba.Name = "Chk_aba"
        Me.Chk_aba.Size = New System.Drawing.Size(41, 18)
        Me.Chk_aba.Text = "ABA"
        '
        'Chk_abc
        '
        Me.Chk_abc.Location = New System.Drawing.Point(182, 45)
        Me.Chk_abc.Name = "Chk_abc"
        Me.Chk_abc.Size = New System.Drawing.Size(41, 18)
        Me.Chk_abc.Text = "ABC"
        '
        'Chk_abb
        '
        Me.Chk_abb.Location = New System.Drawing.Point(138, 45)
        Me.Chk_abb.Name = "Chk_abb"
        Me.Chk_abb.Size = New System.Drawing.Size(41, 18)
        Me.Chk_abb.Text = "ABB"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.CheckBox254)
        Me.GroupBox26.Controls.Add(Me.Button17)
        Me.GroupBox26.Controls.Add(Me.Chk_bz)
        Me.GroupBox26.Controls.Add(Me.Chk_zx6)
        Me.GroupBox26.Controls.Add(Me.Chk_zx3)
        Me.GroupBox26.Controls.Add(Me.Button368)
        Me.GroupBox26.Location = New System.Drawing.Point(3, 91)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(238, 82)
        Me.GroupBox26.Text = "组选类型"
        '
        'CheckBox254
        '
        Me.CheckBox254.Location = New System.Drawing.Point(183, 45)
        Me.CheckBox254.Name = "CheckBox254"
        Me.CheckBox254.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox254.Text = "容错"
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(153, 45)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(27, 23)
        Me.Button17.Text = "全"
        '
        'Chk_bz
        '
        Me.Chk_bz.Location = New System.Drawing.Point(6, 45)
        Me.Chk_bz.Name = "Chk_bz"
        Me.Chk_bz.Size = New System.Drawing.Size(46, 18)
        Me.Chk_bz.Text = "豹子"
        '
        'Chk_zx6
        '
        Me.Chk_zx6.Location = New System.Drawing.Point(104, 45)
        Me.Chk_zx6.Name = "Chk_zx6"
        Me.Chk_zx6.Size = New System.Drawing.Size(46, 18)
        Me.Chk_zx6.Text = "组六"
        '
        'Chk_zx3
        '
        Me.Chk_zx3.Location = New System.Drawing.Point(55, 45)
        Me.Chk_zx3.Name = "Chk_zx3"
        Me.Chk_zx3.Size = New System.Drawing.Size(46, 18)
        Me.Chk_zx3.Text = "组三"
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.CheckBox255)
        Me.GroupBox32.Controls.Add(Me.Button38)
        Me.GroupBox32.Controls.Add(Me.Chk_aq)
        Me.GroupBox32.Controls.Add(Me.Chk_bq)
        Me.GroupBox32.Controls.Add(Me.Chk_eq)
        Me.GroupBox32.Controls.Add(Me.Chk_cq)
        Me.GroupBox32.Controls.Add(Me.Chk_dq)
        Me.GroupBox32.Controls.Add(Me.Button372)
        Me.GroupBox32.Location = New System.Drawing.Point(245, 91)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(306, 82)
        Me.GroupBox32.Text = "号码区段"
        '
        'CheckBox255
        '
        Me.CheckBox255.Location = New System.Drawing.Point(251, 45)
        Me.CheckBox255.Name = "CheckBox255"
        Me.CheckBox255.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox255.Text = "容错"
        '
        'Button38
        '
        Me.Button38.Location = New System.Drawing.Point(221, 45)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(27, 23)
        Me.Button38.Text = "全"
        '
        'Chk_aq
        '
        Me.Chk_aq.Location = New System.Drawing.Point(6, 45)
        Me.Chk_aq.Name = "Chk_aq"
        Me.Chk_aq.Size = New System.Drawing.Size(40, 18)
        Me.Chk_aq.Text = "A区"
        '
        'Chk_bq
        '
        Me.Chk_bq.Location = New System.Drawing.Point(49, 45)
        Me.Chk_bq.Name = "Chk_bq"
        Me.Chk_bq.Size = New System.Drawing.Size(40, 18)
        Me.Chk_bq.Text = "B区"
        '
        'Chk_eq
        '
        Me.Chk_eq.Location = New System.Drawing.Point(178, 45)
        Me.Chk_eq.Name = "Chk_eq"
        Me.Chk_eq.Size = New System.Drawing.Size(40, 18)
        Me.Chk_eq.Text = "E区"
        '
        'Chk_cq
        '
        Me.Chk_cq.Location = New System.Drawing.Point(92, 45)
        Me.Chk_cq.Name = "Chk_cq"
        Me.Chk_cq.Size = New System.Drawing.Size(40, 18)
        Me.Chk_cq.Text = "C区"
        '
        'Chk_dq
        '
        Me.Chk_dq.Location = New System.Drawing.Point(135, 45)
        Me.Chk_dq.Name = "Chk_dq"
        Me.Chk_dq.Size = New System.Drawing.Size(40, 18)
        Me.Chk_dq.Text = "D区"
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.CheckBox253)
        Me.GroupBox31.Controls.Add(Me.Button37)
        Me.GroupBox31.Controls.Add(Me.Chk_up)
        Me.GroupBox31.Controls.Add(Me.chk_down)
        Me.GroupBox31.Controls.Add(Me.chk_ao)
        Me.GroupBox31.Controls.Add(Me.chk_tu)
        Me.GroupBox31.Controls.Add(Me.chk_pin)
        Me.GroupBox31.Controls.Add(Me.chk_pian)
        Me.GroupBox31.Controls.Add(Me.Button371)
        Me.GroupBox31.Location = New System.Drawing.Point(3, 179)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(385, 82)
        Me.GroupBox31.Text = "升降类型"
        '
        'CheckBox253
        '
        Me.CheckBox253.Location = New System.Drawing.Point(330, 45)
        Me.CheckBox253.Name = "CheckBox253"
        Me.CheckBox253.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox253.Text = "容错"
        '
        'Button37
        '
        Me.Button37.Location = New System.Drawing.Point(300, 45)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(27, 23)
        Me.Button37.Text = "全"
        '
        'Chk_up
        '
        Me.Chk_up.Location = New System.Drawing.Point(6, 45)
        Me.Chk_up.Name = "Chk_up"
        Me.Chk_up.Size = New System.Drawing.Size(46, 18)
        Me.Chk_up.Text = "上升"
        '
        'chk_down
        '
        Me.chk_down.Location = New System.Drawing.Point(55, 45)
        Me.chk_down.Name = "chk_down"
        Me.chk_down.Size = New System.Drawing.Size(46, 18)
        Me.chk_down.Text = "下降"
        '
        'chk_ao
        '
        Me.chk_ao.Location = New System.Drawing.Point(104, 45)
        Me.chk_ao.Name = "chk_ao"
        Me.chk_ao.Size = New System.Drawing.Size(46, 18)
        Me.chk_ao.Text = "凹形"
        '
        'chk_tu
        '
        Me.chk_tu.Location = New System.Drawing.Point(153, 45)
        Me.chk_tu.Name = "chk_tu"
        Me.chk_tu.Size = New System.Drawing.Size(46, 18)
        Me.chk_tu.Text = "凸形"
        '
        'chk_pin
        '
        Me.chk_pin.Location = New System.Drawing.Point(202, 45)
        Me.chk_pin.Name = "chk_pin"
        Me.chk_pin.Size = New System.Drawing.Size(46, 18)
        Me.chk_pin.Text = "平行"
        '
        'chk_pian
        '
        Me.chk_pian.Location = New System.Drawing.Point(251, 45)
        Me.chk_pian.Name = "chk_pian"
        Me.chk_pian.Size = New System.Drawing.Size(46, 18)
        Me.chk_pian.Text = "偏形"
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.CheckBox252)
        Me.GroupBox30.Controls.Add(Me.Button36)
        Me.GroupBox30.Controls.Add(Me.chk_lk_no)
        Me.GroupBox30.Controls.Add(Me.chk_lk_bs2)
        Me.GroupBox30.Controls.Add(Me.chk_lk_bg2)
        Me.GroupBox30.Controls.Add(Me.chk_lk_z32)
        Me.GroupBox30.Controls.Add(Me.chk_lk_sg2)
        Me.GroupBox30.Controls.Add(Me.chk_lk_sx3)
        Me.GroupBox30.Controls.Add(Me.Button370)
        Me.GroupBox30.Location = New System.Drawing.Point(3, 267)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(502, 82)
        Me.GroupBox30.Text = "连号类型"
        '
        'CheckBox252
        '
        Me.CheckBox252.Location = New System.Drawing.Point(447, 45)
        Me.CheckBox252.Name = "CheckBox252"
        Me.CheckBox252.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox252.Text = "容错"
        '
        'Button36
        '
        Me.Button36.Location = New System.Drawing.Point(417, 45)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(27, 23)
        Me.Button36.Text = "全"
        '
        'chk_lk_no
        '
        Me.chk_lk_no.Location = New System.Drawing.Point(6, 45)
        Me.chk_lk_no.Name = "chk_lk_no"
        Me.chk_lk_no.Size = New System.Drawing.Size(59, 18)
        Me.chk_lk_no.Text = "无连号"
        '
        'chk_lk_bs2
        '
        Me.chk_lk_bs2.Location = New System.Drawing.Point(192, 45)
        Me.chk_lk_bs2.Name = "chk_lk_bs2"
        Me.chk_lk_bs2.Size = New System.Drawing.Size(72, 18)
        Me.chk_lk_bs2.Text = "百十两连"
        '
        'chk_lk_bg2
        '
        Me.chk_lk_bg2.Location = New System.Drawing.Point(342, 45)
        Me.chk_lk_bg2.Name = "chk_lk_bg2"
        Me.chk_lk_bg2.Size = New System.Drawing.Size(72, 18)
        Me.chk_lk_bg2.Text = "百个两连"
        '
        'chk_lk_z32
        '
        Me.chk_lk_z32.Location = New System.Drawing.Point(130, 45)
        Me.chk_lk_z32.Name = "chk_lk_z32"
        Me.chk_lk_z32.Size = New System.Drawing.Size(59, 18)
        Me.chk_lk_z32.Text = "组三连"
        '
        'chk_lk_sg2
        '
        Me.chk_lk_sg2.Location = New System.Drawing.Point(267, 45)
        Me.chk_lk_sg2.Name = "chk_lk_sg2"
        Me.chk_lk_sg2.Size = New System.Drawing.Size(72, 18)
        Me.chk_lk_sg2.Text = "十个两连"
        '
        'chk_lk_sx3
        '
        Me.chk_lk_sx3.Location = New System.Drawing.Point(68, 45)
        Me.chk_lk_sx3.Name = "chk_lk_sx3"
        Me.chk_lk_sx3.Size = New System.Drawing.Size(59, 18)
        Me.chk_lk_sx3.Text = "三连号"
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.GroupBox6)
        Me.TabPage9.Controls.Add(Me.GroupBox62)
        Me.TabPage9.Controls.Add(Me.GroupBox61)
        Me.TabPage9.Controls.Add(Me.GroupBox60)
        Me.TabPage9.Controls.Add(Me.GroupBox105)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.AutoScroll = True
        Me.TabPage9.Text = "冷热/传孤/复隔"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Button3)
        Me.GroupBox6.Controls.Add(Me.CheckBox111)
        Me.GroupBox6.Controls.Add(Me.Cmb_his)
        Me.GroupBox6.Controls.Add(Me.Label363)
        Me.GroupBox6.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(188, 51)
        Me.GroupBox6.Text = "历史冷热"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(6, 18)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(40, 23)
        Me.Button3.Text = "查询"
        '
        'CheckBox111
        '
        Me.CheckBox111.Location = New System.Drawing.Point(50, 18)
        Me.CheckBox111.Name = "CheckBox111"
        Me.CheckBox111.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox111.Text = "容错"
        '
        'GroupBox62
        '
        Me.GroupBox62.Controls.Add(Me.Button284)
        Me.GroupBox62.Controls.Add(Me.Label159)
        Me.GroupBox62.Controls.Add(Me.Button52)
        Me.GroupBox62.Controls.Add(Me.ComboBox7)
        Me.GroupBox62.Controls.Add(Me.CheckBox291)
        Me.GroupBox62.Controls.Add(Me.chk_ccg)
        Me.GroupBox62.Controls.Add(Me.chk_lgl)
        Me.GroupBox62.Controls.Add(Me.chk_ccc)
        Me.GroupBox62.Controls.Add(Me.chk_cgg)
        Me.GroupBox62.Controls.Add(Me.chk_ccl)
        Me.GroupBox62.Controls.Add(Me.chk_clc)
        Me.GroupBox62.Controls.Add(Me.chk_cgc)
        Me.GroupBox62.Controls.Add(Me.chk_ggg)
        Me.GroupBox62.Controls.Add(Me.chk_llc)
        Me.GroupBox62.Controls.Add(Me.chk_cgl)
        Me.GroupBox62.Controls.Add(Me.chk_gcl)
        Me.GroupBox62.Controls.Add(Me.chk_lcl)
        Me.GroupBox62.Controls.Add(Me.chk_cll)
        Me.GroupBox62.Controls.Add(Me.chk_clg)
        Me.GroupBox62.Controls.Add(Me.Chk_glc)
        Me.GroupBox62.Controls.Add(Me.chk_llg)
        Me.GroupBox62.Controls.Add(Me.chk_gcg)
        Me.GroupBox62.Controls.Add(Me.chk_glg)
        Me.GroupBox62.Controls.Add(Me.chk_ggl)
        Me.GroupBox62.Controls.Add(Me.chk_lcg)
        Me.GroupBox62.Controls.Add(Me.chk_gll)
        Me.GroupBox62.Controls.Add(Me.chk_lgc)
        Me.GroupBox62.Controls.Add(Me.chk_ggc)
        Me.GroupBox62.Controls.Add(Me.chk_lgg)
        Me.GroupBox62.Controls.Add(Me.chk_lcc)
        Me.GroupBox62.Controls.Add(Me.chk_lll)
        Me.GroupBox62.Controls.Add(Me.chk_gcc)
        Me.GroupBox62.Location = New System.Drawing.Point(3, 60)
        Me.GroupBox62.Name = "GroupBox62"
        Me.GroupBox62.Size = New System.Drawing.Size(584, 126)
        Me.GroupBox62.Text = "传邻孤"
        '
        'Button284
        '
        Me.Button284.Location = New System.Drawing.Point(6, 18)
        Me.Button284.Name = "Button284"
        Me.Button284.Size = New System.Drawing.Size(40, 23)
        Me.Button284.Text = "历史"
        '
        'Label159
        '
        Me.Label159.Location = New System.Drawing.Point(50, 18)
        Me.Label159.Name = "Label159"
        Me.Label159.AutoSize = True
        Me.Label159.Text = ""
        '
        'Button52
        '
        Me.Button52.Location = New System.Drawing.Point(50, 89)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(27, 23)
        Me.Button52.Text = "全"
        '
        'ComboBox7
        '
        Me.ComboBox7.Location = New System.Drawing.Point(58, 18)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox7.Items.AddRange(New Object() {"-----", "0传", "1传", "2传", "3传", "0孤", "1孤", "2孤", "3孤", "0邻", "1邻", "2邻", "3邻"})
        '
        'CheckBox291
        '
        Me.CheckBox291.Location = New System.Drawing.Point(80, 89)
        Me.CheckBox291.Name = "CheckBox291"
        Me.CheckBox291.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox291.Text = "容错"
        '
        'chk_ccg
        '
        Me.chk_ccg.Location = New System.Drawing.Point(534, 67)
        Me.chk_ccg.Name = "chk_ccg"
        Me.chk_ccg.Size = New System.Drawing.Size(41, 18)
        Me.chk_ccg.Text = "ccg"
        '
        'chk_lgl
        '
        Me.chk_lgl.Location = New System.Drawing.Point(138, 45)
        Me.chk_lgl.Name = "chk_lgl"
        Me.chk_lgl.Size = New System.Drawing.Size(41, 18)
        Me.chk_lgl.Text = "lgl"
        '
        'chk_ccc
        '
        Me.chk_ccc.Location = New System.Drawing.Point(6, 89)
        Me.chk_ccc.Name = "chk_ccc"
        Me.chk_ccc.Size = New System.Drawing.Size(41, 18)
        Me.chk_ccc.Text = "ccc"
        '
        'chk_cgg
        '
        Me.chk_cgg.Location = New System.Drawing.Point(402, 67)
        Me.chk_cgg.Name = "chk_cgg"
        Me.chk_cgg.Size = New System.Drawing.Size(41, 18)
        Me.chk_cgg.Text = "cgg"
        '
        'chk_ccl
        '
        Me.chk_ccl.Location = New System.Drawing.Point(490, 67)
        Me.chk_ccl.Name = "chk_ccl"
        Me.chk_ccl.Size = New System.Drawing.Size(41, 18)
        Me.chk_ccl.Text = "ccl"
        '
        'chk_clc
        '
        Me.chk_clc.Location = New System.Drawing.Point(314, 67)
        Me.chk_clc.Name = "chk_clc"
        Me.chk_clc.Size = New System.Drawing.Size(41, 18)
        Me.chk_clc.Text = "clc"
        '
        'chk_cgc
        '
        Me.chk_cgc.Location = New System.Drawing.Point(446, 67)
        Me.chk_cgc.Name = "chk_cgc"
        Me.chk_cgc.Size = New System.Drawing.Size(41, 18)
        Me.chk_cgc.Text = "cgc"
        '
        'chk_ggg
        '
        Me.chk_ggg.Location = New System.Drawing.Point(6, 67)
        Me.chk_ggg.Name = "chk_ggg"
        Me.chk_ggg.Size = New System.Drawing.Size(41, 18)
        Me.chk_ggg.Text = "ggg"
        '
        'chk_llc
        '
        Me.chk_llc.Location = New System.Drawing.Point(94, 45)
        Me.chk_llc.Name = "chk_llc"
        Me.chk_llc.Size = New System.Drawing.Size(41, 18)
        Me.chk_llc.Text = "llc"
        '
        'chk_cgl
        '
        Me.chk_cgl.Location = New System.Drawing.Point(358, 67)
        Me.chk_cgl.Name = "chk_cgl"
        Me.chk_cgl.Size = New System.Drawing.Size(41, 18)
        Me.chk_cgl.Text = "cgl"
        '
        'chk_gcl
        '
        Me.chk_gcl.Location = New System.Drawing.Point(94, 67)
        Me.chk_gcl.Name = "chk_gcl"
        Me.chk_gcl.Size = New System.Drawing.Size(41, 18)
        Me.chk_gcl.Text = "gcl"
        '
        'chk_lcl
        '
        Me.chk_lcl.Location = New System.Drawing.Point(270, 45)
        Me.chk_lcl.Name = "chk_lcl"
        Me.chk_lcl.Size = New System.Drawing.Size(41, 18)
        Me.chk_lcl.Text = "lcl"
        '
        'chk_cll
        '
        Me.chk_cll.Location = New System.Drawing.Point(226, 67)
        Me.chk_cll.Name = "chk_cll"
        Me.chk_cll.Size = New System.Drawing.Size(41, 18)
        Me.chk_cll.Text = "cll"
        '
        'chk_clg
        '
        Me.chk_clg.Location = New System.Drawing.Point(270, 67)
        Me.chk_clg.Name = "chk_clg"
        Me.chk_clg.Size = New System.Drawing.Size(41, 18)
        Me.chk_clg.Text = "clg"
        '
        'Chk_glc
        '
        Me.Chk_glc.Location = New System.Drawing.Point(490, 45)
        Me.Chk_glc.Name = "Chk_glc"
        Me.Chk_glc.Size = New System.Drawing.Size(41, 18)
        Me.Chk_glc.Text = "glc"
        '
        'chk_llg
        '
        Me.chk_llg.Location = New System.Drawing.Point(50, 45)
        Me.chk_llg.Name = "chk_llg"
        Me.chk_llg.Size = New System.Drawing.Size(41, 18)
        Me.chk_llg.Text = "llg"
        '
        'chk_gcg
        '
        Me.chk_gcg.Location = New System.Drawing.Point(138, 67)
        Me.chk_gcg.Name = "chk_gcg"
        Me.chk_gcg.Size = New System.Drawing.Size(41, 18)
        Me.chk_gcg.Text = "gcg"
        '
        'chk_glg
        '
        Me.chk_glg.Location = New System.Drawing.Point(446, 45)
        Me.chk_glg.Name = "chk_glg"
        Me.chk_glg.Size = New System.Drawing.Size(41, 18)
        Me.chk_glg.Text = "glg"
        '
        'chk_ggl
        '
        Me.chk_ggl.Location = New System.Drawing.Point(534, 45)
        Me.chk_ggl.Name = "chk_ggl"
        Me.chk_ggl.Size = New System.Drawing.Size(41, 18)
        Me.chk_ggl.Text = "ggl"
        '
        'chk_lcg
        '
        Me.chk_lcg.Location = New System.Drawing.Point(314, 45)
        Me.chk_lcg.Name = "chk_lcg"
        Me.chk_lcg.Size = New System.Drawing.Size(41, 18)
        Me.chk_lcg.Text = "lcg"
        '
        'chk_gll
        '
        Me.chk_gll.Location = New System.Drawing.Point(402, 45)
        Me.chk_gll.Name = "chk_gll"
        Me.chk_gll.Size = New System.Drawing.Size(41, 18)
        Me.chk_gll.Text = "gll"
        '
        'chk_lgc
        '
        Me.chk_lgc.Location = New System.Drawing.Point(226, 45)
        Me.chk_lgc.Name = "chk_lgc"
        Me.chk_lgc.Size = New System.Drawing.Size(41, 18)
        Me.chk_lgc.Text = "lgc"
        '
        'chk_ggc
        '
        Me.chk_ggc.Location = New System.Drawing.Point(50, 67)
        Me.chk_ggc.Name = "chk_ggc"
        Me.chk_ggc.Size = New System.Drawing.Size(41, 18)
        Me.chk_ggc.Text = "ggc"
        '
        'chk_lgg
        '
        Me.chk_lgg.Location = New System.Drawing.Point(182, 45)
        Me.chk_lgg.Name = "chk_lgg"
        Me.chk_lgg.Size = New System.Drawing.Size(41, 18)
        Me.chk_lgg.Text = "lgg"
        '
        'chk_lcc
        '
        Me.chk_lcc.Location = New System.Drawing.Point(358, 45)
        Me.chk_lcc.Name = "chk_lcc"
        Me.chk_lcc.Size = New System.Drawing.Size(41, 18)
        Me.chk_lcc.Text = "lcc"
        '
        'chk_lll
        '
        Me.chk_lll.Location = New System.Drawing.Point(6, 45)
        Me.chk_lll.Name = "chk_lll"
        Me.chk_lll.Size = New System.Drawing.Size(41, 18)
        Me.chk_lll.Text = "lll"
        '
        'chk_gcc
        '
        Me.chk_gcc.Location = New System.Drawing.Point(182, 67)
        Me.chk_gcc.Name = "chk_gcc"
        Me.chk_gcc.Size = New System.Drawing.Size(41, 18)
        Me.chk_gcc.Text = "gcc"
        '
        'GroupBox61
        '
        Me.GroupBox61.Controls.Add(Me.Button285)
        Me.GroupBox61.Controls.Add(Me.Label162)
        Me.GroupBox61.Controls.Add(Me.Button81)
        Me.GroupBox61.Controls.Add(Me.CheckBox292)
        Me.GroupBox61.Controls.Add(Me.ComboBox8)
        Me.GroupBox61.Controls.Add(Me.Chk_zzg)
        Me.GroupBox61.Controls.Add(Me.Chk_zzf)
        Me.GroupBox61.Controls.Add(Me.Chk_zzz)
        Me.GroupBox61.Controls.Add(Me.Chk_zgg)
        Me.GroupBox61.Controls.Add(Me.Chk_zgf)
        Me.GroupBox61.Controls.Add(Me.Chk_zgz)
        Me.GroupBox61.Controls.Add(Me.Chk_zfz)
        Me.GroupBox61.Controls.Add(Me.Chk_zfg)
        Me.GroupBox61.Controls.Add(Me.Chk_zff)
        Me.GroupBox61.Controls.Add(Me.Chk_gfz)
        Me.GroupBox61.Controls.Add(Me.Chk_gzg)
        Me.GroupBox61.Controls.Add(Me.Chk_gfg)
        Me.GroupBox61.Controls.Add(Me.Chk_gzf)
        Me.GroupBox61.Controls.Add(Me.Chk_ggf)
        Me.GroupBox61.Controls.Add(Me.Chk_gegege)
        Me.GroupBox61.Controls.Add(Me.Chk_gff)
        Me.GroupBox61.Controls.Add(Me.Chk_gzz)
        Me.GroupBox61.Controls.Add(Me.Chk_ggz)
        Me.GroupBox61.Controls.Add(Me.Chk_fgf)
        Me.GroupBox61.Controls.Add(Me.Chk_ffz)
        Me.GroupBox61.Controls.Add(Me.Chk_fzg)
        Me.GroupBox61.Controls.Add(Me.Chk_fgz)
        Me.GroupBox61.Controls.Add(Me.Chk_fzf)
        Me.GroupBox61.Controls.Add(Me.Chk_ffg)
        Me.GroupBox61.Controls.Add(Me.Chk_fzz)
        Me.GroupBox61.Controls.Add(Me.Chk_fff)
        Me.GroupBox61.Controls.Add(Me.Chk_fgg)
        Me.GroupBox61.Location = New System.Drawing.Point(3, 192)
        Me.GroupBox61.Name = "GroupBox61"
        Me.GroupBox61.Size = New System.Drawing.Size(584, 126)
        Me.GroupBox61.Text = "复隔中"
        '
        'Button285
        '
        Me.Button285.Location = New System.Drawing.Point(6, 18)
        Me.Button285.Name = "Button285"
        Me.Button285.Size = New System.Drawing.Size(40, 23)
        Me.Button285.Text = "历史"
        '
        'Label162
        '
        Me.Label162.Location = New System.Drawing.Point(50, 18)
        Me.Label162.Name = "Label162"
        Me.Label162.AutoSize = True
        Me.Label162.Text = ""
        '
        'Button81
        '
        Me.Button81.Location = New System.Drawing.Point(50, 89)
        Me.Button81.Name = "Button81"
        Me.Button81.Size = New System.Drawing.Size(27, 23)
        Me.Button81.Text = "全"
        '
        'CheckBox292
        '
        Me.CheckBox292.Location = New System.Drawing.Point(80, 89)
        Me.CheckBox292.Name = "CheckBox292"
        Me.CheckBox292.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox292.Text = "容错"
        '
        'ComboBox8
        '
        Me.ComboBox8.Location = New System.Drawing.Point(58, 18)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox8.Items.AddRange(New Object() {"-----", "0中", "1中", "2中", "3中", "0复", "1复", "2复", "3复", "0隔", "1隔", "2隔", "3隔"})
        '
        'Chk_zzg
        '
        Me.Chk_zzg.Location = New System.Drawing.Point(534, 67)
        Me.Chk_zzg.Name = "Chk_zzg"
        Me.Chk_zzg.Size = New System.Drawing.Size(41, 18)
        Me.Chk_zzg.Text = "zzg"
        '
        'Chk_zzf
        '
        Me.Chk_zzf.Location = New System.Drawing.Point(490, 67)
        Me.Chk_zzf.Name = "Chk_zzf"
        Me.Chk_zzf.Size = New System.Drawing.Size(41, 18)
        Me.Chk_zzf.Text = "zzf"
        '
        'Chk_zzz
        '
        Me.Chk_zzz.Location = New System.Drawing.Point(6, 89)
        Me.Chk_zzz.Name = "Chk_zzz"
        Me.Chk_zzz.Size = New System.Drawing.Size(41, 18)
        Me.Chk_zzz.Text = "zzz"
        '
        'Chk_zgg
        '
        Me.Chk_zgg.Location = New System.Drawing.Point(402, 67)
        Me.Chk_zgg.Name = "Chk_zgg"
        Me.Chk_zgg.Size = New System.Drawing.Size(41, 18)
        Me.Chk_zgg.Text = "zgg"
        '
        'Chk_zgf
        '
        Me.Chk_zgf.Location = New System.Drawing.Point(358, 67)
        Me.Chk_zgf.Name = "Chk_zgf"
        Me.Chk_zgf.Size = New System.Drawing.Size(41, 18)
        Me.Chk_zgf.Text = "zgf"
        '
        'Chk_zgz
        '
        Me.Chk_zgz.Location = New System.Drawing.Point(446, 67)
        Me.Chk_zgz.Name = "Chk_zgz"
        Me.Chk_zgz.Size = New System.Drawing.Size(41, 18)
        Me.Chk_zgz.Text = "zgz"
        '
        'Chk_zfz
        '
        Me.Chk_zfz.Location = New System.Drawing.Point(314, 67)
        Me.Chk_zfz.Name = "Chk_zfz"
        Me.Chk_zfz.Size = New System.Drawing.Size(41, 18)
        Me.Chk_zfz.Text = "zfz"
        '
        'Chk_zfg
        '
        Me.Chk_zfg.Location = New System.Drawing.Point(270, 67)
        Me.Chk_zfg.Name = "Chk_zfg"
        Me.Chk_zfg.Size = New System.Drawing.Size(41, 18)
        Me.Chk_zfg.Text = "zfg"
        '
        'Chk_zff
        '
        Me.Chk_zff.Location = New System.Drawing.Point(226, 67)
        Me.Chk_zff.Name = "Chk_zff"
        Me.Chk_zff.Size = New System.Drawing.Size(41, 18)
        Me.Chk_zff.Text = "zff"
        '
        'Chk_gfz
        '
        Me.Chk_gfz.Location = New System.Drawing.Point(490, 45)
        Me.Chk_gfz.Name = "Chk_gfz"
        Me.Chk_gfz.Size = New System.Drawing.Size(41, 18)
        Me.Chk_gfz.Text = "gfz"
        '
        'Chk_gzg
        '
        Me.Chk_gzg.Location = New System.Drawing.Point(138, 67)
        Me.Chk_gzg.Name = "Chk_gzg"
        Me.Chk_gzg.Size = New System.Drawing.Size(41, 18)
        Me.Chk_gzg.Text = "gzg"
        '
        'Chk_gfg
        '
        Me.Chk_gfg.Location = New System.Drawing.Point(446, 45)
        Me.Chk_gfg.Name = "Chk_gfg"
        Me.Chk_gfg.Size = New System.Drawing.Size(41, 18)
        Me.Chk_gfg.Text = "gfg"
        '
        'Chk_gzf
        '
        Me.Chk_gzf.Location = New System.Drawing.Point(94, 67)
        Me.Chk_gzf.Name = "Chk_gzf"
        Me.Chk_gzf.Size = New System.Drawing.Size(41, 18)
        Me.Chk_gzf.Text = "gzf"
        '
        'Chk_ggf
        '
        Me.Chk_ggf.Location = New System.Drawing.Point(534, 45)
        Me.Chk_ggf.Name = "Chk_ggf"
        Me.Chk_ggf.Size = New System.Drawing.Size(41, 18)
        Me.Chk_ggf.Text = "ggf"
        '
        'Chk_gegege
        '
        Me.Chk_gegege.Location = New System.Drawing.Point(6, 67)
        Me.Chk_gegege.Name = "Chk_gegege"
        Me.Chk_gegege.Size = New System.Drawing.Size(41, 18)
        Me.Chk_gegege.Text = "ggg"
        '
        'Chk_gff
        '
        Me.Chk_gff.Location = New System.Drawing.Point(402, 45)
        Me.Chk_gff.Name = "Chk_gff"
        Me.Chk_gff.Size = New System.Drawing.Size(41, 18)
        Me.Chk_gff.Text = "gff"
        '
        'Chk_gzz
        '
        Me.Chk_gzz.Location = New System.Drawing.Point(182, 67)
        Me.Chk_gzz.Name = "Chk_gzz"
        Me.Chk_gzz.Size = New System.Drawing.Size(41, 18)
        Me.Chk_gzz.Text = "gzz"
        '
        'Chk_ggz
        '
        Me.Chk_ggz.Location = New System.Drawing.Point(50, 67)
        Me.Chk_ggz.Name = "Chk_ggz"
        Me.Chk_ggz.Size = New System.Drawing.Size(41, 18)
        Me.Chk_ggz.Text = "ggz"
        '
        'Chk_fgf
        '
        Me.Chk_fgf.Location = New System.Drawing.Point(138, 45)
        Me.Chk_fgf.Name = "Chk_fgf"
        Me.Chk_fgf.Size = New System.Drawing.Size(41, 18)
        Me.Chk_fgf.Text = "fgf"
        '
        'Chk_ffz
        '
        Me.Chk_ffz.Location = New System.Drawing.Point(94, 45)
        Me.Chk_ffz.Name = "Chk_ffz"
        Me.Chk_ffz.Size = New System.Drawing.Size(41, 18)
        Me.Chk_ffz.Text = "ffz"
        '
        'Chk_fzg
        '
        Me.Chk_fzg.Location = New System.Drawing.Point(314, 45)
        Me.Chk_fzg.Name = "Chk_fzg"
        Me.Chk_fzg.Size = New System.Drawing.Size(41, 18)
        Me.Chk_fzg.Text = "fzg"
        '
        'Chk_fgz
        '
        Me.Chk_fgz.Location = New System.Drawing.Point(226, 45)
        Me.Chk_fgz.Name = "Chk_fgz"
        Me.Chk_fgz.Size = New System.Drawing.Size(41, 18)
        Me.Chk_fgz.Text = "fgz"
        '
        'Chk_fzf
        '
        Me.Chk_fzf.Location = New System.Drawing.Point(270, 45)
        Me.Chk_fzf.Name = "Chk_fzf"
        Me.Chk_fzf.Size = New System.Drawing.Size(41, 18)
        Me.Chk_fzf.Text = "fzf"
        '
        'Chk_ffg
        '
        Me.Chk_ffg.Location = New System.Drawing.Point(50, 45)
        Me.Chk_ffg.Name = "Chk_ffg"
        Me.Chk_ffg.Size = New System.Drawing.Size(41, 18)
        Me.Chk_ffg.Text = "ffg"
        '
        'Chk_fzz
        '
        Me.Chk_fzz.Location = New System.Drawing.Point(358, 45)
        Me.Chk_fzz.Name = "Chk_fzz"
        Me.Chk_fzz.Size = New System.Drawing.Size(41, 18)
        Me.Chk_fzz.Text = "fzz"
        '
        'Chk_fff
        '
        Me.Chk_fff.Location = New System.Drawing.Point(6, 45)
        Me.Chk_fff.Name = "Chk_fff"
        Me.Chk_fff.Size = New System.Drawing.Size(41, 18)
        Me.Chk_fff.Text = "fff"
        '
        'Chk_fgg
        '
        Me.Chk_fgg.Location = New System.Drawing.Point(182, 45)
        Me.Chk_fgg.Name = "Chk_fgg"
        Me.Chk_fgg.Size = New System.Drawing.Size(41, 18)
        Me.Chk_fgg.Text = "fgg"
        '
        'GroupBox60
        '
        Me.GroupBox60.Controls.Add(Me.Button283)
        Me.GroupBox60.Controls.Add(Me.Label153)
        Me.GroupBox60.Controls.Add(Me.ComboBox6)
        Me.GroupBox60.Controls.Add(Me.Button50)
        Me.GroupBox60.Controls.Add(Me.CheckBox287)
        Me.GroupBox60.Controls.Add(Me.TP_cwc)
        Me.GroupBox60.Controls.Add(Me.TP_hhh)
        Me.GroupBox60.Controls.Add(Me.TP_hhw)
        Me.GroupBox60.Controls.Add(Me.TP_wcc)
        Me.GroupBox60.Controls.Add(Me.TP_hhc)
        Me.GroupBox60.Controls.Add(Me.TP_hwh)
        Me.GroupBox60.Controls.Add(Me.TP_wwh)
        Me.GroupBox60.Controls.Add(Me.TP_hww)
        Me.GroupBox60.Controls.Add(Me.TP_hwc)
        Me.GroupBox60.Controls.Add(Me.TP_hch)
        Me.GroupBox60.Controls.Add(Me.TP_hcc)
        Me.GroupBox60.Controls.Add(Me.TP_whw)
        Me.GroupBox60.Controls.Add(Me.TP_cch)
        Me.GroupBox60.Controls.Add(Me.TP_wch)
        Me.GroupBox60.Controls.Add(Me.TP_hcw)
        Me.GroupBox60.Controls.Add(Me.TP_chw)
        Me.GroupBox60.Controls.Add(Me.TP_cwh)
        Me.GroupBox60.Controls.Add(Me.TP_whc)
        Me.GroupBox60.Controls.Add(Me.TP_whh)
        Me.GroupBox60.Controls.Add(Me.TP_chh)
        Me.GroupBox60.Controls.Add(Me.TP_wwc)
        Me.GroupBox60.Controls.Add(Me.TP_cww)
        Me.GroupBox60.Controls.Add(Me.TP_ccw)
        Me.GroupBox60.Controls.Add(Me.TP_chc)
        Me.GroupBox60.Controls.Add(Me.TP_www)
        Me.GroupBox60.Controls.Add(Me.TP_ccc)
        Me.GroupBox60.Controls.Add(Me.TP_wcw)
        Me.GroupBox60.Location = New System.Drawing.Point(3, 324)
        Me.GroupBox60.Name = "GroupBox60"
        Me.GroupBox60.Size = New System.Drawing.Size(584, 126)
        Me.GroupBox60.Text = "冷温热"
        '
        'Button283
        '
        Me.Button283.Location = New System.Drawing.Point(6, 18)
        Me.Button283.Name = "Button283"
        Me.Button283.Size = New System.Drawing.Size(40, 23)
        Me.Button283.Text = "历史"
        '
        'Label153
        '
        Me.Label153.Location = New System.Drawing.Point(50, 18)
        Me.Label153.Name = "Label153"
        Me.Label153.AutoSize = True
        Me.Label153.Text = ""
        '
        'ComboBox6
        '
        Me.ComboBox6.Location = New System.Drawing.Point(58, 18)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox6.Items.AddRange(New Object() {"-----", "0冷", "1冷", "2冷", "3冷", "0温", "1温", "2温", "3温", "0热", "1热", "2热", "3热"})
        '
        'Button50
        '
        Me.Button50.Location = New System.Drawing.Point(50, 89)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(27, 23)
        Me.Button50.Text = "全"
        '
        'CheckBox287
        '
        Me.CheckBox287.Location = New System.Drawing.Point(80, 89)
        Me.CheckBox287.Name = "CheckBox287"
        Me.CheckBox287.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox287.Text = "容错"
        '
        'TP_cwc
        '
        Me.TP_cwc.Location = New System.Drawing.Point(138, 45)
        Me.TP_cwc.Name = "TP_cwc"
        Me.TP_cwc.Size = New System.Drawing.Size(41, 18)
        Me.TP_cwc.Text = "lwl"
        '
        'TP_hhh
        '
        Me.TP_hhh.Location = New System.Drawing.Point(6, 89)
        Me.TP_hhh.Name = "TP_hhh"
        Me.TP_hhh.Size = New System.Drawing.Size(41, 18)
        Me.TP_hhh.Text = "rrr"
        '
        'TP_hhw
        '
        Me.TP_hhw.Location = New System.Drawing.Point(534, 67)
        Me.TP_hhw.Name = "TP_hhw"
        Me.TP_hhw.Size = New System.Drawing.Size(41, 18)
        Me.TP_hhw.Text = "rrw"
        '
        'TP_wcc
        '
        Me.TP_wcc.Location = New System.Drawing.Point(402, 45)
        Me.TP_wcc.Name = "TP_wcc"
        Me.TP_wcc.Size = New System.Drawing.Size(41, 18)
        Me.TP_wcc.Text = "wll"
        '
        'TP_hhc
        '
        Me.TP_hhc.Location = New System.Drawing.Point(490, 67)
        Me.TP_hhc.Name = "TP_hhc"
        Me.TP_hhc.Size = New System.Drawing.Size(41, 18)
        Me.TP_hhc.Text = "rrl"
        '
        'TP_hwh
        '
        Me.TP_hwh.Location = New System.Drawing.Point(446, 67)
        Me.TP_hwh.Name = "TP_hwh"
        Me.TP_hwh.Size = New System.Drawing.Size(41, 18)
        Me.TP_hwh.Text = "rwr"
        '
        'TP_wwh
        '
        Me.TP_wwh.Location = New System.Drawing.Point(50, 67)
        Me.TP_wwh.Name = "TP_wwh"
        Me.TP_wwh.Size = New System.Drawing.Size(41, 18)
        Me.TP_wwh.Text = "wwr"
        '
        'TP_hww
        '
        Me.TP_hww.Location = New System.Drawing.Point(402, 67)
        Me.TP_hww.Name = "TP_hww"
        Me.TP_hww.Size = New System.Drawing.Size(41, 18)
        Me.TP_hww.Text = "rww"
        '
        'TP_hwc
        '
        Me.TP_hwc.Location = New System.Drawing.Point(358, 67)
        Me.TP_hwc.Name = "TP_hwc"
        Me.TP_hwc.Size = New System.Drawing.Size(41, 18)
        Me.TP_hwc.Text = "rwl"
        '
        'TP_hch
        '
        Me.TP_hch.Location = New System.Drawing.Point(314, 67)
        Me.TP_hch.Name = "TP_hch"
        Me.TP_hch.Size = New System.Drawing.Size(41, 18)
        Me.TP_hch.Text = "rlr"
        '
        'TP_hcc
        '
        Me.TP_hcc.Location = New System.Drawing.Point(226, 67)
        Me.TP_hcc.Name = "TP_hcc"
        Me.TP_hcc.Size = New System.Drawing.Size(41, 18)
        Me.TP_hcc.Text = "rll"
        '
        'TP_whw
        '
        Me.TP_whw.Location = New System.Drawing.Point(138, 67)
        Me.TP_whw.Name = "TP_whw"
        Me.TP_whw.Size = New System.Drawing.Size(41, 18)
        Me.TP_whw.Text = "wrw"
        '
        'TP_cch
        '
        Me.TP_cch.Location = New System.Drawing.Point(94, 45)
        Me.TP_cch.Name = "TP_cch"
        Me.TP_cch.Size = New System.Drawing.Size(41, 18)
        Me.TP_cch.Text = "llr"
        '
        'TP_wch
        '
        Me.TP_wch.Location = New System.Drawing.Point(490, 45)
        Me.TP_wch.Name = "TP_wch"
        Me.TP_wch.Size = New System.Drawing.Size(41, 18)
        Me.TP_wch.Text = "wlr"
        '
        'TP_hcw
        '
        Me.TP_hcw.Location = New System.Drawing.Point(270, 67)
        Me.TP_hcw.Name = "TP_hcw"
        Me.TP_hcw.Size = New System.Drawing.Size(41, 18)
        Me.TP_hcw.Text = "rlw"
        '
        'TP_chw
        '
        Me.TP_chw.Location = New System.Drawing.Point(314, 45)
        Me.TP_chw.Name = "TP_chw"
        Me.TP_chw.Size = New System.Drawing.Size(41, 18)
        Me.TP_chw.Text = "lrw"
        '
        'TP_cwh
        '
        Me.TP_cwh.Location = New System.Drawing.Point(226, 45)
        Me.TP_cwh.Name = "TP_cwh"
        Me.TP_cwh.Size = New System.Drawing.Size(41, 18)
        Me.TP_cwh.Text = "lwr"
        '
        'TP_whc
        '
        Me.TP_whc.Location = New System.Drawing.Point(94, 67)
        Me.TP_whc.Name = "TP_whc"
        Me.TP_whc.Size = New System.Drawing.Size(41, 18)
        Me.TP_whc.Text = "wrl"
        '
        'TP_whh
        '
        Me.TP_whh.Location = New System.Drawing.Point(182, 67)
        Me.TP_whh.Name = "TP_whh"
        Me.TP_whh.Size = New System.Drawing.Size(41, 18)
        Me.TP_whh.Text = "wrr"
        '
        'TP_chh
        '
        Me.TP_chh.Location = New System.Drawing.Point(358, 45)
        Me.TP_chh.Name = "TP_chh"
        Me.TP_chh.Size = New System.Drawing.Size(41, 18)
        Me.TP_chh.Text = "lrr"
        '
        'TP_wwc
        '
        Me.TP_wwc.Location = New System.Drawing.Point(534, 45)
        Me.TP_wwc.Name = "TP_wwc"
        Me.TP_wwc.Size = New System.Drawing.Size(41, 18)
        Me.TP_wwc.Text = "wwl"
        '
        'TP_cww
        '
        Me.TP_cww.Location = New System.Drawing.Point(182, 45)
        Me.TP_cww.Name = "TP_cww"
        Me.TP_cww.Size = New System.Drawing.Size(41, 18)
        Me.TP_cww.Text = "lww"
        '
        'TP_ccw
        '
        Me.TP_ccw.Location = New System.Drawing.Point(50, 45)
        Me.TP_ccw.Name = "TP_ccw"
        Me.TP_ccw.Size = New System.Drawing.Size(41, 18)
        Me.TP_ccw.Text = "llw"
        '
        'TP_chc
        '
        Me.TP_chc.Location = New System.Drawing.Point(270, 45)
        Me.TP_chc.Name = "TP_chc"
        Me.TP_chc.Size = New System.Drawing.Size(41, 18)
        Me.TP_chc.Text = "lrl"
        '
        'TP_www
        '
        Me.TP_www.Location = New System.Drawing.Point(6, 67)
        Me.TP_www.Name = "TP_www"
        Me.TP_www.Size = New System.Drawing.Size(41, 18)
        Me.TP_www.Text = "www"
        '
        'TP_ccc
        '
        Me.TP_ccc.Location = New System.Drawing.Point(6, 45)
        Me.TP_ccc.Name = "TP_ccc"
        Me.TP_ccc.Size = New System.Drawing.Size(41, 18)
        Me.TP_ccc.Text = "lll"
        '
        'TP_wcw
        '
        Me.TP_wcw.Location = New System.Drawing.Point(446, 45)
        Me.TP_wcw.Name = "TP_wcw"
        Me.TP_wcw.Size = New System.Drawing.Size(41, 18)
        Me.TP_wcw.Text = "wlw"
        '
        'Tab_hew
        '
        Me.Tab_hew.Controls.Add(Me.Button244)
        Me.Tab_hew.Controls.Add(Me.GroupBox29)
        Me.Tab_hew.Controls.Add(Me.GroupBox11)
        Me.Tab_hew.Controls.Add(Me.GroupBox17)
        Me.Tab_hew.Controls.Add(Me.GroupBox19)
        Me.Tab_hew.Name = "Tab_hew"
        Me.Tab_hew.AutoScroll = True
        Me.Tab_hew.Text = "和值和尾"
        '
        'Button244
        '
        Me.Button244.Location = New System.Drawing.Point(3, 3)
        Me.Button244.Name = "Button244"
        Me.Button244.Size = New System.Drawing.Size(40, 23)
        Me.Button244.Text = "清空"
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.Button240)
        Me.GroupBox29.Controls.Add(Me.CheckBox259)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he26)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he0)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he25)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he27)
        Me.GroupBox29.Controls.Add(Me.Button22)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he23)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he1)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he3)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he22)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he24)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he6)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he20)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he14)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he19)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he17)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he2)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he21)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he16)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he7)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he13)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he4)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he5)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he18)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he10)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he11)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he15)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he9)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he8)
        Me.GroupBox29.Controls.Add(Me.TP_khe_he12)
        Me.GroupBox29.Location = New System.Drawing.Point(47, 3)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(601, 104)
        Me.GroupBox29.Text = "三星和值"
        '
        'Button240
        '
        Me.Button240.Location = New System.Drawing.Point(6, 18)
        Me.Button240.Name = "Button240"
        Me.Button240.Size = New System.Drawing.Size(40, 23)
        Me.Button240.Text = "历史"
        '
        'CheckBox259
        '
        Me.CheckBox259.Location = New System.Drawing.Point(443, 67)
        Me.CheckBox259.Name = "CheckBox259"
        Me.CheckBox259.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox259.Text = "容错"
        '
        'TP_khe_he26
        '
        Me.TP_khe_he26.Location = New System.Drawing.Point(339, 67)
        Me.TP_khe_he26.Name = "TP_khe_he26"
        Me.TP_khe_he26.Size = New System.Drawing.Size(34, 18)
        Me.TP_khe_he26.Text = "26"
        '
        'TP_khe_he0
        '
        Me.TP_khe_he0.Location = New System.Drawing.Point(6, 45)
        Me.TP_khe_he0.Name = "TP_khe_he0"
        Me.TP_khe_he0.Size = New System.Drawing.Size(30, 18)
        Me.TP_khe_he0.Text = "0"
        '
        'TP_khe_he25
        '
        Me.TP_khe_he25.Location = New System.Drawing.Point(302, 67)
        Me.TP_khe_he25.Name = "TP_khe_he25"
        Me.TP_khe_he25.Size = New System.Drawing.Size(34, 18)
        Me.TP_khe_he25.Text = "25"
        '
        'TP_khe_he27
        '
        Me.TP_khe_he27.Location = New System.Drawing.Point(376, 67)
        Me.TP_khe_he27.Name = "TP_khe_he27"
        Me.TP_khe_he27.Size = New System.Drawing.Size(34, 18)
        Me.TP_khe_he27.Text = "27"
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(413, 67)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(27, 23)
        Me.Button22.Text = "全"
        '
        'TP_khe_he23
        '
        Me.TP_khe_he23.Location = New System.Drawing.Point(228, 67)
        Me.TP_khe_he23.Name = "TP_khe_he23"
        Me.TP_khe_he23.Size = New System.Drawing.Size(34, 18)
        Me.TP_khe_he23.Text = "23"
        '
        'TP_khe_he1
        '
        Me.TP_khe_he1.Location = New System.Drawing.Point(39, 45)
        Me.TP_khe_he1.Name = "TP_khe_he1"
        Me.TP_khe_he1.Size = New System.Drawing.Size(30, 18)
        Me.TP_khe_he1.Text = "1"
        '
        'TP_khe_he3
        '
        Me.TP_khe_he3.Location = New System.Drawing.Point(105, 45)
        Me.TP_khe_he3.Name = "TP_khe_he3"
        Me.TP_khe_he3.Size = New System.Drawing.Size(30, 18)
        Me.TP_khe_he3.Text = "3"
        '
        'TP_khe_he22
        '
        Me.TP_khe_he22.Location = New System.Drawing.Point(191, 67)
        Me.TP_khe_he22.Name = "TP_khe_he22"
        Me.TP_khe_he22.Size = New System.Drawing.Size(34, 18)
        Me.TP_khe_he22.Text = "22"
        '
        'TP_khe_he24
        '
        Me.TP_khe_he24.Location = New System.Drawing.Point(265, 67)
        Me.TP_khe_he24.Name = "TP_khe_he24"
        Me.TP_khe_he24.Size = New System.Drawing.Size(34, 18)
        Me.TP_khe_he24.Text = "24"
        '
        'TP_khe_he6
        '
        Me.TP_khe_he6.Location = New System.Drawing.Point(204, 45)
        Me.TP_khe_he6.Name = "TP_khe_he6"
        Me.TP_khe_he6.Size = New System.Drawing.Size(30, 18)
        Me.TP_khe_he6.Text = "6"
        '
        'TP_khe_he20
        '
        Me.TP_khe_he20.Location = New System.Drawing.Point(117, 67)
        Me.TP_khe_he20.Name = "TP_khe_he20"
        Me.TP_khe_he20.Size = New System.Drawing.Size(34, 18)
        Me.TP_khe_he20.Text = "20"
        '
        'TP_khe_he14
        '
        Me.TP_khe_he14.Location = New System.Drawing.Point(484, 45)
        Me.TP_khe_he14.Name = "TP_khe_he14"
        Me.TP_khe_he14.Size = New System.Drawing.Size(34, 18)
        Me.TP_khe_he14.Text = "14"
        '
        'TP_khe_he19
        '
        Me.TP_khe_he19.Location = New System.Drawing.Point(80, 67)
        Me.TP_khe_he19.Name = "TP_khe_he19"
        Me.TP_khe_he19.Size = New System.Drawing.Size(34, 18)
        Me.TP_khe_he19.Text = "19"
        '
        'TP_khe_he17
        '
        Me.TP_khe_he17.Location = New System.Drawing.Point(6, 67)
        Me.TP_khe_he17.Name = "TP_khe_he17"
        Me.TP_khe_he17.Size = New System.Drawing.Size(34, 18)
        Me.TP_khe_he17.Text = "17"
        '
        'TP_khe_he2
        '
        Me.TP_khe_he2.Location = New System.Drawing.Point(72, 45)
        Me.TP_khe_he2.Name = "TP_khe_he2"
        Me.TP_khe_he2.Size = New System.Drawing.Size(30, 18)
        Me.TP_khe_he2.Text = "2"
        '
        'TP_khe_he21
        '
        Me.TP_khe_he21.Location = New System.Drawing.Point(154, 67)
        Me.TP_khe_he21.Name = "TP_khe_he21"
        Me.TP_khe_he21.Size = New System.Drawing.Size(34, 18)
        Me.TP_khe_he21.Text = "21"
        '
        'TP_khe_he16
        '
        Me.TP_khe_he16.Location = New System.Drawing.Point(558, 45)
        Me.TP_khe_he16.Name = "TP_khe_he16"
        Me.TP_khe_he16.Size = New System.Drawing.Size(34, 18)
        Me.TP_khe_he16.Text = "16"
        '
        'TP_khe_he7
        '
        Me.TP_khe_he7.Location = New System.Drawing.Point(237, 45)
        Me.TP_khe_he7.Name = "TP_khe_he7"
        Me.TP_khe_he7.Size = New System.Drawing.Size(30, 18)
        Me.TP_khe_he7.Text = "7"
        '
        'TP_khe_he13
        '
        Me.TP_khe_he13.Location = New System.Drawing.Point(447, 45)
        Me.TP_khe_he13.Name = "TP_khe_he13"
        Me.TP_khe_he13.Size = New System.Drawing.Size(34, 18)
        Me.TP_khe_he13.Text = "13"
        '
        'TP_khe_he4
        '
        Me.TP_khe_he4.Location = New System.Drawing.Point(138, 45)
        Me.TP_khe_he4.Name = "TP_khe_he4"
        Me.TP_khe_he4.Size = New System.Drawing.Size(30, 18)
        Me.TP_khe_he4.Text = "4"
        '
        'TP_khe_he5
        '
        Me.TP_khe_he5.Location = New System.Drawing.Point(171, 45)
        Me.TP_khe_he5.Name = "TP_khe_he5"
        Me.TP_khe_he5.Size = New System.Drawing.Size(30, 18)
        Me.TP_khe_he5.Text = "5"
        '
        'TP_khe_he18
        '
        Me.TP_khe_he18.Location = New System.Drawing.Point(43, 67)
        Me.TP_khe_he18.Name = "TP_khe_he18"
        Me.TP_khe_he18.Size = New System.Drawing.Size(34, 18)
        Me.TP_khe_he18.Text = "18"
        '
        'TP_khe_he10
        '
        Me.TP_khe_he10.Location = New System.Drawing.Point(336, 45)
        Me.TP_khe_he10.Name = "TP_khe_he10"
        Me.TP_khe_he10.Size = New System.Drawing.Size(34, 18)
        Me.TP_khe_he10.Text = "10"
        '
        'TP_khe_he11
        '
        Me.TP_khe_he11.Location = New System.Drawing.Point(373, 45)
        Me.TP_khe_he11.Name = "TP_khe_he11"
        Me.TP_khe_he11.Size = New System.Drawing.Size(34, 18)
        Me.TP_khe_he11.Text = "11"
        '
        'TP_khe_he15
        '
        Me.TP_khe_he15.Location = New System.Drawing.Point(521, 45)
        Me.TP_khe_he15.Name = "TP_khe_he15"
        Me.TP_khe_he15.Size = New System.Drawing.Size(34, 18)
        Me.TP_khe_he15.Text = "15"
        '
        'TP_khe_he9
        '
        Me.TP_khe_he9.Location = New System.Drawing.Point(303, 45)
        Me.TP_khe_he9.Name = "TP_khe_he9"
        Me.TP_khe_he9.Size = New System.Drawing.Size(30, 18)
        Me.TP_khe_he9.Text = "9"
        '
        'TP_khe_he8
        '
        Me.TP_khe_he8.Location = New System.Drawing.Point(270, 45)
        Me.TP_khe_he8.Name = "TP_khe_he8"
        Me.TP_khe_he8.Size = New System.Drawing.Size(30, 18)
        Me.TP_khe_he8.Text = "8"
        '
        'TP_khe_he12
        '
        Me.TP_khe_he12.Location = New System.Drawing.Point(410, 45)
        Me.TP_khe_he12.Name = "TP_khe_he12"
        Me.TP_khe_he12.Size = New System.Drawing.Size(34, 18)
        Me.TP_khe_he12.Text = "12"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Button233)
        Me.GroupBox11.Controls.Add(Me.Button8)
        Me.GroupBox11.Controls.Add(Me.CheckBox131)
        Me.GroupBox11.Controls.Add(Me.CheckBox258)
        Me.GroupBox11.Controls.Add(Me.CheckBox125)
        Me.GroupBox11.Controls.Add(Me.CheckBox129)
        Me.GroupBox11.Controls.Add(Me.CheckBox126)
        Me.GroupBox11.Controls.Add(Me.CheckBox128)
        Me.GroupBox11.Controls.Add(Me.CheckBox124)
        Me.GroupBox11.Controls.Add(Me.CheckBox130)
        Me.GroupBox11.Controls.Add(Me.CheckBox132)
        Me.GroupBox11.Controls.Add(Me.CheckBox127)
        Me.GroupBox11.Controls.Add(Me.CheckBox123)
        Me.GroupBox11.Location = New System.Drawing.Point(3, 113)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(421, 82)
        Me.GroupBox11.Text = "三星和尾"
        '
        'Button233
        '
        Me.Button233.Location = New System.Drawing.Point(6, 18)
        Me.Button233.Name = "Button233"
        Me.Button233.Size = New System.Drawing.Size(40, 23)
        Me.Button233.Text = "历史"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(336, 45)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(27, 23)
        Me.Button8.Text = "全"
        '
        'CheckBox131
        '
        Me.CheckBox131.Location = New System.Drawing.Point(6, 45)
        Me.CheckBox131.Name = "CheckBox131"
        Me.CheckBox131.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox131.Text = "0"
        '
        'CheckBox258
        '
        Me.CheckBox258.Location = New System.Drawing.Point(366, 45)
        Me.CheckBox258.Name = "CheckBox258"
        Me.CheckBox258.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox258.Text = "容错"
        '
        'CheckBox125
        '
        Me.CheckBox125.Location = New System.Drawing.Point(138, 45)
        Me.CheckBox125.Name = "CheckBox125"
        Me.CheckBox125.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox125.Text = "4"
        '
        'CheckBox129
        '
        Me.CheckBox129.Location = New System.Drawing.Point(171, 45)
        Me.CheckBox129.Name = "CheckBox129"
        Me.CheckBox129.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox129.Text = "5"
        '
        'CheckBox126
        '
        Me.CheckBox126.Location = New System.Drawing.Point(105, 45)
        Me.CheckBox126.Name = "CheckBox126"
        Me.CheckBox126.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox126.Text = "3"
        '
        'CheckBox128
        '
        Me.CheckBox128.Location = New System.Drawing.Point(204, 45)
        Me.CheckBox128.Name = "CheckBox128"
        Me.CheckBox128.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox128.Text = "6"
        '
        'CheckBox124
        '
        Me.CheckBox124.Location = New System.Drawing.Point(270, 45)
        Me.CheckBox124.Name = "CheckBox124"
        Me.CheckBox124.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox124.Text = "8"
        '
        'CheckBox130
        '
        Me.CheckBox130.Location = New System.Drawing.Point(39, 45)
        Me.CheckBox130.Name = "CheckBox130"
        Me.CheckBox130.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox130.Text = "1"
        '
        'CheckBox132
        '
        Me.CheckBox132.Location = New System.Drawing.Point(72, 45)
        Me.CheckBox132.Name = "CheckBox132"
        Me.CheckBox132.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox132.Text = "2"
        '
        'CheckBox127
        '
        Me.CheckBox127.Location = New System.Drawing.Point(237, 45)
        Me.CheckBox127.Name = "CheckBox127"
        Me.CheckBox127.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox127.Text = "7"
        '
        'CheckBox123
        '
        Me.CheckBox123.Location = New System.Drawing.Point(303, 45)
        Me.CheckBox123.Name = "CheckBox123"
        Me.CheckBox123.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox123.Text = "9"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Btn_he1_sel)
        Me.GroupBox17.Controls.Add(Me.CheckBox133)
        Me.GroupBox17.Controls.Add(Me.C_he1_2)
        Me.GroupBox17.Controls.Add(Me.C_he1_0)
        Me.GroupBox17.Controls.Add(Me.C_he1_1)
        Me.GroupBox17.Controls.Add(Me.C_he1_5)
        Me.GroupBox17.Controls.Add(Me.C_he1_6)
        Me.GroupBox17.Controls.Add(Me.C_he1_7)
        Me.GroupBox17.Controls.Add(Me.C_he1_3)
        Me.GroupBox17.Controls.Add(Me.C_he1_4)
        Me.GroupBox17.Controls.Add(Me.C_he1_8)
        Me.GroupBox17.Controls.Add(Me.C_he1_9)
        Me.GroupBox17.Location = New System.Drawing.Point(3, 201)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(421, 55)
        Me.GroupBox17.Text = "任两位和尾"
        '
        'Btn_he1_sel
        '
        Me.Btn_he1_sel.Location = New System.Drawing.Point(336, 18)
        Me.Btn_he1_sel.Name = "Btn_he1_sel"
        Me.Btn_he1_sel.Size = New System.Drawing.Size(27, 23)
        Me.Btn_he1_sel.Text = "全"
        '
        'CheckBox133
        '
        Me.CheckBox133.Location = New System.Drawing.Point(366, 18)
        Me.CheckBox133.Name = "CheckBox133"
        Me.CheckBox133.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox133.Text = "容错"
        '
        'C_he1_2
        '
        Me.C_he1_2.Location = New System.Drawing.Point(72, 18)
        Me.C_he1_2.Name = "C_he1_2"
        Me.C_he1_2.Size = New System.Drawing.Size(30, 18)
        Me.C_he1_2.Text = "2"
        '
        'C_he1_0
        '
        Me.C_he1_0.Location = New System.Drawing.Point(6, 18)
        Me.C_he1_0.Name = "C_he1_0"
        Me.C_he1_0.Size = New System.Drawing.Size(30, 18)
        Me.C_he1_0.Text = "0"
        '
        'C_he1_1
        '
        Me.C_he1_1.Location = New System.Drawing.Point(39, 18)
        Me.C_he1_1.Name = "C_he1_1"
        Me.C_he1_1.Size = New System.Drawing.Size(30, 18)
        Me.C_he1_1.Text = "1"
        '
        'C_he1_5
        '
        Me.C_he1_5.Location = New System.Drawing.Point(171, 18)
        Me.C_he1_5.Name = "C_he1_5"
        Me.C_he1_5.Size = New System.Drawing.Size(30, 18)
        Me.C_he1_5.Text = "5"
        '
        'C_he1_6
        '
        Me.C_he1_6.Location = New System.Drawing.Point(204, 18)
        Me.C_he1_6.Name = "C_he1_6"
        Me.C_he1_6.Size = New System.Drawing.Size(30, 18)
        Me.C_he1_6.Text = "6"
        '
        'C_he1_7
        '
        Me.C_he1_7.Location = New System.Drawing.Point(237, 18)
        Me.C_he1_7.Name = "C_he1_7"
        Me.C_he1_7.Size = New System.Drawing.Size(30, 18)
        Me.C_he1_7.Text = "7"
        '
        'C_he1_3
        '
        Me.C_he1_3.Location = New System.Drawing.Point(105, 18)
        Me.C_he1_3.Name = "C_he1_3"
        Me.C_he1_3.Size = New System.Drawing.Size(30, 18)
        Me.C_he1_3.Text = "3"
        '
        'C_he1_4
        '
        Me.C_he1_4.Location = New System.Drawing.Point(138, 18)
        Me.C_he1_4.Name = "C_he1_4"
        Me.C_he1_4.Size = New System.Drawing.Size(30, 18)
        Me.C_he1_4.Text = "4"
        '
        'C_he1_8
        '
        Me.C_he1_8.Location = New System.Drawing.Point(270, 18)
        Me.C_he1_8.Name = "C_he1_8"
        Me.C_he1_8.Size = New System.Drawing.Size(30, 18)
        Me.C_he1_8.Text = "8"
        '
        'C_he1_9
        '
        Me.C_he1_9.Location = New System.Drawing.Point(303, 18)
        Me.C_he1_9.Name = "C_he1_9"
        Me.C_he1_9.Size = New System.Drawing.Size(30, 18)
        Me.C_he1_9.Text = "9"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Button232)
        Me.GroupBox19.Controls.Add(Me.Button231)
        Me.GroupBox19.Controls.Add(Me.Button230)
        Me.GroupBox19.Controls.Add(Me.CheckBox262)
        Me.GroupBox19.Controls.Add(Me.CheckBox261)
        Me.GroupBox19.Controls.Add(Me.CheckBox260)
        Me.GroupBox19.Controls.Add(Me.Label42)
        Me.GroupBox19.Controls.Add(Me.Label45)
        Me.GroupBox19.Controls.Add(Me.CheckBox504)
        Me.GroupBox19.Controls.Add(Me.Label41)
        Me.GroupBox19.Controls.Add(Me.CheckBox523)
        Me.GroupBox19.Controls.Add(Me.CheckBox510)
        Me.GroupBox19.Controls.Add(Me.Button32)
        Me.GroupBox19.Controls.Add(Me.CheckBox524)
        Me.GroupBox19.Controls.Add(Me.Button31)
        Me.GroupBox19.Controls.Add(Me.CheckBox513)
        Me.GroupBox19.Controls.Add(Me.Button21)
        Me.GroupBox19.Controls.Add(Me.CheckBox522)
        Me.GroupBox19.Controls.Add(Me.CheckBox530)
        Me.GroupBox19.Controls.Add(Me.CheckBox536)
        Me.GroupBox19.Controls.Add(Me.CheckBox541)
        Me.GroupBox19.Controls.Add(Me.CheckBox520)
        Me.GroupBox19.Controls.Add(Me.CheckBox521)
        Me.GroupBox19.Controls.Add(Me.CheckBox546)
        Me.GroupBox19.Controls.Add(Me.CheckBox550)
        Me.GroupBox19.Controls.Add(Me.CheckBox519)
        Me.GroupBox19.Controls.Add(Me.CheckBox511)
        Me.GroupBox19.Controls.Add(Me.CheckBox552)
        Me.GroupBox19.Controls.Add(Me.CheckBox553)
        Me.GroupBox19.Controls.Add(Me.CheckBox501)
        Me.GroupBox19.Controls.Add(Me.CheckBox518)
        Me.GroupBox19.Controls.Add(Me.CheckBox502)
        Me.GroupBox19.Controls.Add(Me.CheckBox508)
        Me.GroupBox19.Controls.Add(Me.CheckBox499)
        Me.GroupBox19.Controls.Add(Me.CheckBox500)
        Me.GroupBox19.Controls.Add(Me.CheckBox505)
        Me.GroupBox19.Controls.Add(Me.CheckBox506)
        Me.GroupBox19.Controls.Add(Me.CheckBox507)
        Me.GroupBox19.Controls.Add(Me.CheckBox514)
        Me.GroupBox19.Controls.Add(Me.CheckBox515)
        Me.GroupBox19.Controls.Add(Me.CheckBox516)
        Me.GroupBox19.Controls.Add(Me.CheckBox517)
        Me.GroupBox19.Location = New System.Drawing.Point(3, 262)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(543, 109)
        Me.GroupBox19.Text = "两位和尾"
        '
        'Button232
        '
        Me.Button232.Location = New System.Drawing.Point(389, 72)
        Me.Button232.Name = "Button232"
        Me.Button232.Size = New System.Drawing.Size(66, 23)
        Me.Button232.Text = "百个合尾"
        '
        'Button231
        '
        Me.Button231.Location = New System.Drawing.Point(389, 45)
        Me.Button231.Name = "Button231"
        Me.Button231.Size = New System.Drawing.Size(66, 23)
        Me.Button231.Text = "十个合尾"
        '
        'Button230
        '
        Me.Button230.Location = New System.Drawing.Point(389, 18)
        Me.Button230.Name = "Button230"
        Me.Button230.Size = New System.Drawing.Size(66, 23)
        Me.Button230.Text = "百十合尾"
        '
        'CheckBox262
        '
        Me.CheckBox262.Location = New System.Drawing.Point(488, 72)
        Me.CheckBox262.Name = "CheckBox262"
        Me.CheckBox262.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox262.Text = "容错"
        '
        'CheckBox261
        '
        Me.CheckBox261.Location = New System.Drawing.Point(488, 45)
        Me.CheckBox261.Name = "CheckBox261"
        Me.CheckBox261.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox261.Text = "容错"
        '
        'CheckBox260
        '
        Me.CheckBox260.Location = New System.Drawing.Point(488, 18)
        Me.CheckBox260.Name = "CheckBox260"
        Me.CheckBox260.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox260.Text = "容错"
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(6, 72)
        Me.Label42.Name = "Label42"
        Me.Label42.AutoSize = True
        Me.Label42.Text = "百/个位"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(6, 18)
        Me.Label45.Name = "Label45"
        Me.Label45.AutoSize = True
        Me.Label45.Text = "百/十位"
        '
        'CheckBox504
        '
        Me.CheckBox504.Location = New System.Drawing.Point(125, 18)
        Me.CheckBox504.Name = "CheckBox504"
        Me.CheckBox504.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox504.Text = "2"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(6, 45)
        Me.Label41.Name = "Label41"
        Me.Label41.AutoSize = True
        Me.Label41.Text = "十/个位"
        '
        'CheckBox523
        '
        Me.CheckBox523.Location = New System.Drawing.Point(125, 72)
        Me.CheckBox523.Name = "CheckBox523"
        Me.CheckBox523.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox523.Text = "2"
        '
        'CheckBox510
        '
        Me.CheckBox510.Location = New System.Drawing.Point(59, 18)
        Me.CheckBox510.Name = "CheckBox510"
        Me.CheckBox510.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox510.Text = "0"
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(458, 72)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(27, 23)
        Me.Button32.Text = "全"
        '
        'CheckBox524
        '
        Me.CheckBox524.Location = New System.Drawing.Point(92, 18)
        Me.CheckBox524.Name = "CheckBox524"
        Me.CheckBox524.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox524.Text = "1"
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(458, 45)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(27, 23)
        Me.Button31.Text = "全"
        '
        'CheckBox513
        '
        Me.CheckBox513.Location = New System.Drawing.Point(125, 45)
        Me.CheckBox513.Name = "CheckBox513"
        Me.CheckBox513.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox513.Text = "2"
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(458, 18)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(27, 23)
        Me.Button21.Text = "全"
        '
        'CheckBox522
        '
        Me.CheckBox522.Location = New System.Drawing.Point(59, 72)
        Me.CheckBox522.Name = "CheckBox522"
        Me.CheckBox522.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox522.Text = "0"
        '
        'CheckBox530
        '
        Me.CheckBox530.Location = New System.Drawing.Point(224, 18)
        Me.CheckBox530.Name = "CheckBox530"
        Me.CheckBox530.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox530.Text = "5"
        '
        'CheckBox536
        '
        Me.CheckBox536.Location = New System.Drawing.Point(257, 18)
        Me.CheckBox536.Name = "CheckBox536"
        Me.CheckBox536.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox536.Text = "6"
        '
        'CheckBox541
        '
        Me.CheckBox541.Location = New System.Drawing.Point(290, 18)
        Me.CheckBox541.Name = "CheckBox541"
        Me.CheckBox541.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox541.Text = "7"
        '
        'CheckBox520
        '
        Me.CheckBox520.Location = New System.Drawing.Point(224, 72)
        Me.CheckBox520.Name = "CheckBox520"
        Me.CheckBox520.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox520.Text = "5"
        '
        'CheckBox521
        '
        Me.CheckBox521.Location = New System.Drawing.Point(92, 72)
        Me.CheckBox521.Name = "CheckBox521"
        Me.CheckBox521.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox521.Text = "1"
        '
        'CheckBox546
        '
        Me.CheckBox546.Location = New System.Drawing.Point(158, 18)
        Me.CheckBox546.Name = "CheckBox546"
        Me.CheckBox546.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox546.Text = "3"
        '
        'CheckBox550
        '
        Me.CheckBox550.Location = New System.Drawing.Point(191, 18)
        Me.CheckBox550.Name = "CheckBox550"
        Me.CheckBox550.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox550.Text = "4"
        '
        'CheckBox519
        '
        Me.CheckBox519.Location = New System.Drawing.Point(257, 72)
        Me.CheckBox519.Name = "CheckBox519"
        Me.CheckBox519.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox519.Text = "6"
        '
        'CheckBox511
        '
        Me.CheckBox511.Location = New System.Drawing.Point(59, 45)
        Me.CheckBox511.Name = "CheckBox511"
        Me.CheckBox511.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox511.Text = "0"
        '
        'CheckBox552
        '
        Me.CheckBox552.Location = New System.Drawing.Point(323, 18)
        Me.CheckBox552.Name = "CheckBox552"
        Me.CheckBox552.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox552.Text = "8"
        '
        'CheckBox553
        '
        Me.CheckBox553.Location = New System.Drawing.Point(356, 18)
        Me.CheckBox553.Name = "CheckBox553"
        Me.CheckBox553.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox553.Text = "9"
        '
        'CheckBox501
        '
        Me.CheckBox501.Location = New System.Drawing.Point(191, 45)
        Me.CheckBox501.Name = "CheckBox501"
        Me.CheckBox501.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox501.Text = "4"
        '
        'CheckBox518
        '
        Me.CheckBox518.Location = New System.Drawing.Point(290, 72)
        Me.CheckBox518.Name = "CheckBox518"
        Me.CheckBox518.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox518.Text = "7"
        '
        'CheckBox502
        '
        Me.CheckBox502.Location = New System.Drawing.Point(158, 45)
        Me.CheckBox502.Name = "CheckBox502"
        Me.CheckBox502.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox502.Text = "3"
        '
        'CheckBox508
        '
        Me.CheckBox508.Location = New System.Drawing.Point(92, 45)
        Me.CheckBox508.Name = "CheckBox508"
        Me.CheckBox508.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox508.Text = "1"
        '
        'TP_dwzx_all_16
        '
        Me.TP_dwzx_all_16.Location = New System.Drawing.Point(191, 57)
        Me.TP_dwzx_all_16.Name = "TP_dwzx_all_16"
        Me.TP_dwzx_all_16.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_16.Text = "16"
        '
        'TP_dwzx_all_88
        '
        Me.TP_dwzx_all_88.Location = New System.Drawing.Point(80, 145)
        Me.TP_dwzx_all_88.Name = "TP_dwzx_all_88"
        Me.TP_dwzx_all_88.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_88.Text = "88"
        '
        'TP_dwzx_all_23
        '
        Me.TP_dwzx_all_23.Location = New System.Drawing.Point(6, 79)
        Me.TP_dwzx_all_23.Name = "TP_dwzx_all_23"
        Me.TP_dwzx_all_23.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_23.Text = "23"
        '
        'TP_dwzx_all_69
        '
        Me.TP_dwzx_all_69.Location = New System.Drawing.Point(302, 123)
        Me.TP_dwzx_all_69.Name = "TP_dwzx_all_69"
        Me.TP_dwzx_all_69.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_69.Text = "69"
        '
        'TP_dwzx_all_07
        '
        Me.TP_dwzx_all_07.Location = New System.Drawing.Point(265, 35)
        Me.TP_dwzx_all_07.Name = "TP_dwzx_all_07"
        Me.TP_dwzx_all_07.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_07.Text = "07"
        '
        'TP_dwzx_all_99
        '
        Me.TP_dwzx_all_99.Location = New System.Drawing.Point(154, 145)
        Me.TP_dwzx_all_99.Name = "TP_dwzx_all_99"
        Me.TP_dwzx_all_99.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_99.Text = "99"
        '
        'TP_dwzx_all_11
        '
        Me.TP_dwzx_all_11.Location = New System.Drawing.Point(6, 57)
        Me.TP_dwzx_all_11.Name = "TP_dwzx_all_11"
        Me.TP_dwzx_all_11.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_11.Text = "11"
        '
        'TP_dwzx_all_77
        '
        Me.TP_dwzx_all_77.Location = New System.Drawing.Point(339, 123)
        Me.TP_dwzx_all_77.Name = "TP_dwzx_all_77"
        Me.TP_dwzx_all_77.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_77.Text = "77"
        '
        'TP_dwzx_all_02
        '
        Me.TP_dwzx_all_02.Location = New System.Drawing.Point(80, 35)
        Me.TP_dwzx_all_02.Name = "TP_dwzx_all_02"
        Me.TP_dwzx_all_02.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_02.Text = "02"
        '
        'TP_dwzx_all_49
        '
        Me.TP_dwzx_all_49.Location = New System.Drawing.Point(339, 101)
        Me.TP_dwzx_all_49.Name = "TP_dwzx_all_49"
        Me.TP_dwzx_all_49.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_49.Text = "49"
        '
        'TP_dwzx_all_19
        '
        Me.TP_dwzx_all_19.Location = New System.Drawing.Point(302, 57)
        Me.TP_dwzx_all_19.Name = "TP_dwzx_all_19"
        Me.TP_dwzx_all_19.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_19.Text = "19"
        '
        'TP_dwzx_all_29
        '
        Me.TP_dwzx_all_29.Location = New System.Drawing.Point(228, 79)
        Me.TP_dwzx_all_29.Name = "TP_dwzx_all_29"
        Me.TP_dwzx_all_29.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_29.Text = "29"
        '
        'TP_dwzx_all_09
        '
        Me.TP_dwzx_all_09.Location = New System.Drawing.Point(339, 35)
        Me.TP_dwzx_all_09.Name = "TP_dwzx_all_09"
        Me.TP_dwzx_all_09.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_09.Text = "09"
        '
        'TP_dwzx_all_34
        '
        Me.TP_dwzx_all_34.Location = New System.Drawing.Point(302, 79)
        Me.TP_dwzx_all_34.Name = "TP_dwzx_all_34"
        Me.TP_dwzx_all_34.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_34.Text = "34"
        '
        'TP_dwzx_all_15
        '
        Me.TP_dwzx_all_15.Location = New System.Drawing.Point(154, 57)
        Me.TP_dwzx_all_15.Name = "TP_dwzx_all_15"
        Me.TP_dwzx_all_15.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_15.Text = "15"
        '
        'TP_dwzx_all_35
        '
        Me.TP_dwzx_all_35.Location = New System.Drawing.Point(339, 79)
        Me.TP_dwzx_all_35.Name = "TP_dwzx_all_35"
        Me.TP_dwzx_all_35.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_35.Text = "35"
        '
        'TP_dwzx_all_01
        '
        Me.TP_dwzx_all_01.Location = New System.Drawing.Point(43, 35)
        Me.TP_dwzx_all_01.Name = "TP_dwzx_all_01"
        Me.TP_dwzx_all_01.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_01.Text = "01"
        '
        'TP_dwzx_all_55
        '
        Me.TP_dwzx_all_55.Location = New System.Drawing.Point(6, 123)
        Me.TP_dwzx_all_55.Name = "TP_dwzx_all_55"
        Me.TP_dwzx_all_55.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_55.Text = "55"
        '
        'TP_dwzx_all_03
        '
        Me.TP_dwzx_all_03.Location = New System.Drawing.Point(117, 35)
        Me.TP_dwzx_all_03.Name = "TP_dwzx_all_03"
        Me.TP_dwzx_all_03.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_03.Text = "03"
        '
        'TP_dwzx_all_24
        '
        Me.TP_dwzx_all_24.Location = New System.Drawing.Point(43, 79)
        Me.TP_dwzx_all_24.Name = "TP_dwzx_all_24"
        Me.TP_dwzx_all_24.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_24.Text = "24"
        '
        'TP_dwzx_all_08
        '
        Me.TP_dwzx_all_08.Location = New System.Drawing.Point(302, 35)
        Me.TP_dwzx_all_08.Name = "TP_dwzx_all_08"
        Me.TP_dwzx_all_08.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_08.Text = "08"
        '
        'TP_dwzx_all_25
        '
        Me.TP_dwzx_all_25.Location = New System.Drawing.Point(80, 79)
        Me.TP_dwzx_all_25.Name = "TP_dwzx_all_25"
        Me.TP_dwzx_all_25.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_25.Text = "25"
        '
        'TP_dwzx_all_04
        '
        Me.TP_dwzx_all_04.Location = New System.Drawing.Point(154, 35)
        Me.TP_dwzx_all_04.Name = "TP_dwzx_all_04"
        Me.TP_dwzx_all_04.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_04.Text = "04"
        '
        'TP_dwzx_all_27
        '
        Me.TP_dwzx_all_27.Location = New System.Drawing.Point(154, 79)
        Me.TP_dwzx_all_27.Name = "TP_dwzx_all_27"
        Me.TP_dwzx_all_27.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_27.Text = "27"
        '
        'TP_dwzx_all_56
        '
        Me.TP_dwzx_all_56.Location = New System.Drawing.Point(43, 123)
        Me.TP_dwzx_all_56.Name = "TP_dwzx_all_56"
        Me.TP_dwzx_all_56.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_56.Text = "56"
        '
        'TP_dwzx_all_33
        '
        Me.TP_dwzx_all_33.Location = New System.Drawing.Point(265, 79)
        Me.TP_dwzx_all_33.Name = "TP_dwzx_all_33"
        Me.TP_dwzx_all_33.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_33.Text = "33"
        '
        'TP_dwzx_all_38
        '
        Me.TP_dwzx_all_38.Location = New System.Drawing.Point(80, 101)
        Me.TP_dwzx_all_38.Name = "TP_dwzx_all_38"
        Me.TP_dwzx_all_38.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_38.Text = "38"
        '
        'TP_dwzx_all_44
        '
        Me.TP_dwzx_all_44.Location = New System.Drawing.Point(154, 101)
        Me.TP_dwzx_all_44.Name = "TP_dwzx_all_44"
        Me.TP_dwzx_all_44.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_44.Text = "44"
        '
        'TP_dwzx_all_57
        '
        Me.TP_dwzx_all_57.Location = New System.Drawing.Point(80, 123)
        Me.TP_dwzx_all_57.Name = "TP_dwzx_all_57"
        Me.TP_dwzx_all_57.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_57.Text = "57"
        '
        'TP_dwzx_all_48
        '
        Me.TP_dwzx_all_48.Location = New System.Drawing.Point(302, 101)
        Me.TP_dwzx_all_48.Name = "TP_dwzx_all_48"
        Me.TP_dwzx_all_48.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_48.Text = "48"
        '
        'TP_dwzx_all_37
        '
        Me.TP_dwzx_all_37.Location = New System.Drawing.Point(43, 101)
        Me.TP_dwzx_all_37.Name = "TP_dwzx_all_37"
        Me.TP_dwzx_all_37.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_37.Text = "37"
        '
        'TP_dwzx_all_28
        '
        Me.TP_dwzx_all_28.Location = New System.Drawing.Point(191, 79)
        Me.TP_dwzx_all_28.Name = "TP_dwzx_all_28"
        Me.TP_dwzx_all_28.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_28.Text = "28"
        '
        'TP_dwzx_all_26
        '
        Me.TP_dwzx_all_26.Location = New System.Drawing.Point(117, 79)
        Me.TP_dwzx_all_26.Name = "TP_dwzx_all_26"
        Me.TP_dwzx_all_26.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_26.Text = "26"
        '
        'TP_dwzx_all_47
        '
        Me.TP_dwzx_all_47.Location = New System.Drawing.Point(265, 101)
        Me.TP_dwzx_all_47.Name = "TP_dwzx_all_47"
        Me.TP_dwzx_all_47.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_47.Text = "47"
        '
        'TP_dwzx_all_46
        '
        Me.TP_dwzx_all_46.Location = New System.Drawing.Point(228, 101)
        Me.TP_dwzx_all_46.Name = "TP_dwzx_all_46"
        Me.TP_dwzx_all_46.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_46.Text = "46"
        '
        'TP_dwzx_all_39
        '
        Me.TP_dwzx_all_39.Location = New System.Drawing.Point(117, 101)
        Me.TP_dwzx_all_39.Name = "TP_dwzx_all_39"
        Me.TP_dwzx_all_39.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_39.Text = "39"
        '
        'TP_dwzx_all_36
        '
        Me.TP_dwzx_all_36.Location = New System.Drawing.Point(6, 101)
        Me.TP_dwzx_all_36.Name = "TP_dwzx_all_36"
        Me.TP_dwzx_all_36.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_36.Text = "36"
        '
        'TP_dwzx_all_45
        '
        Me.TP_dwzx_all_45.Location = New System.Drawing.Point(191, 101)
        Me.TP_dwzx_all_45.Name = "TP_dwzx_all_45"
        Me.TP_dwzx_all_45.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_45.Text = "45"
        '
        'TabPage25
        '
        Me.TabPage25.Controls.Add(Me.RadioButton48)
        Me.TabPage25.Controls.Add(Me.RadioButton47)
        Me.TabPage25.Controls.Add(Me.Button192)
        Me.TabPage25.Controls.Add(Me.Button193)
        Me.TabPage25.Controls.Add(Me.Label175)
        Me.TabPage25.Controls.Add(Me.Label174)
        Me.TabPage25.Controls.Add(Me.Label297)
        Me.TabPage25.Controls.Add(Me.Label176)
        Me.TabPage25.Controls.Add(Me.Label67)
        Me.TabPage25.Controls.Add(Me.GroupBox45)
        Me.TabPage25.Controls.Add(Me.Button189)
        Me.TabPage25.Controls.Add(Me.Dgw_danzu)
        Me.TabPage25.Controls.Add(Me.Btn_cln_fjstxt)
        Me.TabPage25.Controls.Add(Me.Tbx_fj1_1)
        Me.TabPage25.Controls.Add(Me.Tbx_fj1_0)
        Me.TabPage25.Controls.Add(Me.CheckBox601)
        Me.TabPage25.Name = "TabPage25"
        Me.TabPage25.AutoScroll = True
        Me.TabPage25.Text = "胆组"
        '
        'RadioButton48
        '
        Me.RadioButton48.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton48.Name = "RadioButton48"
        Me.RadioButton48.Size = New System.Drawing.Size(54, 18)
        Me.RadioButton48.Text = "定(D)"
        '
        'RadioButton47
        '
        Me.RadioButton47.Location = New System.Drawing.Point(61, 3)
        Me.RadioButton47.Name = "RadioButton47"
        Me.RadioButton47.Size = New System.Drawing.Size(54, 18)
        Me.RadioButton47.Text = "杀(K)"
        '
        'Button191
        '
        Me.Button191.Location = New System.Drawing.Point(201, 18)
        Me.Button191.Name = "Button191"
        Me.Button191.Size = New System.Drawing.Size(40, 23)
        Me.Button191.Text = "清空"
        '
        'Button192
        '
        Me.Button192.Location = New System.Drawing.Point(119, 3)
        Me.Button192.Name = "Button192"
        Me.Button192.Size = New System.Drawing.Size(40, 23)
        Me.Button192.Text = "替换"
        '
        'Button193
        '
        Me.Button193.Location = New System.Drawing.Point(163, 3)
        Me.Button193.Name = "Button193"
        Me.Button193.Size = New System.Drawing.Size(40, 23)
        Me.Button193.Text = "添加"
        '
        'Label175
        '
        Me.Label175.Location = New System.Drawing.Point(207, 3)
        Me.Label175.Name = "Label175"
        Me.Label175.AutoSize = True
        Me.Label175.Text = ""
        '
        'Label174
        '
        Me.Label174.Location = New System.Drawing.Point(215, 3)
        Me.Label174.Name = "Label174"
        Me.Label174.AutoSize = True
        Me.Label174.Text = ""
        '
        'Label297
        '
        Me.Label297.Location = New System.Drawing.Point(223, 3)
        Me.Label297.Name = "Label297"
        Me.Label297.AutoSize = True
        Me.Label297.Text = ""
        '
        'Label176
        '
        Me.Label176.Location = New System.Drawing.Point(231, 3)
        Me.Label176.Name = "Label176"
        Me.Label176.AutoSize = True
        Me.Label176.Text = ""
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(239, 3)
        Me.Label67.Name = "Label67"
        Me.Label67.AutoSize = True
        Me.Label67.Text = ""
        '
        'GroupBox45
        '
        Me.GroupBox45.Controls.Add(Me.Button191)
        Me.GroupBox45.Controls.Add(Me.Button190)
        Me.GroupBox45.Controls.Add(Me.CheckBox466)
        Me.GroupBox45.Controls.Add(Me.CheckBox467)
        Me.GroupBox45.Controls.Add(Me.CheckBox468)
        Me.GroupBox45.Controls.Add(Me.CheckBox469)
        Me.GroupBox45.Controls.Add(Me.CheckBox470)
        Me.GroupBox45.Location = New System.Drawing.Point(247, 3)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(250, 55)
        Me.GroupBox45.Text = "胆组容错"
        '
        'Button190
        '
        Me.Button190.Location = New System.Drawing.Point(171, 18)
        Me.Button190.Name = "Button190"
        Me.Button190.Size = New System.Drawing.Size(27, 23)
        Me.Button190.Text = "全"
        '
        'CheckBox466
        '
        Me.CheckBox466.Location = New System.Drawing.Point(138, 18)
        Me.CheckBox466.Name = "CheckBox466"
        Me.CheckBox466.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox466.Text = "4"
        '
        'CheckBox467
        '
        Me.CheckBox467.Location = New System.Drawing.Point(105, 18)
        Me.CheckBox467.Name = "CheckBox467"
        Me.CheckBox467.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox467.Text = "3"
        '
        'CheckBox468
        '
        Me.CheckBox468.Location = New System.Drawing.Point(72, 18)
        Me.CheckBox468.Name = "CheckBox468"
        Me.CheckBox468.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox468.Text = "2"
        '
        'CheckBox469
        '
        Me.CheckBox469.Location = New System.Drawing.Point(39, 18)
        Me.CheckBox469.Name = "CheckBox469"
        Me.CheckBox469.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox469.Text = "1"
        '
        'CheckBox470
        '
        Me.CheckBox470.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox470.Name = "CheckBox470"
        Me.CheckBox470.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox470.Text = "0"
        '
        'Button189
        '
        Me.Button189.Location = New System.Drawing.Point(501, 3)
        Me.Button189.Name = "Button189"
        Me.Button189.Size = New System.Drawing.Size(66, 23)
        Me.Button189.Text = "删除所选"
        '
        'Dgw_danzu
        '
        Me.Dgw_danzu.Location = New System.Drawing.Point(3, 64)
        Me.Dgw_danzu.Name = "Dgw_danzu"
        Me.Dgw_danzu.Size = New System.Drawing.Size(288, 150)
        Me.Dgw_danzu.AllowUserToAddRows = False
        Me.Dgw_danzu.RowHeadersVisible = False
        Me.Dgw_danzu.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgw_danzu.ColumnCount = 4
        '
        'Btn_cln_fjstxt
        '
        Me.Btn_cln_fjstxt.Location = New System.Drawing.Point(295, 64)
        Me.Btn_cln_fjstxt.Name = "Btn_cln_fjstxt"
        Me.Btn_cln_fjstxt.Size = New System.Drawing.Size(40, 23)
        Me.Btn_cln_fjstxt.Text = "清空"
        '
        'Tbx_fj1_1
        '
        Me.Tbx_fj1_1.Location = New System.Drawing.Point(339, 64)
        Me.Tbx_fj1_1.Name = "Tbx_fj1_1"
        Me.Tbx_fj1_1.Size = New System.Drawing.Size(70, 21)
        '
        'Tbx_fj1_0
        '
        Me.Tbx_fj1_0.Location = New System.Drawing.Point(413, 64)
        Me.Tbx_fj1_0.Name = "Tbx_fj1_0"
        Me.Tbx_fj1_0.Size = New System.Drawing.Size(70, 21)
        '
        'TabPage24
        '
        Me.TabPage24.Controls.Add(Me.Button183)
        Me.TabPage24.Controls.Add(Me.Dgw_duangw)
        Me.TabPage24.Controls.Add(Me.Button181)
        Me.TabPage24.Controls.Add(Me.GroupBox89)
        Me.TabPage24.Controls.Add(Me.RadioButton46)
        Me.TabPage24.Controls.Add(Me.RadioButton45)
        Me.TabPage24.Controls.Add(Me.Label150)
        Me.TabPage24.Controls.Add(Me.Button178)
        Me.TabPage24.Controls.Add(Me.Label158)
        Me.TabPage24.Controls.Add(Me.Button179)
        Me.TabPage24.Controls.Add(Me.Label156)
        Me.TabPage24.Controls.Add(Me.Button180)
        Me.TabPage24.Controls.Add(Me.Label155)
        Me.TabPage24.Controls.Add(Me.TP_samew0)
        Me.TabPage24.Controls.Add(Me.Btn_selpp_b)
        Me.TabPage24.Controls.Add(Me.TP_samew1)
        Me.TabPage24.Controls.Add(Me.Btn_selpp_s)
        Me.TabPage24.Controls.Add(Me.Label295)
        Me.TabPage24.Controls.Add(Me.Label108)
        Me.TabPage24.Controls.Add(Me.Button187)
        Me.TabPage24.Controls.Add(Me.Btn_selpp_g)
        Me.TabPage24.Controls.Add(Me.TP_samew2)
        Me.TabPage24.Controls.Add(Me.Btn_p_b4)
        Me.TabPage24.Controls.Add(Me.Btn_p_g7)
        Me.TabPage24.Controls.Add(Me.TP_samew3)
        Me.TabPage24.Controls.Add(Me.Btn_p_b0)
        Me.TabPage24.Controls.Add(Me.Label151)
        Me.TabPage24.Controls.Add(Me.Btn_p_b1)
        Me.TabPage24.Controls.Add(Me.Btn_p_s0)
        Me.TabPage24.Controls.Add(Me.Btn_p_s3)
        Me.TabPage24.Controls.Add(Me.Btn_p_b5)
        Me.TabPage24.Controls.Add(Me.Btn_p_g5)
        Me.TabPage24.Controls.Add(Me.Btn_p_g3)
        Me.TabPage24.Controls.Add(Me.Btn_p_g4)
        Me.TabPage24.Controls.Add(Me.Btn_p_s7)
        Me.TabPage24.Controls.Add(Me.Btn_p_b9)
        Me.TabPage24.Controls.Add(Me.Btn_p_g8)
        Me.TabPage24.Controls.Add(Me.Btn_p_g2)
        Me.TabPage24.Controls.Add(Me.Btn_p_b2)
        Me.TabPage24.Controls.Add(Me.Btn_p_g1)
        Me.TabPage24.Controls.Add(Me.Btn_p_s1)
        Me.TabPage24.Controls.Add(Me.Btn_p_b7)
        Me.TabPage24.Controls.Add(Me.Btn_p_b6)
        Me.TabPage24.Controls.Add(Me.Btn_p_g0)
        Me.TabPage24.Controls.Add(Me.Btn_p_s8)
        Me.TabPage24.Controls.Add(Me.Btn_p_g6)
        Me.TabPage24.Controls.Add(Me.Btn_p_g9)
        Me.TabPage24.Controls.Add(Me.Btn_p_b3)
        Me.TabPage24.Controls.Add(Me.Btn_p_s2)
        Me.TabPage24.Controls.Add(Me.Btn_p_s4)
        Me.TabPage24.Controls.Add(Me.Btn_p_s9)
        Me.TabPage24.Controls.Add(Me.Btn_p_b8)
        Me.TabPage24.Controls.Add(Me.Btn_p_s6)
        Me.TabPage24.Controls.Add(Me.Btn_p_s5)
        Me.TabPage24.Controls.Add(Me.CheckBox600)
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.AutoScroll = True
        Me.TabPage24.Text = "定位匹配"
        '
        'Button183
        '
        Me.Button183.Location = New System.Drawing.Point(3, 3)
        Me.Button183.Name = "Button183"
        Me.Button183.Size = New System.Drawing.Size(40, 23)
        Me.Button183.Text = "清空"
        '
        'Dgw_duangw
        '
        Me.Dgw_duangw.Location = New System.Drawing.Point(47, 3)
        Me.Dgw_duangw.Name = "Dgw_duangw"
        Me.Dgw_duangw.Size = New System.Drawing.Size(412, 150)
        Me.Dgw_duangw.AllowUserToAddRows = False
        Me.Dgw_duangw.RowHeadersVisible = False
        Me.Dgw_duangw.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgw_duangw.ColumnCount = 6
        Me.Dgw_duangw.Columns(1).HeaderText = "百位号"
        Me.Dgw_duangw.Columns(2).HeaderText = "十位号"
        Me.Dgw_duangw.Columns(3).HeaderText = "个位号"
        '
        'Button181
        '
        Me.Button181.Location = New System.Drawing.Point(463, 3)
        Me.Button181.Name = "Button181"
        Me.Button181.Size = New System.Drawing.Size(66, 23)
        Me.Button181.Text = "删除所选"
        '
        'GroupBox89
        '
        Me.GroupBox89.Controls.Add(Me.Button182)
        Me.GroupBox89.Controls.Add(Me.CheckBox275)
        Me.GroupBox89.Controls.Add(Me.CheckBox277)
        Me.GroupBox89.Controls.Add(Me.CheckBox494)
        Me.GroupBox89.Controls.Add(Me.CheckBox496)
        Me.GroupBox89.Controls.Add(Me.CheckBox503)
        Me.GroupBox89.Location = New System.Drawing.Point(533, 3)
        Me.GroupBox89.Name = "GroupBox89"
        Me.GroupBox89.Size = New System.Drawing.Size(207, 55)
        Me.GroupBox89.Text = "匹配容错"
        '
        'Button182
        '
        Me.Button182.Location = New System.Drawing.Point(171, 18)
        Me.Button182.Name = "Button182"
        Me.Button182.Size = New System.Drawing.Size(27, 23)
        Me.Button182.Text = "全"
        '
        'CheckBox275
        '
        Me.CheckBox275.Location = New System.Drawing.Point(138, 18)
        Me.CheckBox275.Name = "CheckBox275"
        Me.CheckBox275.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox275.Text = "4"
        '
        'CheckBox277
        '
        Me.CheckBox277.Location = New System.Drawing.Point(105, 18)
        Me.CheckBox277.Name = "CheckBox277"
        Me.CheckBox277.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox277.Text = "3"
        '
        'CheckBox494
        '
        Me.CheckBox494.Location = New System.Drawing.Point(72, 18)
        Me.CheckBox494.Name = "CheckBox494"
        Me.CheckBox494.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox494.Text = "2"
        '
        'CheckBox496
        '
        Me.CheckBox496.Location = New System.Drawing.Point(39, 18)
        Me.CheckBox496.Name = "CheckBox496"
        Me.CheckBox496.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox496.Text = "1"
        '
        'CheckBox503
        '
        Me.CheckBox503.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox503.Name = "CheckBox503"
        Me.CheckBox503.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox503.Text = "0"
        '
        'RadioButton46
        '
        Me.RadioButton46.Location = New System.Drawing.Point(3, 159)
        Me.RadioButton46.Name = "RadioButton46"
        Me.RadioButton46.Size = New System.Drawing.Size(54, 18)
        Me.RadioButton46.Text = "定(D)"
        '
        'RadioButton45
        '
        Me.RadioButton45.Location = New System.Drawing.Point(61, 159)
        Me.RadioButton45.Name = "RadioButton45"
        Me.RadioButton45.Size = New System.Drawing.Size(54, 18)
        Me.RadioButton45.Text = "杀(K)"
        '
        'Label150
        '
        Me.Label150.Location = New System.Drawing.Point(119, 159)
        Me.Label150.Name = "Label150"
        Me.Label150.AutoSize = True
        Me.Label150.Text = ""
        '
        'Button178
        '
        Me.Button178.Location = New System.Drawing.Point(127, 159)
        Me.Button178.Name = "Button178"
        Me.Button178.Size = New System.Drawing.Size(40, 23)
        Me.Button178.Text = "清空"
        '
        'Label158
        '
        Me.Label158.Location = New System.Drawing.Point(171, 159)
        Me.Label158.Name = "Label158"
        Me.Label158.AutoSize = True
        Me.Label158.Text = "十"
        '
        'Button179
        '
        Me.Button179.Location = New System.Drawing.Point(192, 159)
        Me.Button179.Name = "Button179"
        Me.Button179.Size = New System.Drawing.Size(40, 23)
        Me.Button179.Text = "替换"
        '
        'Label156
        '
        Me.Label156.Location = New System.Drawing.Point(236, 159)
        Me.Label156.Name = "Label156"
        Me.Label156.AutoSize = True
        Me.Label156.Text = "百"
        '
        'Button180
        '
        Me.Button180.Location = New System.Drawing.Point(257, 159)
        Me.Button180.Name = "Button180"
        Me.Button180.Size = New System.Drawing.Size(40, 23)
        Me.Button180.Text = "添加"
        '
        'Label155
        '
        Me.Label155.Location = New System.Drawing.Point(301, 159)
        Me.Label155.Name = "Label155"
        Me.Label155.AutoSize = True
        Me.Label155.Text = "个"
        '
        'TP_samew0
        '
        Me.TP_samew0.Location = New System.Drawing.Point(3, 267)
        Me.TP_samew0.Name = "TP_samew0"
        Me.TP_samew0.Size = New System.Drawing.Size(30, 18)
        Me.TP_samew0.Text = "0"
        '
        'Btn_selpp_b
        '
        Me.Btn_selpp_b.Location = New System.Drawing.Point(273, 240)
        Me.Btn_selpp_b.Name = "Btn_selpp_b"
        Me.Btn_selpp_b.Size = New System.Drawing.Size(27, 23)
        Me.Btn_selpp_b.Text = "全"
        '
        'TP_samew1
        '
        Me.TP_samew1.Location = New System.Drawing.Point(36, 267)
        Me.TP_samew1.Name = "TP_samew1"
        Me.TP_samew1.Size = New System.Drawing.Size(30, 18)
        Me.TP_samew1.Text = "1"
        '
        'Btn_selpp_s
        '
        Me.Btn_selpp_s.Location = New System.Drawing.Point(303, 240)
        Me.Btn_selpp_s.Name = "Btn_selpp_s"
        Me.Btn_selpp_s.Size = New System.Drawing.Size(27, 23)
        Me.Btn_selpp_s.Text = "全"
        '
        'Label295
        '
        Me.Label295.Location = New System.Drawing.Point(322, 159)
        Me.Label295.Name = "Label295"
        Me.Label295.AutoSize = True
        Me.Label295.Text = ""
        '
        'Label108
        '
        Me.Label108.Location = New System.Drawing.Point(330, 159)
        Me.Label108.Name = "Label108"
        Me.Label108.AutoSize = True
        Me.Label108.Text = ""
        '
        'Button187
        '
        Me.Button187.Location = New System.Drawing.Point(135, 267)
        Me.Button187.Name = "Button187"
        Me.Button187.Size = New System.Drawing.Size(27, 23)
        Me.Button187.Text = "全"
        '
        'Btn_selpp_g
        '
        Me.Btn_selpp_g.Location = New System.Drawing.Point(333, 240)
        Me.Btn_selpp_g.Name = "Btn_selpp_g"
        Me.Btn_selpp_g.Size = New System.Drawing.Size(27, 23)
        Me.Btn_selpp_g.Text = "全"
        '
        'TP_samew2
        '
        Me.TP_samew2.Location = New System.Drawing.Point(69, 267)
        Me.TP_samew2.Name = "TP_samew2"
        Me.TP_samew2.Size = New System.Drawing.Size(30, 18)
        Me.TP_samew2.Text = "2"
        '
        'Btn_p_b4
        '
        Me.Btn_p_b4.Location = New System.Drawing.Point(111, 186)
        Me.Btn_p_b4.Name = "Btn_p_b4"
        Me.Btn_p_b4.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_b4.Text = "4"
        Me.Btn_p_b4.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_g7
        '
        Me.Btn_p_g7.Location = New System.Drawing.Point(192, 240)
        Me.Btn_p_g7.Name = "Btn_p_g7"
        Me.Btn_p_g7.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_g7.Text = "7"
        Me.Btn_p_g7.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'TP_samew3
        '
        Me.TP_samew3.Location = New System.Drawing.Point(102, 267)
        Me.TP_samew3.Name = "TP_samew3"
        Me.TP_samew3.Size = New System.Drawing.Size(30, 18)
        Me.TP_samew3.Text = "3"
        '
        'Btn_p_b0
        '
        Me.Btn_p_b0.Location = New System.Drawing.Point(3, 186)
        Me.Btn_p_b0.Name = "Btn_p_b0"
        Me.Btn_p_b0.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_b0.Text = "0"
        Me.Btn_p_b0.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Label151
        '
        Me.Label151.Location = New System.Drawing.Point(338, 159)
        Me.Label151.Name = "Label151"
        Me.Label151.AutoSize = True
        Me.Label151.Text = ""
        '
        'Btn_p_b1
        '
        Me.Btn_p_b1.Location = New System.Drawing.Point(30, 186)
        Me.Btn_p_b1.Name = "Btn_p_b1"
        Me.Btn_p_b1.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_b1.Text = "1"
        Me.Btn_p_b1.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_s0
        '
        Me.Btn_p_s0.Location = New System.Drawing.Point(3, 213)
        Me.Btn_p_s0.Name = "Btn_p_s0"
        Me.Btn_p_s0.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_s0.Text = "0"
        Me.Btn_p_s0.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_s3
        '
        Me.Btn_p_s3.Location = New System.Drawing.Point(84, 213)
        Me.Btn_p_s3.Name = "Btn_p_s3"
        Me.Btn_p_s3.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_s3.Text = "3"
        Me.Btn_p_s3.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_b5
        '
        Me.Btn_p_b5.Location = New System.Drawing.Point(138, 186)
        Me.Btn_p_b5.Name = "Btn_p_b5"
        Me.Btn_p_b5.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_b5.Text = "5"
        Me.Btn_p_b5.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_g5
        '
        Me.Btn_p_g5.Location = New System.Drawing.Point(138, 240)
        Me.Btn_p_g5.Name = "Btn_p_g5"
        Me.Btn_p_g5.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_g5.Text = "5"
        Me.Btn_p_g5.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_g3
        '
        Me.Btn_p_g3.Location = New System.Drawing.Point(84, 240)
        Me.Btn_p_g3.Name = "Btn_p_g3"
        Me.Btn_p_g3.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_g3.Text = "3"
        Me.Btn_p_g3.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_g4
        '
        Me.Btn_p_g4.Location = New System.Drawing.Point(111, 240)
        Me.Btn_p_g4.Name = "Btn_p_g4"
        Me.Btn_p_g4.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_g4.Text = "4"
        Me.Btn_p_g4.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_s7
        '
        Me.Btn_p_s7.Location = New System.Drawing.Point(192, 213)
        Me.Btn_p_s7.Name = "Btn_p_s7"
        Me.Btn_p_s7.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_s7.Text = "7"
        Me.Btn_p_s7.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_b9
        '
        Me.Btn_p_b9.Location = New System.Drawing.Point(246, 186)
        Me.Btn_p_b9.Name = "Btn_p_b9"
        Me.Btn_p_b9.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_b9.Text = "9"
        Me.Btn_p_b9.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_g8
        '
        Me.Btn_p_g8.Location = New System.Drawing.Point(219, 240)
        Me.Btn_p_g8.Name = "Btn_p_g8"
        Me.Btn_p_g8.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_g8.Text = "8"
        Me.Btn_p_g8.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_g2
        '
        Me.Btn_p_g2.Location = New System.Drawing.Point(57, 240)
        Me.Btn_p_g2.Name = "Btn_p_g2"
        Me.Btn_p_g2.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_g2.Text = "2"
        Me.Btn_p_g2.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_b2
        '
        Me.Btn_p_b2.Location = New System.Drawing.Point(57, 186)
        Me.Btn_p_b2.Name = "Btn_p_b2"
        Me.Btn_p_b2.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_b2.Text = "2"
        Me.Btn_p_b2.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_g1
        '
        Me.Btn_p_g1.Location = New System.Drawing.Point(30, 240)
        Me.Btn_p_g1.Name = "Btn_p_g1"
        Me.Btn_p_g1.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_g1.Text = "1"
        Me.Btn_p_g1.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_s1
        '
        Me.Btn_p_s1.Location = New System.Drawing.Point(30, 213)
        Me.Btn_p_s1.Name = "Btn_p_s1"
        Me.Btn_p_s1.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_s1.Text = "1"
        Me.Btn_p_s1.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_b7
        '
        Me.Btn_p_b7.Location = New System.Drawing.Point(192, 186)
        Me.Btn_p_b7.Name = "Btn_p_b7"
        Me.Btn_p_b7.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_b7.Text = "7"
        Me.Btn_p_b7.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_b6
        '
        Me.Btn_p_b6.Location = New System.Drawing.Point(165, 186)
        Me.Btn_p_b6.Name = "Btn_p_b6"
        Me.Btn_p_b6.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_b6.Text = "6"
        Me.Btn_p_b6.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_g0
        '
        Me.Btn_p_g0.Location = New System.Drawing.Point(3, 240)
        Me.Btn_p_g0.Name = "Btn_p_g0"
        Me.Btn_p_g0.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_g0.Text = "0"
        Me.Btn_p_g0.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_s8
        '
        Me.Btn_p_s8.Location = New System.Drawing.Point(219, 213)
        Me.Btn_p_s8.Name = "Btn_p_s8"
        Me.Btn_p_s8.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_s8.Text = "8"
        Me.Btn_p_s8.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_g6
        '
        Me.Btn_p_g6.Location = New System.Drawing.Point(165, 240)
        Me.Btn_p_g6.Name = "Btn_p_g6"
        Me.Btn_p_g6.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_g6.Text = "6"
        Me.Btn_p_g6.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_g9
        '
        Me.Btn_p_g9.Location = New System.Drawing.Point(246, 240)
        Me.Btn_p_g9.Name = "Btn_p_g9"
        Me.Btn_p_g9.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_g9.Text = "9"
        Me.Btn_p_g9.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_b3
        '
        Me.Btn_p_b3.Location = New System.Drawing.Point(84, 186)
        Me.Btn_p_b3.Name = "Btn_p_b3"
        Me.Btn_p_b3.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_b3.Text = "3"
        Me.Btn_p_b3.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_s2
        '
        Me.Btn_p_s2.Location = New System.Drawing.Point(57, 213)
        Me.Btn_p_s2.Name = "Btn_p_s2"
        Me.Btn_p_s2.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_s2.Text = "2"
        Me.Btn_p_s2.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_s4
        '
        Me.Btn_p_s4.Location = New System.Drawing.Point(111, 213)
        Me.Btn_p_s4.Name = "Btn_p_s4"
        Me.Btn_p_s4.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_s4.Text = "4"
        Me.Btn_p_s4.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_s9
        '
        Me.Btn_p_s9.Location = New System.Drawing.Point(246, 213)
        Me.Btn_p_s9.Name = "Btn_p_s9"
        Me.Btn_p_s9.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_s9.Text = "9"
        Me.Btn_p_s9.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_b8
        '
        Me.Btn_p_b8.Location = New System.Drawing.Point(219, 186)
        Me.Btn_p_b8.Name = "Btn_p_b8"
        Me.Btn_p_b8.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_b8.Text = "8"
        Me.Btn_p_b8.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_s6
        '
        Me.Btn_p_s6.Location = New System.Drawing.Point(165, 213)
        Me.Btn_p_s6.Name = "Btn_p_s6"
        Me.Btn_p_s6.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_s6.Text = "6"
        Me.Btn_p_s6.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_p_s5
        '
        Me.Btn_p_s5.Location = New System.Drawing.Point(138, 213)
        Me.Btn_p_s5.Name = "Btn_p_s5"
        Me.Btn_p_s5.Size = New System.Drawing.Size(24, 23)
        Me.Btn_p_s5.Text = "5"
        Me.Btn_p_s5.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Tab_zu
        '
        Me.Tab_zu.Controls.Add(Me.Button177)
        Me.Tab_zu.Controls.Add(Me.Button7)
        Me.Tab_zu.Controls.Add(Me.GroupBox7)
        Me.Tab_zu.Controls.Add(Me.Dgw_duanzu)
        Me.Tab_zu.Controls.Add(Me.RadioButton44)
        Me.Tab_zu.Controls.Add(Me.RadioButton43)
        Me.Tab_zu.Controls.Add(Me.Button188)
        Me.Tab_zu.Controls.Add(Me.Button2)
        Me.Tab_zu.Controls.Add(Me.Button175)
        Me.Tab_zu.Controls.Add(Me.Button176)
        Me.Tab_zu.Controls.Add(Me.Label4)
        Me.Tab_zu.Controls.Add(Me.Label63)
        Me.Tab_zu.Controls.Add(Me.Label187)
        Me.Tab_zu.Controls.Add(Me.Label18)
        Me.Tab_zu.Controls.Add(Me.Label62)
        Me.Tab_zu.Controls.Add(Me.Label107)
        Me.Tab_zu.Controls.Add(Me.Label5)
        Me.Tab_zu.Controls.Add(Me.Tbx_dz1_2)
        Me.Tab_zu.Controls.Add(Me.C_dz1_2)
        Me.Tab_zu.Controls.Add(Me.Tbx_dz1_1)
        Me.Tab_zu.Controls.Add(Me.C_dz1_0)
        Me.Tab_zu.Controls.Add(Me.Tbx_dz1_0)
        Me.Tab_zu.Controls.Add(Me.C_dz1_1)
        Me.Tab_zu.Controls.Add(Me.CheckBox602)
        Me.Tab_zu.Name = "Tab_zu"
        Me.Tab_zu.AutoScroll = True
        Me.Tab_zu.Text = "断组"
        '
        'Button177
        '
        Me.Button177.Location = New System.Drawing.Point(3, 3)
        Me.Button177.Name = "Button177"
        Me.Button177.Size = New System.Drawing.Size(40, 23)
        Me.Button177.Text = "清空"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(47, 3)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(66, 23)
        Me.Button7.Text = "删除所选"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Button11)
        Me.GroupBox7.Controls.Add(Me.CheckBox273)
        Me.GroupBox7.Controls.Add(Me.CheckBox274)
        Me.GroupBox7.Controls.Add(Me.CheckBox488)
        Me.GroupBox7.Controls.Add(Me.CheckBox491)
        Me.GroupBox7.Controls.Add(Me.CheckBox492)
        Me.GroupBox7.Location = New System.Drawing.Point(117, 3)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(207, 55)
        Me.GroupBox7.Text = "断组容错"
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(171, 18)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(27, 23)
        Me.Button11.Text = "全"
        '
        'CheckBox273
        '
        Me.CheckBox273.Location = New System.Drawing.Point(138, 18)
        Me.CheckBox273.Name = "CheckBox273"
        Me.CheckBox273.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox273.Text = "4"
        '
        'CheckBox274
        '
        Me.CheckBox274.Location = New System.Drawing.Point(105, 18)
        Me.CheckBox274.Name = "CheckBox274"
        Me.CheckBox274.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox274.Text = "3"
        '
        'CheckBox488
        '
        Me.CheckBox488.Location = New System.Drawing.Point(72, 18)
        Me.CheckBox488.Name = "CheckBox488"
        Me.CheckBox488.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox488.Text = "2"
        '
        'CheckBox491
        '
        Me.CheckBox491.Location = New System.Drawing.Point(39, 18)
        Me.CheckBox491.Name = "CheckBox491"
        Me.CheckBox491.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox491.Text = "1"
        '
        'CheckBox492
        '
        Me.CheckBox492.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox492.Name = "CheckBox492"
        Me.CheckBox492.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox492.Text = "0"
        '
        'Dgw_duanzu
        '
        Me.Dgw_duanzu.Location = New System.Drawing.Point(328, 3)
        Me.Dgw_duanzu.Name = "Dgw_duanzu"
        Me.Dgw_duanzu.Size = New System.Drawing.Size(412, 150)
        Me.Dgw_duanzu.AllowUserToAddRows = False
        Me.Dgw_duanzu.RowHeadersVisible = False
        Me.Dgw_duanzu.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgw_duanzu.ColumnCount = 6
        '
        'RadioButton44
        '
        Me.RadioButton44.Location = New System.Drawing.Point(3, 159)
        Me.RadioButton44.Name = "RadioButton44"
        Me.RadioButton44.Size = New System.Drawing.Size(54, 18)
        Me.RadioButton44.Text = "定(D)"
        '
        'RadioButton43
        '
        Me.RadioButton43.Location = New System.Drawing.Point(61, 159)
        Me.RadioButton43.Name = "RadioButton43"
        Me.RadioButton43.Size = New System.Drawing.Size(54, 18)
        Me.RadioButton43.Text = "杀(K)"
        '
        'Button188
        '
        Me.Button188.Location = New System.Drawing.Point(102, 186)
        Me.Button188.Name = "Button188"
        Me.Button188.Size = New System.Drawing.Size(27, 23)
        Me.Button188.Text = "全"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(132, 186)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(40, 23)
        Me.Button2.Text = "清空"
        '
        'Button175
        '
        Me.Button175.Location = New System.Drawing.Point(119, 159)
        Me.Button175.Name = "Button175"
        Me.Button175.Size = New System.Drawing.Size(40, 23)
        Me.Button175.Text = "替换"
        '
        'Button176
        '
        Me.Button176.Location = New System.Drawing.Point(163, 159)
        Me.Button176.Name = "Button176"
        Me.Button176.Size = New System.Drawing.Size(40, 23)
        Me.Button176.Text = "添加"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(207, 159)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.Label4.Text = ""
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(215, 159)
        Me.Label63.Name = "Label63"
        Me.Label63.AutoSize = True
        Me.Label63.Text = ""
        '
        'Label187
        '
        Me.Label187.Location = New System.Drawing.Point(223, 159)
        Me.Label187.Name = "Label187"
        Me.Label187.AutoSize = True
        Me.Label187.Text = ""
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(231, 159)
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.Label18.Text = ""
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(239, 159)
        Me.Label62.Name = "Label62"
        Me.Label62.AutoSize = True
        Me.Label62.Text = ""
        '
        'Label107
        '
        Me.Label107.Location = New System.Drawing.Point(247, 159)
        Me.Label107.Name = "Label107"
        Me.Label107.AutoSize = True
        Me.Label107.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(255, 159)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.Label5.Text = ""
        '
        'Tbx_dz1_2
        '
        Me.Tbx_dz1_2.Location = New System.Drawing.Point(263, 159)
        Me.Tbx_dz1_2.Name = "Tbx_dz1_2"
        Me.Tbx_dz1_2.Size = New System.Drawing.Size(70, 21)
        '
        'C_dz1_2
        '
        Me.C_dz1_2.Location = New System.Drawing.Point(69, 186)
        Me.C_dz1_2.Name = "C_dz1_2"
        Me.C_dz1_2.Size = New System.Drawing.Size(30, 18)
        Me.C_dz1_2.Text = "2"
        '
        'Tbx_dz1_1
        '
        Me.Tbx_dz1_1.Location = New System.Drawing.Point(337, 159)
        Me.Tbx_dz1_1.Name = "Tbx_dz1_1"
        Me.Tbx_dz1_1.Size = New System.Drawing.Size(70, 21)
        '
        'C_dz1_0
        '
        Me.C_dz1_0.Location = New System.Drawing.Point(3, 186)
        Me.C_dz1_0.Name = "C_dz1_0"
        Me.C_dz1_0.Size = New System.Drawing.Size(30, 18)
        Me.C_dz1_0.Text = "0"
        '
        'Tbx_dz1_0
        '
        Me.Tbx_dz1_0.Location = New System.Drawing.Point(411, 159)
        Me.Tbx_dz1_0.Name = "Tbx_dz1_0"
        Me.Tbx_dz1_0.Size = New System.Drawing.Size(70, 21)
        '
        'C_dz1_1
        '
        Me.C_dz1_1.Location = New System.Drawing.Point(36, 186)
        Me.C_dz1_1.Name = "C_dz1_1"
        Me.C_dz1_1.Size = New System.Drawing.Size(30, 18)
        Me.C_dz1_1.Text = "1"
        '
        'Tab_jj
        '
        Me.Tab_jj.Controls.Add(Me.GroupBox35)
        Me.Tab_jj.Controls.Add(Me.GroupBox33)
        Me.Tab_jj.Controls.Add(Me.GroupBox34)
        Me.Tab_jj.Name = "Tab_jj"
        Me.Tab_jj.AutoScroll = True
        Me.Tab_jj.Text = "文件交集"
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.Label43)
        Me.GroupBox35.Controls.Add(Me.Label33)
        Me.GroupBox35.Controls.Add(Me.Dgw_meg)
        Me.GroupBox35.Controls.Add(Me.Label34)
        Me.GroupBox35.Controls.Add(Me.Button39)
        Me.GroupBox35.Controls.Add(Me.Label35)
        Me.GroupBox35.Controls.Add(Me.Button40)
        Me.GroupBox35.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(452, 178)
        Me.GroupBox35.Text = "文件合并"
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(6, 18)
        Me.Label43.Name = "Label43"
        Me.Label43.AutoSize = True
        Me.Label43.Text = ""
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(14, 18)
        Me.Label33.Name = "Label33"
        Me.Label33.AutoSize = True
        Me.Label33.Text = ""
        '
        'Dgw_meg
        '
        Me.Dgw_meg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7})
        Me.Dgw_meg.Location = New System.Drawing.Point(78, 18)
        Me.Dgw_meg.Name = "Dgw_meg"
        Me.Dgw_meg.Size = New System.Drawing.Size(260, 150)
        Me.Dgw_meg.AllowUserToAddRows = False
        Me.Dgw_meg.RowHeadersVisible = False
        Me.Dgw_meg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(342, 18)
        Me.Label34.Name = "Label34"
        Me.Label34.AutoSize = True
        Me.Label34.Text = ""
        '
        'Button39
        '
        Me.Button39.Location = New System.Drawing.Point(350, 18)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(40, 23)
        Me.Button39.Text = "导入"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(394, 18)
        Me.Label35.Name = "Label35"
        Me.Label35.AutoSize = True
        Me.Label35.Text = ""
        '
        'Button40
        '
        Me.Button40.Location = New System.Drawing.Point(402, 18)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(40, 23)
        Me.Button40.Text = "清空"
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.CheckBox642)
        Me.GroupBox33.Controls.Add(Me.Lb_jj_sv)
        Me.GroupBox33.Controls.Add(Me.Label39)
        Me.GroupBox33.Controls.Add(Me.Dgw_jjsv)
        Me.GroupBox33.Controls.Add(Me.Label82)
        Me.GroupBox33.Controls.Add(Me.Btn_imp_jjres)
        Me.GroupBox33.Controls.Add(Me.Label80)
        Me.GroupBox33.Controls.Add(Me.Btn_cln_jjres)
        Me.GroupBox33.Location = New System.Drawing.Point(3, 187)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(502, 178)
        Me.GroupBox33.Text = "保留交集"
        '
        'CheckBox642
        '
        Me.CheckBox642.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox642.Name = "CheckBox642"
        Me.CheckBox642.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox642.Text = "容错"
        '
        'Lb_jj_sv
        '
        Me.Lb_jj_sv.Location = New System.Drawing.Point(56, 18)
        Me.Lb_jj_sv.Name = "Lb_jj_sv"
        Me.Lb_jj_sv.AutoSize = True
        Me.Lb_jj_sv.Text = ""
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(120, 18)
        Me.Label39.Name = "Label39"
        Me.Label39.AutoSize = True
        Me.Label39.Text = ""
        '
        'Dgw_jjsv
        '
        Me.Dgw_jjsv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5})
        Me.Dgw_jjsv.Location = New System.Drawing.Point(128, 18)
        Me.Dgw_jjsv.Name = "Dgw_jjsv"
        Me.Dgw_jjsv.Size = New System.Drawing.Size(260, 150)
        Me.Dgw_jjsv.AllowUserToAddRows = False
        Me.Dgw_jjsv.RowHeadersVisible = False
        Me.Dgw_jjsv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(392, 18)
        Me.Label82.Name = "Label82"
        Me.Label82.AutoSize = True
        Me.Label82.Text = ""
        '
        'Btn_imp_jjres
        '
        Me.Btn_imp_jjres.Location = New System.Drawing.Point(400, 18)
        Me.Btn_imp_jjres.Name = "Btn_imp_jjres"
        Me.Btn_imp_jjres.Size = New System.Drawing.Size(40, 23)
        Me.Btn_imp_jjres.Text = "导入"
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(444, 18)
        Me.Label80.Name = "Label80"
        Me.Label80.AutoSize = True
        Me.Label80.Text = ""
        '
        'Btn_cln_jjres
        '
        Me.Btn_cln_jjres.Location = New System.Drawing.Point(452, 18)
        Me.Btn_cln_jjres.Name = "Btn_cln_jjres"
        Me.Btn_cln_jjres.Size = New System.Drawing.Size(40, 23)
        Me.Btn_cln_jjres.Text = "清空"
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.CheckBox643)
        Me.GroupBox34.Controls.Add(Me.Lb_jj_del)
        Me.GroupBox34.Controls.Add(Me.Label36)
        Me.GroupBox34.Controls.Add(Me.Dgw_jjcln)
        Me.GroupBox34.Controls.Add(Me.Btn_imp_jjdel)
        Me.GroupBox34.Controls.Add(Me.Btn_cln_jjdel)
        Me.GroupBox34.Controls.Add(Me.Label77)
        Me.GroupBox34.Controls.Add(Me.Label78)
        Me.GroupBox34.Location = New System.Drawing.Point(3, 371)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(502, 178)
        Me.GroupBox34.Text = "排除号码"
        '
        'CheckBox643
        '
        Me.CheckBox643.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox643.Name = "CheckBox643"
        Me.CheckBox643.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox643.Text = "容错"
        '
        'Lb_jj_del
        '
        Me.Lb_jj_del.Location = New System.Drawing.Point(56, 18)
        Me.Lb_jj_del.Name = "Lb_jj_del"
        Me.Lb_jj_del.AutoSize = True
        Me.Lb_jj_del.Text = ""
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(120, 18)
        Me.Label36.Name = "Label36"
        Me.Label36.AutoSize = True
        Me.Label36.Text = ""
        '
        'Dgw_jjcln
        '
        Me.Dgw_jjcln.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn52, Me.DataGridViewTextBoxColumn53})
        Me.Dgw_jjcln.Location = New System.Drawing.Point(128, 18)
        Me.Dgw_jjcln.Name = "Dgw_jjcln"
        Me.Dgw_jjcln.Size = New System.Drawing.Size(260, 150)
        Me.Dgw_jjcln.AllowUserToAddRows = False
        Me.Dgw_jjcln.RowHeadersVisible = False
        Me.Dgw_jjcln.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Btn_imp_jjdel
        '
        Me.Btn_imp_jjdel.Location = New System.Drawing.Point(392, 18)
        Me.Btn_imp_jjdel.Name = "Btn_imp_jjdel"
        Me.Btn_imp_jjdel.Size = New System.Drawing.Size(40, 23)
        Me.Btn_imp_jjdel.Text = "导入"
        '
        'Btn_cln_jjdel
        '
        Me.Btn_cln_jjdel.Location = New System.Drawing.Point(436, 18)
        Me.Btn_cln_jjdel.Name = "Btn_cln_jjdel"
        Me.Btn_cln_jjdel.Size = New System.Drawing.Size(40, 23)
        Me.Btn_cln_jjdel.Text = "清空"
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(480, 18)
        Me.Label77.Name = "Label77"
        Me.Label77.AutoSize = True
        Me.Label77.Text = ""
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(488, 18)
        Me.Label78.Name = "Label78"
        Me.Label78.AutoSize = True
        Me.Label78.Text = ""
        '
        'TabPage23
        '
        Me.TabPage23.Controls.Add(Me.Button174)
        Me.TabPage23.Controls.Add(Me.GroupBox88)
        Me.TabPage23.Controls.Add(Me.Btn_xt_clnline)
        Me.TabPage23.Controls.Add(Me.Dgw_cal)
        Me.TabPage23.Controls.Add(Me.Label11)
        Me.TabPage23.Controls.Add(Me.Label13)
        Me.TabPage23.Controls.Add(Me.Cmb_xt_he)
        Me.TabPage23.Controls.Add(Me.Label14)
        Me.TabPage23.Controls.Add(Me.Cmb_xt_bai)
        Me.TabPage23.Controls.Add(Me.Cmb_xt_shi)
        Me.TabPage23.Controls.Add(Me.Cmb_xt_ge)
        Me.TabPage23.Controls.Add(Me.Rad_xt_k)
        Me.TabPage23.Controls.Add(Me.Label12)
        Me.TabPage23.Controls.Add(Me.Rad_xt_d)
        Me.TabPage23.Controls.Add(Me.Label10)
        Me.TabPage23.Controls.Add(Me.Btn_xt_cln)
        Me.TabPage23.Controls.Add(Me.Label9)
        Me.TabPage23.Controls.Add(Me.Btn_xt_releas)
        Me.TabPage23.Controls.Add(Me.Label8)
        Me.TabPage23.Controls.Add(Me.Btn_xt_add)
        Me.TabPage23.Controls.Add(Me.CheckBox603)
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.AutoScroll = True
        Me.TabPage23.Text = "计算式"
        '
        'Button174
        '
        Me.Button174.Location = New System.Drawing.Point(3, 59)
        Me.Button174.Name = "Button174"
        Me.Button174.Size = New System.Drawing.Size(40, 23)
        Me.Button174.Text = "清空"
        '
        'GroupBox88
        '
        Me.GroupBox88.Controls.Add(Me.Button173)
        Me.GroupBox88.Controls.Add(Me.CheckBox481)
        Me.GroupBox88.Controls.Add(Me.CheckBox482)
        Me.GroupBox88.Controls.Add(Me.CheckBox484)
        Me.GroupBox88.Controls.Add(Me.CheckBox486)
        Me.GroupBox88.Controls.Add(Me.CheckBox487)
        Me.GroupBox88.Location = New System.Drawing.Point(47, 59)
        Me.GroupBox88.Name = "GroupBox88"
        Me.GroupBox88.Size = New System.Drawing.Size(177, 77)
        Me.GroupBox88.Text = "计算式容错"
        '
        'Button173
        '
        Me.Button173.Location = New System.Drawing.Point(6, 18)
        Me.Button173.Name = "Button173"
        Me.Button173.Size = New System.Drawing.Size(27, 23)
        Me.Button173.Text = "全"
        '
        'CheckBox481
        '
        Me.CheckBox481.Location = New System.Drawing.Point(138, 45)
        Me.CheckBox481.Name = "CheckBox481"
        Me.CheckBox481.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox481.Text = "4"
        '
        'CheckBox482
        '
        Me.CheckBox482.Location = New System.Drawing.Point(105, 45)
        Me.CheckBox482.Name = "CheckBox482"
        Me.CheckBox482.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox482.Text = "3"
        '
        'CheckBox484
        '
        Me.CheckBox484.Location = New System.Drawing.Point(72, 45)
        Me.CheckBox484.Name = "CheckBox484"
        Me.CheckBox484.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox484.Text = "2"
        '
        'CheckBox486
        '
        Me.CheckBox486.Location = New System.Drawing.Point(39, 45)
        Me.CheckBox486.Name = "CheckBox486"
        Me.CheckBox486.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox486.Text = "1"
        '
        'CheckBox487
        '
        Me.CheckBox487.Location = New System.Drawing.Point(6, 45)
        Me.CheckBox487.Name = "CheckBox487"
        Me.CheckBox487.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox487.Text = "0"
        '
        'Btn_xt_clnline
        '
        Me.Btn_xt_clnline.Location = New System.Drawing.Point(251, 30)
        Me.Btn_xt_clnline.Name = "Btn_xt_clnline"
        Me.Btn_xt_clnline.Size = New System.Drawing.Size(66, 23)
        Me.Btn_xt_clnline.Text = "删除所选"
        '
        'Dgw_cal
        '
        Me.Dgw_cal.Location = New System.Drawing.Point(228, 59)
        Me.Dgw_cal.Name = "Dgw_cal"
        Me.Dgw_cal.Size = New System.Drawing.Size(412, 150)
        Me.Dgw_cal.AllowUserToAddRows = False
        Me.Dgw_cal.RowHeadersVisible = False
        Me.Dgw_cal.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgw_cal.ColumnCount = 6
        Me.Dgw_cal.Columns(1).HeaderText = "百位"
        Me.Dgw_cal.Columns(2).HeaderText = "十位"
        Me.Dgw_cal.Columns(3).HeaderText = "个位"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(644, 59)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.Label11.Text = ""
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(652, 59)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.Label13.Text = ""
        '
        'Cmb_xt_he
        '
        Me.Cmb_xt_he.Location = New System.Drawing.Point(361, 3)
        Me.Cmb_xt_he.Name = "Cmb_xt_he"
        Me.Cmb_xt_he.Size = New System.Drawing.Size(80, 21)
        Me.Cmb_xt_he.Items.AddRange(New Object() {"*", "和值奇", "和值偶", "和尾奇", "和尾偶", "和尾大", "和尾小", "和值质", "和值合", "和尾质", "和尾合", "和值0路", "和值1路", "和值2路", "和尾0路", "和尾1路", "和尾2路"})
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(660, 59)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.Label14.Text = ""
        '
        'Cmb_xt_bai
        '
        Me.Cmb_xt_bai.Location = New System.Drawing.Point(37, 3)
        Me.Cmb_xt_bai.Name = "Cmb_xt_bai"
        Me.Cmb_xt_bai.Size = New System.Drawing.Size(70, 21)
        Me.Cmb_xt_bai.Items.AddRange(New Object() {"*", "奇", "偶", "质", "合", "大", "小", "0路", "1路", "2路"})
        '
        'Cmb_xt_shi
        '
        Me.Cmb_xt_shi.Location = New System.Drawing.Point(145, 3)
        Me.Cmb_xt_shi.Name = "Cmb_xt_shi"
        Me.Cmb_xt_shi.Size = New System.Drawing.Size(70, 21)
        Me.Cmb_xt_shi.Items.AddRange(New Object() {"*", "奇", "偶", "质", "合", "大", "小", "0路", "1路", "2路"})
        '
        'Cmb_xt_ge
        '
        Me.Cmb_xt_ge.Location = New System.Drawing.Point(253, 3)
        Me.Cmb_xt_ge.Name = "Cmb_xt_ge"
        Me.Cmb_xt_ge.Size = New System.Drawing.Size(70, 21)
        Me.Cmb_xt_ge.Items.AddRange(New Object() {"*", "奇", "偶", "质", "合", "大", "小", "0路", "1路", "2路"})
        '
        'Rad_xt_k
        '
        Me.Rad_xt_k.Location = New System.Drawing.Point(61, 30)
        Me.Rad_xt_k.Name = "Rad_xt_k"
        Me.Rad_xt_k.Size = New System.Drawing.Size(54, 18)
        Me.Rad_xt_k.Text = "杀(K)"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(327, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.Label12.Text = "和值"
        '
        'Rad_xt_d
        '
        Me.Rad_xt_d.Location = New System.Drawing.Point(3, 30)
        Me.Rad_xt_d.Name = "Rad_xt_d"
        Me.Rad_xt_d.Size = New System.Drawing.Size(54, 18)
        Me.Rad_xt_d.Text = "定(D)"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(3, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.Label10.Text = "百位"
        '
        'Btn_xt_cln
        '
        Me.Btn_xt_cln.Location = New System.Drawing.Point(207, 30)
        Me.Btn_xt_cln.Name = "Btn_xt_cln"
        Me.Btn_xt_cln.Size = New System.Drawing.Size(40, 23)
        Me.Btn_xt_cln.Text = "清空"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(111, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.Label9.Text = "十位"
        '
        'Btn_xt_releas
        '
        Me.Btn_xt_releas.Location = New System.Drawing.Point(163, 30)
        Me.Btn_xt_releas.Name = "Btn_xt_releas"
        Me.Btn_xt_releas.Size = New System.Drawing.Size(40, 23)
        Me.Btn_xt_releas.Text = "替换"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(219, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.Label8.Text = "个位"
        '
        'Btn_xt_add
        '
        Me.Btn_xt_add.Location = New System.Drawing.Point(119, 30)
        Me.Btn_xt_add.Name = "Btn_xt_add"
        Me.Btn_xt_add.Size = New System.Drawing.Size(40, 23)
        Me.Btn_xt_add.Text = "添加"
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.Button172)
        Me.TabPage10.Controls.Add(Me.GroupBox86)
        Me.TabPage10.Controls.Add(Me.Dgw_zhonghe)
        Me.TabPage10.Controls.Add(Me.CheckBox604)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.AutoScroll = True
        Me.TabPage10.Text = "特殊和值"
        '
        'Button172
        '
        Me.Button172.Location = New System.Drawing.Point(3, 3)
        Me.Button172.Name = "Button172"
        Me.Button172.Size = New System.Drawing.Size(40, 23)
        Me.Button172.Text = "清空"
        '
        'GroupBox86
        '
        Me.GroupBox86.Controls.Add(Me.Button171)
        Me.GroupBox86.Controls.Add(Me.CheckBox480)
        Me.GroupBox86.Controls.Add(Me.CheckBox479)
        Me.GroupBox86.Controls.Add(Me.CheckBox478)
        Me.GroupBox86.Controls.Add(Me.CheckBox477)
        Me.GroupBox86.Controls.Add(Me.CheckBox113)
        Me.GroupBox86.Controls.Add(Me.Button4)
        Me.GroupBox86.Controls.Add(Me.Button239)
        Me.GroupBox86.Controls.Add(Me.Label122)
        Me.GroupBox86.Controls.Add(Me.Rad_spec_kinda)
        Me.GroupBox86.Controls.Add(Me.Cmb_speche_item)
        Me.GroupBox86.Controls.Add(Me.Rad_spec_kindb)
        Me.GroupBox86.Controls.Add(Me.Label121)
        Me.GroupBox86.Controls.Add(Me.Cmb_speche_max)
        Me.GroupBox86.Controls.Add(Me.Label124)
        Me.GroupBox86.Controls.Add(Me.Cmb_speche_min)
        Me.GroupBox86.Controls.Add(Me.Label125)
        Me.GroupBox86.Controls.Add(Me.Btn_speche_cln)
        Me.GroupBox86.Controls.Add(Me.Label157)
        Me.GroupBox86.Controls.Add(Me.Btn_speche_release)
        Me.GroupBox86.Controls.Add(Me.Btn_speche_add)
        Me.GroupBox86.Location = New System.Drawing.Point(47, 3)
        Me.GroupBox86.Name = "GroupBox86"
        Me.GroupBox86.Size = New System.Drawing.Size(607, 80)
        Me.GroupBox86.Text = ""
        '
        'Button171
        '
        Me.Button171.Location = New System.Drawing.Point(6, 18)
        Me.Button171.Name = "Button171"
        Me.Button171.Size = New System.Drawing.Size(27, 23)
        Me.Button171.Text = "全"
        '
        'CheckBox480
        '
        Me.CheckBox480.Location = New System.Drawing.Point(37, 18)
        Me.CheckBox480.Name = "CheckBox480"
        Me.CheckBox480.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox480.Text = "4"
        '
        'CheckBox479
        '
        Me.CheckBox479.Location = New System.Drawing.Point(71, 18)
        Me.CheckBox479.Name = "CheckBox479"
        Me.CheckBox479.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox479.Text = "3"
        '
        'CheckBox478
        '
        Me.CheckBox478.Location = New System.Drawing.Point(105, 18)
        Me.CheckBox478.Name = "CheckBox478"
        Me.CheckBox478.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox478.Text = "2"
        '
        'CheckBox477
        '
        Me.CheckBox477.Location = New System.Drawing.Point(139, 18)
        Me.CheckBox477.Name = "CheckBox477"
        Me.CheckBox477.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox477.Text = "1"
        '
        'CheckBox113
        '
        Me.CheckBox113.Location = New System.Drawing.Point(173, 18)
        Me.CheckBox113.Name = "CheckBox113"
        Me.CheckBox113.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox113.Text = "0"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(207, 18)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(66, 23)
        Me.Button4.Text = "删除所选"
        '
        'Button239
        '
        Me.Button239.Location = New System.Drawing.Point(277, 18)
        Me.Button239.Name = "Button239"
        Me.Button239.Size = New System.Drawing.Size(40, 23)
        Me.Button239.Text = "历史"
        '
        'Label122
        '
        Me.Label122.Location = New System.Drawing.Point(321, 18)
        Me.Label122.Name = "Label122"
        Me.Label122.AutoSize = True
        Me.Label122.Text = ""
        '
        'Rad_spec_kinda
        '
        Me.Rad_spec_kinda.Location = New System.Drawing.Point(329, 18)
        Me.Rad_spec_kinda.Name = "Rad_spec_kinda"
        Me.Rad_spec_kinda.Size = New System.Drawing.Size(54, 18)
        Me.Rad_spec_kinda.Text = "定(D)"
        '
        'Cmb_speche_item
        '
        Me.Cmb_speche_item.Location = New System.Drawing.Point(387, 18)
        Me.Cmb_speche_item.Name = "Cmb_speche_item"
        Me.Cmb_speche_item.Size = New System.Drawing.Size(70, 21)
        '
        'Rad_spec_kindb
        '
        Me.Rad_spec_kindb.Location = New System.Drawing.Point(461, 18)
        Me.Rad_spec_kindb.Name = "Rad_spec_kindb"
        Me.Rad_spec_kindb.Size = New System.Drawing.Size(54, 18)
        Me.Rad_spec_kindb.Text = "杀(K)"
        '
        'Label121
        '
        Me.Label121.Location = New System.Drawing.Point(519, 18)
        Me.Label121.Name = "Label121"
        Me.Label121.AutoSize = True
        Me.Label121.Text = ""
        '
        'Cmb_speche_max
        '
        Me.Cmb_speche_max.Location = New System.Drawing.Point(527, 18)
        Me.Cmb_speche_max.Name = "Cmb_speche_max"
        Me.Cmb_speche_max.Size = New System.Drawing.Size(70, 21)
        '
        'Label124
        '
        Me.Label124.Location = New System.Drawing.Point(6, 47)
        Me.Label124.Name = "Label124"
        Me.Label124.AutoSize = True
        Me.Label124.Text = ""
        '
        'Cmb_speche_min
        '
        Me.Cmb_speche_min.Location = New System.Drawing.Point(14, 47)
        Me.Cmb_speche_min.Name = "Cmb_speche_min"
        Me.Cmb_speche_min.Size = New System.Drawing.Size(70, 21)
        '
        'Label125
        '
        Me.Label125.Location = New System.Drawing.Point(88, 47)
        Me.Label125.Name = "Label125"
        Me.Label125.AutoSize = True
        Me.Label125.Text = ""
        '
        'Btn_speche_cln
        '
        Me.Btn_speche_cln.Location = New System.Drawing.Point(96, 47)
        Me.Btn_speche_cln.Name = "Btn_speche_cln"
        Me.Btn_speche_cln.Size = New System.Drawing.Size(40, 23)
        Me.Btn_speche_cln.Text = "清空"
        '
        'Label157
        '
        Me.Label157.Location = New System.Drawing.Point(140, 47)
        Me.Label157.Name = "Label157"
        Me.Label157.AutoSize = True
        Me.Label157.Text = ""
        '
        'Btn_speche_release
        '
        Me.Btn_speche_release.Location = New System.Drawing.Point(148, 47)
        Me.Btn_speche_release.Name = "Btn_speche_release"
        Me.Btn_speche_release.Size = New System.Drawing.Size(40, 23)
        Me.Btn_speche_release.Text = "替换"
        '
        'Btn_speche_add
        '
        Me.Btn_speche_add.Location = New System.Drawing.Point(192, 47)
        Me.Btn_speche_add.Name = "Btn_speche_add"
        Me.Btn_speche_add.Size = New System.Drawing.Size(40, 23)
        Me.Btn_speche_add.Text = "添加"
        '
        'Dgw_zhonghe
        '
        Me.Dgw_zhonghe.Location = New System.Drawing.Point(3, 89)
        Me.Dgw_zhonghe.Name = "Dgw_zhonghe"
        Me.Dgw_zhonghe.Size = New System.Drawing.Size(350, 150)
        Me.Dgw_zhonghe.AllowUserToAddRows = False
        Me.Dgw_zhonghe.RowHeadersVisible = False
        Me.Dgw_zhonghe.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgw_zhonghe.ColumnCount = 5
        '
        'Cmb_3x_rcB
        '
        Me.Cmb_3x_rcB.Location = New System.Drawing.Point(372, 514)
        Me.Cmb_3x_rcB.Name = "Cmb_3x_rcB"
        Me.Cmb_3x_rcB.Size = New System.Drawing.Size(70, 21)
        Me.Cmb_3x_rcB.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        '
        'Btn_touzu_sel
        '
        Me.Btn_touzu_sel.Location = New System.Drawing.Point(3, 514)
        Me.Btn_touzu_sel.Name = "Btn_touzu_sel"
        Me.Btn_touzu_sel.Size = New System.Drawing.Size(40, 23)
        Me.Btn_touzu_sel.Text = "全选"
        '
        'Btn_b0
        '
        Me.Btn_b0.Location = New System.Drawing.Point(24, 427)
        Me.Btn_b0.Name = "Btn_b0"
        Me.Btn_b0.Size = New System.Drawing.Size(24, 23)
        Me.Btn_b0.Text = "0"
        Me.Btn_b0.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'btn_b4
        '
        Me.btn_b4.Location = New System.Drawing.Point(136, 427)
        Me.btn_b4.Name = "btn_b4"
        Me.btn_b4.Size = New System.Drawing.Size(24, 23)
        Me.btn_b4.Text = "4"
        Me.btn_b4.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_b1
        '
        Me.Btn_b1.Location = New System.Drawing.Point(52, 427)
        Me.Btn_b1.Name = "Btn_b1"
        Me.Btn_b1.Size = New System.Drawing.Size(24, 23)
        Me.Btn_b1.Text = "1"
        Me.Btn_b1.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'btn_b5
        '
        Me.btn_b5.Location = New System.Drawing.Point(164, 427)
        Me.btn_b5.Name = "btn_b5"
        Me.btn_b5.Size = New System.Drawing.Size(24, 23)
        Me.btn_b5.Text = "5"
        Me.btn_b5.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_3xtouzu
        '
        Me.Btn_3xtouzu.Location = New System.Drawing.Point(47, 514)
        Me.Btn_3xtouzu.Name = "Btn_3xtouzu"
        Me.Btn_3xtouzu.Size = New System.Drawing.Size(40, 23)
        Me.Btn_3xtouzu.Text = "投注"
        '
        'btn_b9
        '
        Me.btn_b9.Location = New System.Drawing.Point(276, 427)
        Me.btn_b9.Name = "btn_b9"
        Me.btn_b9.Size = New System.Drawing.Size(24, 23)
        Me.btn_b9.Text = "9"
        Me.btn_b9.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Lb_touzuwei_c
        '
        Me.Lb_touzuwei_c.Location = New System.Drawing.Point(3, 485)
        Me.Lb_touzuwei_c.Name = "Lb_touzuwei_c"
        Me.Lb_touzuwei_c.AutoSize = True
        Me.Lb_touzuwei_c.Text = "个"
        '
        'Lb_touzuwei_a
        '
        Me.Lb_touzuwei_a.Location = New System.Drawing.Point(3, 427)
        Me.Lb_touzuwei_a.Name = "Lb_touzuwei_a"
        Me.Lb_touzuwei_a.AutoSize = True
        Me.Lb_touzuwei_a.Text = "百"
        '
        'Btn_b2
        '
        Me.Btn_b2.Location = New System.Drawing.Point(80, 427)
        Me.Btn_b2.Name = "Btn_b2"
        Me.Btn_b2.Size = New System.Drawing.Size(24, 23)
        Me.Btn_b2.Text = "2"
        Me.Btn_b2.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'btn_g7
        '
        Me.btn_g7.Location = New System.Drawing.Point(220, 485)
        Me.btn_g7.Name = "btn_g7"
        Me.btn_g7.Size = New System.Drawing.Size(24, 23)
        Me.btn_g7.Text = "7"
        Me.btn_g7.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'btn_b7
        '
        Me.btn_b7.Location = New System.Drawing.Point(220, 427)
        Me.btn_b7.Name = "btn_b7"
        Me.btn_b7.Size = New System.Drawing.Size(24, 23)
        Me.btn_b7.Text = "7"
        Me.btn_b7.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'btn_s3
        '
        Me.btn_s3.Location = New System.Drawing.Point(108, 456)
        Me.btn_s3.Name = "btn_s3"
        Me.btn_s3.Size = New System.Drawing.Size(24, 23)
        Me.btn_s3.Text = "3"
        Me.btn_s3.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'btn_b6
        '
        Me.btn_b6.Location = New System.Drawing.Point(192, 427)
        Me.btn_b6.Name = "btn_b6"
        Me.btn_b6.Size = New System.Drawing.Size(24, 23)
        Me.btn_b6.Text = "6"
        Me.btn_b6.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'btn_g5
        '
        Me.btn_g5.Location = New System.Drawing.Point(164, 485)
        Me.btn_g5.Name = "btn_g5"
        Me.btn_g5.Size = New System.Drawing.Size(24, 23)
        Me.btn_g5.Text = "5"
        Me.btn_g5.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'btn_b3
        '
        Me.btn_b3.Location = New System.Drawing.Point(108, 427)
        Me.btn_b3.Name = "btn_b3"
        Me.btn_b3.Size = New System.Drawing.Size(24, 23)
        Me.btn_b3.Text = "3"
        Me.btn_b3.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'btn_b8
        '
        Me.btn_b8.Location = New System.Drawing.Point(248, 427)
        Me.btn_b8.Name = "btn_b8"
        Me.btn_b8.Size = New System.Drawing.Size(24, 23)
        Me.btn_b8.Text = "8"
        Me.btn_b8.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'btn_g4
        '
        Me.btn_g4.Location = New System.Drawing.Point(136, 485)
        Me.btn_g4.Name = "btn_g4"
        Me.btn_g4.Size = New System.Drawing.Size(24, 23)
        Me.btn_g4.Text = "4"
        Me.btn_g4.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Lb_touzuwei_b
        '
        Me.Lb_touzuwei_b.Location = New System.Drawing.Point(3, 456)
        Me.Lb_touzuwei_b.Name = "Lb_touzuwei_b"
        Me.Lb_touzuwei_b.AutoSize = True
        Me.Lb_touzuwei_b.Text = "十"
        '
        'btn_g3
        '
        Me.btn_g3.Location = New System.Drawing.Point(108, 485)
        Me.btn_g3.Name = "btn_g3"
        Me.btn_g3.Size = New System.Drawing.Size(24, 23)
        Me.btn_g3.Text = "3"
        Me.btn_g3.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'btn_s1
        '
        Me.btn_s1.Location = New System.Drawing.Point(52, 456)
        Me.btn_s1.Name = "btn_s1"
        Me.btn_s1.Size = New System.Drawing.Size(24, 23)
        Me.btn_s1.Text = "1"
        Me.btn_s1.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'btn_g9
        '
        Me.btn_g9.Location = New System.Drawing.Point(276, 485)
        Me.btn_g9.Name = "btn_g9"
        Me.btn_g9.Size = New System.Drawing.Size(24, 23)
        Me.btn_g9.Text = "9"
        Me.btn_g9.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'btn_s8
        '
        Me.btn_s8.Location = New System.Drawing.Point(248, 456)
        Me.btn_s8.Name = "btn_s8"
        Me.btn_s8.Size = New System.Drawing.Size(24, 23)
        Me.btn_s8.Text = "8"
        Me.btn_s8.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'btn_g2
        '
        Me.btn_g2.Location = New System.Drawing.Point(80, 485)
        Me.btn_g2.Name = "btn_g2"
        Me.btn_g2.Size = New System.Drawing.Size(24, 23)
        Me.btn_g2.Text = "2"
        Me.btn_g2.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'btn_s7
        '
        Me.btn_s7.Location = New System.Drawing.Point(220, 456)
        Me.btn_s7.Name = "btn_s7"
        Me.btn_s7.Size = New System.Drawing.Size(24, 23)
        Me.btn_s7.Text = "7"
        Me.btn_s7.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'btn_g6
        '
        Me.btn_g6.Location = New System.Drawing.Point(192, 485)
        Me.btn_g6.Name = "btn_g6"
        Me.btn_g6.Size = New System.Drawing.Size(24, 23)
        Me.btn_g6.Text = "6"
        Me.btn_g6.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'btn_s0
        '
        Me.btn_s0.Location = New System.Drawing.Point(24, 456)
        Me.btn_s0.Name = "btn_s0"
        Me.btn_s0.Size = New System.Drawing.Size(24, 23)
        Me.btn_s0.Text = "0"
        Me.btn_s0.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'btn_g8
        '
        Me.btn_g8.Location = New System.Drawing.Point(248, 485)
        Me.btn_g8.Name = "btn_g8"
        Me.btn_g8.Size = New System.Drawing.Size(24, 23)
        Me.btn_g8.Text = "8"
        Me.btn_g8.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'btn_s2
        '
        Me.btn_s2.Location = New System.Drawing.Point(80, 456)
        Me.btn_s2.Name = "btn_s2"
        Me.btn_s2.Size = New System.Drawing.Size(24, 23)
        Me.btn_s2.Text = "2"
        Me.btn_s2.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'btn_g0
        '
        Me.btn_g0.Location = New System.Drawing.Point(24, 485)
        Me.btn_g0.Name = "btn_g0"
        Me.btn_g0.Size = New System.Drawing.Size(24, 23)
        Me.btn_g0.Text = "0"
        Me.btn_g0.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'btn_g1
        '
        Me.btn_g1.Location = New System.Drawing.Point(52, 485)
        Me.btn_g1.Name = "btn_g1"
        Me.btn_g1.Size = New System.Drawing.Size(24, 23)
        Me.btn_g1.Text = "1"
        Me.btn_g1.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'btn_s4
        '
        Me.btn_s4.Location = New System.Drawing.Point(136, 456)
        Me.btn_s4.Name = "btn_s4"
        Me.btn_s4.Size = New System.Drawing.Size(24, 23)
        Me.btn_s4.Text = "4"
        Me.btn_s4.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'btn_s5
        '
        Me.btn_s5.Location = New System.Drawing.Point(164, 456)
        Me.btn_s5.Name = "btn_s5"
        Me.btn_s5.Size = New System.Drawing.Size(24, 23)
        Me.btn_s5.Text = "5"
        Me.btn_s5.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'btn_s9
        '
        Me.btn_s9.Location = New System.Drawing.Point(276, 456)
        Me.btn_s9.Name = "btn_s9"
        Me.btn_s9.Size = New System.Drawing.Size(24, 23)
        Me.btn_s9.Text = "9"
        Me.btn_s9.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'btn_s6
        '
        Me.btn_s6.Location = New System.Drawing.Point(192, 456)
        Me.btn_s6.Name = "btn_s6"
        Me.btn_s6.Size = New System.Drawing.Size(24, 23)
        Me.btn_s6.Text = "6"
        Me.btn_s6.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Cmb_3x_rcA
        '
        Me.Cmb_3x_rcA.Location = New System.Drawing.Point(298, 514)
        Me.Cmb_3x_rcA.Name = "Cmb_3x_rcA"
        Me.Cmb_3x_rcA.Size = New System.Drawing.Size(70, 21)
        Me.Cmb_3x_rcA.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(231, 514)
        Me.Label37.Name = "Label37"
        Me.Label37.AutoSize = True
        Me.Label37.Text = "容错范围:"
        '
        'Btn_tmhe_clnall
        '
        Me.Btn_tmhe_clnall.Location = New System.Drawing.Point(91, 514)
        Me.Btn_tmhe_clnall.Name = "Btn_tmhe_clnall"
        Me.Btn_tmhe_clnall.Size = New System.Drawing.Size(66, 23)
        Me.Btn_tmhe_clnall.Text = "清除条件"
        '
        'Btn_filter
        '
        Me.Btn_filter.Location = New System.Drawing.Point(161, 514)
        Me.Btn_filter.Name = "Btn_filter"
        Me.Btn_filter.Size = New System.Drawing.Size(66, 23)
        Me.Btn_filter.Text = "开始过滤"
        '
        'Tab_ft2x
        '
        Me.Tab_ft2x.Controls.Add(Me.Tab_2xfilter)
        Me.Tab_ft2x.Controls.Add(Me.Cmb_2xtotalrcB)
        Me.Tab_ft2x.Controls.Add(Me.Button13)
        Me.Tab_ft2x.Controls.Add(Me.Button26)
        Me.Tab_ft2x.Controls.Add(Me.Button41)
        Me.Tab_ft2x.Controls.Add(Me.Button45)
        Me.Tab_ft2x.Controls.Add(Me.Label25)
        Me.Tab_ft2x.Controls.Add(Me.Button49)
        Me.Tab_ft2x.Controls.Add(Me.Button51)
        Me.Tab_ft2x.Controls.Add(Me.Button53)
        Me.Tab_ft2x.Controls.Add(Me.Button56)
        Me.Tab_ft2x.Controls.Add(Me.Label27)
        Me.Tab_ft2x.Controls.Add(Me.Button57)
        Me.Tab_ft2x.Controls.Add(Me.Button58)
        Me.Tab_ft2x.Controls.Add(Me.Button59)
        Me.Tab_ft2x.Controls.Add(Me.Button60)
        Me.Tab_ft2x.Controls.Add(Me.Button61)
        Me.Tab_ft2x.Controls.Add(Me.Button62)
        Me.Tab_ft2x.Controls.Add(Me.Button63)
        Me.Tab_ft2x.Controls.Add(Me.Button64)
        Me.Tab_ft2x.Controls.Add(Me.Button65)
        Me.Tab_ft2x.Controls.Add(Me.Button66)
        Me.Tab_ft2x.Controls.Add(Me.Button67)
        Me.Tab_ft2x.Controls.Add(Me.Button68)
        Me.Tab_ft2x.Controls.Add(Me.Button69)
        Me.Tab_ft2x.Controls.Add(Me.Button70)
        Me.Tab_ft2x.Controls.Add(Me.Button71)
        Me.Tab_ft2x.Controls.Add(Me.Button72)
        Me.Tab_ft2x.Controls.Add(Me.Cmb_2xtotalrcA)
        Me.Tab_ft2x.Controls.Add(Me.Button46)
        Me.Tab_ft2x.Controls.Add(Me.Lb_num_2xzi)
        Me.Tab_ft2x.Controls.Add(Me.Button27)
        Me.Tab_ft2x.Controls.Add(Me.Dgw_2xzi)
        Me.Tab_ft2x.Controls.Add(Me.Label23)
        Me.Tab_ft2x.Controls.Add(Me.Label24)
        Me.Tab_ft2x.Controls.Add(Me.Lb_num_2xzu)
        Me.Tab_ft2x.Controls.Add(Me.Dgw_2xzu)
        Me.Tab_ft2x.Controls.Add(Me.Button360)
        Me.Tab_ft2x.Controls.Add(Me.Button359)
        Me.Tab_ft2x.Controls.Add(Me.Label386)
        Me.Tab_ft2x.Controls.Add(Me.Button358)
        Me.Tab_ft2x.Controls.Add(Me.Button357)
        Me.Tab_ft2x.Controls.Add(Me.Button356)
        Me.Tab_ft2x.Controls.Add(Me.Button355)
        Me.Tab_ft2x.Controls.Add(Me.Button354)
        Me.Tab_ft2x.Controls.Add(Me.Button353)
        Me.Tab_ft2x.Controls.Add(Me.Button352)
        Me.Tab_ft2x.Controls.Add(Me.Button351)
        Me.Tab_ft2x.Controls.Add(Me.Button292)
        Me.Tab_ft2x.Controls.Add(Me.RadioButton3)
        Me.Tab_ft2x.Controls.Add(Me.RadioButton2)
        Me.Tab_ft2x.Controls.Add(Me.RadioButton1)
        Me.Tab_ft2x.Controls.Add(Me.Label387)
        Me.Tab_ft2x.Name = "Tab_ft2x"
        Me.Tab_ft2x.AutoScroll = True
        Me.Tab_ft2x.Text = "二星"
        '
        'Tab_2xfilter
        '
        Me.Tab_2xfilter.Controls.Add(Me.TabPage26)
        Me.Tab_2xfilter.Controls.Add(Me.TabPage1)
        Me.Tab_2xfilter.Controls.Add(Me.TabPage5)
        Me.Tab_2xfilter.Controls.Add(Me.TabPage2)
        Me.Tab_2xfilter.Controls.Add(Me.TabPage3)
        Me.Tab_2xfilter.Controls.Add(Me.TabPage4)
        Me.Tab_2xfilter.Controls.Add(Me.TabPage6)
        Me.Tab_2xfilter.Controls.Add(Me.TabPage31)
        Me.Tab_2xfilter.Controls.Add(Me.TabPage8)
        Me.Tab_2xfilter.Controls.Add(Me.TabPage30)
        Me.Tab_2xfilter.Location = New System.Drawing.Point(3, 3)
        Me.Tab_2xfilter.Name = "Tab_2xfilter"
        Me.Tab_2xfilter.Size = New System.Drawing.Size(772, 420)
        '
        'TabPage26
        '
        Me.TabPage26.Controls.Add(Me.CheckBox679)
        Me.TabPage26.Controls.Add(Me.CheckBox678)
        Me.TabPage26.Controls.Add(Me.CheckBox677)
        Me.TabPage26.Controls.Add(Me.CheckBox676)
        Me.TabPage26.Controls.Add(Me.CheckBox675)
        Me.TabPage26.Controls.Add(Me.CheckBox674)
        Me.TabPage26.Controls.Add(Me.CheckBox673)
        Me.TabPage26.Controls.Add(Me.CheckBox672)
        Me.TabPage26.Controls.Add(Me.CheckBox671)
        Me.TabPage26.Controls.Add(Me.CheckBox670)
        Me.TabPage26.Controls.Add(Me.ComboBox12)
        Me.TabPage26.Controls.Add(Me.Button311)
        Me.TabPage26.Controls.Add(Me.Button290)
        Me.TabPage26.Controls.Add(Me.Label294)
        Me.TabPage26.Controls.Add(Me.CheckBox630)
        Me.TabPage26.Controls.Add(Me.CheckBox626)
        Me.TabPage26.Controls.Add(Me.CheckBox629)
        Me.TabPage26.Controls.Add(Me.CheckBox625)
        Me.TabPage26.Controls.Add(Me.CheckBox628)
        Me.TabPage26.Controls.Add(Me.CheckBox624)
        Me.TabPage26.Controls.Add(Me.CheckBox631)
        Me.TabPage26.Controls.Add(Me.CheckBox627)
        Me.TabPage26.Controls.Add(Me.CheckBox623)
        Me.TabPage26.Controls.Add(Me.CheckBox580)
        Me.TabPage26.Controls.Add(Me.Label269)
        Me.TabPage26.Controls.Add(Me.Label266)
        Me.TabPage26.Controls.Add(Me.Label261)
        Me.TabPage26.Controls.Add(Me.Label276)
        Me.TabPage26.Controls.Add(Me.Label275)
        Me.TabPage26.Controls.Add(Me.Label272)
        Me.TabPage26.Controls.Add(Me.Label268)
        Me.TabPage26.Controls.Add(Me.Label274)
        Me.TabPage26.Controls.Add(Me.Label283)
        Me.TabPage26.Controls.Add(Me.Label282)
        Me.TabPage26.Controls.Add(Me.Label279)
        Me.TabPage26.Controls.Add(Me.Label267)
        Me.TabPage26.Controls.Add(Me.Label271)
        Me.TabPage26.Controls.Add(Me.Label265)
        Me.TabPage26.Controls.Add(Me.Label281)
        Me.TabPage26.Controls.Add(Me.Label273)
        Me.TabPage26.Controls.Add(Me.Label278)
        Me.TabPage26.Controls.Add(Me.Label264)
        Me.TabPage26.Controls.Add(Me.Label270)
        Me.TabPage26.Controls.Add(Me.Label280)
        Me.TabPage26.Controls.Add(Me.Label262)
        Me.TabPage26.Controls.Add(Me.Label277)
        Me.TabPage26.Controls.Add(Me.Label263)
        Me.TabPage26.Controls.Add(Me.Label284)
        Me.TabPage26.Controls.Add(Me.Label287)
        Me.TabPage26.Controls.Add(Me.Label289)
        Me.TabPage26.Controls.Add(Me.Label288)
        Me.TabPage26.Controls.Add(Me.Label286)
        Me.TabPage26.Controls.Add(Me.Label259)
        Me.TabPage26.Controls.Add(Me.Label260)
        Me.TabPage26.Controls.Add(Me.Label285)
        Me.TabPage26.Controls.Add(Me.Label309)
        Me.TabPage26.Controls.Add(Me.Label308)
        Me.TabPage26.Controls.Add(Me.Label258)
        Me.TabPage26.Controls.Add(Me.Label255)
        Me.TabPage26.Controls.Add(Me.Label257)
        Me.TabPage26.Controls.Add(Me.Label253)
        Me.TabPage26.Controls.Add(Me.Label256)
        Me.TabPage26.Controls.Add(Me.Label254)
        Me.TabPage26.Controls.Add(Me.Label252)
        Me.TabPage26.Controls.Add(Me.Label248)
        Me.TabPage26.Controls.Add(Me.Label249)
        Me.TabPage26.Controls.Add(Me.Label250)
        Me.TabPage26.Controls.Add(Me.Label251)
        Me.TabPage26.Controls.Add(Me.Button291)
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.AutoScroll = True
        Me.TabPage26.Text = "一键预测"
        '
        'CheckBox679
        '
        Me.CheckBox679.Location = New System.Drawing.Point(373, 248)
        Me.CheckBox679.Name = "CheckBox679"
        Me.CheckBox679.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox679.Text = "滤"
        '
        'CheckBox678
        '
        Me.CheckBox678.Location = New System.Drawing.Point(373, 224)
        Me.CheckBox678.Name = "CheckBox678"
        Me.CheckBox678.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox678.Text = "滤"
        '
        'CheckBox677
        '
        Me.CheckBox677.Location = New System.Drawing.Point(373, 200)
        Me.CheckBox677.Name = "CheckBox677"
        Me.CheckBox677.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox677.Text = "滤"
        '
        'CheckBox676
        '
        Me.CheckBox676.Location = New System.Drawing.Point(373, 176)
        Me.CheckBox676.Name = "CheckBox676"
        Me.CheckBox676.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox676.Text = "滤"
        '
        'CheckBox675
        '
        Me.CheckBox675.Location = New System.Drawing.Point(373, 152)
        Me.CheckBox675.Name = "CheckBox675"
        Me.CheckBox675.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox675.Text = "滤"
        '
        'CheckBox499
        '
        Me.CheckBox499.Location = New System.Drawing.Point(356, 45)
        Me.CheckBox499.Name = "CheckBox499"
        Me.CheckBox499.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox499.Text = "9"
        '
        'CheckBox500
        '
        Me.CheckBox500.Location = New System.Drawing.Point(323, 45)
        Me.CheckBox500.Name = "CheckBox500"
        Me.CheckBox500.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox500.Text = "8"
        '
        'CheckBox505
        '
        Me.CheckBox505.Location = New System.Drawing.Point(290, 45)
        Me.CheckBox505.Name = "CheckBox505"
        Me.CheckBox505.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox505.Text = "7"
        '
        'CheckBox506
        '
        Me.CheckBox506.Location = New System.Drawing.Point(257, 45)
        Me.CheckBox506.Name = "CheckBox506"
        Me.CheckBox506.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox506.Text = "6"
        '
        'CheckBox507
        '
        Me.CheckBox507.Location = New System.Drawing.Point(224, 45)
        Me.CheckBox507.Name = "CheckBox507"
        Me.CheckBox507.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox507.Text = "5"
        '
        'CheckBox514
        '
        Me.CheckBox514.Location = New System.Drawing.Point(356, 72)
        Me.CheckBox514.Name = "CheckBox514"
        Me.CheckBox514.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox514.Text = "9"
        '
        'CheckBox515
        '
        Me.CheckBox515.Location = New System.Drawing.Point(323, 72)
        Me.CheckBox515.Name = "CheckBox515"
        Me.CheckBox515.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox515.Text = "8"
        '
        'CheckBox516
        '
        Me.CheckBox516.Location = New System.Drawing.Point(191, 72)
        Me.CheckBox516.Name = "CheckBox516"
        Me.CheckBox516.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox516.Text = "4"
        '
        'CheckBox517
        '
        Me.CheckBox517.Location = New System.Drawing.Point(158, 72)
        Me.CheckBox517.Name = "CheckBox517"
        Me.CheckBox517.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox517.Text = "3"
        '
        'CheckBox674
        '
        Me.CheckBox674.Location = New System.Drawing.Point(373, 128)
        Me.CheckBox674.Name = "CheckBox674"
        Me.CheckBox674.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox674.Text = "滤"
        '
        'CheckBox673
        '
        Me.CheckBox673.Location = New System.Drawing.Point(373, 104)
        Me.CheckBox673.Name = "CheckBox673"
        Me.CheckBox673.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox673.Text = "滤"
        '
        'CheckBox672
        '
        Me.CheckBox672.Location = New System.Drawing.Point(373, 80)
        Me.CheckBox672.Name = "CheckBox672"
        Me.CheckBox672.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox672.Text = "滤"
        '
        'CheckBox671
        '
        Me.CheckBox671.Location = New System.Drawing.Point(373, 56)
        Me.CheckBox671.Name = "CheckBox671"
        Me.CheckBox671.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox671.Text = "滤"
        '
        'CheckBox670
        '
        Me.CheckBox670.Location = New System.Drawing.Point(373, 32)
        Me.CheckBox670.Name = "CheckBox670"
        Me.CheckBox670.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox670.Text = "滤"
        '
        'ComboBox12
        '
        Me.ComboBox12.Location = New System.Drawing.Point(3, 3)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox12.Items.AddRange(New Object() {"--------", "一键中奖", "--------", "投注1注2元", "投注2注2元", "投注3注2元", "投注5注2元"})
        '
        'Button311
        '
        Me.Button311.Location = New System.Drawing.Point(97, 3)
        Me.Button311.Name = "Button311"
        Me.Button311.Size = New System.Drawing.Size(27, 23)
        Me.Button311.Text = "全"
        '
        'Button290
        '
        Me.Button290.Location = New System.Drawing.Point(128, 3)
        Me.Button290.Name = "Button290"
        Me.Button290.Size = New System.Drawing.Size(27, 23)
        Me.Button290.Text = "全"
        '
        'Label294
        '
        Me.Label294.Location = New System.Drawing.Point(159, 3)
        Me.Label294.Name = "Label294"
        Me.Label294.AutoSize = True
        Me.Label294.Text = ""
        '
        'CheckBox630
        '
        Me.CheckBox630.Location = New System.Drawing.Point(412, 200)
        Me.CheckBox630.Name = "CheckBox630"
        Me.CheckBox630.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox630.Text = "容"
        '
        'CheckBox626
        '
        Me.CheckBox626.Location = New System.Drawing.Point(412, 104)
        Me.CheckBox626.Name = "CheckBox626"
        Me.CheckBox626.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox626.Text = "容"
        '
        'CheckBox629
        '
        Me.CheckBox629.Location = New System.Drawing.Point(412, 176)
        Me.CheckBox629.Name = "CheckBox629"
        Me.CheckBox629.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox629.Text = "容"
        '
        'CheckBox625
        '
        Me.CheckBox625.Location = New System.Drawing.Point(412, 80)
        Me.CheckBox625.Name = "CheckBox625"
        Me.CheckBox625.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox625.Text = "容"
        '
        'CheckBox628
        '
        Me.CheckBox628.Location = New System.Drawing.Point(412, 152)
        Me.CheckBox628.Name = "CheckBox628"
        Me.CheckBox628.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox628.Text = "容"
        '
        'CheckBox624
        '
        Me.CheckBox624.Location = New System.Drawing.Point(412, 56)
        Me.CheckBox624.Name = "CheckBox624"
        Me.CheckBox624.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox624.Text = "容"
        '
        'CheckBox631
        '
        Me.CheckBox631.Location = New System.Drawing.Point(412, 248)
        Me.CheckBox631.Name = "CheckBox631"
        Me.CheckBox631.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox631.Text = "容"
        '
        'CheckBox627
        '
        Me.CheckBox627.Location = New System.Drawing.Point(412, 224)
        Me.CheckBox627.Name = "CheckBox627"
        Me.CheckBox627.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox627.Text = "容"
        '
        'CheckBox623
        '
        Me.CheckBox623.Location = New System.Drawing.Point(412, 32)
        Me.CheckBox623.Name = "CheckBox623"
        Me.CheckBox623.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox623.Text = "容"
        '
        'CheckBox580
        '
        Me.CheckBox580.Location = New System.Drawing.Point(412, 128)
        Me.CheckBox580.Name = "CheckBox580"
        Me.CheckBox580.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox580.Text = "容"
        '
        'Label269
        '
        Me.Label269.Location = New System.Drawing.Point(113, 251)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(126, 16)
        Me.Label269.Text = ""
        '
        'Label266
        '
        Me.Label266.Location = New System.Drawing.Point(243, 227)
        Me.Label266.Name = "Label266"
        Me.Label266.Size = New System.Drawing.Size(126, 16)
        Me.Label266.Text = ""
        '
        'Label261
        '
        Me.Label261.Location = New System.Drawing.Point(243, 203)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(126, 16)
        Me.Label261.Text = ""
        '
        'Label276
        '
        Me.Label276.Location = New System.Drawing.Point(113, 179)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(126, 16)
        Me.Label276.Text = ""
        '
        'Label275
        '
        Me.Label275.Location = New System.Drawing.Point(167, 3)
        Me.Label275.Name = "Label275"
        Me.Label275.AutoSize = True
        Me.Label275.Text = ""
        '
        'Label272
        '
        Me.Label272.Location = New System.Drawing.Point(175, 3)
        Me.Label272.Name = "Label272"
        Me.Label272.AutoSize = True
        Me.Label272.Text = ""
        '
        'Label268
        '
        Me.Label268.Location = New System.Drawing.Point(183, 3)
        Me.Label268.Name = "Label268"
        Me.Label268.AutoSize = True
        Me.Label268.Text = ""
        '
        'Label274
        '
        Me.Label274.Location = New System.Drawing.Point(191, 3)
        Me.Label274.Name = "Label274"
        Me.Label274.AutoSize = True
        Me.Label274.Text = ""
        '
        'Label283
        '
        Me.Label283.Location = New System.Drawing.Point(243, 179)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(126, 16)
        Me.Label283.Text = ""
        '
        'Label282
        '
        Me.Label282.Location = New System.Drawing.Point(113, 155)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(126, 16)
        Me.Label282.Text = ""
        '
        'Label279
        '
        Me.Label279.Location = New System.Drawing.Point(113, 83)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(126, 16)
        Me.Label279.Text = ""
        '
        'Label267
        '
        Me.Label267.Location = New System.Drawing.Point(243, 251)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(126, 16)
        Me.Label267.Text = ""
        '
        'Label271
        '
        Me.Label271.Location = New System.Drawing.Point(199, 3)
        Me.Label271.Name = "Label271"
        Me.Label271.AutoSize = True
        Me.Label271.Text = ""
        '
        'Label265
        '
        Me.Label265.Location = New System.Drawing.Point(207, 3)
        Me.Label265.Name = "Label265"
        Me.Label265.AutoSize = True
        Me.Label265.Text = ""
        '
        'Label281
        '
        Me.Label281.Location = New System.Drawing.Point(113, 131)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(126, 16)
        Me.Label281.Text = ""
        '
        'Label273
        '
        Me.Label273.Location = New System.Drawing.Point(215, 3)
        Me.Label273.Name = "Label273"
        Me.Label273.AutoSize = True
        Me.Label273.Text = ""
        '
        'Label278
        '
        Me.Label278.Location = New System.Drawing.Point(113, 59)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(126, 16)
        Me.Label278.Text = ""
        '
        'Label264
        '
        Me.Label264.Location = New System.Drawing.Point(113, 227)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(126, 16)
        Me.Label264.Text = ""
        '
        'Label270
        '
        Me.Label270.Location = New System.Drawing.Point(223, 3)
        Me.Label270.Name = "Label270"
        Me.Label270.AutoSize = True
        Me.Label270.Text = ""
        '
        'Label280
        '
        Me.Label280.Location = New System.Drawing.Point(113, 107)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(126, 16)
        Me.Label280.Text = ""
        '
        'Label262
        '
        Me.Label262.Location = New System.Drawing.Point(231, 3)
        Me.Label262.Name = "Label262"
        Me.Label262.AutoSize = True
        Me.Label262.Text = ""
        '
        'Label277
        '
        Me.Label277.Location = New System.Drawing.Point(113, 35)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(126, 16)
        Me.Label277.Text = ""
        '
        'Label263
        '
        Me.Label263.Location = New System.Drawing.Point(113, 203)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(126, 16)
        Me.Label263.Text = ""
        '
        'Label284
        '
        Me.Label284.Location = New System.Drawing.Point(239, 3)
        Me.Label284.Name = "Label284"
        Me.Label284.AutoSize = True
        Me.Label284.Text = ""
        '
        'Label287
        '
        Me.Label287.Location = New System.Drawing.Point(247, 3)
        Me.Label287.Name = "Label287"
        Me.Label287.AutoSize = True
        Me.Label287.Text = ""
        '
        'Label289
        '
        Me.Label289.Location = New System.Drawing.Point(255, 3)
        Me.Label289.Name = "Label289"
        Me.Label289.AutoSize = True
        Me.Label289.Text = ""
        '
        'Label288
        '
        Me.Label288.Location = New System.Drawing.Point(263, 3)
        Me.Label288.Name = "Label288"
        Me.Label288.AutoSize = True
        Me.Label288.Text = ""
        '
        'Label286
        '
        Me.Label286.Location = New System.Drawing.Point(271, 3)
        Me.Label286.Name = "Label286"
        Me.Label286.AutoSize = True
        Me.Label286.Text = ""
        '
        'Label259
        '
        Me.Label259.Location = New System.Drawing.Point(279, 3)
        Me.Label259.Name = "Label259"
        Me.Label259.AutoSize = True
        Me.Label259.Text = ""
        '
        'Label260
        '
        Me.Label260.Location = New System.Drawing.Point(287, 3)
        Me.Label260.Name = "Label260"
        Me.Label260.AutoSize = True
        Me.Label260.Text = ""
        '
        'Label285
        '
        Me.Label285.Location = New System.Drawing.Point(295, 3)
        Me.Label285.Name = "Label285"
        Me.Label285.AutoSize = True
        Me.Label285.Text = ""
        '
        'Label309
        '
        Me.Label309.Location = New System.Drawing.Point(303, 3)
        Me.Label309.Name = "Label309"
        Me.Label309.AutoSize = True
        Me.Label309.Text = ""
        '
        'Label308
        '
        Me.Label308.Location = New System.Drawing.Point(311, 3)
        Me.Label308.Name = "Label308"
        Me.Label308.AutoSize = True
        Me.Label308.Text = ""
        '
        'Label258
        '
        Me.Label258.Location = New System.Drawing.Point(319, 3)
        Me.Label258.Name = "Label258"
        Me.Label258.AutoSize = True
        Me.Label258.Text = ""
        '
        'Label255
        '
        Me.Label255.Location = New System.Drawing.Point(3, 203)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(106, 16)
        Me.Label255.Text = "定位杀"
        '
        'Label257
        '
        Me.Label257.Location = New System.Drawing.Point(3, 251)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(106, 16)
        Me.Label257.Text = "形态杀"
        '
        'Label253
        '
        Me.Label253.Location = New System.Drawing.Point(3, 155)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(106, 16)
        Me.Label253.Text = "定位组合"
        '
        'Label256
        '
        Me.Label256.Location = New System.Drawing.Point(3, 227)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(106, 16)
        Me.Label256.Text = "定位差"
        '
        'Label254
        '
        Me.Label254.Location = New System.Drawing.Point(3, 179)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(106, 16)
        Me.Label254.Text = "定位组合(二)"
        '
        'Label252
        '
        Me.Label252.Location = New System.Drawing.Point(3, 131)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(106, 16)
        Me.Label252.Text = "胆码"
        '
        'Label248
        '
        Me.Label248.Location = New System.Drawing.Point(3, 35)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(106, 16)
        Me.Label248.Text = "和尾杀"
        '
        'Label249
        '
        Me.Label249.Location = New System.Drawing.Point(3, 59)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(106, 16)
        Me.Label249.Text = "跨度杀"
        '
        'Label250
        '
        Me.Label250.Location = New System.Drawing.Point(3, 83)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(106, 16)
        Me.Label250.Text = "二码杀"
        '
        'Label251
        '
        Me.Label251.Location = New System.Drawing.Point(3, 107)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(106, 16)
        Me.Label251.Text = "杀码"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Button293)
        Me.TabPage1.Controls.Add(Me.GroupBox47)
        Me.TabPage1.Controls.Add(Me.GroupBox14)
        Me.TabPage1.Controls.Add(Me.GroupBox27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Text = "胆杀定位"
        '
        'Button293
        '
        Me.Button293.Location = New System.Drawing.Point(3, 3)
        Me.Button293.Name = "Button293"
        Me.Button293.Size = New System.Drawing.Size(40, 23)
        Me.Button293.Text = "清空"
        '
        'GroupBox47
        '
        Me.GroupBox47.Controls.Add(Me.Button74)
        Me.GroupBox47.Controls.Add(Me.CheckBox351)
        Me.GroupBox47.Controls.Add(Me.CheckBox344)
        Me.GroupBox47.Controls.Add(Me.CheckBox334)
        Me.GroupBox47.Controls.Add(Me.CheckBox284)
        Me.GroupBox47.Controls.Add(Me.CheckBox324)
        Me.GroupBox47.Controls.Add(Me.CheckBox321)
        Me.GroupBox47.Controls.Add(Me.CheckBox289)
        Me.GroupBox47.Controls.Add(Me.CheckBox314)
        Me.GroupBox47.Controls.Add(Me.CheckBox304)
        Me.GroupBox47.Controls.Add(Me.CheckBox294)
        Me.GroupBox47.Controls.Add(Me.CheckBox301)
        Me.GroupBox47.Location = New System.Drawing.Point(47, 3)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Size = New System.Drawing.Size(421, 55)
        Me.GroupBox47.Text = "杀码"
        '
        'Button74
        '
        Me.Button74.Location = New System.Drawing.Point(336, 18)
        Me.Button74.Name = "Button74"
        Me.Button74.Size = New System.Drawing.Size(27, 23)
        Me.Button74.Text = "全"
        '
        'CheckBox351
        '
        Me.CheckBox351.Location = New System.Drawing.Point(138, 18)
        Me.CheckBox351.Name = "CheckBox351"
        Me.CheckBox351.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox351.Text = "4"
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(336, 18)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(27, 23)
        Me.Button28.Text = "全"
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(336, 18)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(27, 23)
        Me.Button29.Text = "全"
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(336, 18)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(27, 23)
        Me.Button30.Text = "全"
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(336, 18)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(27, 23)
        Me.Button33.Text = "全"
        '
        'CheckBox134
        '
        Me.CheckBox134.Location = New System.Drawing.Point(366, 18)
        Me.CheckBox134.Name = "CheckBox134"
        Me.CheckBox134.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox134.Text = "容错"
        '
        'CheckBox161
        '
        Me.CheckBox161.Location = New System.Drawing.Point(72, 18)
        Me.CheckBox161.Name = "CheckBox161"
        Me.CheckBox161.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox161.Text = "2"
        '
        'CheckBox172
        '
        Me.CheckBox172.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox172.Name = "CheckBox172"
        Me.CheckBox172.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox172.Text = "0"
        '
        'CheckBox176
        '
        Me.CheckBox176.Location = New System.Drawing.Point(39, 18)
        Me.CheckBox176.Name = "CheckBox176"
        Me.CheckBox176.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox176.Text = "1"
        '
        'CheckBox177
        '
        Me.CheckBox177.Location = New System.Drawing.Point(171, 18)
        Me.CheckBox177.Name = "CheckBox177"
        Me.CheckBox177.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox177.Text = "5"
        '
        'CheckBox181
        '
        Me.CheckBox181.Location = New System.Drawing.Point(204, 18)
        Me.CheckBox181.Name = "CheckBox181"
        Me.CheckBox181.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox181.Text = "6"
        '
        'CheckBox185
        '
        Me.CheckBox185.Location = New System.Drawing.Point(237, 18)
        Me.CheckBox185.Name = "CheckBox185"
        Me.CheckBox185.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox185.Text = "7"
        '
        'CheckBox189
        '
        Me.CheckBox189.Location = New System.Drawing.Point(105, 18)
        Me.CheckBox189.Name = "CheckBox189"
        Me.CheckBox189.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox189.Text = "3"
        '
        'CheckBox193
        '
        Me.CheckBox193.Location = New System.Drawing.Point(138, 18)
        Me.CheckBox193.Name = "CheckBox193"
        Me.CheckBox193.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox193.Text = "4"
        '
        'CheckBox197
        '
        Me.CheckBox197.Location = New System.Drawing.Point(270, 18)
        Me.CheckBox197.Name = "CheckBox197"
        Me.CheckBox197.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox197.Text = "8"
        '
        'CheckBox201
        '
        Me.CheckBox201.Location = New System.Drawing.Point(303, 18)
        Me.CheckBox201.Name = "CheckBox201"
        Me.CheckBox201.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox201.Text = "9"
        '
        'CheckBox208
        '
        Me.CheckBox208.Location = New System.Drawing.Point(72, 18)
        Me.CheckBox208.Name = "CheckBox208"
        Me.CheckBox208.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox208.Text = "2"
        '
        'CheckBox209
        '
        Me.CheckBox209.Location = New System.Drawing.Point(72, 18)
        Me.CheckBox209.Name = "CheckBox209"
        Me.CheckBox209.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox209.Text = "2"
        '
        'CheckBox210
        '
        Me.CheckBox210.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox210.Name = "CheckBox210"
        Me.CheckBox210.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox210.Text = "0"
        '
        'CheckBox211
        '
        Me.CheckBox211.Location = New System.Drawing.Point(39, 18)
        Me.CheckBox211.Name = "CheckBox211"
        Me.CheckBox211.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox211.Text = "1"
        '
        'CheckBox212
        '
        Me.CheckBox212.Location = New System.Drawing.Point(72, 18)
        Me.CheckBox212.Name = "CheckBox212"
        Me.CheckBox212.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox212.Text = "2"
        '
        'CheckBox213
        '
        Me.CheckBox213.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox213.Name = "CheckBox213"
        Me.CheckBox213.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox213.Text = "0"
        '
        'CheckBox214
        '
        Me.CheckBox214.Location = New System.Drawing.Point(171, 18)
        Me.CheckBox214.Name = "CheckBox214"
        Me.CheckBox214.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox214.Text = "5"
        '
        'CheckBox215
        '
        Me.CheckBox215.Location = New System.Drawing.Point(204, 18)
        Me.CheckBox215.Name = "CheckBox215"
        Me.CheckBox215.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox215.Text = "6"
        '
        'CheckBox216
        '
        Me.CheckBox216.Location = New System.Drawing.Point(237, 18)
        Me.CheckBox216.Name = "CheckBox216"
        Me.CheckBox216.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox216.Text = "7"
        '
        'CheckBox217
        '
        Me.CheckBox217.Location = New System.Drawing.Point(171, 18)
        Me.CheckBox217.Name = "CheckBox217"
        Me.CheckBox217.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox217.Text = "5"
        '
        'CheckBox218
        '
        Me.CheckBox218.Location = New System.Drawing.Point(39, 18)
        Me.CheckBox218.Name = "CheckBox218"
        Me.CheckBox218.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox218.Text = "1"
        '
        'CheckBox219
        '
        Me.CheckBox219.Location = New System.Drawing.Point(105, 18)
        Me.CheckBox219.Name = "CheckBox219"
        Me.CheckBox219.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox219.Text = "3"
        '
        'CheckBox220
        '
        Me.CheckBox220.Location = New System.Drawing.Point(138, 18)
        Me.CheckBox220.Name = "CheckBox220"
        Me.CheckBox220.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox220.Text = "4"
        '
        'CheckBox221
        '
        Me.CheckBox221.Location = New System.Drawing.Point(204, 18)
        Me.CheckBox221.Name = "CheckBox221"
        Me.CheckBox221.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox221.Text = "6"
        '
        'CheckBox222
        '
        Me.CheckBox222.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox222.Name = "CheckBox222"
        Me.CheckBox222.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox222.Text = "0"
        '
        'CheckBox223
        '
        Me.CheckBox223.Location = New System.Drawing.Point(270, 18)
        Me.CheckBox223.Name = "CheckBox223"
        Me.CheckBox223.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox223.Text = "8"
        '
        'CheckBox224
        '
        Me.CheckBox224.Location = New System.Drawing.Point(303, 18)
        Me.CheckBox224.Name = "CheckBox224"
        Me.CheckBox224.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox224.Text = "9"
        '
        'CheckBox225
        '
        Me.CheckBox225.Location = New System.Drawing.Point(138, 18)
        Me.CheckBox225.Name = "CheckBox225"
        Me.CheckBox225.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox225.Text = "4"
        '
        'CheckBox226
        '
        Me.CheckBox226.Location = New System.Drawing.Point(237, 18)
        Me.CheckBox226.Name = "CheckBox226"
        Me.CheckBox226.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox226.Text = "7"
        '
        'CheckBox227
        '
        Me.CheckBox227.Location = New System.Drawing.Point(105, 18)
        Me.CheckBox227.Name = "CheckBox227"
        Me.CheckBox227.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox227.Text = "3"
        '
        'CheckBox228
        '
        Me.CheckBox228.Location = New System.Drawing.Point(39, 18)
        Me.CheckBox228.Name = "CheckBox228"
        Me.CheckBox228.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox228.Text = "1"
        '
        'CheckBox229
        '
        Me.CheckBox229.Location = New System.Drawing.Point(171, 18)
        Me.CheckBox229.Name = "CheckBox229"
        Me.CheckBox229.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox229.Text = "5"
        '
        'CheckBox230
        '
        Me.CheckBox230.Location = New System.Drawing.Point(303, 18)
        Me.CheckBox230.Name = "CheckBox230"
        Me.CheckBox230.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox230.Text = "9"
        '
        'CheckBox231
        '
        Me.CheckBox231.Location = New System.Drawing.Point(270, 18)
        Me.CheckBox231.Name = "CheckBox231"
        Me.CheckBox231.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox231.Text = "8"
        '
        'CheckBox232
        '
        Me.CheckBox232.Location = New System.Drawing.Point(270, 18)
        Me.CheckBox232.Name = "CheckBox232"
        Me.CheckBox232.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox232.Text = "8"
        '
        'CheckBox233
        '
        Me.CheckBox233.Location = New System.Drawing.Point(303, 18)
        Me.CheckBox233.Name = "CheckBox233"
        Me.CheckBox233.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox233.Text = "9"
        '
        'CheckBox234
        '
        Me.CheckBox234.Location = New System.Drawing.Point(237, 18)
        Me.CheckBox234.Name = "CheckBox234"
        Me.CheckBox234.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox234.Text = "7"
        '
        'CheckBox235
        '
        Me.CheckBox235.Location = New System.Drawing.Point(204, 18)
        Me.CheckBox235.Name = "CheckBox235"
        Me.CheckBox235.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox235.Text = "6"
        '
        'CheckBox236
        '
        Me.CheckBox236.Location = New System.Drawing.Point(138, 18)
        Me.CheckBox236.Name = "CheckBox236"
        Me.CheckBox236.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox236.Text = "4"
        '
        'CheckBox237
        '
        Me.CheckBox237.Location = New System.Drawing.Point(105, 18)
        Me.CheckBox237.Name = "CheckBox237"
        Me.CheckBox237.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox237.Text = "3"
        '
        'CheckBox263
        '
        Me.CheckBox263.Location = New System.Drawing.Point(366, 18)
        Me.CheckBox263.Name = "CheckBox263"
        Me.CheckBox263.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox263.Text = "容错"
        '
        'CheckBox264
        '
        Me.CheckBox264.Location = New System.Drawing.Point(366, 18)
        Me.CheckBox264.Name = "CheckBox264"
        Me.CheckBox264.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox264.Text = "容错"
        '
        'CheckBox265
        '
        Me.CheckBox265.Location = New System.Drawing.Point(366, 18)
        Me.CheckBox265.Name = "CheckBox265"
        Me.CheckBox265.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox265.Text = "容错"
        '
        'CheckBox344
        '
        Me.CheckBox344.Location = New System.Drawing.Point(171, 18)
        Me.CheckBox344.Name = "CheckBox344"
        Me.CheckBox344.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox344.Text = "5"
        '
        'CheckBox334
        '
        Me.CheckBox334.Location = New System.Drawing.Point(204, 18)
        Me.CheckBox334.Name = "CheckBox334"
        Me.CheckBox334.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox334.Text = "6"
        '
        'CheckBox284
        '
        Me.CheckBox284.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox284.Name = "CheckBox284"
        Me.CheckBox284.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox284.Text = "0"
        '
        'CheckBox324
        '
        Me.CheckBox324.Location = New System.Drawing.Point(237, 18)
        Me.CheckBox324.Name = "CheckBox324"
        Me.CheckBox324.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox324.Text = "7"
        '
        'CheckBox321
        '
        Me.CheckBox321.Location = New System.Drawing.Point(105, 18)
        Me.CheckBox321.Name = "CheckBox321"
        Me.CheckBox321.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox321.Text = "3"
        '
        'CheckBox289
        '
        Me.CheckBox289.Location = New System.Drawing.Point(39, 18)
        Me.CheckBox289.Name = "CheckBox289"
        Me.CheckBox289.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox289.Text = "1"
        '
        'CheckBox314
        '
        Me.CheckBox314.Location = New System.Drawing.Point(270, 18)
        Me.CheckBox314.Name = "CheckBox314"
        Me.CheckBox314.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox314.Text = "8"
        '
        'CheckBox304
        '
        Me.CheckBox304.Location = New System.Drawing.Point(303, 18)
        Me.CheckBox304.Name = "CheckBox304"
        Me.CheckBox304.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox304.Text = "9"
        '
        'CheckBox294
        '
        Me.CheckBox294.Location = New System.Drawing.Point(366, 18)
        Me.CheckBox294.Name = "CheckBox294"
        Me.CheckBox294.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox294.Text = "容错"
        '
        'CheckBox301
        '
        Me.CheckBox301.Location = New System.Drawing.Point(72, 18)
        Me.CheckBox301.Name = "CheckBox301"
        Me.CheckBox301.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox301.Text = "2"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Button248)
        Me.GroupBox14.Controls.Add(Me.Button247)
        Me.GroupBox14.Controls.Add(Me.CheckBox167)
        Me.GroupBox14.Controls.Add(Me.CheckBox174)
        Me.GroupBox14.Controls.Add(Me.CheckBox175)
        Me.GroupBox14.Controls.Add(Me.CheckBox178)
        Me.GroupBox14.Controls.Add(Me.CheckBox179)
        Me.GroupBox14.Controls.Add(Me.CheckBox182)
        Me.GroupBox14.Controls.Add(Me.Button42)
        Me.GroupBox14.Controls.Add(Me.CheckBox183)
        Me.GroupBox14.Controls.Add(Me.Button43)
        Me.GroupBox14.Controls.Add(Me.CheckBox186)
        Me.GroupBox14.Controls.Add(Me.CheckBox187)
        Me.GroupBox14.Controls.Add(Me.CheckBox188)
        Me.GroupBox14.Controls.Add(Me.CheckBox194)
        Me.GroupBox14.Controls.Add(Me.CheckBox195)
        Me.GroupBox14.Controls.Add(Me.CheckBox196)
        Me.GroupBox14.Controls.Add(Me.CheckBox198)
        Me.GroupBox14.Controls.Add(Me.CheckBox199)
        Me.GroupBox14.Controls.Add(Me.CheckBox202)
        Me.GroupBox14.Controls.Add(Me.CheckBox203)
        Me.GroupBox14.Controls.Add(Me.CheckBox204)
        Me.GroupBox14.Controls.Add(Me.CheckBox248)
        Me.GroupBox14.Controls.Add(Me.CheckBox278)
        Me.GroupBox14.Controls.Add(Me.Label31)
        Me.GroupBox14.Controls.Add(Me.CheckBox279)
        Me.GroupBox14.Controls.Add(Me.Label51)
        Me.GroupBox14.Controls.Add(Me.CheckBox280)
        Me.GroupBox14.Location = New System.Drawing.Point(3, 64)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(428, 109)
        Me.GroupBox14.Text = "定位胆码"
        '
        'Button248
        '
        Me.Button248.Location = New System.Drawing.Point(6, 18)
        Me.Button248.Name = "Button248"
        Me.Button248.Size = New System.Drawing.Size(40, 23)
        Me.Button248.Text = "历史"
        '
        'Button247
        '
        Me.Button247.Location = New System.Drawing.Point(50, 18)
        Me.Button247.Name = "Button247"
        Me.Button247.Size = New System.Drawing.Size(40, 23)
        Me.Button247.Text = "历史"
        '
        'CheckBox167
        '
        Me.CheckBox167.Location = New System.Drawing.Point(13, 45)
        Me.CheckBox167.Name = "CheckBox167"
        Me.CheckBox167.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox167.Text = "0"
        '
        'CheckBox174
        '
        Me.CheckBox174.Location = New System.Drawing.Point(145, 72)
        Me.CheckBox174.Name = "CheckBox174"
        Me.CheckBox174.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox174.Text = "4"
        '
        'CheckBox175
        '
        Me.CheckBox175.Location = New System.Drawing.Point(145, 45)
        Me.CheckBox175.Name = "CheckBox175"
        Me.CheckBox175.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox175.Text = "4"
        '
        'CheckBox178
        '
        Me.CheckBox178.Location = New System.Drawing.Point(178, 45)
        Me.CheckBox178.Name = "CheckBox178"
        Me.CheckBox178.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox178.Text = "5"
        '
        'CheckBox179
        '
        Me.CheckBox179.Location = New System.Drawing.Point(178, 72)
        Me.CheckBox179.Name = "CheckBox179"
        Me.CheckBox179.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox179.Text = "5"
        '
        'CheckBox182
        '
        Me.CheckBox182.Location = New System.Drawing.Point(211, 45)
        Me.CheckBox182.Name = "CheckBox182"
        Me.CheckBox182.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox182.Text = "6"
        '
        'Button42
        '
        Me.Button42.Location = New System.Drawing.Point(343, 72)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(27, 23)
        Me.Button42.Text = "全"
        '
        'CheckBox183
        '
        Me.CheckBox183.Location = New System.Drawing.Point(211, 72)
        Me.CheckBox183.Name = "CheckBox183"
        Me.CheckBox183.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox183.Text = "6"
        '
        'Button43
        '
        Me.Button43.Location = New System.Drawing.Point(343, 45)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(27, 23)
        Me.Button43.Text = "全"
        '
        'CheckBox186
        '
        Me.CheckBox186.Location = New System.Drawing.Point(244, 45)
        Me.CheckBox186.Name = "CheckBox186"
        Me.CheckBox186.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox186.Text = "7"
        '
        'CheckBox187
        '
        Me.CheckBox187.Location = New System.Drawing.Point(13, 72)
        Me.CheckBox187.Name = "CheckBox187"
        Me.CheckBox187.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox187.Text = "0"
        '
        'CheckBox188
        '
        Me.CheckBox188.Location = New System.Drawing.Point(244, 72)
        Me.CheckBox188.Name = "CheckBox188"
        Me.CheckBox188.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox188.Text = "7"
        '
        'CheckBox194
        '
        Me.CheckBox194.Location = New System.Drawing.Point(112, 72)
        Me.CheckBox194.Name = "CheckBox194"
        Me.CheckBox194.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox194.Text = "3"
        '
        'CheckBox195
        '
        Me.CheckBox195.Location = New System.Drawing.Point(112, 45)
        Me.CheckBox195.Name = "CheckBox195"
        Me.CheckBox195.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox195.Text = "3"
        '
        'CheckBox196
        '
        Me.CheckBox196.Location = New System.Drawing.Point(277, 45)
        Me.CheckBox196.Name = "CheckBox196"
        Me.CheckBox196.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox196.Text = "8"
        '
        'CheckBox198
        '
        Me.CheckBox198.Location = New System.Drawing.Point(46, 45)
        Me.CheckBox198.Name = "CheckBox198"
        Me.CheckBox198.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox198.Text = "1"
        '
        'CheckBox199
        '
        Me.CheckBox199.Location = New System.Drawing.Point(277, 72)
        Me.CheckBox199.Name = "CheckBox199"
        Me.CheckBox199.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox199.Text = "8"
        '
        'CheckBox202
        '
        Me.CheckBox202.Location = New System.Drawing.Point(46, 72)
        Me.CheckBox202.Name = "CheckBox202"
        Me.CheckBox202.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox202.Text = "1"
        '
        'CheckBox203
        '
        Me.CheckBox203.Location = New System.Drawing.Point(310, 45)
        Me.CheckBox203.Name = "CheckBox203"
        Me.CheckBox203.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox203.Text = "9"
        '
        'CheckBox204
        '
        Me.CheckBox204.Location = New System.Drawing.Point(310, 72)
        Me.CheckBox204.Name = "CheckBox204"
        Me.CheckBox204.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox204.Text = "9"
        '
        'CheckBox248
        '
        Me.CheckBox248.Location = New System.Drawing.Point(79, 72)
        Me.CheckBox248.Name = "CheckBox248"
        Me.CheckBox248.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox248.Text = "2"
        '
        'CheckBox278
        '
        Me.CheckBox278.Location = New System.Drawing.Point(79, 45)
        Me.CheckBox278.Name = "CheckBox278"
        Me.CheckBox278.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox278.Text = "2"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(6, 45)
        Me.Label31.Name = "Label31"
        Me.Label31.AutoSize = True
        Me.Label31.Text = ""
        '
        'CheckBox279
        '
        Me.CheckBox279.Location = New System.Drawing.Point(373, 45)
        Me.CheckBox279.Name = "CheckBox279"
        Me.CheckBox279.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox279.Text = "容错"
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(6, 72)
        Me.Label51.Name = "Label51"
        Me.Label51.AutoSize = True
        Me.Label51.Text = ""
        '
        'CheckBox280
        '
        Me.CheckBox280.Location = New System.Drawing.Point(373, 72)
        Me.CheckBox280.Name = "CheckBox280"
        Me.CheckBox280.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox280.Text = "容错"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.Button75)
        Me.GroupBox27.Controls.Add(Me.CheckBox283)
        Me.GroupBox27.Controls.Add(Me.CheckBox288)
        Me.GroupBox27.Controls.Add(Me.CheckBox293)
        Me.GroupBox27.Controls.Add(Me.CheckBox299)
        Me.GroupBox27.Controls.Add(Me.CheckBox306)
        Me.GroupBox27.Controls.Add(Me.CheckBox316)
        Me.GroupBox27.Controls.Add(Me.CheckBox319)
        Me.GroupBox27.Controls.Add(Me.CheckBox326)
        Me.GroupBox27.Controls.Add(Me.CheckBox336)
        Me.GroupBox27.Controls.Add(Me.CheckBox346)
        Me.GroupBox27.Controls.Add(Me.CheckBox349)
        Me.GroupBox27.Location = New System.Drawing.Point(3, 179)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(421, 55)
        Me.GroupBox27.Text = "胆码"
        '
        'Button75
        '
        Me.Button75.Location = New System.Drawing.Point(336, 18)
        Me.Button75.Name = "Button75"
        Me.Button75.Size = New System.Drawing.Size(27, 23)
        Me.Button75.Text = "全"
        '
        'CheckBox283
        '
        Me.CheckBox283.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox283.Name = "CheckBox283"
        Me.CheckBox283.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox283.Text = "0"
        '
        'CheckBox288
        '
        Me.CheckBox288.Location = New System.Drawing.Point(39, 18)
        Me.CheckBox288.Name = "CheckBox288"
        Me.CheckBox288.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox288.Text = "1"
        '
        'CheckBox293
        '
        Me.CheckBox293.Location = New System.Drawing.Point(366, 18)
        Me.CheckBox293.Name = "CheckBox293"
        Me.CheckBox293.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox293.Text = "容错"
        '
        'CheckBox299
        '
        Me.CheckBox299.Location = New System.Drawing.Point(72, 18)
        Me.CheckBox299.Name = "CheckBox299"
        Me.CheckBox299.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox299.Text = "2"
        '
        'CheckBox306
        '
        Me.CheckBox306.Location = New System.Drawing.Point(303, 18)
        Me.CheckBox306.Name = "CheckBox306"
        Me.CheckBox306.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox306.Text = "9"
        '
        'CheckBox316
        '
        Me.CheckBox316.Location = New System.Drawing.Point(270, 18)
        Me.CheckBox316.Name = "CheckBox316"
        Me.CheckBox316.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox316.Text = "8"
        '
        'CheckBox319
        '
        Me.CheckBox319.Location = New System.Drawing.Point(105, 18)
        Me.CheckBox319.Name = "CheckBox319"
        Me.CheckBox319.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox319.Text = "3"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(336, 18)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(27, 23)
        Me.Button12.Text = "全"
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(191, 145)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(27, 23)
        Me.Button14.Text = "全"
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(191, 145)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(27, 23)
        Me.Button15.Text = "全"
        '
        'Button245
        '
        Me.Button245.Location = New System.Drawing.Point(3, 3)
        Me.Button245.Name = "Button245"
        Me.Button245.Size = New System.Drawing.Size(40, 23)
        Me.Button245.Text = "清空"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(336, 18)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(27, 23)
        Me.Button9.Text = "全"
        '
        'CheckBox10
        '
        Me.CheckBox10.Location = New System.Drawing.Point(191, 35)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox10.Text = "05"
        '
        'CheckBox11
        '
        Me.CheckBox11.Location = New System.Drawing.Point(43, 145)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox11.Text = "79"
        '
        'CheckBox12
        '
        Me.CheckBox12.Location = New System.Drawing.Point(43, 57)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox12.Text = "12"
        '
        'CheckBox13
        '
        Me.CheckBox13.Location = New System.Drawing.Point(154, 123)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox13.Text = "59"
        '
        'CheckBox135
        '
        Me.CheckBox135.Location = New System.Drawing.Point(138, 18)
        Me.CheckBox135.Name = "CheckBox135"
        Me.CheckBox135.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox135.Text = "4"
        '
        'CheckBox136
        '
        Me.CheckBox136.Location = New System.Drawing.Point(105, 18)
        Me.CheckBox136.Name = "CheckBox136"
        Me.CheckBox136.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox136.Text = "3"
        '
        'CheckBox137
        '
        Me.CheckBox137.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox137.Name = "CheckBox137"
        Me.CheckBox137.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox137.Text = "0"
        '
        'CheckBox138
        '
        Me.CheckBox138.Location = New System.Drawing.Point(138, 18)
        Me.CheckBox138.Name = "CheckBox138"
        Me.CheckBox138.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox138.Text = "4"
        '
        'CheckBox139
        '
        Me.CheckBox139.Location = New System.Drawing.Point(171, 18)
        Me.CheckBox139.Name = "CheckBox139"
        Me.CheckBox139.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox139.Text = "5"
        '
        'CheckBox14
        '
        Me.CheckBox14.Location = New System.Drawing.Point(228, 57)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox14.Text = "17"
        '
        'CheckBox140
        '
        Me.CheckBox140.Location = New System.Drawing.Point(105, 18)
        Me.CheckBox140.Name = "CheckBox140"
        Me.CheckBox140.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox140.Text = "3"
        '
        'CheckBox141
        '
        Me.CheckBox141.Location = New System.Drawing.Point(204, 18)
        Me.CheckBox141.Name = "CheckBox141"
        Me.CheckBox141.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox141.Text = "6"
        '
        'CheckBox142
        '
        Me.CheckBox142.Location = New System.Drawing.Point(270, 18)
        Me.CheckBox142.Name = "CheckBox142"
        Me.CheckBox142.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox142.Text = "8"
        '
        'CheckBox15
        '
        Me.CheckBox15.Location = New System.Drawing.Point(265, 123)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox15.Text = "68"
        '
        'CheckBox153
        '
        Me.CheckBox153.Location = New System.Drawing.Point(39, 18)
        Me.CheckBox153.Name = "CheckBox153"
        Me.CheckBox153.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox153.Text = "1"
        '
        'CheckBox154
        '
        Me.CheckBox154.Location = New System.Drawing.Point(72, 18)
        Me.CheckBox154.Name = "CheckBox154"
        Me.CheckBox154.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox154.Text = "2"
        '
        'CheckBox155
        '
        Me.CheckBox155.Location = New System.Drawing.Point(237, 18)
        Me.CheckBox155.Name = "CheckBox155"
        Me.CheckBox155.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox155.Text = "7"
        '
        'CheckBox156
        '
        Me.CheckBox156.Location = New System.Drawing.Point(303, 18)
        Me.CheckBox156.Name = "CheckBox156"
        Me.CheckBox156.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox156.Text = "9"
        '
        'CheckBox157
        '
        Me.CheckBox157.Location = New System.Drawing.Point(39, 18)
        Me.CheckBox157.Name = "CheckBox157"
        Me.CheckBox157.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox157.Text = "1"
        '
        'CheckBox158
        '
        Me.CheckBox158.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox158.Name = "CheckBox158"
        Me.CheckBox158.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox158.Text = "0"
        '
        'CheckBox159
        '
        Me.CheckBox159.Location = New System.Drawing.Point(72, 18)
        Me.CheckBox159.Name = "CheckBox159"
        Me.CheckBox159.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox159.Text = "2"
        '
        'CheckBox16
        '
        Me.CheckBox16.Location = New System.Drawing.Point(117, 57)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox16.Text = "14"
        '
        'CheckBox160
        '
        Me.CheckBox160.Location = New System.Drawing.Point(303, 18)
        Me.CheckBox160.Name = "CheckBox160"
        Me.CheckBox160.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox160.Text = "9"
        '
        'CheckBox162
        '
        Me.CheckBox162.Location = New System.Drawing.Point(270, 18)
        Me.CheckBox162.Name = "CheckBox162"
        Me.CheckBox162.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox162.Text = "8"
        '
        'CheckBox163
        '
        Me.CheckBox163.Location = New System.Drawing.Point(237, 18)
        Me.CheckBox163.Name = "CheckBox163"
        Me.CheckBox163.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox163.Text = "7"
        '
        'CheckBox164
        '
        Me.CheckBox164.Location = New System.Drawing.Point(204, 18)
        Me.CheckBox164.Name = "CheckBox164"
        Me.CheckBox164.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox164.Text = "6"
        '
        'CheckBox165
        '
        Me.CheckBox165.Location = New System.Drawing.Point(171, 18)
        Me.CheckBox165.Name = "CheckBox165"
        Me.CheckBox165.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox165.Text = "5"
        '
        'CheckBox166
        '
        Me.CheckBox166.Location = New System.Drawing.Point(366, 18)
        Me.CheckBox166.Name = "CheckBox166"
        Me.CheckBox166.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox166.Text = "容错"
        '
        'CheckBox17
        '
        Me.CheckBox17.Location = New System.Drawing.Point(228, 123)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox17.Text = "67"
        '
        'CheckBox18
        '
        Me.CheckBox18.Location = New System.Drawing.Point(191, 57)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox18.Text = "16"
        '
        'CheckBox19
        '
        Me.CheckBox19.Location = New System.Drawing.Point(80, 145)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox19.Text = "88"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(6, 145)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox2.Text = "78"
        '
        'CheckBox20
        '
        Me.CheckBox20.Location = New System.Drawing.Point(6, 79)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox20.Text = "23"
        '
        'CheckBox21
        '
        Me.CheckBox21.Location = New System.Drawing.Point(302, 123)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox21.Text = "69"
        '
        'CheckBox22
        '
        Me.CheckBox22.Location = New System.Drawing.Point(265, 35)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox22.Text = "07"
        '
        'CheckBox23
        '
        Me.CheckBox23.Location = New System.Drawing.Point(154, 145)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox23.Text = "99"
        '
        'CheckBox24
        '
        Me.CheckBox24.Location = New System.Drawing.Point(6, 57)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox24.Text = "11"
        '
        'CheckBox25
        '
        Me.CheckBox25.Location = New System.Drawing.Point(339, 123)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox25.Text = "77"
        '
        'CheckBox26
        '
        Me.CheckBox26.Location = New System.Drawing.Point(80, 35)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox26.Text = "02"
        '
        'CheckBox266
        '
        Me.CheckBox266.Location = New System.Drawing.Point(366, 18)
        Me.CheckBox266.Name = "CheckBox266"
        Me.CheckBox266.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox266.Text = "容错"
        '
        'CheckBox267
        '
        Me.CheckBox267.Location = New System.Drawing.Point(221, 145)
        Me.CheckBox267.Name = "CheckBox267"
        Me.CheckBox267.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox267.Text = "容错"
        '
        'CheckBox27
        '
        Me.CheckBox27.Location = New System.Drawing.Point(339, 101)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox27.Text = "49"
        '
        'CheckBox28
        '
        Me.CheckBox28.Location = New System.Drawing.Point(302, 57)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox28.Text = "19"
        '
        'CheckBox29
        '
        Me.CheckBox29.Location = New System.Drawing.Point(228, 79)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox29.Text = "29"
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(265, 57)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox3.Text = "18"
        '
        'CheckBox30
        '
        Me.CheckBox30.Location = New System.Drawing.Point(339, 35)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox30.Text = "09"
        '
        'CheckBox31
        '
        Me.CheckBox31.Location = New System.Drawing.Point(302, 79)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox31.Text = "34"
        '
        'CheckBox32
        '
        Me.CheckBox32.Location = New System.Drawing.Point(154, 57)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox32.Text = "15"
        '
        'CheckBox33
        '
        Me.CheckBox33.Location = New System.Drawing.Point(339, 79)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox33.Text = "35"
        '
        'CheckBox34
        '
        Me.CheckBox34.Location = New System.Drawing.Point(43, 35)
        Me.CheckBox34.Name = "CheckBox34"
        Me.CheckBox34.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox34.Text = "01"
        '
        'CheckBox35
        '
        Me.CheckBox35.Location = New System.Drawing.Point(6, 123)
        Me.CheckBox35.Name = "CheckBox35"
        Me.CheckBox35.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox35.Text = "55"
        '
        'CheckBox36
        '
        Me.CheckBox36.Location = New System.Drawing.Point(117, 35)
        Me.CheckBox36.Name = "CheckBox36"
        Me.CheckBox36.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox36.Text = "03"
        '
        'CheckBox37
        '
        Me.CheckBox37.Location = New System.Drawing.Point(43, 79)
        Me.CheckBox37.Name = "CheckBox37"
        Me.CheckBox37.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox37.Text = "24"
        '
        'CheckBox38
        '
        Me.CheckBox38.Location = New System.Drawing.Point(302, 35)
        Me.CheckBox38.Name = "CheckBox38"
        Me.CheckBox38.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox38.Text = "08"
        '
        'CheckBox39
        '
        Me.CheckBox39.Location = New System.Drawing.Point(80, 79)
        Me.CheckBox39.Name = "CheckBox39"
        Me.CheckBox39.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox39.Text = "25"
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(80, 57)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox4.Text = "13"
        '
        'CheckBox40
        '
        Me.CheckBox40.Location = New System.Drawing.Point(154, 35)
        Me.CheckBox40.Name = "CheckBox40"
        Me.CheckBox40.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox40.Text = "04"
        '
        'CheckBox41
        '
        Me.CheckBox41.Location = New System.Drawing.Point(154, 79)
        Me.CheckBox41.Name = "CheckBox41"
        Me.CheckBox41.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox41.Text = "27"
        '
        'CheckBox42
        '
        Me.CheckBox42.Location = New System.Drawing.Point(43, 123)
        Me.CheckBox42.Name = "CheckBox42"
        Me.CheckBox42.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox42.Text = "56"
        '
        'CheckBox43
        '
        Me.CheckBox43.Location = New System.Drawing.Point(265, 79)
        Me.CheckBox43.Name = "CheckBox43"
        Me.CheckBox43.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox43.Text = "33"
        '
        'CheckBox44
        '
        Me.CheckBox44.Location = New System.Drawing.Point(80, 101)
        Me.CheckBox44.Name = "CheckBox44"
        Me.CheckBox44.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox44.Text = "38"
        '
        'CheckBox45
        '
        Me.CheckBox45.Location = New System.Drawing.Point(154, 101)
        Me.CheckBox45.Name = "CheckBox45"
        Me.CheckBox45.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox45.Text = "44"
        '
        'CheckBox46
        '
        Me.CheckBox46.Location = New System.Drawing.Point(80, 123)
        Me.CheckBox46.Name = "CheckBox46"
        Me.CheckBox46.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox46.Text = "57"
        '
        'CheckBox47
        '
        Me.CheckBox47.Location = New System.Drawing.Point(302, 101)
        Me.CheckBox47.Name = "CheckBox47"
        Me.CheckBox47.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox47.Text = "48"
        '
        'CheckBox48
        '
        Me.CheckBox48.Location = New System.Drawing.Point(43, 101)
        Me.CheckBox48.Name = "CheckBox48"
        Me.CheckBox48.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox48.Text = "37"
        '
        'CheckBox49
        '
        Me.CheckBox49.Location = New System.Drawing.Point(191, 79)
        Me.CheckBox49.Name = "CheckBox49"
        Me.CheckBox49.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox49.Text = "28"
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(117, 123)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox5.Text = "58"
        '
        'CheckBox50
        '
        Me.CheckBox50.Location = New System.Drawing.Point(117, 79)
        Me.CheckBox50.Name = "CheckBox50"
        Me.CheckBox50.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox50.Text = "26"
        '
        'CheckBox51
        '
        Me.CheckBox51.Location = New System.Drawing.Point(265, 101)
        Me.CheckBox51.Name = "CheckBox51"
        Me.CheckBox51.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox51.Text = "47"
        '
        'CheckBox52
        '
        Me.CheckBox52.Location = New System.Drawing.Point(228, 101)
        Me.CheckBox52.Name = "CheckBox52"
        Me.CheckBox52.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox52.Text = "46"
        '
        'CheckBox53
        '
        Me.CheckBox53.Location = New System.Drawing.Point(117, 101)
        Me.CheckBox53.Name = "CheckBox53"
        Me.CheckBox53.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox53.Text = "39"
        '
        'CheckBox54
        '
        Me.CheckBox54.Location = New System.Drawing.Point(6, 101)
        Me.CheckBox54.Name = "CheckBox54"
        Me.CheckBox54.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox54.Text = "36"
        '
        'CheckBox55
        '
        Me.CheckBox55.Location = New System.Drawing.Point(191, 101)
        Me.CheckBox55.Name = "CheckBox55"
        Me.CheckBox55.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox55.Text = "45"
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(339, 57)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox6.Text = "22"
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(117, 145)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox7.Text = "89"
        '
        'CheckBox8
        '
        Me.CheckBox8.Location = New System.Drawing.Point(228, 35)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox8.Text = "06"
        '
        'CheckBox9
        '
        Me.CheckBox9.Location = New System.Drawing.Point(191, 123)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox9.Text = "66"
        '
        'TP_dwzx_all_00
        '
        Me.TP_dwzx_all_00.Location = New System.Drawing.Point(6, 35)
        Me.TP_dwzx_all_00.Name = "TP_dwzx_all_00"
        Me.TP_dwzx_all_00.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_00.Text = "00"
        '
        'TP_dwzx_all_05
        '
        Me.TP_dwzx_all_05.Location = New System.Drawing.Point(191, 35)
        Me.TP_dwzx_all_05.Name = "TP_dwzx_all_05"
        Me.TP_dwzx_all_05.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_05.Text = "05"
        '
        'TP_dwzx_all_06
        '
        Me.TP_dwzx_all_06.Location = New System.Drawing.Point(228, 35)
        Me.TP_dwzx_all_06.Name = "TP_dwzx_all_06"
        Me.TP_dwzx_all_06.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_06.Text = "06"
        '
        'TP_dwzx_all_12
        '
        Me.TP_dwzx_all_12.Location = New System.Drawing.Point(43, 57)
        Me.TP_dwzx_all_12.Name = "TP_dwzx_all_12"
        Me.TP_dwzx_all_12.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_12.Text = "12"
        '
        'TP_dwzx_all_13
        '
        Me.TP_dwzx_all_13.Location = New System.Drawing.Point(80, 57)
        Me.TP_dwzx_all_13.Name = "TP_dwzx_all_13"
        Me.TP_dwzx_all_13.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_13.Text = "13"
        '
        'TP_dwzx_all_14
        '
        Me.TP_dwzx_all_14.Location = New System.Drawing.Point(117, 57)
        Me.TP_dwzx_all_14.Name = "TP_dwzx_all_14"
        Me.TP_dwzx_all_14.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_14.Text = "14"
        '
        'TP_dwzx_all_17
        '
        Me.TP_dwzx_all_17.Location = New System.Drawing.Point(228, 57)
        Me.TP_dwzx_all_17.Name = "TP_dwzx_all_17"
        Me.TP_dwzx_all_17.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_17.Text = "17"
        '
        'TP_dwzx_all_18
        '
        Me.TP_dwzx_all_18.Location = New System.Drawing.Point(265, 57)
        Me.TP_dwzx_all_18.Name = "TP_dwzx_all_18"
        Me.TP_dwzx_all_18.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_18.Text = "18"
        '
        'TP_dwzx_all_22
        '
        Me.TP_dwzx_all_22.Location = New System.Drawing.Point(339, 57)
        Me.TP_dwzx_all_22.Name = "TP_dwzx_all_22"
        Me.TP_dwzx_all_22.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_22.Text = "22"
        '
        'TP_dwzx_all_58
        '
        Me.TP_dwzx_all_58.Location = New System.Drawing.Point(117, 123)
        Me.TP_dwzx_all_58.Name = "TP_dwzx_all_58"
        Me.TP_dwzx_all_58.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_58.Text = "58"
        '
        'TP_dwzx_all_59
        '
        Me.TP_dwzx_all_59.Location = New System.Drawing.Point(154, 123)
        Me.TP_dwzx_all_59.Name = "TP_dwzx_all_59"
        Me.TP_dwzx_all_59.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_59.Text = "59"
        '
        'TP_dwzx_all_66
        '
        Me.TP_dwzx_all_66.Location = New System.Drawing.Point(191, 123)
        Me.TP_dwzx_all_66.Name = "TP_dwzx_all_66"
        Me.TP_dwzx_all_66.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_66.Text = "66"
        '
        'TP_dwzx_all_67
        '
        Me.TP_dwzx_all_67.Location = New System.Drawing.Point(228, 123)
        Me.TP_dwzx_all_67.Name = "TP_dwzx_all_67"
        Me.TP_dwzx_all_67.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_67.Text = "67"
        '
        'TP_dwzx_all_68
        '
        Me.TP_dwzx_all_68.Location = New System.Drawing.Point(265, 123)
        Me.TP_dwzx_all_68.Name = "TP_dwzx_all_68"
        Me.TP_dwzx_all_68.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_68.Text = "68"
        '
        'TP_dwzx_all_78
        '
        Me.TP_dwzx_all_78.Location = New System.Drawing.Point(6, 145)
        Me.TP_dwzx_all_78.Name = "TP_dwzx_all_78"
        Me.TP_dwzx_all_78.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_78.Text = "78"
        '
        'TP_dwzx_all_79
        '
        Me.TP_dwzx_all_79.Location = New System.Drawing.Point(43, 145)
        Me.TP_dwzx_all_79.Name = "TP_dwzx_all_79"
        Me.TP_dwzx_all_79.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_79.Text = "79"
        '
        'TP_dwzx_all_89
        '
        Me.TP_dwzx_all_89.Location = New System.Drawing.Point(117, 145)
        Me.TP_dwzx_all_89.Name = "TP_dwzx_all_89"
        Me.TP_dwzx_all_89.Size = New System.Drawing.Size(34, 18)
        Me.TP_dwzx_all_89.Text = "89"
        '
        'CheckBox326
        '
        Me.CheckBox326.Location = New System.Drawing.Point(237, 18)
        Me.CheckBox326.Name = "CheckBox326"
        Me.CheckBox326.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox326.Text = "7"
        '
        'CheckBox336
        '
        Me.CheckBox336.Location = New System.Drawing.Point(204, 18)
        Me.CheckBox336.Name = "CheckBox336"
        Me.CheckBox336.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox336.Text = "6"
        '
        'CheckBox346
        '
        Me.CheckBox346.Location = New System.Drawing.Point(171, 18)
        Me.CheckBox346.Name = "CheckBox346"
        Me.CheckBox346.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox346.Text = "5"
        '
        'CheckBox349
        '
        Me.CheckBox349.Location = New System.Drawing.Point(138, 18)
        Me.CheckBox349.Name = "CheckBox349"
        Me.CheckBox349.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox349.Text = "4"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Button86)
        Me.TabPage5.Controls.Add(Me.GroupBox46)
        Me.TabPage5.Controls.Add(Me.GroupBox50)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.AutoScroll = True
        Me.TabPage5.Text = "数字特征"
        '
        'Button86
        '
        Me.Button86.Location = New System.Drawing.Point(3, 3)
        Me.Button86.Name = "Button86"
        Me.Button86.Size = New System.Drawing.Size(40, 23)
        Me.Button86.Text = "清空"
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.Button194)
        Me.GroupBox46.Controls.Add(Me.CheckBox471)
        Me.GroupBox46.Controls.Add(Me.ComboBox14)
        Me.GroupBox46.Location = New System.Drawing.Point(47, 3)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(180, 51)
        Me.GroupBox46.Text = "历史冷热"
        '
        'Button194
        '
        Me.Button194.Location = New System.Drawing.Point(6, 18)
        Me.Button194.Name = "Button194"
        Me.Button194.Size = New System.Drawing.Size(40, 23)
        Me.Button194.Text = "查询"
        '
        'CheckBox471
        '
        Me.CheckBox471.Location = New System.Drawing.Point(50, 18)
        Me.CheckBox471.Name = "CheckBox471"
        Me.CheckBox471.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox471.Text = "容错"
        '
        'GroupBox50
        '
        Me.GroupBox50.Controls.Add(Me.Button254)
        Me.GroupBox50.Controls.Add(Me.Button253)
        Me.GroupBox50.Controls.Add(Me.Button252)
        Me.GroupBox50.Controls.Add(Me.Button251)
        Me.GroupBox50.Controls.Add(Me.Button250)
        Me.GroupBox50.Controls.Add(Me.Button249)
        Me.GroupBox50.Controls.Add(Me.Label59)
        Me.GroupBox50.Controls.Add(Me.Button55)
        Me.GroupBox50.Controls.Add(Me.CheckBox312)
        Me.GroupBox50.Controls.Add(Me.Button73)
        Me.GroupBox50.Controls.Add(Me.CheckBox311)
        Me.GroupBox50.Controls.Add(Me.CheckBox463)
        Me.GroupBox50.Controls.Add(Me.CheckBox309)
        Me.GroupBox50.Controls.Add(Me.CheckBox464)
        Me.GroupBox50.Controls.Add(Me.CheckBox303)
        Me.GroupBox50.Controls.Add(Me.Button85)
        Me.GroupBox50.Controls.Add(Me.Label58)
        Me.GroupBox50.Controls.Add(Me.CheckBox465)
        Me.GroupBox50.Controls.Add(Me.Label26)
        Me.GroupBox50.Controls.Add(Me.Button25)
        Me.GroupBox50.Controls.Add(Me.CheckBox302)
        Me.GroupBox50.Controls.Add(Me.CheckBox460)
        Me.GroupBox50.Controls.Add(Me.CheckBox295)
        Me.GroupBox50.Controls.Add(Me.Button44)
        Me.GroupBox50.Controls.Add(Me.CheckBox290)
        Me.GroupBox50.Controls.Add(Me.CheckBox461)
        Me.GroupBox50.Controls.Add(Me.CheckBox285)
        Me.GroupBox50.Controls.Add(Me.Button54)
        Me.GroupBox50.Controls.Add(Me.CheckBox282)
        Me.GroupBox50.Controls.Add(Me.CheckBox462)
        Me.GroupBox50.Controls.Add(Me.Label66)
        Me.GroupBox50.Controls.Add(Me.CheckBox313)
        Me.GroupBox50.Controls.Add(Me.Label65)
        Me.GroupBox50.Controls.Add(Me.CheckBox322)
        Me.GroupBox50.Controls.Add(Me.Label60)
        Me.GroupBox50.Controls.Add(Me.CheckBox323)
        Me.GroupBox50.Controls.Add(Me.CheckBox352)
        Me.GroupBox50.Controls.Add(Me.CheckBox329)
        Me.GroupBox50.Controls.Add(Me.CheckBox342)
        Me.GroupBox50.Controls.Add(Me.CheckBox331)
        Me.GroupBox50.Controls.Add(Me.CheckBox333)
        Me.GroupBox50.Controls.Add(Me.CheckBox332)
        Me.GroupBox50.Location = New System.Drawing.Point(231, 3)
        Me.GroupBox50.Name = "GroupBox50"
        Me.GroupBox50.Size = New System.Drawing.Size(266, 190)
        Me.GroupBox50.Text = "数字特征"
        '
        'Button254
        '
        Me.Button254.Location = New System.Drawing.Point(112, 153)
        Me.Button254.Name = "Button254"
        Me.Button254.Size = New System.Drawing.Size(60, 23)
        Me.Button254.Text = "0路个数"
        '
        'Button253
        '
        Me.Button253.Location = New System.Drawing.Point(112, 126)
        Me.Button253.Name = "Button253"
        Me.Button253.Size = New System.Drawing.Size(66, 23)
        Me.Button253.Text = "阳号个数"
        '
        'Button252
        '
        Me.Button252.Location = New System.Drawing.Point(112, 99)
        Me.Button252.Name = "Button252"
        Me.Button252.Size = New System.Drawing.Size(66, 23)
        Me.Button252.Text = "传号个数"
        '
        'Button251
        '
        Me.Button251.Location = New System.Drawing.Point(112, 72)
        Me.Button251.Name = "Button251"
        Me.Button251.Size = New System.Drawing.Size(66, 23)
        Me.Button251.Text = "大号个数"
        '
        'Button250
        '
        Me.Button250.Location = New System.Drawing.Point(112, 45)
        Me.Button250.Name = "Button250"
        Me.Button250.Size = New System.Drawing.Size(66, 23)
        Me.Button250.Text = "质号个数"
        '
        'Button249
        '
        Me.Button249.Location = New System.Drawing.Point(112, 18)
        Me.Button249.Name = "Button249"
        Me.Button249.Size = New System.Drawing.Size(66, 23)
        Me.Button249.Text = "奇号个数"
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(6, 72)
        Me.Label59.Name = "Label59"
        Me.Label59.AutoSize = True
        Me.Label59.Text = ""
        '
        'Button55
        '
        Me.Button55.Location = New System.Drawing.Point(175, 153)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(27, 23)
        Me.Button55.Text = "全"
        '
        'CheckBox312
        '
        Me.CheckBox312.Location = New System.Drawing.Point(79, 18)
        Me.CheckBox312.Name = "CheckBox312"
        Me.CheckBox312.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox312.Text = "2"
        '
        'Button73
        '
        Me.Button73.Location = New System.Drawing.Point(181, 126)
        Me.Button73.Name = "Button73"
        Me.Button73.Size = New System.Drawing.Size(27, 23)
        Me.Button73.Text = "全"
        '
        'CheckBox311
        '
        Me.CheckBox311.Location = New System.Drawing.Point(46, 18)
        Me.CheckBox311.Name = "CheckBox311"
        Me.CheckBox311.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox311.Text = "1"
        '
        'CheckBox463
        '
        Me.CheckBox463.Location = New System.Drawing.Point(205, 153)
        Me.CheckBox463.Name = "CheckBox463"
        Me.CheckBox463.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox463.Text = "容错"
        '
        'CheckBox309
        '
        Me.CheckBox309.Location = New System.Drawing.Point(13, 18)
        Me.CheckBox309.Name = "CheckBox309"
        Me.CheckBox309.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox309.Text = "0"
        '
        'CheckBox464
        '
        Me.CheckBox464.Location = New System.Drawing.Point(211, 126)
        Me.CheckBox464.Name = "CheckBox464"
        Me.CheckBox464.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox464.Text = "容错"
        '
        'CheckBox303
        '
        Me.CheckBox303.Location = New System.Drawing.Point(79, 45)
        Me.CheckBox303.Name = "CheckBox303"
        Me.CheckBox303.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox303.Text = "2"
        '
        'Button85
        '
        Me.Button85.Location = New System.Drawing.Point(181, 99)
        Me.Button85.Name = "Button85"
        Me.Button85.Size = New System.Drawing.Size(27, 23)
        Me.Button85.Text = "全"
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(6, 45)
        Me.Label58.Name = "Label58"
        Me.Label58.AutoSize = True
        Me.Label58.Text = ""
        '
        'CheckBox465
        '
        Me.CheckBox465.Location = New System.Drawing.Point(211, 99)
        Me.CheckBox465.Name = "CheckBox465"
        Me.CheckBox465.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox465.Text = "容错"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(6, 18)
        Me.Label26.Name = "Label26"
        Me.Label26.AutoSize = True
        Me.Label26.Text = ""
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(181, 72)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(27, 23)
        Me.Button25.Text = "全"
        '
        'CheckBox302
        '
        Me.CheckBox302.Location = New System.Drawing.Point(46, 45)
        Me.CheckBox302.Name = "CheckBox302"
        Me.CheckBox302.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox302.Text = "1"
        '
        'CheckBox460
        '
        Me.CheckBox460.Location = New System.Drawing.Point(211, 72)
        Me.CheckBox460.Name = "CheckBox460"
        Me.CheckBox460.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox460.Text = "容错"
        '
        'CheckBox295
        '
        Me.CheckBox295.Location = New System.Drawing.Point(79, 72)
        Me.CheckBox295.Name = "CheckBox295"
        Me.CheckBox295.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox295.Text = "2"
        '
        'Button44
        '
        Me.Button44.Location = New System.Drawing.Point(181, 45)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(27, 23)
        Me.Button44.Text = "全"
        '
        'CheckBox290
        '
        Me.CheckBox290.Location = New System.Drawing.Point(13, 45)
        Me.CheckBox290.Name = "CheckBox290"
        Me.CheckBox290.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox290.Text = "0"
        '
        'CheckBox461
        '
        Me.CheckBox461.Location = New System.Drawing.Point(211, 45)
        Me.CheckBox461.Name = "CheckBox461"
        Me.CheckBox461.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox461.Text = "容错"
        '
        'CheckBox285
        '
        Me.CheckBox285.Location = New System.Drawing.Point(46, 72)
        Me.CheckBox285.Name = "CheckBox285"
        Me.CheckBox285.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox285.Text = "1"
        '
        'Button54
        '
        Me.Button54.Location = New System.Drawing.Point(181, 18)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(27, 23)
        Me.Button54.Text = "全"
        '
        'CheckBox282
        '
        Me.CheckBox282.Location = New System.Drawing.Point(13, 72)
        Me.CheckBox282.Name = "CheckBox282"
        Me.CheckBox282.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox282.Text = "0"
        '
        'CheckBox462
        '
        Me.CheckBox462.Location = New System.Drawing.Point(211, 18)
        Me.CheckBox462.Name = "CheckBox462"
        Me.CheckBox462.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox462.Text = "容错"
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(6, 153)
        Me.Label66.Name = "Label66"
        Me.Label66.AutoSize = True
        Me.Label66.Text = ""
        '
        'CheckBox313
        '
        Me.CheckBox313.Location = New System.Drawing.Point(46, 153)
        Me.CheckBox313.Name = "CheckBox313"
        Me.CheckBox313.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox313.Text = "1"
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(6, 126)
        Me.Label65.Name = "Label65"
        Me.Label65.AutoSize = True
        Me.Label65.Text = ""
        '
        'CheckBox322
        '
        Me.CheckBox322.Location = New System.Drawing.Point(46, 126)
        Me.CheckBox322.Name = "CheckBox322"
        Me.CheckBox322.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox322.Text = "1"
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(6, 99)
        Me.Label60.Name = "Label60"
        Me.Label60.AutoSize = True
        Me.Label60.Text = ""
        '
        'CheckBox323
        '
        Me.CheckBox323.Location = New System.Drawing.Point(13, 99)
        Me.CheckBox323.Name = "CheckBox323"
        Me.CheckBox323.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox323.Text = "0"
        '
        'CheckBox352
        '
        Me.CheckBox352.Location = New System.Drawing.Point(79, 99)
        Me.CheckBox352.Name = "CheckBox352"
        Me.CheckBox352.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox352.Text = "2"
        '
        'CheckBox329
        '
        Me.CheckBox329.Location = New System.Drawing.Point(13, 153)
        Me.CheckBox329.Name = "CheckBox329"
        Me.CheckBox329.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox329.Text = "0"
        '
        'CheckBox342
        '
        Me.CheckBox342.Location = New System.Drawing.Point(46, 99)
        Me.CheckBox342.Name = "CheckBox342"
        Me.CheckBox342.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox342.Text = "1"
        '
        'CheckBox331
        '
        Me.CheckBox331.Location = New System.Drawing.Point(79, 153)
        Me.CheckBox331.Name = "CheckBox331"
        Me.CheckBox331.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox331.Text = "2"
        '
        'CheckBox333
        '
        Me.CheckBox333.Location = New System.Drawing.Point(79, 126)
        Me.CheckBox333.Name = "CheckBox333"
        Me.CheckBox333.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox333.Text = "2"
        '
        'CheckBox332
        '
        Me.CheckBox332.Location = New System.Drawing.Point(13, 126)
        Me.CheckBox332.Name = "CheckBox332"
        Me.CheckBox332.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox332.Text = "0"
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(191, 145)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(27, 23)
        Me.Button16.Text = "全"
        '
        'CheckBox100
        '
        Me.CheckBox100.Location = New System.Drawing.Point(154, 101)
        Me.CheckBox100.Name = "CheckBox100"
        Me.CheckBox100.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox100.Text = "44"
        '
        'CheckBox101
        '
        Me.CheckBox101.Location = New System.Drawing.Point(80, 123)
        Me.CheckBox101.Name = "CheckBox101"
        Me.CheckBox101.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox101.Text = "57"
        '
        'CheckBox102
        '
        Me.CheckBox102.Location = New System.Drawing.Point(302, 101)
        Me.CheckBox102.Name = "CheckBox102"
        Me.CheckBox102.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox102.Text = "48"
        '
        'CheckBox103
        '
        Me.CheckBox103.Location = New System.Drawing.Point(43, 101)
        Me.CheckBox103.Name = "CheckBox103"
        Me.CheckBox103.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox103.Text = "37"
        '
        'CheckBox104
        '
        Me.CheckBox104.Location = New System.Drawing.Point(191, 79)
        Me.CheckBox104.Name = "CheckBox104"
        Me.CheckBox104.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox104.Text = "28"
        '
        'CheckBox105
        '
        Me.CheckBox105.Location = New System.Drawing.Point(117, 79)
        Me.CheckBox105.Name = "CheckBox105"
        Me.CheckBox105.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox105.Text = "26"
        '
        'CheckBox106
        '
        Me.CheckBox106.Location = New System.Drawing.Point(265, 101)
        Me.CheckBox106.Name = "CheckBox106"
        Me.CheckBox106.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox106.Text = "47"
        '
        'CheckBox107
        '
        Me.CheckBox107.Location = New System.Drawing.Point(228, 101)
        Me.CheckBox107.Name = "CheckBox107"
        Me.CheckBox107.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox107.Text = "46"
        '
        'CheckBox108
        '
        Me.CheckBox108.Location = New System.Drawing.Point(117, 101)
        Me.CheckBox108.Name = "CheckBox108"
        Me.CheckBox108.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox108.Text = "39"
        '
        'CheckBox109
        '
        Me.CheckBox109.Location = New System.Drawing.Point(6, 101)
        Me.CheckBox109.Name = "CheckBox109"
        Me.CheckBox109.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox109.Text = "36"
        '
        'CheckBox110
        '
        Me.CheckBox110.Location = New System.Drawing.Point(191, 101)
        Me.CheckBox110.Name = "CheckBox110"
        Me.CheckBox110.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox110.Text = "45"
        '
        'CheckBox268
        '
        Me.CheckBox268.Location = New System.Drawing.Point(221, 145)
        Me.CheckBox268.Name = "CheckBox268"
        Me.CheckBox268.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox268.Text = "容错"
        '
        'CheckBox269
        '
        Me.CheckBox269.Location = New System.Drawing.Point(221, 145)
        Me.CheckBox269.Name = "CheckBox269"
        Me.CheckBox269.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox269.Text = "容错"
        '
        'CheckBox56
        '
        Me.CheckBox56.Location = New System.Drawing.Point(6, 35)
        Me.CheckBox56.Name = "CheckBox56"
        Me.CheckBox56.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox56.Text = "00"
        '
        'CheckBox57
        '
        Me.CheckBox57.Location = New System.Drawing.Point(6, 145)
        Me.CheckBox57.Name = "CheckBox57"
        Me.CheckBox57.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox57.Text = "78"
        '
        'CheckBox58
        '
        Me.CheckBox58.Location = New System.Drawing.Point(265, 57)
        Me.CheckBox58.Name = "CheckBox58"
        Me.CheckBox58.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox58.Text = "18"
        '
        'CheckBox59
        '
        Me.CheckBox59.Location = New System.Drawing.Point(80, 57)
        Me.CheckBox59.Name = "CheckBox59"
        Me.CheckBox59.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox59.Text = "13"
        '
        'CheckBox60
        '
        Me.CheckBox60.Location = New System.Drawing.Point(117, 123)
        Me.CheckBox60.Name = "CheckBox60"
        Me.CheckBox60.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox60.Text = "58"
        '
        'CheckBox61
        '
        Me.CheckBox61.Location = New System.Drawing.Point(339, 57)
        Me.CheckBox61.Name = "CheckBox61"
        Me.CheckBox61.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox61.Text = "22"
        '
        'CheckBox62
        '
        Me.CheckBox62.Location = New System.Drawing.Point(117, 145)
        Me.CheckBox62.Name = "CheckBox62"
        Me.CheckBox62.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox62.Text = "89"
        '
        'CheckBox63
        '
        Me.CheckBox63.Location = New System.Drawing.Point(228, 35)
        Me.CheckBox63.Name = "CheckBox63"
        Me.CheckBox63.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox63.Text = "06"
        '
        'CheckBox64
        '
        Me.CheckBox64.Location = New System.Drawing.Point(191, 123)
        Me.CheckBox64.Name = "CheckBox64"
        Me.CheckBox64.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox64.Text = "66"
        '
        'CheckBox65
        '
        Me.CheckBox65.Location = New System.Drawing.Point(191, 35)
        Me.CheckBox65.Name = "CheckBox65"
        Me.CheckBox65.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox65.Text = "05"
        '
        'CheckBox66
        '
        Me.CheckBox66.Location = New System.Drawing.Point(43, 145)
        Me.CheckBox66.Name = "CheckBox66"
        Me.CheckBox66.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox66.Text = "79"
        '
        'CheckBox67
        '
        Me.CheckBox67.Location = New System.Drawing.Point(43, 57)
        Me.CheckBox67.Name = "CheckBox67"
        Me.CheckBox67.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox67.Text = "12"
        '
        'CheckBox68
        '
        Me.CheckBox68.Location = New System.Drawing.Point(154, 123)
        Me.CheckBox68.Name = "CheckBox68"
        Me.CheckBox68.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox68.Text = "59"
        '
        'CheckBox69
        '
        Me.CheckBox69.Location = New System.Drawing.Point(228, 57)
        Me.CheckBox69.Name = "CheckBox69"
        Me.CheckBox69.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox69.Text = "17"
        '
        'CheckBox70
        '
        Me.CheckBox70.Location = New System.Drawing.Point(265, 123)
        Me.CheckBox70.Name = "CheckBox70"
        Me.CheckBox70.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox70.Text = "68"
        '
        'CheckBox71
        '
        Me.CheckBox71.Location = New System.Drawing.Point(117, 57)
        Me.CheckBox71.Name = "CheckBox71"
        Me.CheckBox71.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox71.Text = "14"
        '
        'CheckBox72
        '
        Me.CheckBox72.Location = New System.Drawing.Point(228, 123)
        Me.CheckBox72.Name = "CheckBox72"
        Me.CheckBox72.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox72.Text = "67"
        '
        'CheckBox73
        '
        Me.CheckBox73.Location = New System.Drawing.Point(191, 57)
        Me.CheckBox73.Name = "CheckBox73"
        Me.CheckBox73.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox73.Text = "16"
        '
        'CheckBox74
        '
        Me.CheckBox74.Location = New System.Drawing.Point(80, 145)
        Me.CheckBox74.Name = "CheckBox74"
        Me.CheckBox74.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox74.Text = "88"
        '
        'CheckBox75
        '
        Me.CheckBox75.Location = New System.Drawing.Point(6, 79)
        Me.CheckBox75.Name = "CheckBox75"
        Me.CheckBox75.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox75.Text = "23"
        '
        'CheckBox76
        '
        Me.CheckBox76.Location = New System.Drawing.Point(302, 123)
        Me.CheckBox76.Name = "CheckBox76"
        Me.CheckBox76.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox76.Text = "69"
        '
        'CheckBox77
        '
        Me.CheckBox77.Location = New System.Drawing.Point(265, 35)
        Me.CheckBox77.Name = "CheckBox77"
        Me.CheckBox77.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox77.Text = "07"
        '
        'CheckBox78
        '
        Me.CheckBox78.Location = New System.Drawing.Point(154, 145)
        Me.CheckBox78.Name = "CheckBox78"
        Me.CheckBox78.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox78.Text = "99"
        '
        'CheckBox79
        '
        Me.CheckBox79.Location = New System.Drawing.Point(6, 57)
        Me.CheckBox79.Name = "CheckBox79"
        Me.CheckBox79.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox79.Text = "11"
        '
        'CheckBox80
        '
        Me.CheckBox80.Location = New System.Drawing.Point(339, 123)
        Me.CheckBox80.Name = "CheckBox80"
        Me.CheckBox80.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox80.Text = "77"
        '
        'CheckBox81
        '
        Me.CheckBox81.Location = New System.Drawing.Point(80, 35)
        Me.CheckBox81.Name = "CheckBox81"
        Me.CheckBox81.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox81.Text = "02"
        '
        'CheckBox82
        '
        Me.CheckBox82.Location = New System.Drawing.Point(339, 101)
        Me.CheckBox82.Name = "CheckBox82"
        Me.CheckBox82.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox82.Text = "49"
        '
        'CheckBox83
        '
        Me.CheckBox83.Location = New System.Drawing.Point(302, 57)
        Me.CheckBox83.Name = "CheckBox83"
        Me.CheckBox83.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox83.Text = "19"
        '
        'CheckBox84
        '
        Me.CheckBox84.Location = New System.Drawing.Point(228, 79)
        Me.CheckBox84.Name = "CheckBox84"
        Me.CheckBox84.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox84.Text = "29"
        '
        'CheckBox85
        '
        Me.CheckBox85.Location = New System.Drawing.Point(339, 35)
        Me.CheckBox85.Name = "CheckBox85"
        Me.CheckBox85.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox85.Text = "09"
        '
        'CheckBox86
        '
        Me.CheckBox86.Location = New System.Drawing.Point(302, 79)
        Me.CheckBox86.Name = "CheckBox86"
        Me.CheckBox86.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox86.Text = "34"
        '
        'CheckBox87
        '
        Me.CheckBox87.Location = New System.Drawing.Point(154, 57)
        Me.CheckBox87.Name = "CheckBox87"
        Me.CheckBox87.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox87.Text = "15"
        '
        'CheckBox88
        '
        Me.CheckBox88.Location = New System.Drawing.Point(339, 79)
        Me.CheckBox88.Name = "CheckBox88"
        Me.CheckBox88.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox88.Text = "35"
        '
        'CheckBox89
        '
        Me.CheckBox89.Location = New System.Drawing.Point(43, 35)
        Me.CheckBox89.Name = "CheckBox89"
        Me.CheckBox89.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox89.Text = "01"
        '
        'CheckBox90
        '
        Me.CheckBox90.Location = New System.Drawing.Point(6, 123)
        Me.CheckBox90.Name = "CheckBox90"
        Me.CheckBox90.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox90.Text = "55"
        '
        'CheckBox91
        '
        Me.CheckBox91.Location = New System.Drawing.Point(117, 35)
        Me.CheckBox91.Name = "CheckBox91"
        Me.CheckBox91.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox91.Text = "03"
        '
        'CheckBox92
        '
        Me.CheckBox92.Location = New System.Drawing.Point(43, 79)
        Me.CheckBox92.Name = "CheckBox92"
        Me.CheckBox92.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox92.Text = "24"
        '
        'CheckBox93
        '
        Me.CheckBox93.Location = New System.Drawing.Point(302, 35)
        Me.CheckBox93.Name = "CheckBox93"
        Me.CheckBox93.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox93.Text = "08"
        '
        'CheckBox94
        '
        Me.CheckBox94.Location = New System.Drawing.Point(80, 79)
        Me.CheckBox94.Name = "CheckBox94"
        Me.CheckBox94.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox94.Text = "25"
        '
        'CheckBox95
        '
        Me.CheckBox95.Location = New System.Drawing.Point(154, 35)
        Me.CheckBox95.Name = "CheckBox95"
        Me.CheckBox95.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox95.Text = "04"
        '
        'CheckBox96
        '
        Me.CheckBox96.Location = New System.Drawing.Point(154, 79)
        Me.CheckBox96.Name = "CheckBox96"
        Me.CheckBox96.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox96.Text = "27"
        '
        'CheckBox97
        '
        Me.CheckBox97.Location = New System.Drawing.Point(43, 123)
        Me.CheckBox97.Name = "CheckBox97"
        Me.CheckBox97.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox97.Text = "56"
        '
        'CheckBox98
        '
        Me.CheckBox98.Location = New System.Drawing.Point(265, 79)
        Me.CheckBox98.Name = "CheckBox98"
        Me.CheckBox98.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox98.Text = "33"
        '
        'CheckBox99
        '
        Me.CheckBox99.Location = New System.Drawing.Point(80, 101)
        Me.CheckBox99.Name = "CheckBox99"
        Me.CheckBox99.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox99.Text = "38"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button94)
        Me.TabPage2.Controls.Add(Me.GroupBox36)
        Me.TabPage2.Controls.Add(Me.GroupBox37)
        Me.TabPage2.Controls.Add(Me.GroupBox38)
        Me.TabPage2.Controls.Add(Me.GroupBox39)
        Me.TabPage2.Controls.Add(Me.GroupBox40)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Text = "形态"
        '
        'Button94
        '
        Me.Button94.Location = New System.Drawing.Point(3, 3)
        Me.Button94.Name = "Button94"
        Me.Button94.Size = New System.Drawing.Size(40, 23)
        Me.Button94.Text = "清空"
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.CheckBox353)
        Me.GroupBox36.Controls.Add(Me.Button76)
        Me.GroupBox36.Controls.Add(Me.CheckBox360)
        Me.GroupBox36.Controls.Add(Me.CheckBox362)
        Me.GroupBox36.Controls.Add(Me.CheckBox365)
        Me.GroupBox36.Controls.Add(Me.CheckBox368)
        Me.GroupBox36.Controls.Add(Me.CheckBox369)
        Me.GroupBox36.Controls.Add(Me.CheckBox370)
        Me.GroupBox36.Controls.Add(Me.CheckBox376)
        Me.GroupBox36.Controls.Add(Me.CheckBox378)
        Me.GroupBox36.Controls.Add(Me.CheckBox379)
        Me.GroupBox36.Controls.Add(Me.Button229)
        Me.GroupBox36.Location = New System.Drawing.Point(47, 3)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(532, 82)
        Me.GroupBox36.Text = "大中小形态"
        '
        'CheckBox353
        '
        Me.CheckBox353.Location = New System.Drawing.Point(477, 45)
        Me.CheckBox353.Name = "CheckBox353"
        Me.CheckBox353.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox353.Text = "容错"
        '
        'Button76
        '
        Me.Button76.Location = New System.Drawing.Point(447, 45)
        Me.Button76.Name = "Button76"
        Me.Button76.Size = New System.Drawing.Size(27, 23)
        Me.Button76.Text = "全"
        '
        'CheckBox360
        '
        Me.CheckBox360.Location = New System.Drawing.Point(6, 45)
        Me.CheckBox360.Name = "CheckBox360"
        Me.CheckBox360.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox360.Text = "大大"
        '
        'CheckBox362
        '
        Me.CheckBox362.Location = New System.Drawing.Point(398, 45)
        Me.CheckBox362.Name = "CheckBox362"
        Me.CheckBox362.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox362.Text = "小小"
        '
        'CheckBox365
        '
        Me.CheckBox365.Location = New System.Drawing.Point(251, 45)
        Me.CheckBox365.Name = "CheckBox365"
        Me.CheckBox365.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox365.Text = "中小"
        '
        'CheckBox368
        '
        Me.CheckBox368.Location = New System.Drawing.Point(153, 45)
        Me.CheckBox368.Name = "CheckBox368"
        Me.CheckBox368.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox368.Text = "中大"
        '
        'CheckBox369
        '
        Me.CheckBox369.Location = New System.Drawing.Point(300, 45)
        Me.CheckBox369.Name = "CheckBox369"
        Me.CheckBox369.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox369.Text = "小大"
        '
        'CheckBox370
        '
        Me.CheckBox370.Location = New System.Drawing.Point(55, 45)
        Me.CheckBox370.Name = "CheckBox370"
        Me.CheckBox370.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox370.Text = "大中"
        '
        'CheckBox376
        '
        Me.CheckBox376.Location = New System.Drawing.Point(349, 45)
        Me.CheckBox376.Name = "CheckBox376"
        Me.CheckBox376.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox376.Text = "小中"
        '
        'CheckBox378
        '
        Me.CheckBox378.Location = New System.Drawing.Point(104, 45)
        Me.CheckBox378.Name = "CheckBox378"
        Me.CheckBox378.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox378.Text = "大小"
        '
        'CheckBox379
        '
        Me.CheckBox379.Location = New System.Drawing.Point(202, 45)
        Me.CheckBox379.Name = "CheckBox379"
        Me.CheckBox379.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox379.Text = "中中"
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.CheckBox381)
        Me.GroupBox37.Controls.Add(Me.CheckBox382)
        Me.GroupBox37.Controls.Add(Me.CheckBox383)
        Me.GroupBox37.Controls.Add(Me.Button77)
        Me.GroupBox37.Controls.Add(Me.CheckBox385)
        Me.GroupBox37.Controls.Add(Me.CheckBox386)
        Me.GroupBox37.Controls.Add(Me.CheckBox389)
        Me.GroupBox37.Controls.Add(Me.CheckBox390)
        Me.GroupBox37.Controls.Add(Me.CheckBox391)
        Me.GroupBox37.Controls.Add(Me.CheckBox392)
        Me.GroupBox37.Controls.Add(Me.CheckBox394)
        Me.GroupBox37.Controls.Add(Me.Button228)
        Me.GroupBox37.Location = New System.Drawing.Point(3, 91)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(424, 82)
        Me.GroupBox37.Text = "012路形态"
        '
        'CheckBox381
        '
        Me.CheckBox381.Location = New System.Drawing.Point(369, 45)
        Me.CheckBox381.Name = "CheckBox381"
        Me.CheckBox381.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox381.Text = "容错"
        '
        'CheckBox382
        '
        Me.CheckBox382.Location = New System.Drawing.Point(228, 45)
        Me.CheckBox382.Name = "CheckBox382"
        Me.CheckBox382.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox382.Text = "20"
        '
        'CheckBox383
        '
        Me.CheckBox383.Location = New System.Drawing.Point(265, 45)
        Me.CheckBox383.Name = "CheckBox383"
        Me.CheckBox383.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox383.Text = "21"
        '
        'Button77
        '
        Me.Button77.Location = New System.Drawing.Point(339, 45)
        Me.Button77.Name = "Button77"
        Me.Button77.Size = New System.Drawing.Size(27, 23)
        Me.Button77.Text = "全"
        '
        'CheckBox385
        '
        Me.CheckBox385.Location = New System.Drawing.Point(6, 45)
        Me.CheckBox385.Name = "CheckBox385"
        Me.CheckBox385.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox385.Text = "00"
        '
        'CheckBox386
        '
        Me.CheckBox386.Location = New System.Drawing.Point(154, 45)
        Me.CheckBox386.Name = "CheckBox386"
        Me.CheckBox386.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox386.Text = "11"
        '
        'CheckBox389
        '
        Me.CheckBox389.Location = New System.Drawing.Point(302, 45)
        Me.CheckBox389.Name = "CheckBox389"
        Me.CheckBox389.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox389.Text = "22"
        '
        'CheckBox390
        '
        Me.CheckBox390.Location = New System.Drawing.Point(43, 45)
        Me.CheckBox390.Name = "CheckBox390"
        Me.CheckBox390.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox390.Text = "01"
        '
        'CheckBox391
        '
        Me.CheckBox391.Location = New System.Drawing.Point(191, 45)
        Me.CheckBox391.Name = "CheckBox391"
        Me.CheckBox391.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox391.Text = "12"
        '
        'CheckBox392
        '
        Me.CheckBox392.Location = New System.Drawing.Point(117, 45)
        Me.CheckBox392.Name = "CheckBox392"
        Me.CheckBox392.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox392.Text = "10"
        '
        'CheckBox394
        '
        Me.CheckBox394.Location = New System.Drawing.Point(80, 45)
        Me.CheckBox394.Name = "CheckBox394"
        Me.CheckBox394.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox394.Text = "02"
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.CheckBox409)
        Me.GroupBox38.Controls.Add(Me.Button78)
        Me.GroupBox38.Controls.Add(Me.CheckBox410)
        Me.GroupBox38.Controls.Add(Me.CheckBox411)
        Me.GroupBox38.Controls.Add(Me.CheckBox412)
        Me.GroupBox38.Controls.Add(Me.CheckBox415)
        Me.GroupBox38.Controls.Add(Me.Button227)
        Me.GroupBox38.Location = New System.Drawing.Point(431, 91)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(287, 82)
        Me.GroupBox38.Text = "质合形态"
        '
        'CheckBox409
        '
        Me.CheckBox409.Location = New System.Drawing.Point(232, 45)
        Me.CheckBox409.Name = "CheckBox409"
        Me.CheckBox409.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox409.Text = "容错"
        '
        'Button78
        '
        Me.Button78.Location = New System.Drawing.Point(202, 45)
        Me.Button78.Name = "Button78"
        Me.Button78.Size = New System.Drawing.Size(27, 23)
        Me.Button78.Text = "全"
        '
        'CheckBox410
        '
        Me.CheckBox410.Location = New System.Drawing.Point(6, 45)
        Me.CheckBox410.Name = "CheckBox410"
        Me.CheckBox410.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox410.Text = "质质"
        '
        'CheckBox411
        '
        Me.CheckBox411.Location = New System.Drawing.Point(104, 45)
        Me.CheckBox411.Name = "CheckBox411"
        Me.CheckBox411.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox411.Text = "合质"
        '
        'CheckBox412
        '
        Me.CheckBox412.Location = New System.Drawing.Point(55, 45)
        Me.CheckBox412.Name = "CheckBox412"
        Me.CheckBox412.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox412.Text = "质合"
        '
        'CheckBox415
        '
        Me.CheckBox415.Location = New System.Drawing.Point(153, 45)
        Me.CheckBox415.Name = "CheckBox415"
        Me.CheckBox415.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox415.Text = "合合"
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.CheckBox418)
        Me.GroupBox39.Controls.Add(Me.Button79)
        Me.GroupBox39.Controls.Add(Me.CheckBox419)
        Me.GroupBox39.Controls.Add(Me.CheckBox422)
        Me.GroupBox39.Controls.Add(Me.CheckBox423)
        Me.GroupBox39.Controls.Add(Me.CheckBox426)
        Me.GroupBox39.Controls.Add(Me.Button226)
        Me.GroupBox39.Location = New System.Drawing.Point(3, 179)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Size = New System.Drawing.Size(287, 82)
        Me.GroupBox39.Text = "大小形态"
        '
        'CheckBox418
        '
        Me.CheckBox418.Location = New System.Drawing.Point(232, 45)
        Me.CheckBox418.Name = "CheckBox418"
        Me.CheckBox418.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox418.Text = "容错"
        '
        'Button79
        '
        Me.Button79.Location = New System.Drawing.Point(202, 45)
        Me.Button79.Name = "Button79"
        Me.Button79.Size = New System.Drawing.Size(27, 23)
        Me.Button79.Text = "全"
        '
        'CheckBox419
        '
        Me.CheckBox419.Location = New System.Drawing.Point(55, 45)
        Me.CheckBox419.Name = "CheckBox419"
        Me.CheckBox419.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox419.Text = "大小"
        '
        'CheckBox422
        '
        Me.CheckBox422.Location = New System.Drawing.Point(6, 45)
        Me.CheckBox422.Name = "CheckBox422"
        Me.CheckBox422.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox422.Text = "大大"
        '
        'CheckBox423
        '
        Me.CheckBox423.Location = New System.Drawing.Point(104, 45)
        Me.CheckBox423.Name = "CheckBox423"
        Me.CheckBox423.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox423.Text = "小大"
        '
        'CheckBox426
        '
        Me.CheckBox426.Location = New System.Drawing.Point(153, 45)
        Me.CheckBox426.Name = "CheckBox426"
        Me.CheckBox426.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox426.Text = "小小"
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.CheckBox427)
        Me.GroupBox40.Controls.Add(Me.Button80)
        Me.GroupBox40.Controls.Add(Me.CheckBox428)
        Me.GroupBox40.Controls.Add(Me.CheckBox429)
        Me.GroupBox40.Controls.Add(Me.CheckBox430)
        Me.GroupBox40.Controls.Add(Me.CheckBox435)
        Me.GroupBox40.Controls.Add(Me.Button225)
        Me.GroupBox40.Location = New System.Drawing.Point(294, 179)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(287, 82)
        Me.GroupBox40.Text = "奇偶形态"
        '
        'CheckBox427
        '
        Me.CheckBox427.Location = New System.Drawing.Point(232, 45)
        Me.CheckBox427.Name = "CheckBox427"
        Me.CheckBox427.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox427.Text = "容错"
        '
        'Button80
        '
        Me.Button80.Location = New System.Drawing.Point(202, 45)
        Me.Button80.Name = "Button80"
        Me.Button80.Size = New System.Drawing.Size(27, 23)
        Me.Button80.Text = "全"
        '
        'CheckBox428
        '
        Me.CheckBox428.Location = New System.Drawing.Point(6, 45)
        Me.CheckBox428.Name = "CheckBox428"
        Me.CheckBox428.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox428.Text = "奇奇"
        '
        'CheckBox429
        '
        Me.CheckBox429.Location = New System.Drawing.Point(104, 45)
        Me.CheckBox429.Name = "CheckBox429"
        Me.CheckBox429.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox429.Text = "偶奇"
        '
        'CheckBox430
        '
        Me.CheckBox430.Location = New System.Drawing.Point(153, 45)
        Me.CheckBox430.Name = "CheckBox430"
        Me.CheckBox430.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox430.Text = "偶偶"
        '
        'CheckBox435
        '
        Me.CheckBox435.Location = New System.Drawing.Point(55, 45)
        Me.CheckBox435.Name = "CheckBox435"
        Me.CheckBox435.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox435.Text = "奇偶"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Button95)
        Me.TabPage3.Controls.Add(Me.Label69)
        Me.TabPage3.Controls.Add(Me.GroupBox42)
        Me.TabPage3.Controls.Add(Me.GroupBox44)
        Me.TabPage3.Controls.Add(Me.Panel8)
        Me.TabPage3.Controls.Add(Me.Panel9)
        Me.TabPage3.Controls.Add(Me.Panel10)
        Me.TabPage3.Controls.Add(Me.GroupBox13)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.Text = "类型"
        '
        'Button95
        '
        Me.Button95.Location = New System.Drawing.Point(3, 3)
        Me.Button95.Name = "Button95"
        Me.Button95.Size = New System.Drawing.Size(40, 23)
        Me.Button95.Text = "清空"
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(47, 3)
        Me.Label69.Name = "Label69"
        Me.Label69.AutoSize = True
        Me.Label69.Text = ""
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.Button261)
        Me.GroupBox42.Controls.Add(Me.CheckBox440)
        Me.GroupBox42.Controls.Add(Me.Button82)
        Me.GroupBox42.Controls.Add(Me.CheckBox441)
        Me.GroupBox42.Controls.Add(Me.CheckBox442)
        Me.GroupBox42.Controls.Add(Me.CheckBox443)
        Me.GroupBox42.Controls.Add(Me.CheckBox444)
        Me.GroupBox42.Controls.Add(Me.CheckBox445)
        Me.GroupBox42.Location = New System.Drawing.Point(55, 3)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(306, 82)
        Me.GroupBox42.Text = "号码区段"
        '
        'Button261
        '
        Me.Button261.Location = New System.Drawing.Point(6, 18)
        Me.Button261.Name = "Button261"
        Me.Button261.Size = New System.Drawing.Size(40, 23)
        Me.Button261.Text = "历史"
        '
        'CheckBox440
        '
        Me.CheckBox440.Location = New System.Drawing.Point(251, 45)
        Me.CheckBox440.Name = "CheckBox440"
        Me.CheckBox440.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox440.Text = "容错"
        '
        'Button82
        '
        Me.Button82.Location = New System.Drawing.Point(221, 45)
        Me.Button82.Name = "Button82"
        Me.Button82.Size = New System.Drawing.Size(27, 23)
        Me.Button82.Text = "全"
        '
        'CheckBox441
        '
        Me.CheckBox441.Location = New System.Drawing.Point(6, 45)
        Me.CheckBox441.Name = "CheckBox441"
        Me.CheckBox441.Size = New System.Drawing.Size(40, 18)
        Me.CheckBox441.Text = "A区"
        '
        'CheckBox442
        '
        Me.CheckBox442.Location = New System.Drawing.Point(49, 45)
        Me.CheckBox442.Name = "CheckBox442"
        Me.CheckBox442.Size = New System.Drawing.Size(40, 18)
        Me.CheckBox442.Text = "B区"
        '
        'CheckBox443
        '
        Me.CheckBox443.Location = New System.Drawing.Point(178, 45)
        Me.CheckBox443.Name = "CheckBox443"
        Me.CheckBox443.Size = New System.Drawing.Size(40, 18)
        Me.CheckBox443.Text = "E区"
        '
        'CheckBox444
        '
        Me.CheckBox444.Location = New System.Drawing.Point(92, 45)
        Me.CheckBox444.Name = "CheckBox444"
        Me.CheckBox444.Size = New System.Drawing.Size(40, 18)
        Me.CheckBox444.Text = "C区"
        '
        'CheckBox445
        '
        Me.CheckBox445.Location = New System.Drawing.Point(135, 45)
        Me.CheckBox445.Name = "CheckBox445"
        Me.CheckBox445.Size = New System.Drawing.Size(40, 18)
        Me.CheckBox445.Text = "D区"
        '
        'GroupBox44
        '
        Me.GroupBox44.Controls.Add(Me.Button260)
        Me.GroupBox44.Controls.Add(Me.CheckBox453)
        Me.GroupBox44.Controls.Add(Me.Button84)
        Me.GroupBox44.Controls.Add(Me.CheckBox455)
        Me.GroupBox44.Controls.Add(Me.CheckBox456)
        Me.GroupBox44.Controls.Add(Me.CheckBox457)
        Me.GroupBox44.Controls.Add(Me.CheckBox458)
        Me.GroupBox44.Controls.Add(Me.CheckBox459)
        Me.GroupBox44.Location = New System.Drawing.Point(365, 3)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Size = New System.Drawing.Size(349, 82)
        Me.GroupBox44.Text = "连号形式"
        '
        'Button260
        '
        Me.Button260.Location = New System.Drawing.Point(6, 18)
        Me.Button260.Name = "Button260"
        Me.Button260.Size = New System.Drawing.Size(40, 23)
        Me.Button260.Text = "历史"
        '
        'CheckBox453
        '
        Me.CheckBox453.Location = New System.Drawing.Point(294, 45)
        Me.CheckBox453.Name = "CheckBox453"
        Me.CheckBox453.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox453.Text = "容错"
        '
        'Button84
        '
        Me.Button84.Location = New System.Drawing.Point(264, 45)
        Me.Button84.Name = "Button84"
        Me.Button84.Size = New System.Drawing.Size(27, 23)
        Me.Button84.Text = "全"
        '
        'CheckBox454
        '
        Me.CheckBox454.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox454.Name = "CheckBox454"
        Me.CheckBox454.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox454.Text = "上升"
        '
        'CheckBox455
        '
        Me.CheckBox455.Location = New System.Drawing.Point(166, 45)
        Me.CheckBox455.Name = "CheckBox455"
        Me.CheckBox455.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox455.Text = "升序"
        '
        'CheckBox456
        '
        Me.CheckBox456.Location = New System.Drawing.Point(6, 45)
        Me.CheckBox456.Name = "CheckBox456"
        Me.CheckBox456.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox456.Text = "连号"
        '
        'CheckBox457
        '
        Me.CheckBox457.Location = New System.Drawing.Point(117, 45)
        Me.CheckBox457.Name = "CheckBox457"
        Me.CheckBox457.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox457.Text = "对子"
        '
        'CheckBox458
        '
        Me.CheckBox458.Location = New System.Drawing.Point(215, 45)
        Me.CheckBox458.Name = "CheckBox458"
        Me.CheckBox458.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox458.Text = "降序"
        '
        'CheckBox459
        '
        Me.CheckBox459.Location = New System.Drawing.Point(55, 45)
        Me.CheckBox459.Name = "CheckBox459"
        Me.CheckBox459.Size = New System.Drawing.Size(59, 18)
        Me.CheckBox459.Text = "非连号"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Button288)
        Me.TabPage4.Controls.Add(Me.GroupBox51)
        Me.TabPage4.Controls.Add(Me.GroupBox54)
        Me.TabPage4.Controls.Add(Me.GroupBox48)
        Me.TabPage4.Controls.Add(Me.GroupBox49)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.AutoScroll = True
        Me.TabPage4.Text = "和值跨度"
        '
        'Button288
        '
        Me.Button288.Location = New System.Drawing.Point(3, 3)
        Me.Button288.Name = "Button288"
        Me.Button288.Size = New System.Drawing.Size(40, 23)
        Me.Button288.Text = "清空"
        '
        'GroupBox51
        '
        Me.GroupBox51.Controls.Add(Me.Button265)
        Me.GroupBox51.Controls.Add(Me.Button93)
        Me.GroupBox51.Controls.Add(Me.CheckBox586)
        Me.GroupBox51.Controls.Add(Me.CheckBox587)
        Me.GroupBox51.Controls.Add(Me.CheckBox588)
        Me.GroupBox51.Controls.Add(Me.CheckBox589)
        Me.GroupBox51.Controls.Add(Me.CheckBox590)
        Me.GroupBox51.Controls.Add(Me.CheckBox591)
        Me.GroupBox51.Controls.Add(Me.CheckBox592)
        Me.GroupBox51.Controls.Add(Me.CheckBox593)
        Me.GroupBox51.Controls.Add(Me.CheckBox594)
        Me.GroupBox51.Controls.Add(Me.CheckBox595)
        Me.GroupBox51.Controls.Add(Me.CheckBox596)
        Me.GroupBox51.Location = New System.Drawing.Point(47, 3)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.Size = New System.Drawing.Size(421, 82)
        Me.GroupBox51.Text = "二星积尾"
        '
        'Button265
        '
        Me.Button265.Location = New System.Drawing.Point(6, 18)
        Me.Button265.Name = "Button265"
        Me.Button265.Size = New System.Drawing.Size(40, 23)
        Me.Button265.Text = "历史"
        '
        'Button93
        '
        Me.Button93.Location = New System.Drawing.Point(336, 45)
        Me.Button93.Name = "Button93"
        Me.Button93.Size = New System.Drawing.Size(27, 23)
        Me.Button93.Text = "全"
        '
        'CheckBox586
        '
        Me.CheckBox586.Location = New System.Drawing.Point(6, 45)
        Me.CheckBox586.Name = "CheckBox586"
        Me.CheckBox586.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox586.Text = "0"
        '
        'CheckBox587
        '
        Me.CheckBox587.Location = New System.Drawing.Point(366, 45)
        Me.CheckBox587.Name = "CheckBox587"
        Me.CheckBox587.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox587.Text = "容错"
        '
        'CheckBox588
        '
        Me.CheckBox588.Location = New System.Drawing.Point(138, 45)
        Me.CheckBox588.Name = "CheckBox588"
        Me.CheckBox588.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox588.Text = "4"
        '
        'CheckBox589
        '
        Me.CheckBox589.Location = New System.Drawing.Point(105, 45)
        Me.CheckBox589.Name = "CheckBox589"
        Me.CheckBox589.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox589.Text = "3"
        '
        'CheckBox590
        '
        Me.CheckBox590.Location = New System.Drawing.Point(72, 45)
        Me.CheckBox590.Name = "CheckBox590"
        Me.CheckBox590.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox590.Text = "2"
        '
        'CheckBox591
        '
        Me.CheckBox591.Location = New System.Drawing.Point(39, 45)
        Me.CheckBox591.Name = "CheckBox591"
        Me.CheckBox591.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox591.Text = "1"
        '
        'CheckBox592
        '
        Me.CheckBox592.Location = New System.Drawing.Point(171, 45)
        Me.CheckBox592.Name = "CheckBox592"
        Me.CheckBox592.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox592.Text = "5"
        '
        'CheckBox593
        '
        Me.CheckBox593.Location = New System.Drawing.Point(303, 45)
        Me.CheckBox593.Name = "CheckBox593"
        Me.CheckBox593.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox593.Text = "9"
        '
        'CheckBox594
        '
        Me.CheckBox594.Location = New System.Drawing.Point(204, 45)
        Me.CheckBox594.Name = "CheckBox594"
        Me.CheckBox594.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox594.Text = "6"
        '
        'CheckBox595
        '
        Me.CheckBox595.Location = New System.Drawing.Point(270, 45)
        Me.CheckBox595.Name = "CheckBox595"
        Me.CheckBox595.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox595.Text = "8"
        '
        'CheckBox596
        '
        Me.CheckBox596.Location = New System.Drawing.Point(237, 45)
        Me.CheckBox596.Name = "CheckBox596"
        Me.CheckBox596.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox596.Text = "7"
        '
        'GroupBox54
        '
        Me.GroupBox54.Controls.Add(Me.Button264)
        Me.GroupBox54.Controls.Add(Me.CheckBox609)
        Me.GroupBox54.Controls.Add(Me.Button96)
        Me.GroupBox54.Controls.Add(Me.CheckBox610)
        Me.GroupBox54.Controls.Add(Me.CheckBox611)
        Me.GroupBox54.Controls.Add(Me.CheckBox612)
        Me.GroupBox54.Controls.Add(Me.CheckBox614)
        Me.GroupBox54.Controls.Add(Me.CheckBox617)
        Me.GroupBox54.Controls.Add(Me.CheckBox613)
        Me.GroupBox54.Controls.Add(Me.CheckBox618)
        Me.GroupBox54.Controls.Add(Me.CheckBox619)
        Me.GroupBox54.Controls.Add(Me.CheckBox616)
        Me.GroupBox54.Controls.Add(Me.CheckBox615)
        Me.GroupBox54.Location = New System.Drawing.Point(3, 91)
        Me.GroupBox54.Name = "GroupBox54"
        Me.GroupBox54.Size = New System.Drawing.Size(421, 82)
        Me.GroupBox54.Text = "二星跨度"
        '
        'Button264
        '
        Me.Button264.Location = New System.Drawing.Point(6, 18)
        Me.Button264.Name = "Button264"
        Me.Button264.Size = New System.Drawing.Size(40, 23)
        Me.Button264.Text = "历史"
        '
        'CheckBox609
        '
        Me.CheckBox609.Location = New System.Drawing.Point(366, 45)
        Me.CheckBox609.Name = "CheckBox609"
        Me.CheckBox609.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox609.Text = "容错"
        '
        'Button96
        '
        Me.Button96.Location = New System.Drawing.Point(336, 45)
        Me.Button96.Name = "Button96"
        Me.Button96.Size = New System.Drawing.Size(27, 23)
        Me.Button96.Text = "全"
        '
        'CheckBox610
        '
        Me.CheckBox610.Location = New System.Drawing.Point(6, 45)
        Me.CheckBox610.Name = "CheckBox610"
        Me.CheckBox610.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox610.Text = "0"
        '
        'CheckBox611
        '
        Me.CheckBox611.Location = New System.Drawing.Point(138, 45)
        Me.CheckBox611.Name = "CheckBox611"
        Me.CheckBox611.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox611.Text = "4"
        '
        'CheckBox612
        '
        Me.CheckBox612.Location = New System.Drawing.Point(171, 45)
        Me.CheckBox612.Name = "CheckBox612"
        Me.CheckBox612.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox612.Text = "5"
        '
        'CheckBox614
        '
        Me.CheckBox614.Location = New System.Drawing.Point(204, 45)
        Me.CheckBox614.Name = "CheckBox614"
        Me.CheckBox614.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox614.Text = "6"
        '
        'CheckBox617
        '
        Me.CheckBox617.Location = New System.Drawing.Point(270, 45)
        Me.CheckBox617.Name = "CheckBox617"
        Me.CheckBox617.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox617.Text = "8"
        '
        'CheckBox613
        '
        Me.CheckBox613.Location = New System.Drawing.Point(105, 45)
        Me.CheckBox613.Name = "CheckBox613"
        Me.CheckBox613.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox613.Text = "3"
        '
        'CheckBox618
        '
        Me.CheckBox618.Location = New System.Drawing.Point(303, 45)
        Me.CheckBox618.Name = "CheckBox618"
        Me.CheckBox618.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox618.Text = "9"
        '
        'CheckBox619
        '
        Me.CheckBox619.Location = New System.Drawing.Point(237, 45)
        Me.CheckBox619.Name = "CheckBox619"
        Me.CheckBox619.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox619.Text = "7"
        '
        'CheckBox616
        '
        Me.CheckBox616.Location = New System.Drawing.Point(72, 45)
        Me.CheckBox616.Name = "CheckBox616"
        Me.CheckBox616.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox616.Text = "2"
        '
        'CheckBox615
        '
        Me.CheckBox615.Location = New System.Drawing.Point(39, 45)
        Me.CheckBox615.Name = "CheckBox615"
        Me.CheckBox615.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox615.Text = "1"
        '
        'GroupBox48
        '
        Me.GroupBox48.Controls.Add(Me.Button262)
        Me.GroupBox48.Controls.Add(Me.Button88)
        Me.GroupBox48.Controls.Add(Me.CheckBox483)
        Me.GroupBox48.Controls.Add(Me.CheckBox485)
        Me.GroupBox48.Controls.Add(Me.CheckBox489)
        Me.GroupBox48.Controls.Add(Me.CheckBox490)
        Me.GroupBox48.Controls.Add(Me.CheckBox493)
        Me.GroupBox48.Controls.Add(Me.CheckBox495)
        Me.GroupBox48.Controls.Add(Me.CheckBox497)
        Me.GroupBox48.Controls.Add(Me.CheckBox498)
        Me.GroupBox48.Controls.Add(Me.CheckBox509)
        Me.GroupBox48.Controls.Add(Me.CheckBox512)
        Me.GroupBox48.Controls.Add(Me.CheckBox525)
        Me.GroupBox48.Controls.Add(Me.CheckBox526)
        Me.GroupBox48.Controls.Add(Me.CheckBox527)
        Me.GroupBox48.Controls.Add(Me.CheckBox528)
        Me.GroupBox48.Controls.Add(Me.CheckBox529)
        Me.GroupBox48.Controls.Add(Me.CheckBox531)
        Me.GroupBox48.Controls.Add(Me.CheckBox532)
        Me.GroupBox48.Controls.Add(Me.CheckBox533)
        Me.GroupBox48.Controls.Add(Me.CheckBox534)
        Me.GroupBox48.Controls.Add(Me.CheckBox535)
        Me.GroupBox48.Location = New System.Drawing.Point(3, 179)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Size = New System.Drawing.Size(601, 104)
        Me.GroupBox48.Text = "二星和值"
        '
        'Button262
        '
        Me.Button262.Location = New System.Drawing.Point(6, 18)
        Me.Button262.Name = "Button262"
        Me.Button262.Size = New System.Drawing.Size(40, 23)
        Me.Button262.Text = "历史"
        '
        'Button88
        '
        Me.Button88.Location = New System.Drawing.Point(80, 67)
        Me.Button88.Name = "Button88"
        Me.Button88.Size = New System.Drawing.Size(27, 23)
        Me.Button88.Text = "全"
        '
        'CheckBox483
        '
        Me.CheckBox483.Location = New System.Drawing.Point(110, 67)
        Me.CheckBox483.Name = "CheckBox483"
        Me.CheckBox483.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox483.Text = "容错"
        '
        'CheckBox485
        '
        Me.CheckBox485.Location = New System.Drawing.Point(6, 45)
        Me.CheckBox485.Name = "CheckBox485"
        Me.CheckBox485.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox485.Text = "0"
        '
        'CheckBox489
        '
        Me.CheckBox489.Location = New System.Drawing.Point(39, 45)
        Me.CheckBox489.Name = "CheckBox489"
        Me.CheckBox489.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox489.Text = "1"
        '
        'CheckBox490
        '
        Me.CheckBox490.Location = New System.Drawing.Point(105, 45)
        Me.CheckBox490.Name = "CheckBox490"
        Me.CheckBox490.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox490.Text = "3"
        '
        'CheckBox493
        '
        Me.CheckBox493.Location = New System.Drawing.Point(204, 45)
        Me.CheckBox493.Name = "CheckBox493"
        Me.CheckBox493.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox493.Text = "6"
        '
        'CheckBox495
        '
        Me.CheckBox495.Location = New System.Drawing.Point(484, 45)
        Me.CheckBox495.Name = "CheckBox495"
        Me.CheckBox495.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox495.Text = "14"
        '
        'CheckBox497
        '
        Me.CheckBox497.Location = New System.Drawing.Point(6, 67)
        Me.CheckBox497.Name = "CheckBox497"
        Me.CheckBox497.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox497.Text = "17"
        '
        'CheckBox498
        '
        Me.CheckBox498.Location = New System.Drawing.Point(72, 45)
        Me.CheckBox498.Name = "CheckBox498"
        Me.CheckBox498.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox498.Text = "2"
        '
        'CheckBox509
        '
        Me.CheckBox509.Location = New System.Drawing.Point(558, 45)
        Me.CheckBox509.Name = "CheckBox509"
        Me.CheckBox509.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox509.Text = "16"
        '
        'CheckBox512
        '
        Me.CheckBox512.Location = New System.Drawing.Point(237, 45)
        Me.CheckBox512.Name = "CheckBox512"
        Me.CheckBox512.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox512.Text = "7"
        '
        'CheckBox525
        '
        Me.CheckBox525.Location = New System.Drawing.Point(447, 45)
        Me.CheckBox525.Name = "CheckBox525"
        Me.CheckBox525.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox525.Text = "13"
        '
        'CheckBox526
        '
        Me.CheckBox526.Location = New System.Drawing.Point(138, 45)
        Me.CheckBox526.Name = "CheckBox526"
        Me.CheckBox526.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox526.Text = "4"
        '
        'CheckBox527
        '
        Me.CheckBox527.Location = New System.Drawing.Point(171, 45)
        Me.CheckBox527.Name = "CheckBox527"
        Me.CheckBox527.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox527.Text = "5"
        '
        'CheckBox528
        '
        Me.CheckBox528.Location = New System.Drawing.Point(43, 67)
        Me.CheckBox528.Name = "CheckBox528"
        Me.CheckBox528.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox528.Text = "18"
        '
        'CheckBox529
        '
        Me.CheckBox529.Location = New System.Drawing.Point(336, 45)
        Me.CheckBox529.Name = "CheckBox529"
        Me.CheckBox529.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox529.Text = "10"
        '
        'CheckBox531
        '
        Me.CheckBox531.Location = New System.Drawing.Point(373, 45)
        Me.CheckBox531.Name = "CheckBox531"
        Me.CheckBox531.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox531.Text = "11"
        '
        'CheckBox532
        '
        Me.CheckBox532.Location = New System.Drawing.Point(521, 45)
        Me.CheckBox532.Name = "CheckBox532"
        Me.CheckBox532.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox532.Text = "15"
        '
        'CheckBox533
        '
        Me.CheckBox533.Location = New System.Drawing.Point(303, 45)
        Me.CheckBox533.Name = "CheckBox533"
        Me.CheckBox533.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox533.Text = "9"
        '
        'CheckBox534
        '
        Me.CheckBox534.Location = New System.Drawing.Point(270, 45)
        Me.CheckBox534.Name = "CheckBox534"
        Me.CheckBox534.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox534.Text = "8"
        '
        'CheckBox535
        '
        Me.CheckBox535.Location = New System.Drawing.Point(410, 45)
        Me.CheckBox535.Name = "CheckBox535"
        Me.CheckBox535.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox535.Text = "12"
        '
        'GroupBox49
        '
        Me.GroupBox49.Controls.Add(Me.Button263)
        Me.GroupBox49.Controls.Add(Me.Button89)
        Me.GroupBox49.Controls.Add(Me.CheckBox537)
        Me.GroupBox49.Controls.Add(Me.CheckBox538)
        Me.GroupBox49.Controls.Add(Me.CheckBox539)
        Me.GroupBox49.Controls.Add(Me.CheckBox540)
        Me.GroupBox49.Controls.Add(Me.CheckBox542)
        Me.GroupBox49.Controls.Add(Me.CheckBox543)
        Me.GroupBox49.Controls.Add(Me.CheckBox544)
        Me.GroupBox49.Controls.Add(Me.CheckBox545)
        Me.GroupBox49.Controls.Add(Me.CheckBox547)
        Me.GroupBox49.Controls.Add(Me.CheckBox548)
        Me.GroupBox49.Controls.Add(Me.CheckBox549)
        Me.GroupBox49.Location = New System.Drawing.Point(3, 289)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Size = New System.Drawing.Size(421, 82)
        Me.GroupBox49.Text = "二星和尾"
        '
        'Button263
        '
        Me.Button263.Location = New System.Drawing.Point(6, 18)
        Me.Button263.Name = "Button263"
        Me.Button263.Size = New System.Drawing.Size(40, 23)
        Me.Button263.Text = "历史"
        '
        'Button89
        '
        Me.Button89.Location = New System.Drawing.Point(336, 45)
        Me.Button89.Name = "Button89"
        Me.Button89.Size = New System.Drawing.Size(27, 23)
        Me.Button89.Text = "全"
        '
        'CheckBox537
        '
        Me.CheckBox537.Location = New System.Drawing.Point(366, 45)
        Me.CheckBox537.Name = "CheckBox537"
        Me.CheckBox537.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox537.Text = "容错"
        '
        'CheckBox538
        '
        Me.CheckBox538.Location = New System.Drawing.Point(72, 45)
        Me.CheckBox538.Name = "CheckBox538"
        Me.CheckBox538.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox538.Text = "2"
        '
        'CheckBox539
        '
        Me.CheckBox539.Location = New System.Drawing.Point(6, 45)
        Me.CheckBox539.Name = "CheckBox539"
        Me.CheckBox539.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox539.Text = "0"
        '
        'CheckBox540
        '
        Me.CheckBox540.Location = New System.Drawing.Point(39, 45)
        Me.CheckBox540.Name = "CheckBox540"
        Me.CheckBox540.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox540.Text = "1"
        '
        'CheckBox542
        '
        Me.CheckBox542.Location = New System.Drawing.Point(171, 45)
        Me.CheckBox542.Name = "CheckBox542"
        Me.CheckBox542.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox542.Text = "5"
        '
        'CheckBox543
        '
        Me.CheckBox543.Location = New System.Drawing.Point(204, 45)
        Me.CheckBox543.Name = "CheckBox543"
        Me.CheckBox543.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox543.Text = "6"
        '
        'CheckBox544
        '
        Me.CheckBox544.Location = New System.Drawing.Point(237, 45)
        Me.CheckBox544.Name = "CheckBox544"
        Me.CheckBox544.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox544.Text = "7"
        '
        'CheckBox545
        '
        Me.CheckBox545.Location = New System.Drawing.Point(105, 45)
        Me.CheckBox545.Name = "CheckBox545"
        Me.CheckBox545.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox545.Text = "3"
        '
        'CheckBox547
        '
        Me.CheckBox547.Location = New System.Drawing.Point(138, 45)
        Me.CheckBox547.Name = "CheckBox547"
        Me.CheckBox547.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox547.Text = "4"
        '
        'CheckBox548
        '
        Me.CheckBox548.Location = New System.Drawing.Point(270, 45)
        Me.CheckBox548.Name = "CheckBox548"
        Me.CheckBox548.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox548.Text = "8"
        '
        'CheckBox549
        '
        Me.CheckBox549.Location = New System.Drawing.Point(303, 45)
        Me.CheckBox549.Name = "CheckBox549"
        Me.CheckBox549.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox549.Text = "9"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label84)
        Me.TabPage6.Controls.Add(Me.GroupBox58)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.AutoScroll = True
        Me.TabPage6.Text = "二码组合"
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(3, 3)
        Me.Label84.Name = "Label84"
        Me.Label84.AutoSize = True
        Me.Label84.Text = ""
        '
        'GroupBox58
        '
        Me.GroupBox58.Controls.Add(Me.CheckBox720)
        Me.GroupBox58.Controls.Add(Me.CheckBox721)
        Me.GroupBox58.Controls.Add(Me.Button102)
        Me.GroupBox58.Controls.Add(Me.CheckBox722)
        Me.GroupBox58.Controls.Add(Me.CheckBox723)
        Me.GroupBox58.Controls.Add(Me.CheckBox724)
        Me.GroupBox58.Controls.Add(Me.CheckBox725)
        Me.GroupBox58.Controls.Add(Me.CheckBox726)
        Me.GroupBox58.Controls.Add(Me.CheckBox727)
        Me.GroupBox58.Controls.Add(Me.CheckBox728)
        Me.GroupBox58.Controls.Add(Me.CheckBox729)
        Me.GroupBox58.Controls.Add(Me.CheckBox730)
        Me.GroupBox58.Controls.Add(Me.CheckBox731)
        Me.GroupBox58.Controls.Add(Me.CheckBox732)
        Me.GroupBox58.Controls.Add(Me.CheckBox733)
        Me.GroupBox58.Controls.Add(Me.CheckBox734)
        Me.GroupBox58.Controls.Add(Me.CheckBox735)
        Me.GroupBox58.Controls.Add(Me.CheckBox736)
        Me.GroupBox58.Controls.Add(Me.CheckBox737)
        Me.GroupBox58.Controls.Add(Me.CheckBox738)
        Me.GroupBox58.Controls.Add(Me.CheckBox739)
        Me.GroupBox58.Controls.Add(Me.CheckBox740)
        Me.GroupBox58.Controls.Add(Me.CheckBox741)
        Me.GroupBox58.Controls.Add(Me.CheckBox742)
        Me.GroupBox58.Controls.Add(Me.CheckBox743)
        Me.GroupBox58.Controls.Add(Me.CheckBox744)
        Me.GroupBox58.Controls.Add(Me.CheckBox745)
        Me.GroupBox58.Controls.Add(Me.CheckBox746)
        Me.GroupBox58.Controls.Add(Me.CheckBox747)
        Me.GroupBox58.Controls.Add(Me.CheckBox748)
        Me.GroupBox58.Controls.Add(Me.CheckBox749)
        Me.GroupBox58.Controls.Add(Me.CheckBox750)
        Me.GroupBox58.Controls.Add(Me.CheckBox751)
        Me.GroupBox58.Controls.Add(Me.CheckBox752)
        Me.GroupBox58.Controls.Add(Me.CheckBox753)
        Me.GroupBox58.Controls.Add(Me.CheckBox754)
        Me.GroupBox58.Controls.Add(Me.CheckBox755)
        Me.GroupBox58.Controls.Add(Me.CheckBox756)
        Me.GroupBox58.Controls.Add(Me.CheckBox757)
        Me.GroupBox58.Controls.Add(Me.CheckBox758)
        Me.GroupBox58.Controls.Add(Me.CheckBox759)
        Me.GroupBox58.Controls.Add(Me.CheckBox760)
        Me.GroupBox58.Controls.Add(Me.CheckBox761)
        Me.GroupBox58.Controls.Add(Me.CheckBox762)
        Me.GroupBox58.Controls.Add(Me.CheckBox763)
        Me.GroupBox58.Controls.Add(Me.CheckBox764)
        Me.GroupBox58.Controls.Add(Me.CheckBox765)
        Me.GroupBox58.Controls.Add(Me.CheckBox766)
        Me.GroupBox58.Controls.Add(Me.CheckBox767)
        Me.GroupBox58.Controls.Add(Me.CheckBox768)
        Me.GroupBox58.Controls.Add(Me.CheckBox769)
        Me.GroupBox58.Controls.Add(Me.CheckBox770)
        Me.GroupBox58.Controls.Add(Me.CheckBox771)
        Me.GroupBox58.Controls.Add(Me.CheckBox772)
        Me.GroupBox58.Controls.Add(Me.CheckBox773)
        Me.GroupBox58.Controls.Add(Me.CheckBox774)
        Me.GroupBox58.Controls.Add(Me.CheckBox775)
        Me.GroupBox58.Location = New System.Drawing.Point(11, 3)
        Me.GroupBox58.Name = "GroupBox58"
        Me.GroupBox58.Size = New System.Drawing.Size(382, 165)
        Me.GroupBox58.Text = "二码组合"
        '
        'CheckBox720
        '
        Me.CheckBox720.Location = New System.Drawing.Point(221, 128)
        Me.CheckBox720.Name = "CheckBox720"
        Me.CheckBox720.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox720.Text = "容错"
        '
        'CheckBox721
        '
        Me.CheckBox721.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox721.Name = "CheckBox721"
        Me.CheckBox721.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox721.Text = "00"
        '
        'Button102
        '
        Me.Button102.Location = New System.Drawing.Point(191, 128)
        Me.Button102.Name = "Button102"
        Me.Button102.Size = New System.Drawing.Size(27, 23)
        Me.Button102.Text = "全"
        '
        'CheckBox722
        '
        Me.CheckBox722.Location = New System.Drawing.Point(6, 128)
        Me.CheckBox722.Name = "CheckBox722"
        Me.CheckBox722.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox722.Text = "78"
        '
        'CheckBox723
        '
        Me.CheckBox723.Location = New System.Drawing.Point(265, 40)
        Me.CheckBox723.Name = "CheckBox723"
        Me.CheckBox723.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox723.Text = "18"
        '
        'CheckBox724
        '
        Me.CheckBox724.Location = New System.Drawing.Point(80, 40)
        Me.CheckBox724.Name = "CheckBox724"
        Me.CheckBox724.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox724.Text = "13"
        '
        'CheckBox725
        '
        Me.CheckBox725.Location = New System.Drawing.Point(117, 106)
        Me.CheckBox725.Name = "CheckBox725"
        Me.CheckBox725.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox725.Text = "58"
        '
        'CheckBox726
        '
        Me.CheckBox726.Location = New System.Drawing.Point(339, 40)
        Me.CheckBox726.Name = "CheckBox726"
        Me.CheckBox726.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox726.Text = "22"
        '
        'CheckBox727
        '
        Me.CheckBox727.Location = New System.Drawing.Point(117, 128)
        Me.CheckBox727.Name = "CheckBox727"
        Me.CheckBox727.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox727.Text = "89"
        '
        'CheckBox728
        '
        Me.CheckBox728.Location = New System.Drawing.Point(228, 18)
        Me.CheckBox728.Name = "CheckBox728"
        Me.CheckBox728.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox728.Text = "06"
        '
        'CheckBox729
        '
        Me.CheckBox729.Location = New System.Drawing.Point(191, 106)
        Me.CheckBox729.Name = "CheckBox729"
        Me.CheckBox729.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox729.Text = "66"
        '
        'CheckBox730
        '
        Me.CheckBox730.Location = New System.Drawing.Point(191, 18)
        Me.CheckBox730.Name = "CheckBox730"
        Me.CheckBox730.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox730.Text = "05"
        '
        'CheckBox731
        '
        Me.CheckBox731.Location = New System.Drawing.Point(43, 128)
        Me.CheckBox731.Name = "CheckBox731"
        Me.CheckBox731.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox731.Text = "79"
        '
        'CheckBox732
        '
        Me.CheckBox732.Location = New System.Drawing.Point(43, 40)
        Me.CheckBox732.Name = "CheckBox732"
        Me.CheckBox732.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox732.Text = "12"
        '
        'CheckBox733
        '
        Me.CheckBox733.Location = New System.Drawing.Point(154, 106)
        Me.CheckBox733.Name = "CheckBox733"
        Me.CheckBox733.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox733.Text = "59"
        '
        'CheckBox734
        '
        Me.CheckBox734.Location = New System.Drawing.Point(228, 40)
        Me.CheckBox734.Name = "CheckBox734"
        Me.CheckBox734.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox734.Text = "17"
        '
        'CheckBox735
        '
        Me.CheckBox735.Location = New System.Drawing.Point(265, 106)
        Me.CheckBox735.Name = "CheckBox735"
        Me.CheckBox735.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox735.Text = "68"
        '
        'CheckBox736
        '
        Me.CheckBox736.Location = New System.Drawing.Point(117, 40)
        Me.CheckBox736.Name = "CheckBox736"
        Me.CheckBox736.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox736.Text = "14"
        '
        'CheckBox737
        '
        Me.CheckBox737.Location = New System.Drawing.Point(228, 106)
        Me.CheckBox737.Name = "CheckBox737"
        Me.CheckBox737.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox737.Text = "67"
        '
        'CheckBox738
        '
        Me.CheckBox738.Location = New System.Drawing.Point(191, 40)
        Me.CheckBox738.Name = "CheckBox738"
        Me.CheckBox738.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox738.Text = "16"
        '
        'CheckBox739
        '
        Me.CheckBox739.Location = New System.Drawing.Point(80, 128)
        Me.CheckBox739.Name = "CheckBox739"
        Me.CheckBox739.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox739.Text = "88"
        '
        'CheckBox740
        '
        Me.CheckBox740.Location = New System.Drawing.Point(6, 62)
        Me.CheckBox740.Name = "CheckBox740"
        Me.CheckBox740.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox740.Text = "23"
        '
        'CheckBox741
        '
        Me.CheckBox741.Location = New System.Drawing.Point(302, 106)
        Me.CheckBox741.Name = "CheckBox741"
        Me.CheckBox741.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox741.Text = "69"
        '
        'CheckBox742
        '
        Me.CheckBox742.Location = New System.Drawing.Point(265, 18)
        Me.CheckBox742.Name = "CheckBox742"
        Me.CheckBox742.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox742.Text = "07"
        '
        'CheckBox743
        '
        Me.CheckBox743.Location = New System.Drawing.Point(154, 128)
        Me.CheckBox743.Name = "CheckBox743"
        Me.CheckBox743.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox743.Text = "99"
        '
        'CheckBox744
        '
        Me.CheckBox744.Location = New System.Drawing.Point(6, 40)
        Me.CheckBox744.Name = "CheckBox744"
        Me.CheckBox744.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox744.Text = "11"
        '
        'CheckBox745
        '
        Me.CheckBox745.Location = New System.Drawing.Point(339, 106)
        Me.CheckBox745.Name = "CheckBox745"
        Me.CheckBox745.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox745.Text = "77"
        '
        'CheckBox746
        '
        Me.CheckBox746.Location = New System.Drawing.Point(80, 18)
        Me.CheckBox746.Name = "CheckBox746"
        Me.CheckBox746.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox746.Text = "02"
        '
        'CheckBox747
        '
        Me.CheckBox747.Location = New System.Drawing.Point(339, 84)
        Me.CheckBox747.Name = "CheckBox747"
        Me.CheckBox747.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox747.Text = "49"
        '
        'CheckBox748
        '
        Me.CheckBox748.Location = New System.Drawing.Point(302, 40)
        Me.CheckBox748.Name = "CheckBox748"
        Me.CheckBox748.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox748.Text = "19"
        '
        'CheckBox749
        '
        Me.CheckBox749.Location = New System.Drawing.Point(228, 62)
        Me.CheckBox749.Name = "CheckBox749"
        Me.CheckBox749.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox749.Text = "29"
        '
        'CheckBox750
        '
        Me.CheckBox750.Location = New System.Drawing.Point(339, 18)
        Me.CheckBox750.Name = "CheckBox750"
        Me.CheckBox750.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox750.Text = "09"
        '
        'CheckBox751
        '
        Me.CheckBox751.Location = New System.Drawing.Point(302, 62)
        Me.CheckBox751.Name = "CheckBox751"
        Me.CheckBox751.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox751.Text = "34"
        '
        'CheckBox752
        '
        Me.CheckBox752.Location = New System.Drawing.Point(154, 40)
        Me.CheckBox752.Name = "CheckBox752"
        Me.CheckBox752.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox752.Text = "15"
        '
        'CheckBox753
        '
        Me.CheckBox753.Location = New System.Drawing.Point(339, 62)
        Me.CheckBox753.Name = "CheckBox753"
        Me.CheckBox753.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox753.Text = "35"
        '
        'CheckBox754
        '
        Me.CheckBox754.Location = New System.Drawing.Point(43, 18)
        Me.CheckBox754.Name = "CheckBox754"
        Me.CheckBox754.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox754.Text = "01"
        '
        'CheckBox755
        '
        Me.CheckBox755.Location = New System.Drawing.Point(6, 106)
        Me.CheckBox755.Name = "CheckBox755"
        Me.CheckBox755.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox755.Text = "55"
        '
        'CheckBox756
        '
        Me.CheckBox756.Location = New System.Drawing.Point(117, 18)
        Me.CheckBox756.Name = "CheckBox756"
        Me.CheckBox756.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox756.Text = "03"
        '
        'CheckBox757
        '
        Me.CheckBox757.Location = New System.Drawing.Point(43, 62)
        Me.CheckBox757.Name = "CheckBox757"
        Me.CheckBox757.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox757.Text = "24"
        '
        'CheckBox758
        '
        Me.CheckBox758.Location = New System.Drawing.Point(302, 18)
        Me.CheckBox758.Name = "CheckBox758"
        Me.CheckBox758.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox758.Text = "08"
        '
        'CheckBox759
        '
        Me.CheckBox759.Location = New System.Drawing.Point(80, 62)
        Me.CheckBox759.Name = "CheckBox759"
        Me.CheckBox759.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox759.Text = "25"
        '
        'CheckBox760
        '
        Me.CheckBox760.Location = New System.Drawing.Point(154, 18)
        Me.CheckBox760.Name = "CheckBox760"
        Me.CheckBox760.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox760.Text = "04"
        '
        'CheckBox761
        '
        Me.CheckBox761.Location = New System.Drawing.Point(154, 62)
        Me.CheckBox761.Name = "CheckBox761"
        Me.CheckBox761.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox761.Text = "27"
        '
        'CheckBox762
        '
        Me.CheckBox762.Location = New System.Drawing.Point(43, 106)
        Me.CheckBox762.Name = "CheckBox762"
        Me.CheckBox762.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox762.Text = "56"
        '
        'CheckBox763
        '
        Me.CheckBox763.Location = New System.Drawing.Point(265, 62)
        Me.CheckBox763.Name = "CheckBox763"
        Me.CheckBox763.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox763.Text = "33"
        '
        'CheckBox764
        '
        Me.CheckBox764.Location = New System.Drawing.Point(80, 84)
        Me.CheckBox764.Name = "CheckBox764"
        Me.CheckBox764.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox764.Text = "38"
        '
        'CheckBox765
        '
        Me.CheckBox765.Location = New System.Drawing.Point(154, 84)
        Me.CheckBox765.Name = "CheckBox765"
        Me.CheckBox765.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox765.Text = "44"
        '
        'CheckBox766
        '
        Me.CheckBox766.Location = New System.Drawing.Point(80, 106)
        Me.CheckBox766.Name = "CheckBox766"
        Me.CheckBox766.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox766.Text = "57"
        '
        'CheckBox767
        '
        Me.CheckBox767.Location = New System.Drawing.Point(302, 84)
        Me.CheckBox767.Name = "CheckBox767"
        Me.CheckBox767.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox767.Text = "48"
        '
        'CheckBox768
        '
        Me.CheckBox768.Location = New System.Drawing.Point(43, 84)
        Me.CheckBox768.Name = "CheckBox768"
        Me.CheckBox768.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox768.Text = "37"
        '
        'CheckBox769
        '
        Me.CheckBox769.Location = New System.Drawing.Point(191, 62)
        Me.CheckBox769.Name = "CheckBox769"
        Me.CheckBox769.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox769.Text = "28"
        '
        'CheckBox770
        '
        Me.CheckBox770.Location = New System.Drawing.Point(117, 62)
        Me.CheckBox770.Name = "CheckBox770"
        Me.CheckBox770.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox770.Text = "26"
        '
        'CheckBox771
        '
        Me.CheckBox771.Location = New System.Drawing.Point(265, 84)
        Me.CheckBox771.Name = "CheckBox771"
        Me.CheckBox771.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox771.Text = "47"
        '
        'CheckBox772
        '
        Me.CheckBox772.Location = New System.Drawing.Point(228, 84)
        Me.CheckBox772.Name = "CheckBox772"
        Me.CheckBox772.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox772.Text = "46"
        '
        'CheckBox773
        '
        Me.CheckBox773.Location = New System.Drawing.Point(117, 84)
        Me.CheckBox773.Name = "CheckBox773"
        Me.CheckBox773.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox773.Text = "39"
        '
        'CheckBox774
        '
        Me.CheckBox774.Location = New System.Drawing.Point(6, 84)
        Me.CheckBox774.Name = "CheckBox774"
        Me.CheckBox774.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox774.Text = "36"
        '
        'CheckBox775
        '
        Me.CheckBox775.Location = New System.Drawing.Point(191, 84)
        Me.CheckBox775.Name = "CheckBox775"
        Me.CheckBox775.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox775.Text = "45"
        '
        'TabPage31
        '
        Me.TabPage31.Controls.Add(Me.Button305)
        Me.TabPage31.Controls.Add(Me.RadioButton54)
        Me.TabPage31.Controls.Add(Me.RadioButton55)
        Me.TabPage31.Controls.Add(Me.Label300)
        Me.TabPage31.Controls.Add(Me.Button302)
        Me.TabPage31.Controls.Add(Me.Label301)
        Me.TabPage31.Controls.Add(Me.Button303)
        Me.TabPage31.Controls.Add(Me.Button304)
        Me.TabPage31.Controls.Add(Me.Label303)
        Me.TabPage31.Controls.Add(Me.CheckBox654)
        Me.TabPage31.Controls.Add(Me.CheckBox655)
        Me.TabPage31.Controls.Add(Me.Button306)
        Me.TabPage31.Controls.Add(Me.Label304)
        Me.TabPage31.Controls.Add(Me.Label305)
        Me.TabPage31.Controls.Add(Me.Button307)
        Me.TabPage31.Controls.Add(Me.Button308)
        Me.TabPage31.Controls.Add(Me.CheckBox656)
        Me.TabPage31.Controls.Add(Me.Button310)
        Me.TabPage31.Controls.Add(Me.Label306)
        Me.TabPage31.Controls.Add(Me.Button313)
        Me.TabPage31.Controls.Add(Me.Button314)
        Me.TabPage31.Controls.Add(Me.Button316)
        Me.TabPage31.Controls.Add(Me.Button317)
        Me.TabPage31.Controls.Add(Me.Button318)
        Me.TabPage31.Controls.Add(Me.Button319)
        Me.TabPage31.Controls.Add(Me.Button321)
        Me.TabPage31.Controls.Add(Me.Button322)
        Me.TabPage31.Controls.Add(Me.Button324)
        Me.TabPage31.Controls.Add(Me.Button325)
        Me.TabPage31.Controls.Add(Me.Button328)
        Me.TabPage31.Controls.Add(Me.Button329)
        Me.TabPage31.Controls.Add(Me.Button330)
        Me.TabPage31.Controls.Add(Me.Button331)
        Me.TabPage31.Controls.Add(Me.Button333)
        Me.TabPage31.Controls.Add(Me.Button334)
        Me.TabPage31.Controls.Add(Me.Button335)
        Me.TabPage31.Controls.Add(Me.Button337)
        Me.TabPage31.Controls.Add(Me.Button338)
        Me.TabPage31.Controls.Add(Me.Button300)
        Me.TabPage31.Controls.Add(Me.GroupBox95)
        Me.TabPage31.Controls.Add(Me.Dgw_2xcuwei)
        Me.TabPage31.Controls.Add(Me.CheckBox605)
        Me.TabPage31.Name = "TabPage31"
        Me.TabPage31.AutoScroll = True
        Me.TabPage31.Text = "定位组合"
        '
        'Button305
        '
        Me.Button305.Location = New System.Drawing.Point(3, 3)
        Me.Button305.Name = "Button305"
        Me.Button305.Size = New System.Drawing.Size(40, 23)
        Me.Button305.Text = "清空"
        '
        'RadioButton54
        '
        Me.RadioButton54.Location = New System.Drawing.Point(47, 3)
        Me.RadioButton54.Name = "RadioButton54"
        Me.RadioButton54.Size = New System.Drawing.Size(54, 18)
        Me.RadioButton54.Text = "定(D)"
        '
        'RadioButton55
        '
        Me.RadioButton55.Location = New System.Drawing.Point(105, 3)
        Me.RadioButton55.Name = "RadioButton55"
        Me.RadioButton55.Size = New System.Drawing.Size(54, 18)
        Me.RadioButton55.Text = "杀(K)"
        '
        'Label300
        '
        Me.Label300.Location = New System.Drawing.Point(163, 3)
        Me.Label300.Name = "Label300"
        Me.Label300.AutoSize = True
        Me.Label300.Text = ""
        '
        'Button302
        '
        Me.Button302.Location = New System.Drawing.Point(171, 3)
        Me.Button302.Name = "Button302"
        Me.Button302.Size = New System.Drawing.Size(40, 23)
        Me.Button302.Text = "清空"
        '
        'Label301
        '
        Me.Label301.Location = New System.Drawing.Point(215, 3)
        Me.Label301.Name = "Label301"
        Me.Label301.AutoSize = True
        Me.Label301.Text = ""
        '
        'Button303
        '
        Me.Button303.Location = New System.Drawing.Point(223, 3)
        Me.Button303.Name = "Button303"
        Me.Button303.Size = New System.Drawing.Size(40, 23)
        Me.Button303.Text = "替换"
        '
        'Button304
        '
        Me.Button304.Location = New System.Drawing.Point(267, 3)
        Me.Button304.Name = "Button304"
        Me.Button304.Size = New System.Drawing.Size(40, 23)
        Me.Button304.Text = "添加"
        '
        'Label303
        '
        Me.Label303.Location = New System.Drawing.Point(311, 3)
        Me.Label303.Name = "Label303"
        Me.Label303.AutoSize = True
        Me.Label303.Text = ""
        '
        'CheckBox654
        '
        Me.CheckBox654.Location = New System.Drawing.Point(3, 272)
        Me.CheckBox654.Name = "CheckBox654"
        Me.CheckBox654.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox654.Text = "0"
        '
        'CheckBox655
        '
        Me.CheckBox655.Location = New System.Drawing.Point(36, 272)
        Me.CheckBox655.Name = "CheckBox655"
        Me.CheckBox655.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox655.Text = "1"
        '
        'Button306
        '
        Me.Button306.Location = New System.Drawing.Point(273, 245)
        Me.Button306.Name = "Button306"
        Me.Button306.Size = New System.Drawing.Size(27, 23)
        Me.Button306.Text = "全"
        '
        'Label304
        '
        Me.Label304.Location = New System.Drawing.Point(319, 3)
        Me.Label304.Name = "Label304"
        Me.Label304.AutoSize = True
        Me.Label304.Text = ""
        '
        'Label305
        '
        Me.Label305.Location = New System.Drawing.Point(327, 3)
        Me.Label305.Name = "Label305"
        Me.Label305.AutoSize = True
        Me.Label305.Text = ""
        '
        'Button307
        '
        Me.Button307.Location = New System.Drawing.Point(102, 272)
        Me.Button307.Name = "Button307"
        Me.Button307.Size = New System.Drawing.Size(27, 23)
        Me.Button307.Text = "全"
        '
        'Button308
        '
        Me.Button308.Location = New System.Drawing.Point(303, 245)
        Me.Button308.Name = "Button308"
        Me.Button308.Size = New System.Drawing.Size(27, 23)
        Me.Button308.Text = "全"
        '
        'CheckBox656
        '
        Me.CheckBox656.Location = New System.Drawing.Point(69, 272)
        Me.CheckBox656.Name = "CheckBox656"
        Me.CheckBox656.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox656.Text = "2"
        '
        'Button310
        '
        Me.Button310.Location = New System.Drawing.Point(192, 245)
        Me.Button310.Name = "Button310"
        Me.Button310.Size = New System.Drawing.Size(24, 23)
        Me.Button310.Text = "7"
        Me.Button310.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Label306
        '
        Me.Label306.Location = New System.Drawing.Point(335, 3)
        Me.Label306.Name = "Label306"
        Me.Label306.AutoSize = True
        Me.Label306.Text = ""
        '
        'Button313
        '
        Me.Button313.Location = New System.Drawing.Point(3, 218)
        Me.Button313.Name = "Button313"
        Me.Button313.Size = New System.Drawing.Size(24, 23)
        Me.Button313.Text = "0"
        Me.Button313.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button314
        '
        Me.Button314.Location = New System.Drawing.Point(84, 218)
        Me.Button314.Name = "Button314"
        Me.Button314.Size = New System.Drawing.Size(24, 23)
        Me.Button314.Text = "3"
        Me.Button314.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button316
        '
        Me.Button316.Location = New System.Drawing.Point(138, 245)
        Me.Button316.Name = "Button316"
        Me.Button316.Size = New System.Drawing.Size(24, 23)
        Me.Button316.Text = "5"
        Me.Button316.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button317
        '
        Me.Button317.Location = New System.Drawing.Point(84, 245)
        Me.Button317.Name = "Button317"
        Me.Button317.Size = New System.Drawing.Size(24, 23)
        Me.Button317.Text = "3"
        Me.Button317.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button318
        '
        Me.Button318.Location = New System.Drawing.Point(111, 245)
        Me.Button318.Name = "Button318"
        Me.Button318.Size = New System.Drawing.Size(24, 23)
        Me.Button318.Text = "4"
        Me.Button318.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button319
        '
        Me.Button319.Location = New System.Drawing.Point(192, 218)
        Me.Button319.Name = "Button319"
        Me.Button319.Size = New System.Drawing.Size(24, 23)
        Me.Button319.Text = "7"
        Me.Button319.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button321
        '
        Me.Button321.Location = New System.Drawing.Point(219, 245)
        Me.Button321.Name = "Button321"
        Me.Button321.Size = New System.Drawing.Size(24, 23)
        Me.Button321.Text = "8"
        Me.Button321.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button322
        '
        Me.Button322.Location = New System.Drawing.Point(57, 245)
        Me.Button322.Name = "Button322"
        Me.Button322.Size = New System.Drawing.Size(24, 23)
        Me.Button322.Text = "2"
        Me.Button322.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button324
        '
        Me.Button324.Location = New System.Drawing.Point(30, 245)
        Me.Button324.Name = "Button324"
        Me.Button324.Size = New System.Drawing.Size(24, 23)
        Me.Button324.Text = "1"
        Me.Button324.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button325
        '
        Me.Button325.Location = New System.Drawing.Point(30, 218)
        Me.Button325.Name = "Button325"
        Me.Button325.Size = New System.Drawing.Size(24, 23)
        Me.Button325.Text = "1"
        Me.Button325.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button328
        '
        Me.Button328.Location = New System.Drawing.Point(3, 245)
        Me.Button328.Name = "Button328"
        Me.Button328.Size = New System.Drawing.Size(24, 23)
        Me.Button328.Text = "0"
        Me.Button328.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button329
        '
        Me.Button329.Location = New System.Drawing.Point(219, 218)
        Me.Button329.Name = "Button329"
        Me.Button329.Size = New System.Drawing.Size(24, 23)
        Me.Button329.Text = "8"
        Me.Button329.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button330
        '
        Me.Button330.Location = New System.Drawing.Point(165, 245)
        Me.Button330.Name = "Button330"
        Me.Button330.Size = New System.Drawing.Size(24, 23)
        Me.Button330.Text = "6"
        Me.Button330.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button331
        '
        Me.Button331.Location = New System.Drawing.Point(246, 245)
        Me.Button331.Name = "Button331"
        Me.Button331.Size = New System.Drawing.Size(24, 23)
        Me.Button331.Text = "9"
        Me.Button331.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button333
        '
        Me.Button333.Location = New System.Drawing.Point(57, 218)
        Me.Button333.Name = "Button333"
        Me.Button333.Size = New System.Drawing.Size(24, 23)
        Me.Button333.Text = "2"
        Me.Button333.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button334
        '
        Me.Button334.Location = New System.Drawing.Point(111, 218)
        Me.Button334.Name = "Button334"
        Me.Button334.Size = New System.Drawing.Size(24, 23)
        Me.Button334.Text = "4"
        Me.Button334.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button335
        '
        Me.Button335.Location = New System.Drawing.Point(246, 218)
        Me.Button335.Name = "Button335"
        Me.Button335.Size = New System.Drawing.Size(24, 23)
        Me.Button335.Text = "9"
        Me.Button335.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button337
        '
        Me.Button337.Location = New System.Drawing.Point(165, 218)
        Me.Button337.Name = "Button337"
        Me.Button337.Size = New System.Drawing.Size(24, 23)
        Me.Button337.Text = "6"
        Me.Button337.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button338
        '
        Me.Button338.Location = New System.Drawing.Point(138, 218)
        Me.Button338.Name = "Button338"
        Me.Button338.Size = New System.Drawing.Size(24, 23)
        Me.Button338.Text = "5"
        Me.Button338.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button300
        '
        Me.Button300.Location = New System.Drawing.Point(343, 3)
        Me.Button300.Name = "Button300"
        Me.Button300.Size = New System.Drawing.Size(66, 23)
        Me.Button300.Text = "删除所选"
        '
        'GroupBox95
        '
        Me.GroupBox95.Controls.Add(Me.Button301)
        Me.GroupBox95.Controls.Add(Me.CheckBox649)
        Me.GroupBox95.Controls.Add(Me.CheckBox650)
        Me.GroupBox95.Controls.Add(Me.CheckBox651)
        Me.GroupBox95.Controls.Add(Me.CheckBox652)
        Me.GroupBox95.Controls.Add(Me.CheckBox653)
        Me.GroupBox95.Location = New System.Drawing.Point(413, 3)
        Me.GroupBox95.Name = "GroupBox95"
        Me.GroupBox95.Size = New System.Drawing.Size(207, 55)
        Me.GroupBox95.Text = "定位容错"
        '
        'Button301
        '
        Me.Button301.Location = New System.Drawing.Point(171, 18)
        Me.Button301.Name = "Button301"
        Me.Button301.Size = New System.Drawing.Size(27, 23)
        Me.Button301.Text = "全"
        '
        'CheckBox649
        '
        Me.CheckBox649.Location = New System.Drawing.Point(138, 18)
        Me.CheckBox649.Name = "CheckBox649"
        Me.CheckBox649.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox649.Text = "4"
        '
        'CheckBox650
        '
        Me.CheckBox650.Location = New System.Drawing.Point(105, 18)
        Me.CheckBox650.Name = "CheckBox650"
        Me.CheckBox650.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox650.Text = "3"
        '
        'CheckBox651
        '
        Me.CheckBox651.Location = New System.Drawing.Point(72, 18)
        Me.CheckBox651.Name = "CheckBox651"
        Me.CheckBox651.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox651.Text = "2"
        '
        'CheckBox652
        '
        Me.CheckBox652.Location = New System.Drawing.Point(39, 18)
        Me.CheckBox652.Name = "CheckBox652"
        Me.CheckBox652.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox652.Text = "1"
        '
        'CheckBox653
        '
        Me.CheckBox653.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox653.Name = "CheckBox653"
        Me.CheckBox653.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox653.Text = "0"
        '
        'Dgw_2xcuwei
        '
        Me.Dgw_2xcuwei.Location = New System.Drawing.Point(3, 64)
        Me.Dgw_2xcuwei.Name = "Dgw_2xcuwei"
        Me.Dgw_2xcuwei.Size = New System.Drawing.Size(350, 150)
        Me.Dgw_2xcuwei.AllowUserToAddRows = False
        Me.Dgw_2xcuwei.RowHeadersVisible = False
        Me.Dgw_2xcuwei.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgw_2xcuwei.ColumnCount = 5
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.GroupBox63)
        Me.TabPage8.Controls.Add(Me.GroupBox64)
        Me.TabPage8.Controls.Add(Me.GroupBox65)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.AutoScroll = True
        Me.TabPage8.Text = "文件交集"
        '
        'GroupBox63
        '
        Me.GroupBox63.Controls.Add(Me.Label100)
        Me.GroupBox63.Controls.Add(Me.Label101)
        Me.GroupBox63.Controls.Add(Me.Dgw_2xmeg)
        Me.GroupBox63.Controls.Add(Me.Label102)
        Me.GroupBox63.Controls.Add(Me.Button114)
        Me.GroupBox63.Controls.Add(Me.Label103)
        Me.GroupBox63.Controls.Add(Me.Button115)
        Me.GroupBox63.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox63.Name = "GroupBox63"
        Me.GroupBox63.Size = New System.Drawing.Size(452, 178)
        Me.GroupBox63.Text = "文件合并"
        '
        'Label100
        '
        Me.Label100.Location = New System.Drawing.Point(6, 18)
        Me.Label100.Name = "Label100"
        Me.Label100.AutoSize = True
        Me.Label100.Text = ""
        '
        'Label101
        '
        Me.Label101.Location = New System.Drawing.Point(14, 18)
        Me.Label101.Name = "Label101"
        Me.Label101.AutoSize = True
        Me.Label101.Text = ""
        '
        'Dgw_2xmeg
        '
        Me.Dgw_2xmeg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13})
        Me.Dgw_2xmeg.Location = New System.Drawing.Point(78, 18)
        Me.Dgw_2xmeg.Name = "Dgw_2xmeg"
        Me.Dgw_2xmeg.Size = New System.Drawing.Size(260, 150)
        Me.Dgw_2xmeg.AllowUserToAddRows = False
        Me.Dgw_2xmeg.RowHeadersVisible = False
        Me.Dgw_2xmeg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Label102
        '
        Me.Label102.Location = New System.Drawing.Point(342, 18)
        Me.Label102.Name = "Label102"
        Me.Label102.AutoSize = True
        Me.Label102.Text = ""
        '
        'Button114
        '
        Me.Button114.Location = New System.Drawing.Point(350, 18)
        Me.Button114.Name = "Button114"
        Me.Button114.Size = New System.Drawing.Size(40, 23)
        Me.Button114.Text = "导入"
        '
        'Label103
        '
        Me.Label103.Location = New System.Drawing.Point(394, 18)
        Me.Label103.Name = "Label103"
        Me.Label103.AutoSize = True
        Me.Label103.Text = ""
        '
        'Button115
        '
        Me.Button115.Location = New System.Drawing.Point(402, 18)
        Me.Button115.Name = "Button115"
        Me.Button115.Size = New System.Drawing.Size(40, 23)
        Me.Button115.Text = "清空"
        '
        'GroupBox64
        '
        Me.GroupBox64.Controls.Add(Me.Label104)
        Me.GroupBox64.Controls.Add(Me.Label105)
        Me.GroupBox64.Controls.Add(Me.Dgw_2xsv)
        Me.GroupBox64.Controls.Add(Me.Label106)
        Me.GroupBox64.Controls.Add(Me.Button116)
        Me.GroupBox64.Controls.Add(Me.Label110)
        Me.GroupBox64.Controls.Add(Me.Button117)
        Me.GroupBox64.Location = New System.Drawing.Point(3, 187)
        Me.GroupBox64.Name = "GroupBox64"
        Me.GroupBox64.Size = New System.Drawing.Size(452, 178)
        Me.GroupBox64.Text = "保留交集"
        '
        'Label104
        '
        Me.Label104.Location = New System.Drawing.Point(6, 18)
        Me.Label104.Name = "Label104"
        Me.Label104.AutoSize = True
        Me.Label104.Text = ""
        '
        'Label105
        '
        Me.Label105.Location = New System.Drawing.Point(70, 18)
        Me.Label105.Name = "Label105"
        Me.Label105.AutoSize = True
        Me.Label105.Text = ""
        '
        'Dgw_2xsv
        '
        Me.Dgw_2xsv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15})
        Me.Dgw_2xsv.Location = New System.Drawing.Point(78, 18)
        Me.Dgw_2xsv.Name = "Dgw_2xsv"
        Me.Dgw_2xsv.Size = New System.Drawing.Size(260, 150)
        Me.Dgw_2xsv.AllowUserToAddRows = False
        Me.Dgw_2xsv.RowHeadersVisible = False
        Me.Dgw_2xsv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Label106
        '
        Me.Label106.Location = New System.Drawing.Point(342, 18)
        Me.Label106.Name = "Label106"
        Me.Label106.AutoSize = True
        Me.Label106.Text = ""
        '
        'Button116
        '
        Me.Button116.Location = New System.Drawing.Point(350, 18)
        Me.Button116.Name = "Button116"
        Me.Button116.Size = New System.Drawing.Size(40, 23)
        Me.Button116.Text = "导入"
        '
        'Label110
        '
        Me.Label110.Location = New System.Drawing.Point(394, 18)
        Me.Label110.Name = "Label110"
        Me.Label110.AutoSize = True
        Me.Label110.Text = ""
        '
        'Button117
        '
        Me.Button117.Location = New System.Drawing.Point(402, 18)
        Me.Button117.Name = "Button117"
        Me.Button117.Size = New System.Drawing.Size(40, 23)
        Me.Button117.Text = "清空"
        '
        'GroupBox65
        '
        Me.GroupBox65.Controls.Add(Me.Label111)
        Me.GroupBox65.Controls.Add(Me.Label112)
        Me.GroupBox65.Controls.Add(Me.Dgw_2xdel)
        Me.GroupBox65.Controls.Add(Me.Button118)
        Me.GroupBox65.Controls.Add(Me.Button119)
        Me.GroupBox65.Controls.Add(Me.Label113)
        Me.GroupBox65.Controls.Add(Me.Label114)
        Me.GroupBox65.Location = New System.Drawing.Point(3, 371)
        Me.GroupBox65.Name = "GroupBox65"
        Me.GroupBox65.Size = New System.Drawing.Size(452, 178)
        Me.GroupBox65.Text = "排除号码"
        '
        'Label111
        '
        Me.Label111.Location = New System.Drawing.Point(6, 18)
        Me.Label111.Name = "Label111"
        Me.Label111.AutoSize = True
        Me.Label111.Text = ""
        '
        'Label112
        '
        Me.Label112.Location = New System.Drawing.Point(70, 18)
        Me.Label112.Name = "Label112"
        Me.Label112.AutoSize = True
        Me.Label112.Text = ""
        '
        'Dgw_2xdel
        '
        Me.Dgw_2xdel.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17})
        Me.Dgw_2xdel.Location = New System.Drawing.Point(78, 18)
        Me.Dgw_2xdel.Name = "Dgw_2xdel"
        Me.Dgw_2xdel.Size = New System.Drawing.Size(260, 150)
        Me.Dgw_2xdel.AllowUserToAddRows = False
        Me.Dgw_2xdel.RowHeadersVisible = False
        Me.Dgw_2xdel.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Button118
        '
        Me.Button118.Location = New System.Drawing.Point(342, 18)
        Me.Button118.Name = "Button118"
        Me.Button118.Size = New System.Drawing.Size(40, 23)
        Me.Button118.Text = "导入"
        '
        'Button119
        '
        Me.Button119.Location = New System.Drawing.Point(386, 18)
        Me.Button119.Name = "Button119"
        Me.Button119.Size = New System.Drawing.Size(40, 23)
        Me.Button119.Text = "清空"
        '
        'Label113
        '
        Me.Label113.Location = New System.Drawing.Point(430, 18)
        Me.Label113.Name = "Label113"
        Me.Label113.AutoSize = True
        Me.Label113.Text = ""
        '
        'Label114
        '
        Me.Label114.Location = New System.Drawing.Point(438, 18)
        Me.Label114.Name = "Label114"
        Me.Label114.AutoSize = True
        Me.Label114.Text = ""
        '
        'TabPage30
        '
        Me.TabPage30.Controls.Add(Me.GroupBox93)
        Me.TabPage30.Controls.Add(Me.GroupBox56)
        Me.TabPage30.Name = "TabPage30"
        Me.TabPage30.AutoScroll = True
        Me.TabPage30.Text = "号码转换"
        '
        'GroupBox93
        '
        Me.GroupBox93.Controls.Add(Me.GroupBox94)
        Me.GroupBox93.Controls.Add(Me.Label299)
        Me.GroupBox93.Controls.Add(Me.Button299)
        Me.GroupBox93.Controls.Add(Me.Dgw_cov52)
        Me.GroupBox93.Controls.Add(Me.Label298)
        Me.GroupBox93.Controls.Add(Me.Label292)
        Me.GroupBox93.Controls.Add(Me.Label293)
        Me.GroupBox93.Controls.Add(Me.Button297)
        Me.GroupBox93.Controls.Add(Me.Button296)
        Me.GroupBox93.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox93.Name = "GroupBox93"
        Me.GroupBox93.Size = New System.Drawing.Size(604, 207)
        Me.GroupBox93.Text = "五码转二码"
        '
        'GroupBox94
        '
        Me.GroupBox94.Controls.Add(Me.CheckBox648)
        Me.GroupBox94.Controls.Add(Me.CheckBox647)
        Me.GroupBox94.Controls.Add(Me.CheckBox646)
        Me.GroupBox94.Controls.Add(Me.CheckBox645)
        Me.GroupBox94.Controls.Add(Me.CheckBox644)
        Me.GroupBox94.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox94.Name = "GroupBox94"
        Me.GroupBox94.Size = New System.Drawing.Size(192, 50)
        Me.GroupBox94.Text = "取位"
        '
        'Label299
        '
        Me.Label299.Location = New System.Drawing.Point(202, 18)
        Me.Label299.Name = "Label299"
        Me.Label299.AutoSize = True
        Me.Label299.Text = ""
        '
        'CheckBox648
        '
        Me.CheckBox648.Location = New System.Drawing.Point(150, 18)
        Me.CheckBox648.Name = "CheckBox648"
        Me.CheckBox648.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox648.Text = "个"
        '
        'CheckBox647
        '
        Me.CheckBox647.Location = New System.Drawing.Point(114, 18)
        Me.CheckBox647.Name = "CheckBox647"
        Me.CheckBox647.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox647.Text = "十"
        '
        'CheckBox646
        '
        Me.CheckBox646.Location = New System.Drawing.Point(78, 18)
        Me.CheckBox646.Name = "CheckBox646"
        Me.CheckBox646.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox646.Text = "百"
        '
        'CheckBox645
        '
        Me.CheckBox645.Location = New System.Drawing.Point(42, 18)
        Me.CheckBox645.Name = "CheckBox645"
        Me.CheckBox645.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox645.Text = "千"
        '
        'CheckBox644
        '
        Me.CheckBox644.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox644.Name = "CheckBox644"
        Me.CheckBox644.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox644.Text = "万"
        '
        'Button299
        '
        Me.Button299.Location = New System.Drawing.Point(210, 18)
        Me.Button299.Name = "Button299"
        Me.Button299.Size = New System.Drawing.Size(40, 23)
        Me.Button299.Text = "转换"
        '
        'Dgw_cov52
        '
        Me.Dgw_cov52.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn86, Me.DataGridViewTextBoxColumn87})
        Me.Dgw_cov52.Location = New System.Drawing.Point(254, 18)
        Me.Dgw_cov52.Name = "Dgw_cov52"
        Me.Dgw_cov52.Size = New System.Drawing.Size(260, 150)
        Me.Dgw_cov52.AllowUserToAddRows = False
        Me.Dgw_cov52.RowHeadersVisible = False
        Me.Dgw_cov52.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Label298
        '
        Me.Label298.Location = New System.Drawing.Point(518, 18)
        Me.Label298.Name = "Label298"
        Me.Label298.AutoSize = True
        Me.Label298.Text = ""
        '
        'Label292
        '
        Me.Label292.Location = New System.Drawing.Point(526, 18)
        Me.Label292.Name = "Label292"
        Me.Label292.AutoSize = True
        Me.Label292.Text = ""
        '
        'Label293
        '
        Me.Label293.Location = New System.Drawing.Point(590, 18)
        Me.Label293.Name = "Label293"
        Me.Label293.AutoSize = True
        Me.Label293.Text = ""
        '
        'Button297
        '
        Me.Button297.Location = New System.Drawing.Point(6, 174)
        Me.Button297.Name = "Button297"
        Me.Button297.Size = New System.Drawing.Size(40, 23)
        Me.Button297.Text = "导入"
        '
        'Button296
        '
        Me.Button296.Location = New System.Drawing.Point(50, 174)
        Me.Button296.Name = "Button296"
        Me.Button296.Size = New System.Drawing.Size(40, 23)
        Me.Button296.Text = "清空"
        '
        'GroupBox56
        '
        Me.GroupBox56.Controls.Add(Me.GroupBox92)
        Me.GroupBox56.Location = New System.Drawing.Point(3, 216)
        Me.GroupBox56.Name = "GroupBox56"
        Me.GroupBox56.Size = New System.Drawing.Size(386, 235)
        Me.GroupBox56.Text = "三码转二码"
        '
        'GroupBox92
        '
        Me.GroupBox92.Controls.Add(Me.Button298)
        Me.GroupBox92.Controls.Add(Me.RadioButton51)
        Me.GroupBox92.Controls.Add(Me.RadioButton52)
        Me.GroupBox92.Controls.Add(Me.RadioButton53)
        Me.GroupBox92.Controls.Add(Me.Label245)
        Me.GroupBox92.Controls.Add(Me.Label291)
        Me.GroupBox92.Controls.Add(Me.Button295)
        Me.GroupBox92.Controls.Add(Me.Button294)
        Me.GroupBox92.Controls.Add(Me.Dgw_cov32)
        Me.GroupBox92.Controls.Add(Me.Label244)
        Me.GroupBox92.Controls.Add(Me.Label61)
        Me.GroupBox92.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox92.Name = "GroupBox92"
        Me.GroupBox92.Size = New System.Drawing.Size(370, 207)
        Me.GroupBox92.Text = ""
        '
        'Button298
        '
        Me.Button298.Location = New System.Drawing.Point(6, 18)
        Me.Button298.Name = "Button298"
        Me.Button298.Size = New System.Drawing.Size(40, 23)
        Me.Button298.Text = "转换"
        '
        'RadioButton51
        '
        Me.RadioButton51.Location = New System.Drawing.Point(50, 18)
        Me.RadioButton51.Name = "RadioButton51"
        Me.RadioButton51.Size = New System.Drawing.Size(66, 18)
        Me.RadioButton51.Text = "百/十位"
        '
        'RadioButton52
        '
        Me.RadioButton52.Location = New System.Drawing.Point(120, 18)
        Me.RadioButton52.Name = "RadioButton52"
        Me.RadioButton52.Size = New System.Drawing.Size(66, 18)
        Me.RadioButton52.Text = "十/个位"
        '
        'RadioButton53
        '
        Me.RadioButton53.Location = New System.Drawing.Point(190, 18)
        Me.RadioButton53.Name = "RadioButton53"
        Me.RadioButton53.Size = New System.Drawing.Size(66, 18)
        Me.RadioButton53.Text = "百/个位"
        '
        'Label245
        '
        Me.Label245.Location = New System.Drawing.Point(260, 18)
        Me.Label245.Name = "Label245"
        Me.Label245.AutoSize = True
        Me.Label245.Text = ""
        '
        'Label291
        '
        Me.Label291.Location = New System.Drawing.Point(268, 18)
        Me.Label291.Name = "Label291"
        Me.Label291.AutoSize = True
        Me.Label291.Text = ""
        '
        'Button295
        '
        Me.Button295.Location = New System.Drawing.Point(276, 18)
        Me.Button295.Name = "Button295"
        Me.Button295.Size = New System.Drawing.Size(40, 23)
        Me.Button295.Text = "清空"
        '
        'Button294
        '
        Me.Button294.Location = New System.Drawing.Point(320, 18)
        Me.Button294.Name = "Button294"
        Me.Button294.Size = New System.Drawing.Size(40, 23)
        Me.Button294.Text = "导入"
        '
        'Dgw_cov32
        '
        Me.Dgw_cov32.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn84, Me.DataGridViewTextBoxColumn85})
        Me.Dgw_cov32.Location = New System.Drawing.Point(6, 47)
        Me.Dgw_cov32.Name = "Dgw_cov32"
        Me.Dgw_cov32.Size = New System.Drawing.Size(260, 150)
        Me.Dgw_cov32.AllowUserToAddRows = False
        Me.Dgw_cov32.RowHeadersVisible = False
        Me.Dgw_cov32.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Label244
        '
        Me.Label244.Location = New System.Drawing.Point(270, 47)
        Me.Label244.Name = "Label244"
        Me.Label244.AutoSize = True
        Me.Label244.Text = ""
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(334, 47)
        Me.Label61.Name = "Label61"
        Me.Label61.AutoSize = True
        Me.Label61.Text = ""
        '
        'Cmb_2xtotalrcB
        '
        Me.Cmb_2xtotalrcB.Location = New System.Drawing.Point(543, 514)
        Me.Cmb_2xtotalrcB.Name = "Cmb_2xtotalrcB"
        Me.Cmb_2xtotalrcB.Size = New System.Drawing.Size(70, 21)
        Me.Cmb_2xtotalrcB.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(304, 456)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(27, 23)
        Me.Button13.Text = "全"
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(174, 514)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(40, 23)
        Me.Button26.Text = "全选"
        '
        'Button41
        '
        Me.Button41.Location = New System.Drawing.Point(304, 427)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(27, 23)
        Me.Button41.Text = "全"
        '
        'Button45
        '
        Me.Button45.Location = New System.Drawing.Point(218, 514)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(40, 23)
        Me.Button45.Text = "投注"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(3, 456)
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.Label25.Text = "十"
        '
        'Button49
        '
        Me.Button49.Location = New System.Drawing.Point(220, 456)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(24, 23)
        Me.Button49.Text = "7"
        Me.Button49.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button51
        '
        Me.Button51.Location = New System.Drawing.Point(108, 427)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(24, 23)
        Me.Button51.Text = "3"
        Me.Button51.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button53
        '
        Me.Button53.Location = New System.Drawing.Point(164, 456)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(24, 23)
        Me.Button53.Text = "5"
        Me.Button53.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button56
        '
        Me.Button56.Location = New System.Drawing.Point(136, 456)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(24, 23)
        Me.Button56.Text = "4"
        Me.Button56.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(3, 427)
        Me.Label27.Name = "Label27"
        Me.Label27.AutoSize = True
        Me.Label27.Text = "百"
        '
        'Button57
        '
        Me.Button57.Location = New System.Drawing.Point(108, 456)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(24, 23)
        Me.Button57.Text = "3"
        Me.Button57.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button58
        '
        Me.Button58.Location = New System.Drawing.Point(52, 427)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(24, 23)
        Me.Button58.Text = "1"
        Me.Button58.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button59
        '
        Me.Button59.Location = New System.Drawing.Point(276, 456)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(24, 23)
        Me.Button59.Text = "9"
        Me.Button59.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button60
        '
        Me.Button60.Location = New System.Drawing.Point(248, 427)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(24, 23)
        Me.Button60.Text = "8"
        Me.Button60.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button61
        '
        Me.Button61.Location = New System.Drawing.Point(80, 456)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(24, 23)
        Me.Button61.Text = "2"
        Me.Button61.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button62
        '
        Me.Button62.Location = New System.Drawing.Point(220, 427)
        Me.Button62.Name = "Button62"
        Me.Button62.Size = New System.Drawing.Size(24, 23)
        Me.Button62.Text = "7"
        Me.Button62.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button63
        '
        Me.Button63.Location = New System.Drawing.Point(192, 456)
        Me.Button63.Name = "Button63"
        Me.Button63.Size = New System.Drawing.Size(24, 23)
        Me.Button63.Text = "6"
        Me.Button63.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button64
        '
        Me.Button64.Location = New System.Drawing.Point(24, 427)
        Me.Button64.Name = "Button64"
        Me.Button64.Size = New System.Drawing.Size(24, 23)
        Me.Button64.Text = "0"
        Me.Button64.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button65
        '
        Me.Button65.Location = New System.Drawing.Point(248, 456)
        Me.Button65.Name = "Button65"
        Me.Button65.Size = New System.Drawing.Size(24, 23)
        Me.Button65.Text = "8"
        Me.Button65.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button66
        '
        Me.Button66.Location = New System.Drawing.Point(80, 427)
        Me.Button66.Name = "Button66"
        Me.Button66.Size = New System.Drawing.Size(24, 23)
        Me.Button66.Text = "2"
        Me.Button66.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button67
        '
        Me.Button67.Location = New System.Drawing.Point(24, 456)
        Me.Button67.Name = "Button67"
        Me.Button67.Size = New System.Drawing.Size(24, 23)
        Me.Button67.Text = "0"
        Me.Button67.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button68
        '
        Me.Button68.Location = New System.Drawing.Point(52, 456)
        Me.Button68.Name = "Button68"
        Me.Button68.Size = New System.Drawing.Size(24, 23)
        Me.Button68.Text = "1"
        Me.Button68.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button69
        '
        Me.Button69.Location = New System.Drawing.Point(136, 427)
        Me.Button69.Name = "Button69"
        Me.Button69.Size = New System.Drawing.Size(24, 23)
        Me.Button69.Text = "4"
        Me.Button69.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button70
        '
        Me.Button70.Location = New System.Drawing.Point(164, 427)
        Me.Button70.Name = "Button70"
        Me.Button70.Size = New System.Drawing.Size(24, 23)
        Me.Button70.Text = "5"
        Me.Button70.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button71
        '
        Me.Button71.Location = New System.Drawing.Point(276, 427)
        Me.Button71.Name = "Button71"
        Me.Button71.Size = New System.Drawing.Size(24, 23)
        Me.Button71.Text = "9"
        Me.Button71.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button72
        '
        Me.Button72.Location = New System.Drawing.Point(192, 427)
        Me.Button72.Name = "Button72"
        Me.Button72.Size = New System.Drawing.Size(24, 23)
        Me.Button72.Text = "6"
        Me.Button72.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Cmb_2xtotalrcA
        '
        Me.Cmb_2xtotalrcA.Location = New System.Drawing.Point(469, 514)
        Me.Cmb_2xtotalrcA.Name = "Cmb_2xtotalrcA"
        Me.Cmb_2xtotalrcA.Size = New System.Drawing.Size(70, 21)
        Me.Cmb_2xtotalrcA.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        '
        'Button46
        '
        Me.Button46.Location = New System.Drawing.Point(332, 514)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(66, 23)
        Me.Button46.Text = "开始过滤"
        '
        'Lb_num_2xzi
        '
        Me.Lb_num_2xzi.Location = New System.Drawing.Point(70, 543)
        Me.Lb_num_2xzi.Name = "Lb_num_2xzi"
        Me.Lb_num_2xzi.AutoSize = True
        Me.Lb_num_2xzi.Text = "0"
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(262, 514)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(66, 23)
        Me.Button27.Text = "清除条件"
        '
        'Dgw_2xzi
        '
        Me.Dgw_2xzi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.x1})
        Me.Dgw_2xzi.Location = New System.Drawing.Point(3, 562)
        Me.Dgw_2xzi.Name = "Dgw_2xzi"
        Me.Dgw_2xzi.Size = New System.Drawing.Size(250, 200)
        Me.Dgw_2xzi.AllowUserToAddRows = False
        Me.Dgw_2xzi.RowHeadersVisible = False
        Me.Dgw_2xzi.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgw_2xzi.ContextMenuStrip = Me.CMu2xzi
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(3, 543)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.Label23.Text = "直选注数:"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(134, 543)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.Label24.Text = "组选注数:"
        '
        'Lb_num_2xzu
        '
        Me.Lb_num_2xzu.Location = New System.Drawing.Point(201, 543)
        Me.Lb_num_2xzu.Name = "Lb_num_2xzu"
        Me.Lb_num_2xzu.AutoSize = True
        Me.Lb_num_2xzu.Text = "0"
        '
        'Dgw_2xzu
        '
        Me.Dgw_2xzu.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        Me.Dgw_2xzu.Location = New System.Drawing.Point(257, 562)
        Me.Dgw_2xzu.Name = "Dgw_2xzu"
        Me.Dgw_2xzu.Size = New System.Drawing.Size(250, 200)
        Me.Dgw_2xzu.AllowUserToAddRows = False
        Me.Dgw_2xzu.RowHeadersVisible = False
        Me.Dgw_2xzu.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgw_2xzu.ContextMenuStrip = Me.CMu2xzu
        '
        'Tab_ft5x
        '
        Me.Tab_ft5x.Controls.Add(Me.Label21)
        Me.Tab_ft5x.Controls.Add(Me.ComboBox4)
        Me.Tab_ft5x.Controls.Add(Me.ComboBox5)
        Me.Tab_ft5x.Controls.Add(Me.Button166)
        Me.Tab_ft5x.Controls.Add(Me.Button167)
        Me.Tab_ft5x.Controls.Add(Me.Button165)
        Me.Tab_ft5x.Controls.Add(Me.Button164)
        Me.Tab_ft5x.Controls.Add(Me.Button163)
        Me.Tab_ft5x.Controls.Add(Me.Button162)
        Me.Tab_ft5x.Controls.Add(Me.Button161)
        Me.Tab_ft5x.Controls.Add(Me.Label85)
        Me.Tab_ft5x.Controls.Add(Me.Btn_touzhu)
        Me.Tab_ft5x.Controls.Add(Me.Label89)
        Me.Tab_ft5x.Controls.Add(Me.Label86)
        Me.Tab_ft5x.Controls.Add(Me.Btn_w9)
        Me.Tab_ft5x.Controls.Add(Me.Button5)
        Me.Tab_ft5x.Controls.Add(Me.Label88)
        Me.Tab_ft5x.Controls.Add(Me.Label87)
        Me.Tab_ft5x.Controls.Add(Me.Btn_w7)
        Me.Tab_ft5x.Controls.Add(Me.Button6)
        Me.Tab_ft5x.Controls.Add(Me.Btn_cln_alltzunum)
        Me.Tab_ft5x.Controls.Add(Me.Btn_w3)
        Me.Tab_ft5x.Controls.Add(Me.Button10)
        Me.Tab_ft5x.Controls.Add(Me.Btn_w8)
        Me.Tab_ft5x.Controls.Add(Me.Button34)
        Me.Tab_ft5x.Controls.Add(Me.Btn_q9)
        Me.Tab_ft5x.Controls.Add(Me.Button35)
        Me.Tab_ft5x.Controls.Add(Me.Button47)
        Me.Tab_ft5x.Controls.Add(Me.Btn_w6)
        Me.Tab_ft5x.Controls.Add(Me.Button83)
        Me.Tab_ft5x.Controls.Add(Me.Btn_w2)
        Me.Tab_ft5x.Controls.Add(Me.Button87)
        Me.Tab_ft5x.Controls.Add(Me.Btn_q7)
        Me.Tab_ft5x.Controls.Add(Me.Button90)
        Me.Tab_ft5x.Controls.Add(Me.Btn_w5)
        Me.Tab_ft5x.Controls.Add(Me.Button91)
        Me.Tab_ft5x.Controls.Add(Me.Btn_w1)
        Me.Tab_ft5x.Controls.Add(Me.Button92)
        Me.Tab_ft5x.Controls.Add(Me.Button97)
        Me.Tab_ft5x.Controls.Add(Me.Btn_q3)
        Me.Tab_ft5x.Controls.Add(Me.Button98)
        Me.Tab_ft5x.Controls.Add(Me.Btn_w4)
        Me.Tab_ft5x.Controls.Add(Me.Button99)
        Me.Tab_ft5x.Controls.Add(Me.Btn_w0)
        Me.Tab_ft5x.Controls.Add(Me.Btn_q0)
        Me.Tab_ft5x.Controls.Add(Me.Button100)
        Me.Tab_ft5x.Controls.Add(Me.Button101)
        Me.Tab_ft5x.Controls.Add(Me.Button103)
        Me.Tab_ft5x.Controls.Add(Me.Btn_q1)
        Me.Tab_ft5x.Controls.Add(Me.Button104)
        Me.Tab_ft5x.Controls.Add(Me.Btn_q8)
        Me.Tab_ft5x.Controls.Add(Me.Button105)
        Me.Tab_ft5x.Controls.Add(Me.Btn_q2)
        Me.Tab_ft5x.Controls.Add(Me.Button106)
        Me.Tab_ft5x.Controls.Add(Me.Btn_q6)
        Me.Tab_ft5x.Controls.Add(Me.Button107)
        Me.Tab_ft5x.Controls.Add(Me.Btn_q5)
        Me.Tab_ft5x.Controls.Add(Me.Button108)
        Me.Tab_ft5x.Controls.Add(Me.Btn_q4)
        Me.Tab_ft5x.Controls.Add(Me.Button109)
        Me.Tab_ft5x.Controls.Add(Me.Button110)
        Me.Tab_ft5x.Controls.Add(Me.Button111)
        Me.Tab_ft5x.Controls.Add(Me.Button112)
        Me.Tab_ft5x.Controls.Add(Me.Button113)
        Me.Tab_ft5x.Controls.Add(Me.Button120)
        Me.Tab_ft5x.Controls.Add(Me.Button121)
        Me.Tab_ft5x.Controls.Add(Me.Button122)
        Me.Tab_ft5x.Controls.Add(Me.Tab_5xfilter)
        Me.Tab_ft5x.Controls.Add(Me.Label310)
        Me.Tab_ft5x.Controls.Add(Me.Btn_jump_up)
        Me.Tab_ft5x.Controls.Add(Me.Lb_5x_page)
        Me.Tab_ft5x.Controls.Add(Me.Lb_num_5x)
        Me.Tab_ft5x.Controls.Add(Me.Tx_CurPage)
        Me.Tab_ft5x.Controls.Add(Me.Btn_jump_dn)
        Me.Tab_ft5x.Controls.Add(Me.Dgw_5x)
        Me.Tab_ft5x.Controls.Add(Me.Panel7)
        Me.Tab_ft5x.Controls.Add(Me.Button362)
        Me.Tab_ft5x.Controls.Add(Me.Button364)
        Me.Tab_ft5x.Controls.Add(Me.Button363)
        Me.Tab_ft5x.Name = "Tab_ft5x"
        Me.Tab_ft5x.AutoScroll = True
        Me.Tab_ft5x.Text = "五星"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(231, 572)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.Label21.Text = "容错范围:"
        '
        'ComboBox4
        '
        Me.ComboBox4.Location = New System.Drawing.Point(372, 572)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox4.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        '
        'ComboBox5
        '
        Me.ComboBox5.Location = New System.Drawing.Point(298, 572)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox5.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        '
        'Button166
        '
        Me.Button166.Location = New System.Drawing.Point(91, 572)
        Me.Button166.Name = "Button166"
        Me.Button166.Size = New System.Drawing.Size(66, 23)
        Me.Button166.Text = "清除条件"
        '
        'Button167
        '
        Me.Button167.Location = New System.Drawing.Point(161, 572)
        Me.Button167.Name = "Button167"
        Me.Button167.Size = New System.Drawing.Size(66, 23)
        Me.Button167.Text = "开始过滤"
        '
        'Button165
        '
        Me.Button165.Location = New System.Drawing.Point(304, 543)
        Me.Button165.Name = "Button165"
        Me.Button165.Size = New System.Drawing.Size(27, 23)
        Me.Button165.Text = "全"
        '
        'Button164
        '
        Me.Button164.Location = New System.Drawing.Point(304, 514)
        Me.Button164.Name = "Button164"
        Me.Button164.Size = New System.Drawing.Size(27, 23)
        Me.Button164.Text = "全"
        '
        'Button163
        '
        Me.Button163.Location = New System.Drawing.Point(304, 485)
        Me.Button163.Name = "Button163"
        Me.Button163.Size = New System.Drawing.Size(27, 23)
        Me.Button163.Text = "全"
        '
        'Button162
        '
        Me.Button162.Location = New System.Drawing.Point(304, 456)
        Me.Button162.Name = "Button162"
        Me.Button162.Size = New System.Drawing.Size(27, 23)
        Me.Button162.Text = "全"
        '
        'Button161
        '
        Me.Button161.Location = New System.Drawing.Point(304, 427)
        Me.Button161.Name = "Button161"
        Me.Button161.Size = New System.Drawing.Size(27, 23)
        Me.Button161.Text = "全"
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(3, 427)
        Me.Label85.Name = "Label85"
        Me.Label85.AutoSize = True
        Me.Label85.Text = "万"
        '
        'Btn_touzhu
        '
        Me.Btn_touzhu.Location = New System.Drawing.Point(47, 572)
        Me.Btn_touzhu.Name = "Btn_touzhu"
        Me.Btn_touzhu.Size = New System.Drawing.Size(40, 23)
        Me.Btn_touzhu.Text = "投注"
        '
        'Label89
        '
        Me.Label89.Location = New System.Drawing.Point(3, 543)
        Me.Label89.Name = "Label89"
        Me.Label89.AutoSize = True
        Me.Label89.Text = "个"
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(3, 456)
        Me.Label86.Name = "Label86"
        Me.Label86.AutoSize = True
        Me.Label86.Text = "千"
        '
        'Btn_w9
        '
        Me.Btn_w9.Location = New System.Drawing.Point(276, 427)
        Me.Btn_w9.Name = "Btn_w9"
        Me.Btn_w9.Size = New System.Drawing.Size(24, 23)
        Me.Btn_w9.Text = "9"
        Me.Btn_w9.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(276, 485)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(24, 23)
        Me.Button5.Text = "9"
        Me.Button5.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(3, 514)
        Me.Label88.Name = "Label88"
        Me.Label88.AutoSize = True
        Me.Label88.Text = "十"
        '
        'Label87
        '
        Me.Label87.Location = New System.Drawing.Point(3, 485)
        Me.Label87.Name = "Label87"
        Me.Label87.AutoSize = True
        Me.Label87.Text = "百"
        '
        'Btn_w7
        '
        Me.Btn_w7.Location = New System.Drawing.Point(220, 427)
        Me.Btn_w7.Name = "Btn_w7"
        Me.Btn_w7.Size = New System.Drawing.Size(24, 23)
        Me.Btn_w7.Text = "7"
        Me.Btn_w7.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(220, 485)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(24, 23)
        Me.Button6.Text = "7"
        Me.Button6.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_cln_alltzunum
        '
        Me.Btn_cln_alltzunum.Location = New System.Drawing.Point(3, 572)
        Me.Btn_cln_alltzunum.Name = "Btn_cln_alltzunum"
        Me.Btn_cln_alltzunum.Size = New System.Drawing.Size(40, 23)
        Me.Btn_cln_alltzunum.Text = "全选"
        '
        'Btn_w3
        '
        Me.Btn_w3.Location = New System.Drawing.Point(108, 427)
        Me.Btn_w3.Name = "Btn_w3"
        Me.Btn_w3.Size = New System.Drawing.Size(24, 23)
        Me.Btn_w3.Text = "3"
        Me.Btn_w3.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(108, 485)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(24, 23)
        Me.Button10.Text = "3"
        Me.Button10.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_w8
        '
        Me.Btn_w8.Location = New System.Drawing.Point(248, 427)
        Me.Btn_w8.Name = "Btn_w8"
        Me.Btn_w8.Size = New System.Drawing.Size(24, 23)
        Me.Btn_w8.Text = "8"
        Me.Btn_w8.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(248, 485)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(24, 23)
        Me.Button34.Text = "8"
        Me.Button34.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_q9
        '
        Me.Btn_q9.Location = New System.Drawing.Point(276, 456)
        Me.Btn_q9.Name = "Btn_q9"
        Me.Btn_q9.Size = New System.Drawing.Size(24, 23)
        Me.Btn_q9.Text = "9"
        Me.Btn_q9.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(276, 514)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(24, 23)
        Me.Button35.Text = "9"
        Me.Button35.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button47
        '
        Me.Button47.Location = New System.Drawing.Point(276, 543)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(24, 23)
        Me.Button47.Text = "9"
        Me.Button47.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_w6
        '
        Me.Btn_w6.Location = New System.Drawing.Point(192, 427)
        Me.Btn_w6.Name = "Btn_w6"
        Me.Btn_w6.Size = New System.Drawing.Size(24, 23)
        Me.Btn_w6.Text = "6"
        Me.Btn_w6.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button83
        '
        Me.Button83.Location = New System.Drawing.Point(192, 485)
        Me.Button83.Name = "Button83"
        Me.Button83.Size = New System.Drawing.Size(24, 23)
        Me.Button83.Text = "6"
        Me.Button83.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_w2
        '
        Me.Btn_w2.Location = New System.Drawing.Point(80, 427)
        Me.Btn_w2.Name = "Btn_w2"
        Me.Btn_w2.Size = New System.Drawing.Size(24, 23)
        Me.Btn_w2.Text = "2"
        Me.Btn_w2.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button87
        '
        Me.Button87.Location = New System.Drawing.Point(80, 485)
        Me.Button87.Name = "Button87"
        Me.Button87.Size = New System.Drawing.Size(24, 23)
        Me.Button87.Text = "2"
        Me.Button87.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_q7
        '
        Me.Btn_q7.Location = New System.Drawing.Point(220, 456)
        Me.Btn_q7.Name = "Btn_q7"
        Me.Btn_q7.Size = New System.Drawing.Size(24, 23)
        Me.Btn_q7.Text = "7"
        Me.Btn_q7.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button90
        '
        Me.Button90.Location = New System.Drawing.Point(220, 514)
        Me.Button90.Name = "Button90"
        Me.Button90.Size = New System.Drawing.Size(24, 23)
        Me.Button90.Text = "7"
        Me.Button90.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_w5
        '
        Me.Btn_w5.Location = New System.Drawing.Point(164, 427)
        Me.Btn_w5.Name = "Btn_w5"
        Me.Btn_w5.Size = New System.Drawing.Size(24, 23)
        Me.Btn_w5.Text = "5"
        Me.Btn_w5.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button91
        '
        Me.Button91.Location = New System.Drawing.Point(164, 485)
        Me.Button91.Name = "Button91"
        Me.Button91.Size = New System.Drawing.Size(24, 23)
        Me.Button91.Text = "5"
        Me.Button91.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_w1
        '
        Me.Btn_w1.Location = New System.Drawing.Point(52, 427)
        Me.Btn_w1.Name = "Btn_w1"
        Me.Btn_w1.Size = New System.Drawing.Size(24, 23)
        Me.Btn_w1.Text = "1"
        Me.Btn_w1.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button92
        '
        Me.Button92.Location = New System.Drawing.Point(52, 485)
        Me.Button92.Name = "Button92"
        Me.Button92.Size = New System.Drawing.Size(24, 23)
        Me.Button92.Text = "1"
        Me.Button92.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button97
        '
        Me.Button97.Location = New System.Drawing.Point(220, 543)
        Me.Button97.Name = "Button97"
        Me.Button97.Size = New System.Drawing.Size(24, 23)
        Me.Button97.Text = "7"
        Me.Button97.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_q3
        '
        Me.Btn_q3.Location = New System.Drawing.Point(108, 456)
        Me.Btn_q3.Name = "Btn_q3"
        Me.Btn_q3.Size = New System.Drawing.Size(24, 23)
        Me.Btn_q3.Text = "3"
        Me.Btn_q3.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button98
        '
        Me.Button98.Location = New System.Drawing.Point(108, 514)
        Me.Button98.Name = "Button98"
        Me.Button98.Size = New System.Drawing.Size(24, 23)
        Me.Button98.Text = "3"
        Me.Button98.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_w4
        '
        Me.Btn_w4.Location = New System.Drawing.Point(136, 427)
        Me.Btn_w4.Name = "Btn_w4"
        Me.Btn_w4.Size = New System.Drawing.Size(24, 23)
        Me.Btn_w4.Text = "4"
        Me.Btn_w4.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button99
        '
        Me.Button99.Location = New System.Drawing.Point(136, 485)
        Me.Button99.Name = "Button99"
        Me.Button99.Size = New System.Drawing.Size(24, 23)
        Me.Button99.Text = "4"
        Me.Button99.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_w0
        '
        Me.Btn_w0.Location = New System.Drawing.Point(24, 427)
        Me.Btn_w0.Name = "Btn_w0"
        Me.Btn_w0.Size = New System.Drawing.Size(24, 23)
        Me.Btn_w0.Text = "0"
        Me.Btn_w0.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_q0
        '
        Me.Btn_q0.Location = New System.Drawing.Point(24, 456)
        Me.Btn_q0.Name = "Btn_q0"
        Me.Btn_q0.Size = New System.Drawing.Size(24, 23)
        Me.Btn_q0.Text = "0"
        Me.Btn_q0.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button100
        '
        Me.Button100.Location = New System.Drawing.Point(24, 485)
        Me.Button100.Name = "Button100"
        Me.Button100.Size = New System.Drawing.Size(24, 23)
        Me.Button100.Text = "0"
        Me.Button100.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button101
        '
        Me.Button101.Location = New System.Drawing.Point(24, 514)
        Me.Button101.Name = "Button101"
        Me.Button101.Size = New System.Drawing.Size(24, 23)
        Me.Button101.Text = "0"
        Me.Button101.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button103
        '
        Me.Button103.Location = New System.Drawing.Point(108, 543)
        Me.Button103.Name = "Button103"
        Me.Button103.Size = New System.Drawing.Size(24, 23)
        Me.Button103.Text = "3"
        Me.Button103.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_q1
        '
        Me.Btn_q1.Location = New System.Drawing.Point(52, 456)
        Me.Btn_q1.Name = "Btn_q1"
        Me.Btn_q1.Size = New System.Drawing.Size(24, 23)
        Me.Btn_q1.Text = "1"
        Me.Btn_q1.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button104
        '
        Me.Button104.Location = New System.Drawing.Point(248, 543)
        Me.Button104.Name = "Button104"
        Me.Button104.Size = New System.Drawing.Size(24, 23)
        Me.Button104.Text = "8"
        Me.Button104.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_q8
        '
        Me.Btn_q8.Location = New System.Drawing.Point(248, 456)
        Me.Btn_q8.Name = "Btn_q8"
        Me.Btn_q8.Size = New System.Drawing.Size(24, 23)
        Me.Btn_q8.Text = "8"
        Me.Btn_q8.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button105
        '
        Me.Button105.Location = New System.Drawing.Point(52, 514)
        Me.Button105.Name = "Button105"
        Me.Button105.Size = New System.Drawing.Size(24, 23)
        Me.Button105.Text = "1"
        Me.Button105.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_q2
        '
        Me.Btn_q2.Location = New System.Drawing.Point(80, 456)
        Me.Btn_q2.Name = "Btn_q2"
        Me.Btn_q2.Size = New System.Drawing.Size(24, 23)
        Me.Btn_q2.Text = "2"
        Me.Btn_q2.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button106
        '
        Me.Button106.Location = New System.Drawing.Point(248, 514)
        Me.Button106.Name = "Button106"
        Me.Button106.Size = New System.Drawing.Size(24, 23)
        Me.Button106.Text = "8"
        Me.Button106.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_q6
        '
        Me.Btn_q6.Location = New System.Drawing.Point(192, 456)
        Me.Btn_q6.Name = "Btn_q6"
        Me.Btn_q6.Size = New System.Drawing.Size(24, 23)
        Me.Btn_q6.Text = "6"
        Me.Btn_q6.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button107
        '
        Me.Button107.Location = New System.Drawing.Point(80, 514)
        Me.Button107.Name = "Button107"
        Me.Button107.Size = New System.Drawing.Size(24, 23)
        Me.Button107.Text = "2"
        Me.Button107.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_q5
        '
        Me.Btn_q5.Location = New System.Drawing.Point(164, 456)
        Me.Btn_q5.Name = "Btn_q5"
        Me.Btn_q5.Size = New System.Drawing.Size(24, 23)
        Me.Btn_q5.Text = "5"
        Me.Btn_q5.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button108
        '
        Me.Button108.Location = New System.Drawing.Point(192, 514)
        Me.Button108.Name = "Button108"
        Me.Button108.Size = New System.Drawing.Size(24, 23)
        Me.Button108.Text = "6"
        Me.Button108.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_q4
        '
        Me.Btn_q4.Location = New System.Drawing.Point(136, 456)
        Me.Btn_q4.Name = "Btn_q4"
        Me.Btn_q4.Size = New System.Drawing.Size(24, 23)
        Me.Btn_q4.Text = "4"
        Me.Btn_q4.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button109
        '
        Me.Button109.Location = New System.Drawing.Point(164, 514)
        Me.Button109.Name = "Button109"
        Me.Button109.Size = New System.Drawing.Size(24, 23)
        Me.Button109.Text = "5"
        Me.Button109.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button110
        '
        Me.Button110.Location = New System.Drawing.Point(136, 514)
        Me.Button110.Name = "Button110"
        Me.Button110.Size = New System.Drawing.Size(24, 23)
        Me.Button110.Text = "4"
        Me.Button110.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button111
        '
        Me.Button111.Location = New System.Drawing.Point(192, 543)
        Me.Button111.Name = "Button111"
        Me.Button111.Size = New System.Drawing.Size(24, 23)
        Me.Button111.Text = "6"
        Me.Button111.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button112
        '
        Me.Button112.Location = New System.Drawing.Point(24, 543)
        Me.Button112.Name = "Button112"
        Me.Button112.Size = New System.Drawing.Size(24, 23)
        Me.Button112.Text = "0"
        Me.Button112.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button113
        '
        Me.Button113.Location = New System.Drawing.Point(52, 543)
        Me.Button113.Name = "Button113"
        Me.Button113.Size = New System.Drawing.Size(24, 23)
        Me.Button113.Text = "1"
        Me.Button113.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button120
        '
        Me.Button120.Location = New System.Drawing.Point(80, 543)
        Me.Button120.Name = "Button120"
        Me.Button120.Size = New System.Drawing.Size(24, 23)
        Me.Button120.Text = "2"
        Me.Button120.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button121
        '
        Me.Button121.Location = New System.Drawing.Point(136, 543)
        Me.Button121.Name = "Button121"
        Me.Button121.Size = New System.Drawing.Size(24, 23)
        Me.Button121.Text = "4"
        Me.Button121.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button122
        '
        Me.Button122.Location = New System.Drawing.Point(164, 543)
        Me.Button122.Name = "Button122"
        Me.Button122.Size = New System.Drawing.Size(24, 23)
        Me.Button122.Text = "5"
        Me.Button122.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Tab_5xfilter
        '
        Me.Tab_5xfilter.Controls.Add(Me.TabPage32)
        Me.Tab_5xfilter.Controls.Add(Me.TabPage13)
        Me.Tab_5xfilter.Controls.Add(Me.TabPage12)
        Me.Tab_5xfilter.Controls.Add(Me.TabPage27)
        Me.Tab_5xfilter.Controls.Add(Me.TabPage28)
        Me.Tab_5xfilter.Controls.Add(Me.TabPage15)
        Me.Tab_5xfilter.Controls.Add(Me.TabPage16)
        Me.Tab_5xfilter.Controls.Add(Me.TabPage18)
        Me.Tab_5xfilter.Controls.Add(Me.TabPage14)
        Me.Tab_5xfilter.Controls.Add(Me.TabPage19)
        Me.Tab_5xfilter.Controls.Add(Me.TabPage20)
        Me.Tab_5xfilter.Controls.Add(Me.TabPage34)
        Me.Tab_5xfilter.Controls.Add(Me.TabPage35)
        Me.Tab_5xfilter.Controls.Add(Me.TabPage21)
        Me.Tab_5xfilter.Controls.Add(Me.TabPage22)
        Me.Tab_5xfilter.Controls.Add(Me.TabPage33)
        Me.Tab_5xfilter.Location = New System.Drawing.Point(3, 3)
        Me.Tab_5xfilter.Name = "Tab_5xfilter"
        Me.Tab_5xfilter.Size = New System.Drawing.Size(772, 420)
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.GroupBox21)
        Me.TabPage13.Controls.Add(Me.GroupBox66)
        Me.TabPage13.Controls.Add(Me.GroupBox67)
        Me.TabPage13.Controls.Add(Me.GroupBox85)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.AutoScroll = True
        Me.TabPage13.Text = "胆杀定位"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Button270)
        Me.GroupBox21.Controls.Add(Me.Button269)
        Me.GroupBox21.Controls.Add(Me.Button268)
        Me.GroupBox21.Controls.Add(Me.Button267)
        Me.GroupBox21.Controls.Add(Me.Button266)
        Me.GroupBox21.Controls.Add(Me.CheckBox446)
        Me.GroupBox21.Controls.Add(Me.CheckBox421)
        Me.GroupBox21.Controls.Add(Me.CheckBox276)
        Me.GroupBox21.Controls.Add(Me.CheckBox296)
        Me.GroupBox21.Controls.Add(Me.CheckBox298)
        Me.GroupBox21.Controls.Add(Me.Label50)
        Me.GroupBox21.Controls.Add(Me.Label52)
        Me.GroupBox21.Controls.Add(Me.Label55)
        Me.GroupBox21.Controls.Add(Me.Label54)
        Me.GroupBox21.Controls.Add(Me.Label53)
        Me.GroupBox21.Controls.Add(Me.CheckBox439)
        Me.GroupBox21.Controls.Add(Me.CheckBox420)
        Me.GroupBox21.Controls.Add(Me.CheckBox307)
        Me.GroupBox21.Controls.Add(Me.Button141)
        Me.GroupBox21.Controls.Add(Me.CheckBox358)
        Me.GroupBox21.Controls.Add(Me.CheckBox359)
        Me.GroupBox21.Controls.Add(Me.CheckBox361)
        Me.GroupBox21.Controls.Add(Me.CheckBox363)
        Me.GroupBox21.Controls.Add(Me.CheckBox364)
        Me.GroupBox21.Controls.Add(Me.CheckBox310)
        Me.GroupBox21.Controls.Add(Me.CheckBox315)
        Me.GroupBox21.Controls.Add(Me.CheckBox438)
        Me.GroupBox21.Controls.Add(Me.CheckBox417)
        Me.GroupBox21.Controls.Add(Me.CheckBox317)
        Me.GroupBox21.Controls.Add(Me.CheckBox318)
        Me.GroupBox21.Controls.Add(Me.CheckBox320)
        Me.GroupBox21.Controls.Add(Me.CheckBox325)
        Me.GroupBox21.Controls.Add(Me.CheckBox437)
        Me.GroupBox21.Controls.Add(Me.CheckBox416)
        Me.GroupBox21.Controls.Add(Me.CheckBox327)
        Me.GroupBox21.Controls.Add(Me.CheckBox328)
        Me.GroupBox21.Controls.Add(Me.CheckBox330)
        Me.GroupBox21.Controls.Add(Me.CheckBox335)
        Me.GroupBox21.Controls.Add(Me.CheckBox436)
        Me.GroupBox21.Controls.Add(Me.CheckBox414)
        Me.GroupBox21.Controls.Add(Me.CheckBox337)
        Me.GroupBox21.Controls.Add(Me.CheckBox338)
        Me.GroupBox21.Controls.Add(Me.CheckBox339)
        Me.GroupBox21.Controls.Add(Me.CheckBox434)
        Me.GroupBox21.Controls.Add(Me.CheckBox413)
        Me.GroupBox21.Controls.Add(Me.CheckBox340)
        Me.GroupBox21.Controls.Add(Me.CheckBox341)
        Me.GroupBox21.Controls.Add(Me.CheckBox433)
        Me.GroupBox21.Controls.Add(Me.CheckBox408)
        Me.GroupBox21.Controls.Add(Me.CheckBox343)
        Me.GroupBox21.Controls.Add(Me.CheckBox432)
        Me.GroupBox21.Controls.Add(Me.CheckBox407)
        Me.GroupBox21.Controls.Add(Me.CheckBox431)
        Me.GroupBox21.Controls.Add(Me.CheckBox345)
        Me.GroupBox21.Controls.Add(Me.CheckBox406)
        Me.GroupBox21.Controls.Add(Me.CheckBox347)
        Me.GroupBox21.Controls.Add(Me.CheckBox348)
        Me.GroupBox21.Controls.Add(Me.CheckBox350)
        Me.GroupBox21.Controls.Add(Me.CheckBox354)
        Me.GroupBox21.Controls.Add(Me.CheckBox425)
        Me.GroupBox21.Controls.Add(Me.CheckBox355)
        Me.GroupBox21.Controls.Add(Me.CheckBox405)
        Me.GroupBox21.Controls.Add(Me.CheckBox424)
        Me.GroupBox21.Controls.Add(Me.CheckBox356)
        Me.GroupBox21.Controls.Add(Me.CheckBox404)
        Me.GroupBox21.Controls.Add(Me.CheckBox357)
        Me.GroupBox21.Controls.Add(Me.Button140)
        Me.GroupBox21.Controls.Add(Me.Button135)
        Me.GroupBox21.Controls.Add(Me.Button136)
        Me.GroupBox21.Controls.Add(Me.Button137)
        Me.GroupBox21.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(454, 190)
        Me.GroupBox21.Text = "定位胆码"
        '
        'Button270
        '
        Me.Button270.Location = New System.Drawing.Point(6, 18)
        Me.Button270.Name = "Button270"
        Me.Button270.Size = New System.Drawing.Size(40, 23)
        Me.Button270.Text = "历史"
        '
        'Button269
        '
        Me.Button269.Location = New System.Drawing.Point(50, 18)
        Me.Button269.Name = "Button269"
        Me.Button269.Size = New System.Drawing.Size(40, 23)
        Me.Button269.Text = "历史"
        '
        'Button268
        '
        Me.Button268.Location = New System.Drawing.Point(94, 18)
        Me.Button268.Name = "Button268"
        Me.Button268.Size = New System.Drawing.Size(40, 23)
        Me.Button268.Text = "历史"
        '
        'Button267
        '
        Me.Button267.Location = New System.Drawing.Point(138, 18)
        Me.Button267.Name = "Button267"
        Me.Button267.Size = New System.Drawing.Size(40, 23)
        Me.Button267.Text = "历史"
        '
        'Button266
        '
        Me.Button266.Location = New System.Drawing.Point(182, 18)
        Me.Button266.Name = "Button266"
        Me.Button266.Size = New System.Drawing.Size(40, 23)
        Me.Button266.Text = "历史"
        '
        'CheckBox446
        '
        Me.CheckBox446.Location = New System.Drawing.Point(399, 153)
        Me.CheckBox446.Name = "CheckBox446"
        Me.CheckBox446.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox446.Text = "容错"
        '
        'CheckBox421
        '
        Me.CheckBox421.Location = New System.Drawing.Point(399, 126)
        Me.CheckBox421.Name = "CheckBox421"
        Me.CheckBox421.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox421.Text = "容错"
        '
        'CheckBox276
        '
        Me.CheckBox276.Location = New System.Drawing.Point(399, 99)
        Me.CheckBox276.Name = "CheckBox276"
        Me.CheckBox276.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox276.Text = "容错"
        '
        'CheckBox296
        '
        Me.CheckBox296.Location = New System.Drawing.Point(399, 45)
        Me.CheckBox296.Name = "CheckBox296"
        Me.CheckBox296.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox296.Text = "容错"
        '
        'CheckBox298
        '
        Me.CheckBox298.Location = New System.Drawing.Point(399, 72)
        Me.CheckBox298.Name = "CheckBox298"
        Me.CheckBox298.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox298.Text = "容错"
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(6, 45)
        Me.Label50.Name = "Label50"
        Me.Label50.AutoSize = True
        Me.Label50.Text = "万位"
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(6, 72)
        Me.Label52.Name = "Label52"
        Me.Label52.AutoSize = True
        Me.Label52.Text = "千位"
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(6, 153)
        Me.Label55.Name = "Label55"
        Me.Label55.AutoSize = True
        Me.Label55.Text = "个位"
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(6, 126)
        Me.Label54.Name = "Label54"
        Me.Label54.AutoSize = True
        Me.Label54.Text = "十位"
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(6, 99)
        Me.Label53.Name = "Label53"
        Me.Label53.AutoSize = True
        Me.Label53.Text = "百位"
        '
        'CheckBox439
        '
        Me.CheckBox439.Location = New System.Drawing.Point(171, 153)
        Me.CheckBox439.Name = "CheckBox439"
        Me.CheckBox439.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox439.Text = "4"
        '
        'CheckBox420
        '
        Me.CheckBox420.Location = New System.Drawing.Point(171, 126)
        Me.CheckBox420.Name = "CheckBox420"
        Me.CheckBox420.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox420.Text = "4"
        '
        'CheckBox307
        '
        Me.CheckBox307.Location = New System.Drawing.Point(171, 99)
        Me.CheckBox307.Name = "CheckBox307"
        Me.CheckBox307.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox307.Text = "4"
        '
        'Button141
        '
        Me.Button141.Location = New System.Drawing.Point(369, 153)
        Me.Button141.Name = "Button141"
        Me.Button141.Size = New System.Drawing.Size(27, 23)
        Me.Button141.Text = "全"
        '
        'CheckBox358
        '
        Me.CheckBox358.Location = New System.Drawing.Point(105, 99)
        Me.CheckBox358.Name = "CheckBox358"
        Me.CheckBox358.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox358.Text = "2"
        '
        'CheckBox359
        '
        Me.CheckBox359.Location = New System.Drawing.Point(72, 72)
        Me.CheckBox359.Name = "CheckBox359"
        Me.CheckBox359.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox359.Text = "1"
        '
        'CheckBox361
        '
        Me.CheckBox361.Location = New System.Drawing.Point(138, 72)
        Me.CheckBox361.Name = "CheckBox361"
        Me.CheckBox361.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox361.Text = "3"
        '
        'CheckBox363
        '
        Me.CheckBox363.Location = New System.Drawing.Point(336, 72)
        Me.CheckBox363.Name = "CheckBox363"
        Me.CheckBox363.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox363.Text = "9"
        '
        'CheckBox364
        '
        Me.CheckBox364.Location = New System.Drawing.Point(303, 72)
        Me.CheckBox364.Name = "CheckBox364"
        Me.CheckBox364.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox364.Text = "8"
        '
        'GroupBox66
        '
        Me.GroupBox66.Controls.Add(Me.CheckBox366)
        Me.GroupBox66.Controls.Add(Me.CheckBox367)
        Me.GroupBox66.Controls.Add(Me.CheckBox371)
        Me.GroupBox66.Controls.Add(Me.CheckBox372)
        Me.GroupBox66.Controls.Add(Me.Button138)
        Me.GroupBox66.Controls.Add(Me.CheckBox373)
        Me.GroupBox66.Controls.Add(Me.CheckBox374)
        Me.GroupBox66.Controls.Add(Me.CheckBox375)
        Me.GroupBox66.Controls.Add(Me.CheckBox377)
        Me.GroupBox66.Controls.Add(Me.CheckBox380)
        Me.GroupBox66.Controls.Add(Me.CheckBox384)
        Me.GroupBox66.Controls.Add(Me.CheckBox387)
        Me.GroupBox66.Location = New System.Drawing.Point(3, 199)
        Me.GroupBox66.Name = "GroupBox66"
        Me.GroupBox66.Size = New System.Drawing.Size(421, 55)
        Me.GroupBox66.Text = "杀码"
        '
        'CheckBox366
        '
        Me.CheckBox366.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox366.Name = "CheckBox366"
        Me.CheckBox366.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox366.Text = "0"
        '
        'CheckBox367
        '
        Me.CheckBox367.Location = New System.Drawing.Point(39, 18)
        Me.CheckBox367.Name = "CheckBox367"
        Me.CheckBox367.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox367.Text = "1"
        '
        'CheckBox371
        '
        Me.CheckBox371.Location = New System.Drawing.Point(72, 18)
        Me.CheckBox371.Name = "CheckBox371"
        Me.CheckBox371.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox371.Text = "2"
        '
        'CheckBox372
        '
        Me.CheckBox372.Location = New System.Drawing.Point(366, 18)
        Me.CheckBox372.Name = "CheckBox372"
        Me.CheckBox372.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox372.Text = "容错"
        '
        'Button138
        '
        Me.Button138.Location = New System.Drawing.Point(336, 18)
        Me.Button138.Name = "Button138"
        Me.Button138.Size = New System.Drawing.Size(27, 23)
        Me.Button138.Text = "全"
        '
        'CheckBox373
        '
        Me.CheckBox373.Location = New System.Drawing.Point(303, 18)
        Me.CheckBox373.Name = "CheckBox373"
        Me.CheckBox373.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox373.Text = "9"
        '
        'CheckBox374
        '
        Me.CheckBox374.Location = New System.Drawing.Point(270, 18)
        Me.CheckBox374.Name = "CheckBox374"
        Me.CheckBox374.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox374.Text = "8"
        '
        'CheckBox375
        '
        Me.CheckBox375.Location = New System.Drawing.Point(105, 18)
        Me.CheckBox375.Name = "CheckBox375"
        Me.CheckBox375.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox375.Text = "3"
        '
        'CheckBox377
        '
        Me.CheckBox377.Location = New System.Drawing.Point(138, 18)
        Me.CheckBox377.Name = "CheckBox377"
        Me.CheckBox377.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox377.Text = "4"
        '
        'CheckBox380
        '
        Me.CheckBox380.Location = New System.Drawing.Point(237, 18)
        Me.CheckBox380.Name = "CheckBox380"
        Me.CheckBox380.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox380.Text = "7"
        '
        'CheckBox384
        '
        Me.CheckBox384.Location = New System.Drawing.Point(204, 18)
        Me.CheckBox384.Name = "CheckBox384"
        Me.CheckBox384.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox384.Text = "6"
        '
        'CheckBox387
        '
        Me.CheckBox387.Location = New System.Drawing.Point(171, 18)
        Me.CheckBox387.Name = "CheckBox387"
        Me.CheckBox387.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox387.Text = "5"
        '
        'GroupBox67
        '
        Me.GroupBox67.Controls.Add(Me.CheckBox388)
        Me.GroupBox67.Controls.Add(Me.Button139)
        Me.GroupBox67.Controls.Add(Me.CheckBox393)
        Me.GroupBox67.Controls.Add(Me.CheckBox395)
        Me.GroupBox67.Controls.Add(Me.CheckBox396)
        Me.GroupBox67.Controls.Add(Me.CheckBox397)
        Me.GroupBox67.Controls.Add(Me.CheckBox398)
        Me.GroupBox67.Controls.Add(Me.CheckBox399)
        Me.GroupBox67.Controls.Add(Me.CheckBox400)
        Me.GroupBox67.Controls.Add(Me.CheckBox401)
        Me.GroupBox67.Controls.Add(Me.CheckBox402)
        Me.GroupBox67.Controls.Add(Me.CheckBox403)
        Me.GroupBox67.Location = New System.Drawing.Point(3, 260)
        Me.GroupBox67.Name = "GroupBox67"
        Me.GroupBox67.Size = New System.Drawing.Size(421, 55)
        Me.GroupBox67.Text = "胆码"
        '
        'CheckBox388
        '
        Me.CheckBox388.Location = New System.Drawing.Point(366, 18)
        Me.CheckBox388.Name = "CheckBox388"
        Me.CheckBox388.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox388.Text = "容错"
        '
        'Button139
        '
        Me.Button139.Location = New System.Drawing.Point(336, 18)
        Me.Button139.Name = "Button139"
        Me.Button139.Size = New System.Drawing.Size(27, 23)
        Me.Button139.Text = "全"
        '
        'CheckBox393
        '
        Me.CheckBox393.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox393.Name = "CheckBox393"
        Me.CheckBox393.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox393.Text = "0"
        '
        'CheckBox395
        '
        Me.CheckBox395.Location = New System.Drawing.Point(39, 18)
        Me.CheckBox395.Name = "CheckBox395"
        Me.CheckBox395.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox395.Text = "1"
        '
        'CheckBox396
        '
        Me.CheckBox396.Location = New System.Drawing.Point(72, 18)
        Me.CheckBox396.Name = "CheckBox396"
        Me.CheckBox396.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox396.Text = "2"
        '
        'CheckBox397
        '
        Me.CheckBox397.Location = New System.Drawing.Point(303, 18)
        Me.CheckBox397.Name = "CheckBox397"
        Me.CheckBox397.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox397.Text = "9"
        '
        'CheckBox398
        '
        Me.CheckBox398.Location = New System.Drawing.Point(270, 18)
        Me.CheckBox398.Name = "CheckBox398"
        Me.CheckBox398.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox398.Text = "8"
        '
        'CheckBox399
        '
        Me.CheckBox399.Location = New System.Drawing.Point(105, 18)
        Me.CheckBox399.Name = "CheckBox399"
        Me.CheckBox399.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox399.Text = "3"
        '
        'CheckBox400
        '
        Me.CheckBox400.Location = New System.Drawing.Point(237, 18)
        Me.CheckBox400.Name = "CheckBox400"
        Me.CheckBox400.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox400.Text = "7"
        '
        'CheckBox401
        '
        Me.CheckBox401.Location = New System.Drawing.Point(204, 18)
        Me.CheckBox401.Name = "CheckBox401"
        Me.CheckBox401.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox401.Text = "6"
        '
        'CheckBox402
        '
        Me.CheckBox402.Location = New System.Drawing.Point(171, 18)
        Me.CheckBox402.Name = "CheckBox402"
        Me.CheckBox402.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox402.Text = "5"
        '
        'CheckBox403
        '
        Me.CheckBox403.Location = New System.Drawing.Point(138, 18)
        Me.CheckBox403.Name = "CheckBox403"
        Me.CheckBox403.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox403.Text = "4"
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.Button276)
        Me.TabPage12.Controls.Add(Me.Button275)
        Me.TabPage12.Controls.Add(Me.Button274)
        Me.TabPage12.Controls.Add(Me.Button273)
        Me.TabPage12.Controls.Add(Me.Button272)
        Me.TabPage12.Controls.Add(Me.Button271)
        Me.TabPage12.Controls.Add(Me.Button160)
        Me.TabPage12.Controls.Add(Me.Label20)
        Me.TabPage12.Controls.Add(Me.CheckBox238)
        Me.TabPage12.Controls.Add(Me.CheckBox148)
        Me.TabPage12.Controls.Add(Me.Label144)
        Me.TabPage12.Controls.Add(Me.CheckBox121)
        Me.TabPage12.Controls.Add(Me.Label40)
        Me.TabPage12.Controls.Add(Me.Button124)
        Me.TabPage12.Controls.Add(Me.Button127)
        Me.TabPage12.Controls.Add(Me.CheckBox144)
        Me.TabPage12.Controls.Add(Me.Label28)
        Me.TabPage12.Controls.Add(Me.CheckBox145)
        Me.TabPage12.Controls.Add(Me.CheckBox568)
        Me.TabPage12.Controls.Add(Me.CheckBox566)
        Me.TabPage12.Controls.Add(Me.CheckBox564)
        Me.TabPage12.Controls.Add(Me.CheckBox448)
        Me.TabPage12.Controls.Add(Me.CheckBox308)
        Me.TabPage12.Controls.Add(Me.CheckBox300)
        Me.TabPage12.Controls.Add(Me.CheckBox171)
        Me.TabPage12.Controls.Add(Me.CheckBox117)
        Me.TabPage12.Controls.Add(Me.Label22)
        Me.TabPage12.Controls.Add(Me.CheckBox122)
        Me.TabPage12.Controls.Add(Me.CheckBox152)
        Me.TabPage12.Controls.Add(Me.CheckBox472)
        Me.TabPage12.Controls.Add(Me.Label44)
        Me.TabPage12.Controls.Add(Me.CheckBox567)
        Me.TabPage12.Controls.Add(Me.CheckBox565)
        Me.TabPage12.Controls.Add(Me.CheckBox563)
        Me.TabPage12.Controls.Add(Me.CheckBox447)
        Me.TabPage12.Controls.Add(Me.CheckBox305)
        Me.TabPage12.Controls.Add(Me.CheckBox297)
        Me.TabPage12.Controls.Add(Me.CheckBox120)
        Me.TabPage12.Controls.Add(Me.CheckBox170)
        Me.TabPage12.Controls.Add(Me.CheckBox149)
        Me.TabPage12.Controls.Add(Me.CheckBox476)
        Me.TabPage12.Controls.Add(Me.Button123)
        Me.TabPage12.Controls.Add(Me.Button126)
        Me.TabPage12.Controls.Add(Me.CheckBox146)
        Me.TabPage12.Controls.Add(Me.CheckBox114)
        Me.TabPage12.Controls.Add(Me.Button159)
        Me.TabPage12.Controls.Add(Me.CheckBox151)
        Me.TabPage12.Controls.Add(Me.CheckBox143)
        Me.TabPage12.Controls.Add(Me.CheckBox118)
        Me.TabPage12.Controls.Add(Me.CheckBox168)
        Me.TabPage12.Controls.Add(Me.CheckBox475)
        Me.TabPage12.Controls.Add(Me.CheckBox116)
        Me.TabPage12.Controls.Add(Me.CheckBox169)
        Me.TabPage12.Controls.Add(Me.Button125)
        Me.TabPage12.Controls.Add(Me.CheckBox115)
        Me.TabPage12.Controls.Add(Me.CheckBox473)
        Me.TabPage12.Controls.Add(Me.CheckBox474)
        Me.TabPage12.Controls.Add(Me.CheckBox119)
        Me.TabPage12.Controls.Add(Me.CheckBox147)
        Me.TabPage12.Controls.Add(Me.CheckBox150)
        Me.TabPage12.Controls.Add(Me.CheckBox239)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.AutoScroll = True
        Me.TabPage12.Text = "数字特征"
        '
        'Button276
        '
        Me.Button276.Location = New System.Drawing.Point(208, 165)
        Me.Button276.Name = "Button276"
        Me.Button276.Size = New System.Drawing.Size(66, 23)
        Me.Button276.Text = "阳号个数"
        '
        'Button275
        '
        Me.Button275.Location = New System.Drawing.Point(208, 138)
        Me.Button275.Name = "Button275"
        Me.Button275.Size = New System.Drawing.Size(66, 23)
        Me.Button275.Text = "连号个数"
        '
        'Button274
        '
        Me.Button274.Location = New System.Drawing.Point(208, 111)
        Me.Button274.Name = "Button274"
        Me.Button274.Size = New System.Drawing.Size(66, 23)
        Me.Button274.Text = "传号个数"
        '
        'Button273
        '
        Me.Button273.Location = New System.Drawing.Point(208, 84)
        Me.Button273.Name = "Button273"
        Me.Button273.Size = New System.Drawing.Size(66, 23)
        Me.Button273.Text = "大号个数"
        '
        'Button272
        '
        Me.Button272.Location = New System.Drawing.Point(208, 57)
        Me.Button272.Name = "Button272"
        Me.Button272.Size = New System.Drawing.Size(66, 23)
        Me.Button272.Text = "质号个数"
        '
        'Button271
        '
        Me.Button271.Location = New System.Drawing.Point(208, 30)
        Me.Button271.Name = "Button271"
        Me.Button271.Size = New System.Drawing.Size(66, 23)
        Me.Button271.Text = "奇号个数"
        '
        'Button160
        '
        Me.Button160.Location = New System.Drawing.Point(3, 3)
        Me.Button160.Name = "Button160"
        Me.Button160.Size = New System.Drawing.Size(40, 23)
        Me.Button160.Text = "清空"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(3, 30)
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        Me.Label20.Text = ""
        '
        'CheckBox238
        '
        Me.CheckBox238.Location = New System.Drawing.Point(307, 30)
        Me.CheckBox238.Name = "CheckBox238"
        Me.CheckBox238.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox238.Text = "容错"
        '
        'CheckBox148
        '
        Me.CheckBox148.Location = New System.Drawing.Point(10, 57)
        Me.CheckBox148.Name = "CheckBox148"
        Me.CheckBox148.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox148.Text = "0"
        '
        'Label144
        '
        Me.Label144.Location = New System.Drawing.Point(3, 165)
        Me.Label144.Name = "Label144"
        Me.Label144.AutoSize = True
        Me.Label144.Text = ""
        '
        'CheckBox121
        '
        Me.CheckBox121.Location = New System.Drawing.Point(109, 111)
        Me.CheckBox121.Name = "CheckBox121"
        Me.CheckBox121.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox121.Text = "3"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(3, 111)
        Me.Label40.Name = "Label40"
        Me.Label40.AutoSize = True
        Me.Label40.Text = ""
        '
        'Button124
        '
        Me.Button124.Location = New System.Drawing.Point(277, 111)
        Me.Button124.Name = "Button124"
        Me.Button124.Size = New System.Drawing.Size(27, 23)
        Me.Button124.Text = "全"
        '
        'Button127
        '
        Me.Button127.Location = New System.Drawing.Point(277, 30)
        Me.Button127.Name = "Button127"
        Me.Button127.Size = New System.Drawing.Size(27, 23)
        Me.Button127.Text = "全"
        '
        'CheckBox144
        '
        Me.CheckBox144.Location = New System.Drawing.Point(43, 84)
        Me.CheckBox144.Name = "CheckBox144"
        Me.CheckBox144.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox144.Text = "1"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(3, 84)
        Me.Label28.Name = "Label28"
        Me.Label28.AutoSize = True
        Me.Label28.Text = ""
        '
        'CheckBox145
        '
        Me.CheckBox145.Location = New System.Drawing.Point(76, 84)
        Me.CheckBox145.Name = "CheckBox145"
        Me.CheckBox145.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox145.Text = "2"
        '
        'CheckBox568
        '
        Me.CheckBox568.Location = New System.Drawing.Point(175, 165)
        Me.CheckBox568.Name = "CheckBox568"
        Me.CheckBox568.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox568.Text = "5"
        '
        'CheckBox566
        '
        Me.CheckBox566.Location = New System.Drawing.Point(175, 138)
        Me.CheckBox566.Name = "CheckBox566"
        Me.CheckBox566.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox566.Text = "5"
        '
        'CheckBox564
        '
        Me.CheckBox564.Location = New System.Drawing.Point(175, 111)
        Me.CheckBox564.Name = "CheckBox564"
        Me.CheckBox564.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox564.Text = "5"
        '
        'CheckBox448
        '
        Me.CheckBox448.Location = New System.Drawing.Point(175, 84)
        Me.CheckBox448.Name = "CheckBox448"
        Me.CheckBox448.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox448.Text = "5"
        '
        'CheckBox308
        '
        Me.CheckBox308.Location = New System.Drawing.Point(175, 57)
        Me.CheckBox308.Name = "CheckBox308"
        Me.CheckBox308.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox308.Text = "5"
        '
        'CheckBox300
        '
        Me.CheckBox300.Location = New System.Drawing.Point(175, 30)
        Me.CheckBox300.Name = "CheckBox300"
        Me.CheckBox300.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox300.Text = "5"
        '
        'CheckBox171
        '
        Me.CheckBox171.Location = New System.Drawing.Point(109, 30)
        Me.CheckBox171.Name = "CheckBox171"
        Me.CheckBox171.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox171.Text = "3"
        '
        'CheckBox117
        '
        Me.CheckBox117.Location = New System.Drawing.Point(307, 165)
        Me.CheckBox117.Name = "CheckBox117"
        Me.CheckBox117.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox117.Text = "容错"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(3, 57)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.Label22.Text = ""
        '
        'CheckBox122
        '
        Me.CheckBox122.Location = New System.Drawing.Point(307, 111)
        Me.CheckBox122.Name = "CheckBox122"
        Me.CheckBox122.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox122.Text = "容错"
        '
        'CheckBox152
        '
        Me.CheckBox152.Location = New System.Drawing.Point(307, 57)
        Me.CheckBox152.Name = "CheckBox152"
        Me.CheckBox152.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox152.Text = "容错"
        '
        'CheckBox472
        '
        Me.CheckBox472.Location = New System.Drawing.Point(307, 138)
        Me.CheckBox472.Name = "CheckBox472"
        Me.CheckBox472.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox472.Text = "容错"
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(3, 138)
        Me.Label44.Name = "Label44"
        Me.Label44.AutoSize = True
        Me.Label44.Text = ""
        '
        'CheckBox567
        '
        Me.CheckBox567.Location = New System.Drawing.Point(142, 165)
        Me.CheckBox567.Name = "CheckBox567"
        Me.CheckBox567.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox567.Text = "4"
        '
        'CheckBox565
        '
        Me.CheckBox565.Location = New System.Drawing.Point(142, 138)
        Me.CheckBox565.Name = "CheckBox565"
        Me.CheckBox565.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox565.Text = "4"
        '
        'CheckBox563
        '
        Me.CheckBox563.Location = New System.Drawing.Point(142, 111)
        Me.CheckBox563.Name = "CheckBox563"
        Me.CheckBox563.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox563.Text = "4"
        '
        'CheckBox447
        '
        Me.CheckBox447.Location = New System.Drawing.Point(142, 84)
        Me.CheckBox447.Name = "CheckBox447"
        Me.CheckBox447.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox447.Text = "4"
        '
        'CheckBox305
        '
        Me.CheckBox305.Location = New System.Drawing.Point(142, 57)
        Me.CheckBox305.Name = "CheckBox305"
        Me.CheckBox305.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox305.Text = "4"
        '
        'CheckBox297
        '
        Me.CheckBox297.Location = New System.Drawing.Point(142, 30)
        Me.CheckBox297.Name = "CheckBox297"
        Me.CheckBox297.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox297.Text = "4"
        '
        'CheckBox120
        '
        Me.CheckBox120.Location = New System.Drawing.Point(76, 111)
        Me.CheckBox120.Name = "CheckBox120"
        Me.CheckBox120.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox120.Text = "2"
        '
        'CheckBox170
        '
        Me.CheckBox170.Location = New System.Drawing.Point(76, 30)
        Me.CheckBox170.Name = "CheckBox170"
        Me.CheckBox170.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox170.Text = "2"
        '
        'CheckBox149
        '
        Me.CheckBox149.Location = New System.Drawing.Point(43, 57)
        Me.CheckBox149.Name = "CheckBox149"
        Me.CheckBox149.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox149.Text = "1"
        '
        'CheckBox476
        '
        Me.CheckBox476.Location = New System.Drawing.Point(43, 138)
        Me.CheckBox476.Name = "CheckBox476"
        Me.CheckBox476.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox476.Text = "1"
        '
        'Button123
        '
        Me.Button123.Location = New System.Drawing.Point(277, 165)
        Me.Button123.Name = "Button123"
        Me.Button123.Size = New System.Drawing.Size(27, 23)
        Me.Button123.Text = "全"
        '
        'Button126
        '
        Me.Button126.Location = New System.Drawing.Point(277, 57)
        Me.Button126.Name = "Button126"
        Me.Button126.Size = New System.Drawing.Size(27, 23)
        Me.Button126.Text = "全"
        '
        'CheckBox146
        '
        Me.CheckBox146.Location = New System.Drawing.Point(109, 84)
        Me.CheckBox146.Name = "CheckBox146"
        Me.CheckBox146.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox146.Text = "3"
        '
        'CheckBox114
        '
        Me.CheckBox114.Location = New System.Drawing.Point(43, 165)
        Me.CheckBox114.Name = "CheckBox114"
        Me.CheckBox114.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox114.Text = "1"
        '
        'Button159
        '
        Me.Button159.Location = New System.Drawing.Point(277, 138)
        Me.Button159.Name = "Button159"
        Me.Button159.Size = New System.Drawing.Size(27, 23)
        Me.Button159.Text = "全"
        '
        'CheckBox151
        '
        Me.CheckBox151.Location = New System.Drawing.Point(109, 57)
        Me.CheckBox151.Name = "CheckBox151"
        Me.CheckBox151.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox151.Text = "3"
        '
        'CheckBox143
        '
        Me.CheckBox143.Location = New System.Drawing.Point(10, 84)
        Me.CheckBox143.Name = "CheckBox143"
        Me.CheckBox143.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox143.Text = "0"
        '
        'CheckBox118
        '
        Me.CheckBox118.Location = New System.Drawing.Point(10, 111)
        Me.CheckBox118.Name = "CheckBox118"
        Me.CheckBox118.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox118.Text = "0"
        '
        'CheckBox168
        '
        Me.CheckBox168.Location = New System.Drawing.Point(10, 30)
        Me.CheckBox168.Name = "CheckBox168"
        Me.CheckBox168.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox168.Text = "0"
        '
        'CheckBox475
        '
        Me.CheckBox475.Location = New System.Drawing.Point(10, 138)
        Me.CheckBox475.Name = "CheckBox475"
        Me.CheckBox475.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox475.Text = "0"
        '
        'CheckBox116
        '
        Me.CheckBox116.Location = New System.Drawing.Point(109, 165)
        Me.CheckBox116.Name = "CheckBox116"
        Me.CheckBox116.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox116.Text = "3"
        '
        'CheckBox169
        '
        Me.CheckBox169.Location = New System.Drawing.Point(43, 30)
        Me.CheckBox169.Name = "CheckBox169"
        Me.CheckBox169.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox169.Text = "1"
        '
        'Button125
        '
        Me.Button125.Location = New System.Drawing.Point(277, 84)
        Me.Button125.Name = "Button125"
        Me.Button125.Size = New System.Drawing.Size(27, 23)
        Me.Button125.Text = "全"
        '
        'CheckBox115
        '
        Me.CheckBox115.Location = New System.Drawing.Point(10, 165)
        Me.CheckBox115.Name = "CheckBox115"
        Me.CheckBox115.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox115.Text = "0"
        '
        'CheckBox473
        '
        Me.CheckBox473.Location = New System.Drawing.Point(109, 138)
        Me.CheckBox473.Name = "CheckBox473"
        Me.CheckBox473.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox473.Text = "3"
        '
        'CheckBox474
        '
        Me.CheckBox474.Location = New System.Drawing.Point(76, 138)
        Me.CheckBox474.Name = "CheckBox474"
        Me.CheckBox474.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox474.Text = "2"
        '
        'CheckBox119
        '
        Me.CheckBox119.Location = New System.Drawing.Point(43, 111)
        Me.CheckBox119.Name = "CheckBox119"
        Me.CheckBox119.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox119.Text = "1"
        '
        'CheckBox147
        '
        Me.CheckBox147.Location = New System.Drawing.Point(307, 84)
        Me.CheckBox147.Name = "CheckBox147"
        Me.CheckBox147.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox147.Text = "容错"
        '
        'CheckBox150
        '
        Me.CheckBox150.Location = New System.Drawing.Point(76, 57)
        Me.CheckBox150.Name = "CheckBox150"
        Me.CheckBox150.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox150.Text = "2"
        '
        'CheckBox239
        '
        Me.CheckBox239.Location = New System.Drawing.Point(76, 165)
        Me.CheckBox239.Name = "CheckBox239"
        Me.CheckBox239.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox239.Text = "2"
        '
        'TabPage27
        '
        Me.TabPage27.Controls.Add(Me.GroupBox71)
        Me.TabPage27.Controls.Add(Me.Button128)
        Me.TabPage27.Controls.Add(Me.Button129)
        Me.TabPage27.Controls.Add(Me.Button130)
        Me.TabPage27.Controls.Add(Me.Dgw_5x_nums)
        Me.TabPage27.Controls.Add(Me.Button134)
        Me.TabPage27.Controls.Add(Me.Button131)
        Me.TabPage27.Controls.Add(Me.Button132)
        Me.TabPage27.Controls.Add(Me.RadioButton12)
        Me.TabPage27.Controls.Add(Me.RadioButton13)
        Me.TabPage27.Controls.Add(Me.Label46)
        Me.TabPage27.Controls.Add(Me.Label47)
        Me.TabPage27.Controls.Add(Me.Label48)
        Me.TabPage27.Controls.Add(Me.Label49)
        Me.TabPage27.Controls.Add(Me.Button133)
        Me.TabPage27.Controls.Add(Me.CheckBox241)
        Me.TabPage27.Controls.Add(Me.CheckBox242)
        Me.TabPage27.Controls.Add(Me.CheckBox243)
        Me.TabPage27.Controls.Add(Me.CheckBox244)
        Me.TabPage27.Controls.Add(Me.CheckBox245)
        Me.TabPage27.Controls.Add(Me.CheckBox246)
        Me.TabPage27.Controls.Add(Me.CheckBox272)
        Me.TabPage27.Controls.Add(Me.CheckBox271)
        Me.TabPage27.Controls.Add(Me.CheckBox247)
        Me.TabPage27.Controls.Add(Me.CheckBox249)
        Me.TabPage27.Controls.Add(Me.CheckBox250)
        Me.TabPage27.Controls.Add(Me.CheckBox251)
        Me.TabPage27.Controls.Add(Me.CheckBox256)
        Me.TabPage27.Controls.Add(Me.CheckBox257)
        Me.TabPage27.Controls.Add(Me.CheckBox270)
        Me.TabPage27.Controls.Add(Me.CheckBox569)
        Me.TabPage27.Controls.Add(Me.Lb_r)
        Me.TabPage27.Controls.Add(Me.CheckBox606)
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.AutoScroll = True
        Me.TabPage27.Text = "号码同出"
        '
        'GroupBox71
        '
        Me.GroupBox71.Controls.Add(Me.CheckBox240)
        Me.GroupBox71.Controls.Add(Me.Button143)
        Me.GroupBox71.Controls.Add(Me.CheckBox449)
        Me.GroupBox71.Controls.Add(Me.CheckBox450)
        Me.GroupBox71.Controls.Add(Me.CheckBox451)
        Me.GroupBox71.Controls.Add(Me.CheckBox452)
        Me.GroupBox71.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox71.Name = "GroupBox71"
        Me.GroupBox71.Size = New System.Drawing.Size(207, 55)
        Me.GroupBox71.Text = "同出次数"
        '
        'CheckBox240
        '
        Me.CheckBox240.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox240.Name = "CheckBox240"
        Me.CheckBox240.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox240.Text = "0"
        '
        'Button143
        '
        Me.Button143.Location = New System.Drawing.Point(171, 18)
        Me.Button143.Name = "Button143"
        Me.Button143.Size = New System.Drawing.Size(27, 23)
        Me.Button143.Text = "全"
        '
        'CheckBox449
        '
        Me.CheckBox449.Location = New System.Drawing.Point(138, 18)
        Me.CheckBox449.Name = "CheckBox449"
        Me.CheckBox449.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox449.Text = "4"
        '
        'CheckBox450
        '
        Me.CheckBox450.Location = New System.Drawing.Point(105, 18)
        Me.CheckBox450.Name = "CheckBox450"
        Me.CheckBox450.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox450.Text = "3"
        '
        'CheckBox451
        '
        Me.CheckBox451.Location = New System.Drawing.Point(72, 18)
        Me.CheckBox451.Name = "CheckBox451"
        Me.CheckBox451.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox451.Text = "2"
        '
        'CheckBox452
        '
        Me.CheckBox452.Location = New System.Drawing.Point(39, 18)
        Me.CheckBox452.Name = "CheckBox452"
        Me.CheckBox452.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox452.Text = "1"
        '
        'Button128
        '
        Me.Button128.Location = New System.Drawing.Point(201, 213)
        Me.Button128.Name = "Button128"
        Me.Button128.Size = New System.Drawing.Size(27, 23)
        Me.Button128.Text = "全"
        '
        'Button129
        '
        Me.Button129.Location = New System.Drawing.Point(333, 186)
        Me.Button129.Name = "Button129"
        Me.Button129.Size = New System.Drawing.Size(27, 23)
        Me.Button129.Text = "全"
        '
        'Button130
        '
        Me.Button130.Location = New System.Drawing.Point(214, 3)
        Me.Button130.Name = "Button130"
        Me.Button130.Size = New System.Drawing.Size(66, 23)
        Me.Button130.Text = "删除所选"
        '
        'Dgw_5x_nums
        '
        Me.Dgw_5x_nums.Location = New System.Drawing.Point(284, 3)
        Me.Dgw_5x_nums.Name = "Dgw_5x_nums"
        Me.Dgw_5x_nums.Size = New System.Drawing.Size(288, 150)
        Me.Dgw_5x_nums.AllowUserToAddRows = False
        Me.Dgw_5x_nums.RowHeadersVisible = False
        Me.Dgw_5x_nums.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgw_5x_nums.ColumnCount = 4
        '
        'Button134
        '
        Me.Button134.Location = New System.Drawing.Point(576, 3)
        Me.Button134.Name = "Button134"
        Me.Button134.Size = New System.Drawing.Size(40, 23)
        Me.Button134.Text = "清空"
        '
        'Button131
        '
        Me.Button131.Location = New System.Drawing.Point(620, 3)
        Me.Button131.Name = "Button131"
        Me.Button131.Size = New System.Drawing.Size(40, 23)
        Me.Button131.Text = "添加"
        '
        'Button132
        '
        Me.Button132.Location = New System.Drawing.Point(664, 3)
        Me.Button132.Name = "Button132"
        Me.Button132.Size = New System.Drawing.Size(40, 23)
        Me.Button132.Text = "替换"
        '
        'RadioButton12
        '
        Me.RadioButton12.Location = New System.Drawing.Point(3, 159)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(54, 18)
        Me.RadioButton12.Text = "定(D)"
        '
        'RadioButton13
        '
        Me.RadioButton13.Location = New System.Drawing.Point(61, 159)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(54, 18)
        Me.RadioButton13.Text = "杀(K)"
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(119, 159)
        Me.Label46.Name = "Label46"
        Me.Label46.AutoSize = True
        Me.Label46.Text = ""
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(127, 159)
        Me.Label47.Name = "Label47"
        Me.Label47.AutoSize = True
        Me.Label47.Text = ""
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(135, 159)
        Me.Label48.Name = "Label48"
        Me.Label48.AutoSize = True
        Me.Label48.Text = ""
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(143, 159)
        Me.Label49.Name = "Label49"
        Me.Label49.AutoSize = True
        Me.Label49.Text = ""
        '
        'Button133
        '
        Me.Button133.Location = New System.Drawing.Point(151, 159)
        Me.Button133.Name = "Button133"
        Me.Button133.Size = New System.Drawing.Size(40, 23)
        Me.Button133.Text = "清空"
        '
        'CheckBox241
        '
        Me.CheckBox241.Location = New System.Drawing.Point(300, 186)
        Me.CheckBox241.Name = "CheckBox241"
        Me.CheckBox241.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox241.Text = "9"
        '
        'CheckBox242
        '
        Me.CheckBox242.Location = New System.Drawing.Point(267, 186)
        Me.CheckBox242.Name = "CheckBox242"
        Me.CheckBox242.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox242.Text = "8"
        '
        'CheckBox243
        '
        Me.CheckBox243.Location = New System.Drawing.Point(234, 186)
        Me.CheckBox243.Name = "CheckBox243"
        Me.CheckBox243.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox243.Text = "7"
        '
        'CheckBox244
        '
        Me.CheckBox244.Location = New System.Drawing.Point(201, 186)
        Me.CheckBox244.Name = "CheckBox244"
        Me.CheckBox244.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox244.Text = "6"
        '
        'CheckBox245
        '
        Me.CheckBox245.Location = New System.Drawing.Point(168, 186)
        Me.CheckBox245.Name = "CheckBox245"
        Me.CheckBox245.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox245.Text = "5"
        '
        'CheckBox246
        '
        Me.CheckBox246.Location = New System.Drawing.Point(135, 186)
        Me.CheckBox246.Name = "CheckBox246"
        Me.CheckBox246.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox246.Text = "4"
        '
        'CheckBox272
        '
        Me.CheckBox272.Location = New System.Drawing.Point(168, 213)
        Me.CheckBox272.Name = "CheckBox272"
        Me.CheckBox272.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox272.Text = "5"
        '
        'CheckBox271
        '
        Me.CheckBox271.Location = New System.Drawing.Point(135, 213)
        Me.CheckBox271.Name = "CheckBox271"
        Me.CheckBox271.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox271.Text = "4"
        '
        'CheckBox247
        '
        Me.CheckBox247.Location = New System.Drawing.Point(102, 213)
        Me.CheckBox247.Name = "CheckBox247"
        Me.CheckBox247.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox247.Text = "3"
        '
        'CheckBox249
        '
        Me.CheckBox249.Location = New System.Drawing.Point(102, 186)
        Me.CheckBox249.Name = "CheckBox249"
        Me.CheckBox249.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox249.Text = "3"
        '
        'CheckBox250
        '
        Me.CheckBox250.Location = New System.Drawing.Point(69, 213)
        Me.CheckBox250.Name = "CheckBox250"
        Me.CheckBox250.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox250.Text = "2"
        '
        'CheckBox251
        '
        Me.CheckBox251.Location = New System.Drawing.Point(36, 213)
        Me.CheckBox251.Name = "CheckBox251"
        Me.CheckBox251.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox251.Text = "1"
        '
        'CheckBox256
        '
        Me.CheckBox256.Location = New System.Drawing.Point(69, 186)
        Me.CheckBox256.Name = "CheckBox256"
        Me.CheckBox256.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox256.Text = "2"
        '
        'CheckBox257
        '
        Me.CheckBox257.Location = New System.Drawing.Point(3, 213)
        Me.CheckBox257.Name = "CheckBox257"
        Me.CheckBox257.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox257.Text = "0"
        '
        'CheckBox270
        '
        Me.CheckBox270.Location = New System.Drawing.Point(36, 186)
        Me.CheckBox270.Name = "CheckBox270"
        Me.CheckBox270.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox270.Text = "1"
        '
        'CheckBox569
        '
        Me.CheckBox569.Location = New System.Drawing.Point(3, 186)
        Me.CheckBox569.Name = "CheckBox569"
        Me.CheckBox569.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox569.Text = "0"
        '
        'Lb_r
        '
        Me.Lb_r.Location = New System.Drawing.Point(195, 159)
        Me.Lb_r.Name = "Lb_r"
        Me.Lb_r.AutoSize = True
        Me.Lb_r.Text = ""
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.Button144)
        Me.TabPage15.Controls.Add(Me.RadioButton50)
        Me.TabPage15.Controls.Add(Me.RadioButton49)
        Me.TabPage15.Controls.Add(Me.Button282)
        Me.TabPage15.Controls.Add(Me.Label243)
        Me.TabPage15.Controls.Add(Me.Label74)
        Me.TabPage15.Controls.Add(Me.Cmb_weixt)
        Me.TabPage15.Controls.Add(Me.Button340)
        Me.TabPage15.Controls.Add(Me.Button341)
        Me.TabPage15.Controls.Add(Me.Button342)
        Me.TabPage15.Controls.Add(Me.btn_release_weixt)
        Me.TabPage15.Controls.Add(Me.Cmb_xt_w1)
        Me.TabPage15.Controls.Add(Me.btn_cln_weixt)
        Me.TabPage15.Controls.Add(Me.Cmb_xt_w2)
        Me.TabPage15.Controls.Add(Me.Label73)
        Me.TabPage15.Controls.Add(Me.Cmb_xt_w3)
        Me.TabPage15.Controls.Add(Me.btn_add_weixt)
        Me.TabPage15.Controls.Add(Me.Cmb_xt_w4)
        Me.TabPage15.Controls.Add(Me.Chk_xt_c0)
        Me.TabPage15.Controls.Add(Me.Cmb_xt_w5)
        Me.TabPage15.Controls.Add(Me.Chk_xt_c5)
        Me.TabPage15.Controls.Add(Me.Label99)
        Me.TabPage15.Controls.Add(Me.Button203)
        Me.TabPage15.Controls.Add(Me.Button202)
        Me.TabPage15.Controls.Add(Me.Chk_xt_ccln)
        Me.TabPage15.Controls.Add(Me.Label72)
        Me.TabPage15.Controls.Add(Me.Chk_xt_c4)
        Me.TabPage15.Controls.Add(Me.Label71)
        Me.TabPage15.Controls.Add(Me.Chk_xt_c3)
        Me.TabPage15.Controls.Add(Me.Label70)
        Me.TabPage15.Controls.Add(Me.Chk_xt_c2)
        Me.TabPage15.Controls.Add(Me.Label68)
        Me.TabPage15.Controls.Add(Me.Chk_xt_c1)
        Me.TabPage15.Controls.Add(Me.Label57)
        Me.TabPage15.Controls.Add(Me.GroupBox69)
        Me.TabPage15.Controls.Add(Me.Dgw_5x_xt)
        Me.TabPage15.Controls.Add(Me.Button195)
        Me.TabPage15.Controls.Add(Me.CheckBox608)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.AutoScroll = True
        Me.TabPage15.Text = "形态"
        '
        'Button144
        '
        Me.Button144.Location = New System.Drawing.Point(3, 3)
        Me.Button144.Name = "Button144"
        Me.Button144.Size = New System.Drawing.Size(66, 23)
        Me.Button144.Text = "删除所选"
        '
        'RadioButton50
        '
        Me.RadioButton50.Location = New System.Drawing.Point(73, 3)
        Me.RadioButton50.Name = "RadioButton50"
        Me.RadioButton50.Size = New System.Drawing.Size(54, 18)
        Me.RadioButton50.Text = "定(D)"
        '
        'RadioButton49
        '
        Me.RadioButton49.Location = New System.Drawing.Point(131, 3)
        Me.RadioButton49.Name = "RadioButton49"
        Me.RadioButton49.Size = New System.Drawing.Size(54, 18)
        Me.RadioButton49.Text = "杀(K)"
        '
        'Button282
        '
        Me.Button282.Location = New System.Drawing.Point(189, 3)
        Me.Button282.Name = "Button282"
        Me.Button282.Size = New System.Drawing.Size(40, 23)
        Me.Button282.Text = "查询"
        '
        'Label243
        '
        Me.Label243.Location = New System.Drawing.Point(233, 3)
        Me.Label243.Name = "Label243"
        Me.Label243.AutoSize = True
        Me.Label243.Text = ""
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(241, 3)
        Me.Label74.Name = "Label74"
        Me.Label74.AutoSize = True
        Me.Label74.Text = ""
        '
        'Cmb_weixt
        '
        Me.Cmb_weixt.Location = New System.Drawing.Point(249, 3)
        Me.Cmb_weixt.Name = "Cmb_weixt"
        Me.Cmb_weixt.Size = New System.Drawing.Size(70, 21)
        Me.Cmb_weixt.Items.AddRange(New Object() {"*", "奇偶", "大小", "质合", "012"})
        '
        'btn_release_weixt
        '
        Me.btn_release_weixt.Location = New System.Drawing.Point(323, 3)
        Me.btn_release_weixt.Name = "btn_release_weixt"
        Me.btn_release_weixt.Size = New System.Drawing.Size(40, 23)
        Me.btn_release_weixt.Text = "替换"
        '
        'Cmb_xt_w1
        '
        Me.Cmb_xt_w1.Location = New System.Drawing.Point(367, 3)
        Me.Cmb_xt_w1.Name = "Cmb_xt_w1"
        Me.Cmb_xt_w1.Size = New System.Drawing.Size(70, 21)
        Me.Cmb_xt_w1.Items.AddRange(New Object() {"*"})
        '
        'btn_cln_weixt
        '
        Me.btn_cln_weixt.Location = New System.Drawing.Point(441, 3)
        Me.btn_cln_weixt.Name = "btn_cln_weixt"
        Me.btn_cln_weixt.Size = New System.Drawing.Size(40, 23)
        Me.btn_cln_weixt.Text = "清空"
        '
        'Cmb_xt_w2
        '
        Me.Cmb_xt_w2.Location = New System.Drawing.Point(485, 3)
        Me.Cmb_xt_w2.Name = "Cmb_xt_w2"
        Me.Cmb_xt_w2.Size = New System.Drawing.Size(70, 21)
        Me.Cmb_xt_w2.Items.AddRange(New Object() {"*"})
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(559, 3)
        Me.Label73.Name = "Label73"
        Me.Label73.AutoSize = True
        Me.Label73.Text = ""
        '
        'Cmb_xt_w3
        '
        Me.Cmb_xt_w3.Location = New System.Drawing.Point(567, 3)
        Me.Cmb_xt_w3.Name = "Cmb_xt_w3"
        Me.Cmb_xt_w3.Size = New System.Drawing.Size(70, 21)
        Me.Cmb_xt_w3.Items.AddRange(New Object() {"*"})
        '
        'btn_add_weixt
        '
        Me.btn_add_weixt.Location = New System.Drawing.Point(641, 3)
        Me.btn_add_weixt.Name = "btn_add_weixt"
        Me.btn_add_weixt.Size = New System.Drawing.Size(40, 23)
        Me.btn_add_weixt.Text = "添加"
        '
        'Cmb_xt_w4
        '
        Me.Cmb_xt_w4.Location = New System.Drawing.Point(3, 32)
        Me.Cmb_xt_w4.Name = "Cmb_xt_w4"
        Me.Cmb_xt_w4.Size = New System.Drawing.Size(70, 21)
        Me.Cmb_xt_w4.Items.AddRange(New Object() {"*"})
        '
        'Chk_xt_c0
        '
        Me.Chk_xt_c0.Location = New System.Drawing.Point(3, 247)
        Me.Chk_xt_c0.Name = "Chk_xt_c0"
        Me.Chk_xt_c0.Size = New System.Drawing.Size(30, 18)
        Me.Chk_xt_c0.Text = "0"
        '
        'Cmb_xt_w5
        '
        Me.Cmb_xt_w5.Location = New System.Drawing.Point(77, 32)
        Me.Cmb_xt_w5.Name = "Cmb_xt_w5"
        Me.Cmb_xt_w5.Size = New System.Drawing.Size(70, 21)
        Me.Cmb_xt_w5.Items.AddRange(New Object() {"*"})
        '
        'Chk_xt_c5
        '
        Me.Chk_xt_c5.Location = New System.Drawing.Point(168, 247)
        Me.Chk_xt_c5.Name = "Chk_xt_c5"
        Me.Chk_xt_c5.Size = New System.Drawing.Size(30, 18)
        Me.Chk_xt_c5.Text = "5"
        '
        'Label99
        '
        Me.Label99.Location = New System.Drawing.Point(151, 32)
        Me.Label99.Name = "Label99"
        Me.Label99.AutoSize = True
        Me.Label99.Text = ""
        '
        'Button203
        '
        Me.Button203.Location = New System.Drawing.Point(159, 32)
        Me.Button203.Name = "Button203"
        Me.Button203.Size = New System.Drawing.Size(40, 23)
        Me.Button203.Text = "查询"
        '
        'Button202
        '
        Me.Button202.Location = New System.Drawing.Point(203, 32)
        Me.Button202.Name = "Button202"
        Me.Button202.Size = New System.Drawing.Size(40, 23)
        Me.Button202.Text = "清空"
        '
        'Chk_xt_ccln
        '
        Me.Chk_xt_ccln.Location = New System.Drawing.Point(201, 247)
        Me.Chk_xt_ccln.Name = "Chk_xt_ccln"
        Me.Chk_xt_ccln.Size = New System.Drawing.Size(27, 23)
        Me.Chk_xt_ccln.Text = "全"
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(247, 32)
        Me.Label72.Name = "Label72"
        Me.Label72.AutoSize = True
        Me.Label72.Text = ""
        '
        'Chk_xt_c4
        '
        Me.Chk_xt_c4.Location = New System.Drawing.Point(135, 247)
        Me.Chk_xt_c4.Name = "Chk_xt_c4"
        Me.Chk_xt_c4.Size = New System.Drawing.Size(30, 18)
        Me.Chk_xt_c4.Text = "4"
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(255, 32)
        Me.Label71.Name = "Label71"
        Me.Label71.AutoSize = True
        Me.Label71.Text = ""
        '
        'Chk_xt_c3
        '
        Me.Chk_xt_c3.Location = New System.Drawing.Point(102, 247)
        Me.Chk_xt_c3.Name = "Chk_xt_c3"
        Me.Chk_xt_c3.Size = New System.Drawing.Size(30, 18)
        Me.Chk_xt_c3.Text = "3"
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(263, 32)
        Me.Label70.Name = "Label70"
        Me.Label70.AutoSize = True
        Me.Label70.Text = ""
        '
        'Chk_xt_c2
        '
        Me.Chk_xt_c2.Location = New System.Drawing.Point(69, 247)
        Me.Chk_xt_c2.Name = "Chk_xt_c2"
        Me.Chk_xt_c2.Size = New System.Drawing.Size(30, 18)
        Me.Chk_xt_c2.Text = "2"
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(271, 32)
        Me.Label68.Name = "Label68"
        Me.Label68.AutoSize = True
        Me.Label68.Text = ""
        '
        'Chk_xt_c1
        '
        Me.Chk_xt_c1.Location = New System.Drawing.Point(36, 247)
        Me.Chk_xt_c1.Name = "Chk_xt_c1"
        Me.Chk_xt_c1.Size = New System.Drawing.Size(30, 18)
        Me.Chk_xt_c1.Text = "1"
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(279, 32)
        Me.Label57.Name = "Label57"
        Me.Label57.AutoSize = True
        Me.Label57.Text = ""
        '
        'GroupBox69
        '
        Me.GroupBox69.Controls.Add(Me.Chk_xtwr0)
        Me.GroupBox69.Controls.Add(Me.Btn_cln_xtwr)
        Me.GroupBox69.Controls.Add(Me.Chk_xtwr4)
        Me.GroupBox69.Controls.Add(Me.Chk_xtwr3)
        Me.GroupBox69.Controls.Add(Me.Chk_xtwr2)
        Me.GroupBox69.Controls.Add(Me.Chk_xtwr1)
        Me.GroupBox69.Location = New System.Drawing.Point(287, 32)
        Me.GroupBox69.Name = "GroupBox69"
        Me.GroupBox69.Size = New System.Drawing.Size(207, 55)
        Me.GroupBox69.Text = "形态容错"
        '
        'Chk_xtwr0
        '
        Me.Chk_xtwr0.Location = New System.Drawing.Point(6, 18)
        Me.Chk_xtwr0.Name = "Chk_xtwr0"
        Me.Chk_xtwr0.Size = New System.Drawing.Size(30, 18)
        Me.Chk_xtwr0.Text = "0"
        '
        'Btn_cln_xtwr
        '
        Me.Btn_cln_xtwr.Location = New System.Drawing.Point(171, 18)
        Me.Btn_cln_xtwr.Name = "Btn_cln_xtwr"
        Me.Btn_cln_xtwr.Size = New System.Drawing.Size(27, 23)
        Me.Btn_cln_xtwr.Text = "全"
        '
        'Chk_xtwr4
        '
        Me.Chk_xtwr4.Location = New System.Drawing.Point(138, 18)
        Me.Chk_xtwr4.Name = "Chk_xtwr4"
        Me.Chk_xtwr4.Size = New System.Drawing.Size(30, 18)
        Me.Chk_xtwr4.Text = "4"
        '
        'Chk_xtwr3
        '
        Me.Chk_xtwr3.Location = New System.Drawing.Point(105, 18)
        Me.Chk_xtwr3.Name = "Chk_xtwr3"
        Me.Chk_xtwr3.Size = New System.Drawing.Size(30, 18)
        Me.Chk_xtwr3.Text = "3"
        '
        'Chk_xtwr2
        '
        Me.Chk_xtwr2.Location = New System.Drawing.Point(72, 18)
        Me.Chk_xtwr2.Name = "Chk_xtwr2"
        Me.Chk_xtwr2.Size = New System.Drawing.Size(30, 18)
        Me.Chk_xtwr2.Text = "2"
        '
        'Chk_xtwr1
        '
        Me.Chk_xtwr1.Location = New System.Drawing.Point(39, 18)
        Me.Chk_xtwr1.Name = "Chk_xtwr1"
        Me.Chk_xtwr1.Size = New System.Drawing.Size(30, 18)
        Me.Chk_xtwr1.Text = "1"
        '
        'Dgw_5x_xt
        '
        Me.Dgw_5x_xt.Location = New System.Drawing.Point(3, 93)
        Me.Dgw_5x_xt.Name = "Dgw_5x_xt"
        Me.Dgw_5x_xt.Size = New System.Drawing.Size(350, 150)
        Me.Dgw_5x_xt.AllowUserToAddRows = False
        Me.Dgw_5x_xt.RowHeadersVisible = False
        Me.Dgw_5x_xt.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgw_5x_xt.ColumnCount = 5
        '
        'Button195
        '
        Me.Button195.Location = New System.Drawing.Point(357, 93)
        Me.Button195.Name = "Button195"
        Me.Button195.Size = New System.Drawing.Size(40, 23)
        Me.Button195.Text = "清空"
        '
        'TabPage16
        '
        Me.TabPage16.Controls.Add(Me.Button145)
        Me.TabPage16.Controls.Add(Me.Button277)
        Me.TabPage16.Controls.Add(Me.Label75)
        Me.TabPage16.Controls.Add(Me.Label76)
        Me.TabPage16.Controls.Add(Me.Label79)
        Me.TabPage16.Controls.Add(Me.Label81)
        Me.TabPage16.Controls.Add(Me.Btn_tp_he_add)
        Me.TabPage16.Controls.Add(Me.Label91)
        Me.TabPage16.Controls.Add(Me.Btn_tp_cln_he)
        Me.TabPage16.Controls.Add(Me.Rad_he_kinda)
        Me.TabPage16.Controls.Add(Me.Cmb_tphe_a)
        Me.TabPage16.Controls.Add(Me.Rad_he_kindb)
        Me.TabPage16.Controls.Add(Me.Cmb_tphe_b)
        Me.TabPage16.Controls.Add(Me.Btn_tp_he_release)
        Me.TabPage16.Controls.Add(Me.Cbx_tphe_w1)
        Me.TabPage16.Controls.Add(Me.Btn_tphe_cln_wei)
        Me.TabPage16.Controls.Add(Me.Cbx_tphe_w2)
        Me.TabPage16.Controls.Add(Me.Cbx_tphe_w5)
        Me.TabPage16.Controls.Add(Me.Cbx_tphe_w4)
        Me.TabPage16.Controls.Add(Me.Cbx_tphe_w3)
        Me.TabPage16.Controls.Add(Me.GroupBox73)
        Me.TabPage16.Controls.Add(Me.Dgw_5xhe)
        Me.TabPage16.Controls.Add(Me.Button196)
        Me.TabPage16.Controls.Add(Me.CheckBox620)
        Me.TabPage16.Controls.Add(Me.Panel5)
        Me.TabPage16.Controls.Add(Me.Label92)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.AutoScroll = True
        Me.TabPage16.Text = "和值"
        '
        'Button145
        '
        Me.Button145.Location = New System.Drawing.Point(3, 3)
        Me.Button145.Name = "Button145"
        Me.Button145.Size = New System.Drawing.Size(66, 23)
        Me.Button145.Text = "删除所选"
        '
        'Button277
        '
        Me.Button277.Location = New System.Drawing.Point(73, 3)
        Me.Button277.Name = "Button277"
        Me.Button277.Size = New System.Drawing.Size(40, 23)
        Me.Button277.Text = "查询"
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(117, 3)
        Me.Label75.Name = "Label75"
        Me.Label75.AutoSize = True
        Me.Label75.Text = ""
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(125, 3)
        Me.Label76.Name = "Label76"
        Me.Label76.AutoSize = True
        Me.Label76.Text = ""
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(133, 3)
        Me.Label79.Name = "Label79"
        Me.Label79.AutoSize = True
        Me.Label79.Text = ""
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(141, 3)
        Me.Label81.Name = "Label81"
        Me.Label81.AutoSize = True
        Me.Label81.Text = ""
        '
        'Btn_tp_he_add
        '
        Me.Btn_tp_he_add.Location = New System.Drawing.Point(149, 3)
        Me.Btn_tp_he_add.Name = "Btn_tp_he_add"
        Me.Btn_tp_he_add.Size = New System.Drawing.Size(40, 23)
        Me.Btn_tp_he_add.Text = "添加"
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(193, 3)
        Me.Label91.Name = "Label91"
        Me.Label91.AutoSize = True
        Me.Label91.Text = ""
        '
        'Btn_tp_cln_he
        '
        Me.Btn_tp_cln_he.Location = New System.Drawing.Point(198, 218)
        Me.Btn_tp_cln_he.Name = "Btn_tp_cln_he"
        Me.Btn_tp_cln_he.Size = New System.Drawing.Size(40, 23)
        Me.Btn_tp_cln_he.Text = "清空"
        '
        'Rad_he_kinda
        '
        Me.Rad_he_kinda.Location = New System.Drawing.Point(201, 3)
        Me.Rad_he_kinda.Name = "Rad_he_kinda"
        Me.Rad_he_kinda.Size = New System.Drawing.Size(54, 18)
        Me.Rad_he_kinda.Text = "定(D)"
        '
        'Cmb_tphe_a
        '
        Me.Cmb_tphe_a.Location = New System.Drawing.Point(259, 3)
        Me.Cmb_tphe_a.Name = "Cmb_tphe_a"
        Me.Cmb_tphe_a.Size = New System.Drawing.Size(70, 21)
        Me.Cmb_tphe_a.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45"})
        '
        'Rad_he_kindb
        '
        Me.Rad_he_kindb.Location = New System.Drawing.Point(333, 3)
        Me.Rad_he_kindb.Name = "Rad_he_kindb"
        Me.Rad_he_kindb.Size = New System.Drawing.Size(54, 18)
        Me.Rad_he_kindb.Text = "杀(K)"
        '
        'Cmb_tphe_b
        '
        Me.Cmb_tphe_b.Location = New System.Drawing.Point(391, 3)
        Me.Cmb_tphe_b.Name = "Cmb_tphe_b"
        Me.Cmb_tphe_b.Size = New System.Drawing.Size(70, 21)
        Me.Cmb_tphe_b.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45"})
        '
        'Btn_tp_he_release
        '
        Me.Btn_tp_he_release.Location = New System.Drawing.Point(465, 3)
        Me.Btn_tp_he_release.Name = "Btn_tp_he_release"
        Me.Btn_tp_he_release.Size = New System.Drawing.Size(40, 23)
        Me.Btn_tp_he_release.Text = "替换"
        '
        'Cbx_tphe_w1
        '
        Me.Cbx_tphe_w1.Location = New System.Drawing.Point(3, 218)
        Me.Cbx_tphe_w1.Name = "Cbx_tphe_w1"
        Me.Cbx_tphe_w1.Size = New System.Drawing.Size(30, 18)
        Me.Cbx_tphe_w1.Text = "1"
        '
        'Btn_tphe_cln_wei
        '
        Me.Btn_tphe_cln_wei.Location = New System.Drawing.Point(168, 218)
        Me.Btn_tphe_cln_wei.Name = "Btn_tphe_cln_wei"
        Me.Btn_tphe_cln_wei.Size = New System.Drawing.Size(27, 23)
        Me.Btn_tphe_cln_wei.Text = "全"
        '
        'Cbx_tphe_w2
        '
        Me.Cbx_tphe_w2.Location = New System.Drawing.Point(36, 218)
        Me.Cbx_tphe_w2.Name = "Cbx_tphe_w2"
        Me.Cbx_tphe_w2.Size = New System.Drawing.Size(30, 18)
        Me.Cbx_tphe_w2.Text = "2"
        '
        'Cbx_tphe_w5
        '
        Me.Cbx_tphe_w5.Location = New System.Drawing.Point(135, 218)
        Me.Cbx_tphe_w5.Name = "Cbx_tphe_w5"
        Me.Cbx_tphe_w5.Size = New System.Drawing.Size(30, 18)
        Me.Cbx_tphe_w5.Text = "5"
        '
        'Cbx_tphe_w4
        '
        Me.Cbx_tphe_w4.Location = New System.Drawing.Point(102, 218)
        Me.Cbx_tphe_w4.Name = "Cbx_tphe_w4"
        Me.Cbx_tphe_w4.Size = New System.Drawing.Size(30, 18)
        Me.Cbx_tphe_w4.Text = "4"
        '
        'Cbx_tphe_w3
        '
        Me.Cbx_tphe_w3.Location = New System.Drawing.Point(69, 218)
        Me.Cbx_tphe_w3.Name = "Cbx_tphe_w3"
        Me.Cbx_tphe_w3.Size = New System.Drawing.Size(30, 18)
        Me.Cbx_tphe_w3.Text = "3"
        '
        'GroupBox73
        '
        Me.GroupBox73.Controls.Add(Me.Chk_hewr0)
        Me.GroupBox73.Controls.Add(Me.Btn_cln_hewr)
        Me.GroupBox73.Controls.Add(Me.Chk_hewr4)
        Me.GroupBox73.Controls.Add(Me.Chk_hewr3)
        Me.GroupBox73.Controls.Add(Me.Chk_hewr2)
        Me.GroupBox73.Controls.Add(Me.Chk_hewr1)
        Me.GroupBox73.Location = New System.Drawing.Point(509, 3)
        Me.GroupBox73.Name = "GroupBox73"
        Me.GroupBox73.Size = New System.Drawing.Size(207, 55)
        Me.GroupBox73.Text = "和值容错"
        '
        'Chk_hewr0
        '
        Me.Chk_hewr0.Location = New System.Drawing.Point(6, 18)
        Me.Chk_hewr0.Name = "Chk_hewr0"
        Me.Chk_hewr0.Size = New System.Drawing.Size(30, 18)
        Me.Chk_hewr0.Text = "0"
        '
        'Btn_cln_hewr
        '
        Me.Btn_cln_hewr.Location = New System.Drawing.Point(171, 18)
        Me.Btn_cln_hewr.Name = "Btn_cln_hewr"
        Me.Btn_cln_hewr.Size = New System.Drawing.Size(27, 23)
        Me.Btn_cln_hewr.Text = "全"
        '
        'Chk_hewr4
        '
        Me.Chk_hewr4.Location = New System.Drawing.Point(138, 18)
        Me.Chk_hewr4.Name = "Chk_hewr4"
        Me.Chk_hewr4.Size = New System.Drawing.Size(30, 18)
        Me.Chk_hewr4.Text = "4"
        '
        'Chk_hewr3
        '
        Me.Chk_hewr3.Location = New System.Drawing.Point(105, 18)
        Me.Chk_hewr3.Name = "Chk_hewr3"
        Me.Chk_hewr3.Size = New System.Drawing.Size(30, 18)
        Me.Chk_hewr3.Text = "3"
        '
        'Chk_hewr2
        '
        Me.Chk_hewr2.Location = New System.Drawing.Point(72, 18)
        Me.Chk_hewr2.Name = "Chk_hewr2"
        Me.Chk_hewr2.Size = New System.Drawing.Size(30, 18)
        Me.Chk_hewr2.Text = "2"
        '
        'Chk_hewr1
        '
        Me.Chk_hewr1.Location = New System.Drawing.Point(39, 18)
        Me.Chk_hewr1.Name = "Chk_hewr1"
        Me.Chk_hewr1.Size = New System.Drawing.Size(30, 18)
        Me.Chk_hewr1.Text = "1"
        '
        'Dgw_5xhe
        '
        Me.Dgw_5xhe.Location = New System.Drawing.Point(3, 64)
        Me.Dgw_5xhe.Name = "Dgw_5xhe"
        Me.Dgw_5xhe.Size = New System.Drawing.Size(412, 150)
        Me.Dgw_5xhe.AllowUserToAddRows = False
        Me.Dgw_5xhe.RowHeadersVisible = False
        Me.Dgw_5xhe.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgw_5xhe.ColumnCount = 6
        '
        'Button196
        '
        Me.Button196.Location = New System.Drawing.Point(419, 64)
        Me.Button196.Name = "Button196"
        Me.Button196.Size = New System.Drawing.Size(40, 23)
        Me.Button196.Text = "清空"
        '
        'TabPage18
        '
        Me.TabPage18.Controls.Add(Me.Button147)
        Me.TabPage18.Controls.Add(Me.Button279)
        Me.TabPage18.Controls.Add(Me.Label116)
        Me.TabPage18.Controls.Add(Me.Label115)
        Me.TabPage18.Controls.Add(Me.Rad_ca_kinda)
        Me.TabPage18.Controls.Add(Me.Label109)
        Me.TabPage18.Controls.Add(Me.Rad_ca_kindb)
        Me.TabPage18.Controls.Add(Me.Label98)
        Me.TabPage18.Controls.Add(Me.Btn_tp_ca_release)
        Me.TabPage18.Controls.Add(Me.Label97)
        Me.TabPage18.Controls.Add(Me.Label96)
        Me.TabPage18.Controls.Add(Me.Cmb_tp_dwca_d)
        Me.TabPage18.Controls.Add(Me.Btn_tp_ca_add)
        Me.TabPage18.Controls.Add(Me.cmb_tp_dw_cab)
        Me.TabPage18.Controls.Add(Me.Btn_tp_cln_ca)
        Me.TabPage18.Controls.Add(Me.Cmb_tp_dwca_x)
        Me.TabPage18.Controls.Add(Me.cmb_tp_dw_caa)
        Me.TabPage18.Controls.Add(Me.GroupBox77)
        Me.TabPage18.Controls.Add(Me.Dgw_5xca)
        Me.TabPage18.Controls.Add(Me.CheckBox621)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.AutoScroll = True
        Me.TabPage18.Text = "差值"
        '
        'Button147
        '
        Me.Button147.Location = New System.Drawing.Point(3, 3)
        Me.Button147.Name = "Button147"
        Me.Button147.Size = New System.Drawing.Size(66, 23)
        Me.Button147.Text = "删除所选"
        '
        'Button279
        '
        Me.Button279.Location = New System.Drawing.Point(73, 3)
        Me.Button279.Name = "Button279"
        Me.Button279.Size = New System.Drawing.Size(40, 23)
        Me.Button279.Text = "查询"
        '
        'Label116
        '
        Me.Label116.Location = New System.Drawing.Point(117, 3)
        Me.Label116.Name = "Label116"
        Me.Label116.AutoSize = True
        Me.Label116.Text = ""
        '
        'Label115
        '
        Me.Label115.Location = New System.Drawing.Point(125, 3)
        Me.Label115.Name = "Label115"
        Me.Label115.AutoSize = True
        Me.Label115.Text = ""
        '
        'Rad_ca_kinda
        '
        Me.Rad_ca_kinda.Location = New System.Drawing.Point(133, 3)
        Me.Rad_ca_kinda.Name = "Rad_ca_kinda"
        Me.Rad_ca_kinda.Size = New System.Drawing.Size(54, 18)
        Me.Rad_ca_kinda.Text = "定(D)"
        '
        'Label109
        '
        Me.Label109.Location = New System.Drawing.Point(191, 3)
        Me.Label109.Name = "Label109"
        Me.Label109.AutoSize = True
        Me.Label109.Text = ""
        '
        'Rad_ca_kindb
        '
        Me.Rad_ca_kindb.Location = New System.Drawing.Point(199, 3)
        Me.Rad_ca_kindb.Name = "Rad_ca_kindb"
        Me.Rad_ca_kindb.Size = New System.Drawing.Size(54, 18)
        Me.Rad_ca_kindb.Text = "杀(K)"
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(257, 3)
        Me.Label98.Name = "Label98"
        Me.Label98.AutoSize = True
        Me.Label98.Text = ""
        '
        'Btn_tp_ca_release
        '
        Me.Btn_tp_ca_release.Location = New System.Drawing.Point(265, 3)
        Me.Btn_tp_ca_release.Name = "Btn_tp_ca_release"
        Me.Btn_tp_ca_release.Size = New System.Drawing.Size(40, 23)
        Me.Btn_tp_ca_release.Text = "替换"
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(309, 3)
        Me.Label97.Name = "Label97"
        Me.Label97.AutoSize = True
        Me.Label97.Text = ""
        '
        'Label96
        '
        Me.Label96.Location = New System.Drawing.Point(317, 3)
        Me.Label96.Name = "Label96"
        Me.Label96.AutoSize = True
        Me.Label96.Text = ""
        '
        'Cmb_tp_dwca_d
        '
        Me.Cmb_tp_dwca_d.Location = New System.Drawing.Point(325, 3)
        Me.Cmb_tp_dwca_d.Name = "Cmb_tp_dwca_d"
        Me.Cmb_tp_dwca_d.Size = New System.Drawing.Size(70, 21)
        Me.Cmb_tp_dwca_d.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        '
        'Btn_tp_ca_add
        '
        Me.Btn_tp_ca_add.Location = New System.Drawing.Point(399, 3)
        Me.Btn_tp_ca_add.Name = "Btn_tp_ca_add"
        Me.Btn_tp_ca_add.Size = New System.Drawing.Size(40, 23)
        Me.Btn_tp_ca_add.Text = "添加"
        '
        'cmb_tp_dw_cab
        '
        Me.cmb_tp_dw_cab.Location = New System.Drawing.Point(443, 3)
        Me.cmb_tp_dw_cab.Name = "cmb_tp_dw_cab"
        Me.cmb_tp_dw_cab.Size = New System.Drawing.Size(70, 21)
        Me.cmb_tp_dw_cab.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        '
        'Btn_tp_cln_ca
        '
        Me.Btn_tp_cln_ca.Location = New System.Drawing.Point(517, 3)
        Me.Btn_tp_cln_ca.Name = "Btn_tp_cln_ca"
        Me.Btn_tp_cln_ca.Size = New System.Drawing.Size(40, 23)
        Me.Btn_tp_cln_ca.Text = "清空"
        '
        'Cmb_tp_dwca_x
        '
        Me.Cmb_tp_dwca_x.Location = New System.Drawing.Point(561, 3)
        Me.Cmb_tp_dwca_x.Name = "Cmb_tp_dwca_x"
        Me.Cmb_tp_dwca_x.Size = New System.Drawing.Size(70, 21)
        Me.Cmb_tp_dwca_x.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        '
        'cmb_tp_dw_caa
        '
        Me.cmb_tp_dw_caa.Location = New System.Drawing.Point(635, 3)
        Me.cmb_tp_dw_caa.Name = "cmb_tp_dw_caa"
        Me.cmb_tp_dw_caa.Size = New System.Drawing.Size(70, 21)
        Me.cmb_tp_dw_caa.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        '
        'GroupBox77
        '
        Me.GroupBox77.Controls.Add(Me.Chk_cawr0)
        Me.GroupBox77.Controls.Add(Me.Btn_cln_cawr)
        Me.GroupBox77.Controls.Add(Me.Chk_cawr4)
        Me.GroupBox77.Controls.Add(Me.Chk_cawr3)
        Me.GroupBox77.Controls.Add(Me.Chk_cawr2)
        Me.GroupBox77.Controls.Add(Me.Chk_cawr1)
        Me.GroupBox77.Controls.Add(Me.Button198)
        Me.GroupBox77.Location = New System.Drawing.Point(3, 32)
        Me.GroupBox77.Name = "GroupBox77"
        Me.GroupBox77.Size = New System.Drawing.Size(250, 55)
        Me.GroupBox77.Text = "差值容错"
        '
        'Chk_cawr0
        '
        Me.Chk_cawr0.Location = New System.Drawing.Point(6, 18)
        Me.Chk_cawr0.Name = "Chk_cawr0"
        Me.Chk_cawr0.Size = New System.Drawing.Size(30, 18)
        Me.Chk_cawr0.Text = "0"
        '
        'Btn_cln_cawr
        '
        Me.Btn_cln_cawr.Location = New System.Drawing.Point(171, 18)
        Me.Btn_cln_cawr.Name = "Btn_cln_cawr"
        Me.Btn_cln_cawr.Size = New System.Drawing.Size(27, 23)
        Me.Btn_cln_cawr.Text = "全"
        '
        'Chk_cawr4
        '
        Me.Chk_cawr4.Location = New System.Drawing.Point(138, 18)
        Me.Chk_cawr4.Name = "Chk_cawr4"
        Me.Chk_cawr4.Size = New System.Drawing.Size(30, 18)
        Me.Chk_cawr4.Text = "4"
        '
        'Chk_cawr3
        '
        Me.Chk_cawr3.Location = New System.Drawing.Point(105, 18)
        Me.Chk_cawr3.Name = "Chk_cawr3"
        Me.Chk_cawr3.Size = New System.Drawing.Size(30, 18)
        Me.Chk_cawr3.Text = "3"
        '
        'Chk_cawr2
        '
        Me.Chk_cawr2.Location = New System.Drawing.Point(72, 18)
        Me.Chk_cawr2.Name = "Chk_cawr2"
        Me.Chk_cawr2.Size = New System.Drawing.Size(30, 18)
        Me.Chk_cawr2.Text = "2"
        '
        'Chk_cawr1
        '
        Me.Chk_cawr1.Location = New System.Drawing.Point(39, 18)
        Me.Chk_cawr1.Name = "Chk_cawr1"
        Me.Chk_cawr1.Size = New System.Drawing.Size(30, 18)
        Me.Chk_cawr1.Text = "1"
        '
        'Dgw_5xca
        '
        Me.Dgw_5xca.Location = New System.Drawing.Point(257, 32)
        Me.Dgw_5xca.Name = "Dgw_5xca"
        Me.Dgw_5xca.Size = New System.Drawing.Size(412, 150)
        Me.Dgw_5xca.AllowUserToAddRows = False
        Me.Dgw_5xca.RowHeadersVisible = False
        Me.Dgw_5xca.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgw_5xca.ColumnCount = 6
        '
        'Button198
        '
        Me.Button198.Location = New System.Drawing.Point(201, 18)
        Me.Button198.Name = "Button198"
        Me.Button198.Size = New System.Drawing.Size(40, 23)
        Me.Button198.Text = "清空"
        '
        'TabPage14
        '
        Me.TabPage14.Controls.Add(Me.GroupBox70)
        Me.TabPage14.Controls.Add(Me.Button142)
        Me.TabPage14.Controls.Add(Me.Button280)
        Me.TabPage14.Controls.Add(Me.Label56)
        Me.TabPage14.Controls.Add(Me.Label149)
        Me.TabPage14.Controls.Add(Me.Rad_yushu_kinda)
        Me.TabPage14.Controls.Add(Me.Label119)
        Me.TabPage14.Controls.Add(Me.Label140)
        Me.TabPage14.Controls.Add(Me.Rad_yushu_kindb)
        Me.TabPage14.Controls.Add(Me.Label83)
        Me.TabPage14.Controls.Add(Me.Label141)
        Me.TabPage14.Controls.Add(Me.Tbx_yushu3)
        Me.TabPage14.Controls.Add(Me.Label120)
        Me.TabPage14.Controls.Add(Me.Tbx_yushu2)
        Me.TabPage14.Controls.Add(Me.Label123)
        Me.TabPage14.Controls.Add(Me.Tbx_yushu1)
        Me.TabPage14.Controls.Add(Me.Label163)
        Me.TabPage14.Controls.Add(Me.Tbx_yushu0)
        Me.TabPage14.Controls.Add(Me.Btn_yushu_add)
        Me.TabPage14.Controls.Add(Me.Btn_yushu_clnall)
        Me.TabPage14.Controls.Add(Me.Btn_yushu_release)
        Me.TabPage14.Controls.Add(Me.Dgw_yushu)
        Me.TabPage14.Controls.Add(Me.CheckBox622)
        Me.TabPage14.Controls.Add(Me.Panel6)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.AutoScroll = True
        Me.TabPage14.Text = "余数"
        '
        'GroupBox70
        '
        Me.GroupBox70.Controls.Add(Me.Chk_ywr0)
        Me.GroupBox70.Controls.Add(Me.Btn_cln_ywr)
        Me.GroupBox70.Controls.Add(Me.Chk_ywr4)
        Me.GroupBox70.Controls.Add(Me.Chk_ywr3)
        Me.GroupBox70.Controls.Add(Me.Chk_ywr2)
        Me.GroupBox70.Controls.Add(Me.Chk_ywr1)
        Me.GroupBox70.Controls.Add(Me.Button200)
        Me.GroupBox70.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox70.Name = "GroupBox70"
        Me.GroupBox70.Size = New System.Drawing.Size(250, 55)
        Me.GroupBox70.Text = "余数容错"
        '
        'Chk_ywr0
        '
        Me.Chk_ywr0.Location = New System.Drawing.Point(6, 18)
        Me.Chk_ywr0.Name = "Chk_ywr0"
        Me.Chk_ywr0.Size = New System.Drawing.Size(30, 18)
        Me.Chk_ywr0.Text = "0"
        '
        'Btn_cln_ywr
        '
        Me.Btn_cln_ywr.Location = New System.Drawing.Point(214, 18)
        Me.Btn_cln_ywr.Name = "Btn_cln_ywr"
        Me.Btn_cln_ywr.Size = New System.Drawing.Size(27, 23)
        Me.Btn_cln_ywr.Text = "全"
        '
        'Chk_ywr4
        '
        Me.Chk_ywr4.Location = New System.Drawing.Point(138, 18)
        Me.Chk_ywr4.Name = "Chk_ywr4"
        Me.Chk_ywr4.Size = New System.Drawing.Size(30, 18)
        Me.Chk_ywr4.Text = "4"
        '
        'Chk_ywr3
        '
        Me.Chk_ywr3.Location = New System.Drawing.Point(105, 18)
        Me.Chk_ywr3.Name = "Chk_ywr3"
        Me.Chk_ywr3.Size = New System.Drawing.Size(30, 18)
        Me.Chk_ywr3.Text = "3"
        '
        'Chk_ywr2
        '
        Me.Chk_ywr2.Location = New System.Drawing.Point(72, 18)
        Me.Chk_ywr2.Name = "Chk_ywr2"
        Me.Chk_ywr2.Size = New System.Drawing.Size(30, 18)
        Me.Chk_ywr2.Text = "2"
        '
        'Chk_ywr1
        '
        Me.Chk_ywr1.Location = New System.Drawing.Point(39, 18)
        Me.Chk_ywr1.Name = "Chk_ywr1"
        Me.Chk_ywr1.Size = New System.Drawing.Size(30, 18)
        Me.Chk_ywr1.Text = "1"
        '
        'Button142
        '
        Me.Button142.Location = New System.Drawing.Point(257, 3)
        Me.Button142.Name = "Button142"
        Me.Button142.Size = New System.Drawing.Size(66, 23)
        Me.Button142.Text = "删除所选"
        '
        'Button280
        '
        Me.Button280.Location = New System.Drawing.Point(327, 3)
        Me.Button280.Name = "Button280"
        Me.Button280.Size = New System.Drawing.Size(40, 23)
        Me.Button280.Text = "查询"
        '
        'Rad_cu2
        '
        Me.Rad_cu2.Location = New System.Drawing.Point(3, 3)
        Me.Rad_cu2.Name = "Rad_cu2"
        Me.Rad_cu2.Size = New System.Drawing.Size(30, 18)
        Me.Rad_cu2.Text = "2"
        '
        'Rad_cu3
        '
        Me.Rad_cu3.Location = New System.Drawing.Point(36, 3)
        Me.Rad_cu3.Name = "Rad_cu3"
        Me.Rad_cu3.Size = New System.Drawing.Size(30, 18)
        Me.Rad_cu3.Text = "3"
        '
        'Rad_cu4
        '
        Me.Rad_cu4.Location = New System.Drawing.Point(69, 3)
        Me.Rad_cu4.Name = "Rad_cu4"
        Me.Rad_cu4.Size = New System.Drawing.Size(30, 18)
        Me.Rad_cu4.Text = "4"
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(371, 3)
        Me.Label56.Name = "Label56"
        Me.Label56.AutoSize = True
        Me.Label56.Text = ""
        '
        'Label149
        '
        Me.Label149.Location = New System.Drawing.Point(379, 3)
        Me.Label149.Name = "Label149"
        Me.Label149.AutoSize = True
        Me.Label149.Text = ""
        '
        'Rad_yushu_kinda
        '
        Me.Rad_yushu_kinda.Location = New System.Drawing.Point(387, 3)
        Me.Rad_yushu_kinda.Name = "Rad_yushu_kinda"
        Me.Rad_yushu_kinda.Size = New System.Drawing.Size(54, 18)
        Me.Rad_yushu_kinda.Text = "定(D)"
        '
        'Label119
        '
        Me.Label119.Location = New System.Drawing.Point(445, 3)
        Me.Label119.Name = "Label119"
        Me.Label119.AutoSize = True
        Me.Label119.Text = ""
        '
        'Label140
        '
        Me.Label140.Location = New System.Drawing.Point(453, 3)
        Me.Label140.Name = "Label140"
        Me.Label140.AutoSize = True
        Me.Label140.Text = ""
        '
        'Rad_yushu_kindb
        '
        Me.Rad_yushu_kindb.Location = New System.Drawing.Point(461, 3)
        Me.Rad_yushu_kindb.Name = "Rad_yushu_kindb"
        Me.Rad_yushu_kindb.Size = New System.Drawing.Size(54, 18)
        Me.Rad_yushu_kindb.Text = "杀(K)"
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(519, 3)
        Me.Label83.Name = "Label83"
        Me.Label83.AutoSize = True
        Me.Label83.Text = ""
        '
        'Label141
        '
        Me.Label141.Location = New System.Drawing.Point(527, 3)
        Me.Label141.Name = "Label141"
        Me.Label141.AutoSize = True
        Me.Label141.Text = ""
        '
        'Tbx_yushu3
        '
        Me.Tbx_yushu3.Location = New System.Drawing.Point(535, 3)
        Me.Tbx_yushu3.Name = "Tbx_yushu3"
        Me.Tbx_yushu3.Size = New System.Drawing.Size(70, 21)
        '
        'Label120
        '
        Me.Label120.Location = New System.Drawing.Point(609, 3)
        Me.Label120.Name = "Label120"
        Me.Label120.AutoSize = True
        Me.Label120.Text = ""
        '
        'Tbx_yushu2
        '
        Me.Tbx_yushu2.Location = New System.Drawing.Point(617, 3)
        Me.Tbx_yushu2.Name = "Tbx_yushu2"
        Me.Tbx_yushu2.Size = New System.Drawing.Size(70, 21)
        '
        'Label123
        '
        Me.Label123.Location = New System.Drawing.Point(691, 3)
        Me.Label123.Name = "Label123"
        Me.Label123.AutoSize = True
        Me.Label123.Text = ""
        '
        'Tbx_yushu1
        '
        Me.Tbx_yushu1.Location = New System.Drawing.Point(3, 64)
        Me.Tbx_yushu1.Name = "Tbx_yushu1"
        Me.Tbx_yushu1.Size = New System.Drawing.Size(70, 21)
        '
        'Label163
        '
        Me.Label163.Location = New System.Drawing.Point(77, 64)
        Me.Label163.Name = "Label163"
        Me.Label163.AutoSize = True
        Me.Label163.Text = ""
        '
        'Tbx_yushu0
        '
        Me.Tbx_yushu0.Location = New System.Drawing.Point(85, 64)
        Me.Tbx_yushu0.Name = "Tbx_yushu0"
        Me.Tbx_yushu0.Size = New System.Drawing.Size(70, 21)
        '
        'Btn_yushu_add
        '
        Me.Btn_yushu_add.Location = New System.Drawing.Point(159, 64)
        Me.Btn_yushu_add.Name = "Btn_yushu_add"
        Me.Btn_yushu_add.Size = New System.Drawing.Size(40, 23)
        Me.Btn_yushu_add.Text = "添加"
        '
        'Btn_yushu_clnall
        '
        Me.Btn_yushu_clnall.Location = New System.Drawing.Point(203, 64)
        Me.Btn_yushu_clnall.Name = "Btn_yushu_clnall"
        Me.Btn_yushu_clnall.Size = New System.Drawing.Size(40, 23)
        Me.Btn_yushu_clnall.Text = "清空"
        '
        'Btn_yushu_release
        '
        Me.Btn_yushu_release.Location = New System.Drawing.Point(247, 64)
        Me.Btn_yushu_release.Name = "Btn_yushu_release"
        Me.Btn_yushu_release.Size = New System.Drawing.Size(40, 23)
        Me.Btn_yushu_release.Text = "替换"
        '
        'Dgw_yushu
        '
        Me.Dgw_yushu.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn57, Me.DataGridViewTextBoxColumn58, Me.DataGridViewTextBoxColumn59})
        Me.Dgw_yushu.Location = New System.Drawing.Point(291, 64)
        Me.Dgw_yushu.Name = "Dgw_yushu"
        Me.Dgw_yushu.Size = New System.Drawing.Size(288, 150)
        Me.Dgw_yushu.AllowUserToAddRows = False
        Me.Dgw_yushu.RowHeadersVisible = False
        Me.Dgw_yushu.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgw_yushu.ColumnCount = 4
        '
        'Button200
        '
        Me.Button200.Location = New System.Drawing.Point(171, 18)
        Me.Button200.Name = "Button200"
        Me.Button200.Size = New System.Drawing.Size(40, 23)
        Me.Button200.Text = "清空"
        '
        'TabPage28
        '
        Me.TabPage28.Controls.Add(Me.Button206)
        Me.TabPage28.Controls.Add(Me.Label184)
        Me.TabPage28.Controls.Add(Me.Btn_dwp_add)
        Me.TabPage28.Controls.Add(Me.Btn_dwp_release)
        Me.TabPage28.Controls.Add(Me.Btn_pp_gall)
        Me.TabPage28.Controls.Add(Me.Btn_p_numno)
        Me.TabPage28.Controls.Add(Me.Btn_pp_sall)
        Me.TabPage28.Controls.Add(Me.But_dwp_clnall)
        Me.TabPage28.Controls.Add(Me.Btn_pp_ball)
        Me.TabPage28.Controls.Add(Me.Chk_p5)
        Me.TabPage28.Controls.Add(Me.Btn_pp_qall)
        Me.TabPage28.Controls.Add(Me.Label186)
        Me.TabPage28.Controls.Add(Me.Btn_pp_wall)
        Me.TabPage28.Controls.Add(Me.Chk_p4)
        Me.TabPage28.Controls.Add(Me.Btn_pw_9)
        Me.TabPage28.Controls.Add(Me.Label185)
        Me.TabPage28.Controls.Add(Me.Btn_pb_9)
        Me.TabPage28.Controls.Add(Me.Chk_p3)
        Me.TabPage28.Controls.Add(Me.Btn_pw_7)
        Me.TabPage28.Controls.Add(Me.Rad_dwp_sv)
        Me.TabPage28.Controls.Add(Me.Btn_pb_7)
        Me.TabPage28.Controls.Add(Me.Chk_p2)
        Me.TabPage28.Controls.Add(Me.Btn_pw_3)
        Me.TabPage28.Controls.Add(Me.Rad_dwp_del)
        Me.TabPage28.Controls.Add(Me.Btn_pb_3)
        Me.TabPage28.Controls.Add(Me.Chk_p1)
        Me.TabPage28.Controls.Add(Me.Btn_pw_8)
        Me.TabPage28.Controls.Add(Me.Chk_p0)
        Me.TabPage28.Controls.Add(Me.Btn_pb_8)
        Me.TabPage28.Controls.Add(Me.Label183)
        Me.TabPage28.Controls.Add(Me.Btn_pq_9)
        Me.TabPage28.Controls.Add(Me.Label182)
        Me.TabPage28.Controls.Add(Me.Btn_ps_9)
        Me.TabPage28.Controls.Add(Me.Label181)
        Me.TabPage28.Controls.Add(Me.Btn_pg_9)
        Me.TabPage28.Controls.Add(Me.Label180)
        Me.TabPage28.Controls.Add(Me.Btn_pw_6)
        Me.TabPage28.Controls.Add(Me.Label179)
        Me.TabPage28.Controls.Add(Me.Btn_pb_6)
        Me.TabPage28.Controls.Add(Me.Label178)
        Me.TabPage28.Controls.Add(Me.Btn_pw_2)
        Me.TabPage28.Controls.Add(Me.Btn_pg_5)
        Me.TabPage28.Controls.Add(Me.Btn_pb_2)
        Me.TabPage28.Controls.Add(Me.Btn_pg_4)
        Me.TabPage28.Controls.Add(Me.Btn_pq_7)
        Me.TabPage28.Controls.Add(Me.Btn_pg_2)
        Me.TabPage28.Controls.Add(Me.Btn_ps_7)
        Me.TabPage28.Controls.Add(Me.Btn_pg_1)
        Me.TabPage28.Controls.Add(Me.Btn_pw_5)
        Me.TabPage28.Controls.Add(Me.Btn_pg_0)
        Me.TabPage28.Controls.Add(Me.Btn_pb_5)
        Me.TabPage28.Controls.Add(Me.Btn_pg_6)
        Me.TabPage28.Controls.Add(Me.Btn_pw_1)
        Me.TabPage28.Controls.Add(Me.Btn_ps_4)
        Me.TabPage28.Controls.Add(Me.Btn_pb_1)
        Me.TabPage28.Controls.Add(Me.Btn_ps_5)
        Me.TabPage28.Controls.Add(Me.Btn_pg_7)
        Me.TabPage28.Controls.Add(Me.Btn_pq_4)
        Me.TabPage28.Controls.Add(Me.Btn_pq_3)
        Me.TabPage28.Controls.Add(Me.Btn_ps_6)
        Me.TabPage28.Controls.Add(Me.Btn_ps_3)
        Me.TabPage28.Controls.Add(Me.Btn_pq_5)
        Me.TabPage28.Controls.Add(Me.Btn_pw_4)
        Me.TabPage28.Controls.Add(Me.Btn_ps_2)
        Me.TabPage28.Controls.Add(Me.Btn_pb_4)
        Me.TabPage28.Controls.Add(Me.Btn_pq_6)
        Me.TabPage28.Controls.Add(Me.Btn_pw_0)
        Me.TabPage28.Controls.Add(Me.Btn_ps_8)
        Me.TabPage28.Controls.Add(Me.Btn_pq_0)
        Me.TabPage28.Controls.Add(Me.Btn_pq_2)
        Me.TabPage28.Controls.Add(Me.Btn_pb_0)
        Me.TabPage28.Controls.Add(Me.Btn_ps_1)
        Me.TabPage28.Controls.Add(Me.Btn_ps_0)
        Me.TabPage28.Controls.Add(Me.Btn_pq_8)
        Me.TabPage28.Controls.Add(Me.Btn_pg_3)
        Me.TabPage28.Controls.Add(Me.Btn_pg_8)
        Me.TabPage28.Controls.Add(Me.Btn_pq_1)
        Me.TabPage28.Controls.Add(Me.GroupBox53)
        Me.TabPage28.Controls.Add(Me.Button204)
        Me.TabPage28.Controls.Add(Me.Dgw_5x_duangw)
        Me.TabPage28.Controls.Add(Me.CheckBox607)
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.AutoScroll = True
        Me.TabPage28.Text = "定位匹配"
        '
        'Button206
        '
        Me.Button206.Location = New System.Drawing.Point(201, 382)
        Me.Button206.Name = "Button206"
        Me.Button206.Size = New System.Drawing.Size(27, 23)
        Me.Button206.Text = "全"
        '
        'Label184
        '
        Me.Label184.Location = New System.Drawing.Point(3, 3)
        Me.Label184.Name = "Label184"
        Me.Label184.AutoSize = True
        Me.Label184.Text = ""
        '
        'Btn_dwp_add
        '
        Me.Btn_dwp_add.Location = New System.Drawing.Point(11, 3)
        Me.Btn_dwp_add.Name = "Btn_dwp_add"
        Me.Btn_dwp_add.Size = New System.Drawing.Size(40, 23)
        Me.Btn_dwp_add.Text = "添加"
        '
        'Btn_dwp_release
        '
        Me.Btn_dwp_release.Location = New System.Drawing.Point(55, 3)
        Me.Btn_dwp_release.Name = "Btn_dwp_release"
        Me.Btn_dwp_release.Size = New System.Drawing.Size(40, 23)
        Me.Btn_dwp_release.Text = "替换"
        '
        'Btn_pp_gall
        '
        Me.Btn_pp_gall.Location = New System.Drawing.Point(99, 3)
        Me.Btn_pp_gall.Name = "Btn_pp_gall"
        Me.Btn_pp_gall.Size = New System.Drawing.Size(40, 23)
        Me.Btn_pp_gall.Text = "全选"
        '
        'Btn_p_numno
        '
        Me.Btn_p_numno.Location = New System.Drawing.Point(143, 3)
        Me.Btn_p_numno.Name = "Btn_p_numno"
        Me.Btn_p_numno.Size = New System.Drawing.Size(40, 23)
        Me.Btn_p_numno.Text = "清空"
        '
        'Btn_pp_sall
        '
        Me.Btn_pp_sall.Location = New System.Drawing.Point(187, 3)
        Me.Btn_pp_sall.Name = "Btn_pp_sall"
        Me.Btn_pp_sall.Size = New System.Drawing.Size(40, 23)
        Me.Btn_pp_sall.Text = "全选"
        '
        'But_dwp_clnall
        '
        Me.But_dwp_clnall.Location = New System.Drawing.Point(231, 3)
        Me.But_dwp_clnall.Name = "But_dwp_clnall"
        Me.But_dwp_clnall.Size = New System.Drawing.Size(40, 23)
        Me.But_dwp_clnall.Text = "清空"
        '
        'Btn_pp_ball
        '
        Me.Btn_pp_ball.Location = New System.Drawing.Point(275, 3)
        Me.Btn_pp_ball.Name = "Btn_pp_ball"
        Me.Btn_pp_ball.Size = New System.Drawing.Size(40, 23)
        Me.Btn_pp_ball.Text = "全选"
        '
        'Chk_p5
        '
        Me.Chk_p5.Location = New System.Drawing.Point(168, 382)
        Me.Chk_p5.Name = "Chk_p5"
        Me.Chk_p5.Size = New System.Drawing.Size(30, 18)
        Me.Chk_p5.Text = "5"
        '
        'Btn_pp_qall
        '
        Me.Btn_pp_qall.Location = New System.Drawing.Point(319, 3)
        Me.Btn_pp_qall.Name = "Btn_pp_qall"
        Me.Btn_pp_qall.Size = New System.Drawing.Size(40, 23)
        Me.Btn_pp_qall.Text = "全选"
        '
        'Label186
        '
        Me.Label186.Location = New System.Drawing.Point(363, 3)
        Me.Label186.Name = "Label186"
        Me.Label186.AutoSize = True
        Me.Label186.Text = ""
        '
        'Btn_pp_wall
        '
        Me.Btn_pp_wall.Location = New System.Drawing.Point(371, 3)
        Me.Btn_pp_wall.Name = "Btn_pp_wall"
        Me.Btn_pp_wall.Size = New System.Drawing.Size(40, 23)
        Me.Btn_pp_wall.Text = "全选"
        '
        'Chk_p4
        '
        Me.Chk_p4.Location = New System.Drawing.Point(135, 382)
        Me.Chk_p4.Name = "Chk_p4"
        Me.Chk_p4.Size = New System.Drawing.Size(30, 18)
        Me.Chk_p4.Text = "4"
        '
        'Btn_pw_9
        '
        Me.Btn_pw_9.Location = New System.Drawing.Point(246, 247)
        Me.Btn_pw_9.Name = "Btn_pw_9"
        Me.Btn_pw_9.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pw_9.Text = "9"
        Me.Btn_pw_9.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Label185
        '
        Me.Label185.Location = New System.Drawing.Point(415, 3)
        Me.Label185.Name = "Label185"
        Me.Label185.AutoSize = True
        Me.Label185.Text = ""
        '
        'Btn_pb_9
        '
        Me.Btn_pb_9.Location = New System.Drawing.Point(246, 301)
        Me.Btn_pb_9.Name = "Btn_pb_9"
        Me.Btn_pb_9.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pb_9.Text = "9"
        Me.Btn_pb_9.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Chk_p3
        '
        Me.Chk_p3.Location = New System.Drawing.Point(102, 382)
        Me.Chk_p3.Name = "Chk_p3"
        Me.Chk_p3.Size = New System.Drawing.Size(30, 18)
        Me.Chk_p3.Text = "3"
        '
        'Btn_pw_7
        '
        Me.Btn_pw_7.Location = New System.Drawing.Point(192, 247)
        Me.Btn_pw_7.Name = "Btn_pw_7"
        Me.Btn_pw_7.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pw_7.Text = "7"
        Me.Btn_pw_7.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Rad_dwp_sv
        '
        Me.Rad_dwp_sv.Location = New System.Drawing.Point(423, 3)
        Me.Rad_dwp_sv.Name = "Rad_dwp_sv"
        Me.Rad_dwp_sv.Size = New System.Drawing.Size(54, 18)
        Me.Rad_dwp_sv.Text = "杀(K)"
        '
        'Btn_pb_7
        '
        Me.Btn_pb_7.Location = New System.Drawing.Point(192, 301)
        Me.Btn_pb_7.Name = "Btn_pb_7"
        Me.Btn_pb_7.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pb_7.Text = "7"
        Me.Btn_pb_7.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Chk_p2
        '
        Me.Chk_p2.Location = New System.Drawing.Point(69, 382)
        Me.Chk_p2.Name = "Chk_p2"
        Me.Chk_p2.Size = New System.Drawing.Size(30, 18)
        Me.Chk_p2.Text = "2"
        '
        'Btn_pw_3
        '
        Me.Btn_pw_3.Location = New System.Drawing.Point(84, 247)
        Me.Btn_pw_3.Name = "Btn_pw_3"
        Me.Btn_pw_3.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pw_3.Text = "3"
        Me.Btn_pw_3.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Rad_dwp_del
        '
        Me.Rad_dwp_del.Location = New System.Drawing.Point(481, 3)
        Me.Rad_dwp_del.Name = "Rad_dwp_del"
        Me.Rad_dwp_del.Size = New System.Drawing.Size(54, 18)
        Me.Rad_dwp_del.Text = "定(D)"
        '
        'Btn_pb_3
        '
        Me.Btn_pb_3.Location = New System.Drawing.Point(84, 301)
        Me.Btn_pb_3.Name = "Btn_pb_3"
        Me.Btn_pb_3.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pb_3.Text = "3"
        Me.Btn_pb_3.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Chk_p1
        '
        Me.Chk_p1.Location = New System.Drawing.Point(36, 382)
        Me.Chk_p1.Name = "Chk_p1"
        Me.Chk_p1.Size = New System.Drawing.Size(30, 18)
        Me.Chk_p1.Text = "1"
        '
        'Btn_pw_8
        '
        Me.Btn_pw_8.Location = New System.Drawing.Point(219, 247)
        Me.Btn_pw_8.Name = "Btn_pw_8"
        Me.Btn_pw_8.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pw_8.Text = "8"
        Me.Btn_pw_8.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Chk_p0
        '
        Me.Chk_p0.Location = New System.Drawing.Point(3, 382)
        Me.Chk_p0.Name = "Chk_p0"
        Me.Chk_p0.Size = New System.Drawing.Size(30, 18)
        Me.Chk_p0.Text = "0"
        '
        'Btn_pb_8
        '
        Me.Btn_pb_8.Location = New System.Drawing.Point(219, 301)
        Me.Btn_pb_8.Name = "Btn_pb_8"
        Me.Btn_pb_8.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pb_8.Text = "8"
        Me.Btn_pb_8.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Label183
        '
        Me.Label183.Location = New System.Drawing.Point(539, 3)
        Me.Label183.Name = "Label183"
        Me.Label183.AutoSize = True
        Me.Label183.Text = ""
        '
        'Btn_pq_9
        '
        Me.Btn_pq_9.Location = New System.Drawing.Point(246, 274)
        Me.Btn_pq_9.Name = "Btn_pq_9"
        Me.Btn_pq_9.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pq_9.Text = "9"
        Me.Btn_pq_9.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Label182
        '
        Me.Label182.Location = New System.Drawing.Point(547, 3)
        Me.Label182.Name = "Label182"
        Me.Label182.AutoSize = True
        Me.Label182.Text = ""
        '
        'Btn_ps_9
        '
        Me.Btn_ps_9.Location = New System.Drawing.Point(246, 328)
        Me.Btn_ps_9.Name = "Btn_ps_9"
        Me.Btn_ps_9.Size = New System.Drawing.Size(24, 23)
        Me.Btn_ps_9.Text = "9"
        Me.Btn_ps_9.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Label181
        '
        Me.Label181.Location = New System.Drawing.Point(555, 3)
        Me.Label181.Name = "Label181"
        Me.Label181.AutoSize = True
        Me.Label181.Text = ""
        '
        'Btn_pg_9
        '
        Me.Btn_pg_9.Location = New System.Drawing.Point(246, 355)
        Me.Btn_pg_9.Name = "Btn_pg_9"
        Me.Btn_pg_9.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pg_9.Text = "9"
        Me.Btn_pg_9.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Label180
        '
        Me.Label180.Location = New System.Drawing.Point(563, 3)
        Me.Label180.Name = "Label180"
        Me.Label180.AutoSize = True
        Me.Label180.Text = ""
        '
        'Btn_pw_6
        '
        Me.Btn_pw_6.Location = New System.Drawing.Point(165, 247)
        Me.Btn_pw_6.Name = "Btn_pw_6"
        Me.Btn_pw_6.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pw_6.Text = "6"
        Me.Btn_pw_6.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Label179
        '
        Me.Label179.Location = New System.Drawing.Point(571, 3)
        Me.Label179.Name = "Label179"
        Me.Label179.AutoSize = True
        Me.Label179.Text = ""
        '
        'Btn_pb_6
        '
        Me.Btn_pb_6.Location = New System.Drawing.Point(165, 301)
        Me.Btn_pb_6.Name = "Btn_pb_6"
        Me.Btn_pb_6.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pb_6.Text = "6"
        Me.Btn_pb_6.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Label178
        '
        Me.Label178.Location = New System.Drawing.Point(579, 3)
        Me.Label178.Name = "Label178"
        Me.Label178.AutoSize = True
        Me.Label178.Text = ""
        '
        'Btn_pw_2
        '
        Me.Btn_pw_2.Location = New System.Drawing.Point(57, 247)
        Me.Btn_pw_2.Name = "Btn_pw_2"
        Me.Btn_pw_2.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pw_2.Text = "2"
        Me.Btn_pw_2.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pg_5
        '
        Me.Btn_pg_5.Location = New System.Drawing.Point(138, 355)
        Me.Btn_pg_5.Name = "Btn_pg_5"
        Me.Btn_pg_5.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pg_5.Text = "5"
        Me.Btn_pg_5.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pb_2
        '
        Me.Btn_pb_2.Location = New System.Drawing.Point(57, 301)
        Me.Btn_pb_2.Name = "Btn_pb_2"
        Me.Btn_pb_2.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pb_2.Text = "2"
        Me.Btn_pb_2.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pg_4
        '
        Me.Btn_pg_4.Location = New System.Drawing.Point(111, 355)
        Me.Btn_pg_4.Name = "Btn_pg_4"
        Me.Btn_pg_4.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pg_4.Text = "4"
        Me.Btn_pg_4.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pq_7
        '
        Me.Btn_pq_7.Location = New System.Drawing.Point(192, 274)
        Me.Btn_pq_7.Name = "Btn_pq_7"
        Me.Btn_pq_7.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pq_7.Text = "7"
        Me.Btn_pq_7.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pg_2
        '
        Me.Btn_pg_2.Location = New System.Drawing.Point(57, 355)
        Me.Btn_pg_2.Name = "Btn_pg_2"
        Me.Btn_pg_2.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pg_2.Text = "2"
        Me.Btn_pg_2.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_ps_7
        '
        Me.Btn_ps_7.Location = New System.Drawing.Point(192, 328)
        Me.Btn_ps_7.Name = "Btn_ps_7"
        Me.Btn_ps_7.Size = New System.Drawing.Size(24, 23)
        Me.Btn_ps_7.Text = "7"
        Me.Btn_ps_7.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pg_1
        '
        Me.Btn_pg_1.Location = New System.Drawing.Point(30, 355)
        Me.Btn_pg_1.Name = "Btn_pg_1"
        Me.Btn_pg_1.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pg_1.Text = "1"
        Me.Btn_pg_1.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pw_5
        '
        Me.Btn_pw_5.Location = New System.Drawing.Point(138, 247)
        Me.Btn_pw_5.Name = "Btn_pw_5"
        Me.Btn_pw_5.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pw_5.Text = "5"
        Me.Btn_pw_5.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pg_0
        '
        Me.Btn_pg_0.Location = New System.Drawing.Point(3, 355)
        Me.Btn_pg_0.Name = "Btn_pg_0"
        Me.Btn_pg_0.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pg_0.Text = "0"
        Me.Btn_pg_0.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pb_5
        '
        Me.Btn_pb_5.Location = New System.Drawing.Point(138, 301)
        Me.Btn_pb_5.Name = "Btn_pb_5"
        Me.Btn_pb_5.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pb_5.Text = "5"
        Me.Btn_pb_5.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pg_6
        '
        Me.Btn_pg_6.Location = New System.Drawing.Point(165, 355)
        Me.Btn_pg_6.Name = "Btn_pg_6"
        Me.Btn_pg_6.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pg_6.Text = "6"
        Me.Btn_pg_6.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pw_1
        '
        Me.Btn_pw_1.Location = New System.Drawing.Point(30, 247)
        Me.Btn_pw_1.Name = "Btn_pw_1"
        Me.Btn_pw_1.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pw_1.Text = "1"
        Me.Btn_pw_1.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_ps_4
        '
        Me.Btn_ps_4.Location = New System.Drawing.Point(111, 328)
        Me.Btn_ps_4.Name = "Btn_ps_4"
        Me.Btn_ps_4.Size = New System.Drawing.Size(24, 23)
        Me.Btn_ps_4.Text = "4"
        Me.Btn_ps_4.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pb_1
        '
        Me.Btn_pb_1.Location = New System.Drawing.Point(30, 301)
        Me.Btn_pb_1.Name = "Btn_pb_1"
        Me.Btn_pb_1.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pb_1.Text = "1"
        Me.Btn_pb_1.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_ps_5
        '
        Me.Btn_ps_5.Location = New System.Drawing.Point(138, 328)
        Me.Btn_ps_5.Name = "Btn_ps_5"
        Me.Btn_ps_5.Size = New System.Drawing.Size(24, 23)
        Me.Btn_ps_5.Text = "5"
        Me.Btn_ps_5.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pg_7
        '
        Me.Btn_pg_7.Location = New System.Drawing.Point(192, 355)
        Me.Btn_pg_7.Name = "Btn_pg_7"
        Me.Btn_pg_7.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pg_7.Text = "7"
        Me.Btn_pg_7.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pq_4
        '
        Me.Btn_pq_4.Location = New System.Drawing.Point(111, 274)
        Me.Btn_pq_4.Name = "Btn_pq_4"
        Me.Btn_pq_4.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pq_4.Text = "4"
        Me.Btn_pq_4.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pq_3
        '
        Me.Btn_pq_3.Location = New System.Drawing.Point(84, 274)
        Me.Btn_pq_3.Name = "Btn_pq_3"
        Me.Btn_pq_3.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pq_3.Text = "3"
        Me.Btn_pq_3.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_ps_6
        '
        Me.Btn_ps_6.Location = New System.Drawing.Point(165, 328)
        Me.Btn_ps_6.Name = "Btn_ps_6"
        Me.Btn_ps_6.Size = New System.Drawing.Size(24, 23)
        Me.Btn_ps_6.Text = "6"
        Me.Btn_ps_6.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_ps_3
        '
        Me.Btn_ps_3.Location = New System.Drawing.Point(84, 328)
        Me.Btn_ps_3.Name = "Btn_ps_3"
        Me.Btn_ps_3.Size = New System.Drawing.Size(24, 23)
        Me.Btn_ps_3.Text = "3"
        Me.Btn_ps_3.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pq_5
        '
        Me.Btn_pq_5.Location = New System.Drawing.Point(138, 274)
        Me.Btn_pq_5.Name = "Btn_pq_5"
        Me.Btn_pq_5.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pq_5.Text = "5"
        Me.Btn_pq_5.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pw_4
        '
        Me.Btn_pw_4.Location = New System.Drawing.Point(111, 247)
        Me.Btn_pw_4.Name = "Btn_pw_4"
        Me.Btn_pw_4.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pw_4.Text = "4"
        Me.Btn_pw_4.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_ps_2
        '
        Me.Btn_ps_2.Location = New System.Drawing.Point(57, 328)
        Me.Btn_ps_2.Name = "Btn_ps_2"
        Me.Btn_ps_2.Size = New System.Drawing.Size(24, 23)
        Me.Btn_ps_2.Text = "2"
        Me.Btn_ps_2.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pb_4
        '
        Me.Btn_pb_4.Location = New System.Drawing.Point(111, 301)
        Me.Btn_pb_4.Name = "Btn_pb_4"
        Me.Btn_pb_4.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pb_4.Text = "4"
        Me.Btn_pb_4.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pq_6
        '
        Me.Btn_pq_6.Location = New System.Drawing.Point(165, 274)
        Me.Btn_pq_6.Name = "Btn_pq_6"
        Me.Btn_pq_6.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pq_6.Text = "6"
        Me.Btn_pq_6.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pw_0
        '
        Me.Btn_pw_0.Location = New System.Drawing.Point(3, 247)
        Me.Btn_pw_0.Name = "Btn_pw_0"
        Me.Btn_pw_0.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pw_0.Text = "0"
        Me.Btn_pw_0.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_ps_8
        '
        Me.Btn_ps_8.Location = New System.Drawing.Point(219, 328)
        Me.Btn_ps_8.Name = "Btn_ps_8"
        Me.Btn_ps_8.Size = New System.Drawing.Size(24, 23)
        Me.Btn_ps_8.Text = "8"
        Me.Btn_ps_8.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pq_0
        '
        Me.Btn_pq_0.Location = New System.Drawing.Point(3, 274)
        Me.Btn_pq_0.Name = "Btn_pq_0"
        Me.Btn_pq_0.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pq_0.Text = "0"
        Me.Btn_pq_0.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pq_2
        '
        Me.Btn_pq_2.Location = New System.Drawing.Point(57, 274)
        Me.Btn_pq_2.Name = "Btn_pq_2"
        Me.Btn_pq_2.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pq_2.Text = "2"
        Me.Btn_pq_2.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pb_0
        '
        Me.Btn_pb_0.Location = New System.Drawing.Point(3, 301)
        Me.Btn_pb_0.Name = "Btn_pb_0"
        Me.Btn_pb_0.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pb_0.Text = "0"
        Me.Btn_pb_0.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_ps_1
        '
        Me.Btn_ps_1.Location = New System.Drawing.Point(30, 328)
        Me.Btn_ps_1.Name = "Btn_ps_1"
        Me.Btn_ps_1.Size = New System.Drawing.Size(24, 23)
        Me.Btn_ps_1.Text = "1"
        Me.Btn_ps_1.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_ps_0
        '
        Me.Btn_ps_0.Location = New System.Drawing.Point(3, 328)
        Me.Btn_ps_0.Name = "Btn_ps_0"
        Me.Btn_ps_0.Size = New System.Drawing.Size(24, 23)
        Me.Btn_ps_0.Text = "0"
        Me.Btn_ps_0.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pq_8
        '
        Me.Btn_pq_8.Location = New System.Drawing.Point(219, 274)
        Me.Btn_pq_8.Name = "Btn_pq_8"
        Me.Btn_pq_8.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pq_8.Text = "8"
        Me.Btn_pq_8.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pg_3
        '
        Me.Btn_pg_3.Location = New System.Drawing.Point(84, 355)
        Me.Btn_pg_3.Name = "Btn_pg_3"
        Me.Btn_pg_3.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pg_3.Text = "3"
        Me.Btn_pg_3.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pg_8
        '
        Me.Btn_pg_8.Location = New System.Drawing.Point(219, 355)
        Me.Btn_pg_8.Name = "Btn_pg_8"
        Me.Btn_pg_8.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pg_8.Text = "8"
        Me.Btn_pg_8.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Btn_pq_1
        '
        Me.Btn_pq_1.Location = New System.Drawing.Point(30, 274)
        Me.Btn_pq_1.Name = "Btn_pq_1"
        Me.Btn_pq_1.Size = New System.Drawing.Size(24, 23)
        Me.Btn_pq_1.Text = "1"
        Me.Btn_pq_1.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'GroupBox53
        '
        Me.GroupBox53.Controls.Add(Me.CheckBox570)
        Me.GroupBox53.Controls.Add(Me.Button205)
        Me.GroupBox53.Controls.Add(Me.CheckBox571)
        Me.GroupBox53.Controls.Add(Me.CheckBox572)
        Me.GroupBox53.Controls.Add(Me.CheckBox573)
        Me.GroupBox53.Controls.Add(Me.CheckBox680)
        Me.GroupBox53.Location = New System.Drawing.Point(3, 32)
        Me.GroupBox53.Name = "GroupBox53"
        Me.GroupBox53.Size = New System.Drawing.Size(207, 55)
        Me.GroupBox53.Text = "定位容错"
        '
        'CheckBox570
        '
        Me.CheckBox570.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox570.Name = "CheckBox570"
        Me.CheckBox570.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox570.Text = "0"
        '
        'Button205
        '
        Me.Button205.Location = New System.Drawing.Point(171, 18)
        Me.Button205.Name = "Button205"
        Me.Button205.Size = New System.Drawing.Size(27, 23)
        Me.Button205.Text = "全"
        '
        'CheckBox571
        '
        Me.CheckBox571.Location = New System.Drawing.Point(138, 18)
        Me.CheckBox571.Name = "CheckBox571"
        Me.CheckBox571.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox571.Text = "4"
        '
        'CheckBox572
        '
        Me.CheckBox572.Location = New System.Drawing.Point(105, 18)
        Me.CheckBox572.Name = "CheckBox572"
        Me.CheckBox572.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox572.Text = "3"
        '
        'CheckBox573
        '
        Me.CheckBox573.Location = New System.Drawing.Point(72, 18)
        Me.CheckBox573.Name = "CheckBox573"
        Me.CheckBox573.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox573.Text = "2"
        '
        'CheckBox680
        '
        Me.CheckBox680.Location = New System.Drawing.Point(39, 18)
        Me.CheckBox680.Name = "CheckBox680"
        Me.CheckBox680.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox680.Text = "1"
        '
        'Button204
        '
        Me.Button204.Location = New System.Drawing.Point(214, 32)
        Me.Button204.Name = "Button204"
        Me.Button204.Size = New System.Drawing.Size(66, 23)
        Me.Button204.Text = "删除所选"
        '
        'Dgw_5x_duangw
        '
        Me.Dgw_5x_duangw.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn109, Me.DataGridViewTextBoxColumn110, Me.DataGridViewTextBoxColumn111, Me.DataGridViewTextBoxColumn112, Me.DataGridViewTextBoxColumn74, Me.DataGridViewTextBoxColumn75, Me.DataGridViewTextBoxColumn56, Me.kd})
        Me.Dgw_5x_duangw.Location = New System.Drawing.Point(3, 93)
        Me.Dgw_5x_duangw.Name = "Dgw_5x_duangw"
        Me.Dgw_5x_duangw.Size = New System.Drawing.Size(536, 150)
        Me.Dgw_5x_duangw.AllowUserToAddRows = False
        Me.Dgw_5x_duangw.RowHeadersVisible = False
        Me.Dgw_5x_duangw.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'TabPage19
        '
        Me.TabPage19.Controls.Add(Me.RadioButton42)
        Me.TabPage19.Controls.Add(Me.RadioButton41)
        Me.TabPage19.Controls.Add(Me.Label90)
        Me.TabPage19.Controls.Add(Me.Button148)
        Me.TabPage19.Controls.Add(Me.GroupBox79)
        Me.TabPage19.Controls.Add(Me.Button199)
        Me.TabPage19.Controls.Add(Me.Btn_freecal_clnall)
        Me.TabPage19.Controls.Add(Me.Dgw_freecal)
        Me.TabPage19.Controls.Add(Me.Btn_freecal_add)
        Me.TabPage19.Controls.Add(Me.Btn_freecal_release)
        Me.TabPage19.Controls.Add(Me.Chk_freecal_wei5)
        Me.TabPage19.Controls.Add(Me.Chk_freecal_wei4)
        Me.TabPage19.Controls.Add(Me.Chk_freecal_wei3)
        Me.TabPage19.Controls.Add(Me.Chk_freecal_wei2)
        Me.TabPage19.Controls.Add(Me.Chk_freecal_wei1)
        Me.TabPage19.Controls.Add(Me.Label134)
        Me.TabPage19.Controls.Add(Me.Label129)
        Me.TabPage19.Controls.Add(Me.Label177)
        Me.TabPage19.Controls.Add(Me.Label117)
        Me.TabPage19.Controls.Add(Me.Label118)
        Me.TabPage19.Controls.Add(Me.Label133)
        Me.TabPage19.Controls.Add(Me.cmb_freecal_Opr6)
        Me.TabPage19.Controls.Add(Me.cmb_freecal_Opr5)
        Me.TabPage19.Controls.Add(Me.cmb_freecal_Opr4)
        Me.TabPage19.Controls.Add(Me.cmb_freecal_Opr3)
        Me.TabPage19.Controls.Add(Me.cmb_freecal_Opr2)
        Me.TabPage19.Controls.Add(Me.cmb_freecal_Opr1)
        Me.TabPage19.Controls.Add(Me.CheckBox632)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.AutoScroll = True
        Me.TabPage19.Text = "自由计算"
        '
        'RadioButton42
        '
        Me.RadioButton42.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton42.Name = "RadioButton42"
        Me.RadioButton42.Size = New System.Drawing.Size(54, 18)
        Me.RadioButton42.Text = "杀(K)"
        '
        'RadioButton41
        '
        Me.RadioButton41.Location = New System.Drawing.Point(61, 3)
        Me.RadioButton41.Name = "RadioButton41"
        Me.RadioButton41.Size = New System.Drawing.Size(54, 18)
        Me.RadioButton41.Text = "定(D)"
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(119, 3)
        Me.Label90.Name = "Label90"
        Me.Label90.AutoSize = True
        Me.Label90.Text = ""
        '
        'Button148
        '
        Me.Button148.Location = New System.Drawing.Point(127, 3)
        Me.Button148.Name = "Button148"
        Me.Button148.Size = New System.Drawing.Size(66, 23)
        Me.Button148.Text = "删除所选"
        '
        'GroupBox79
        '
        Me.GroupBox79.Controls.Add(Me.Chk_calwr0)
        Me.GroupBox79.Controls.Add(Me.Btn_cln_calwr)
        Me.GroupBox79.Controls.Add(Me.Chk_calwr4)
        Me.GroupBox79.Controls.Add(Me.Chk_calwr3)
        Me.GroupBox79.Controls.Add(Me.Chk_calwr2)
        Me.GroupBox79.Controls.Add(Me.Chk_calwr1)
        Me.GroupBox79.Location = New System.Drawing.Point(197, 3)
        Me.GroupBox79.Name = "GroupBox79"
        Me.GroupBox79.Size = New System.Drawing.Size(220, 55)
        Me.GroupBox79.Text = "计算容错"
        '
        'Chk_calwr0
        '
        Me.Chk_calwr0.Location = New System.Drawing.Point(6, 18)
        Me.Chk_calwr0.Name = "Chk_calwr0"
        Me.Chk_calwr0.Size = New System.Drawing.Size(30, 18)
        Me.Chk_calwr0.Text = "0"
        '
        'Btn_cln_calwr
        '
        Me.Btn_cln_calwr.Location = New System.Drawing.Point(171, 18)
        Me.Btn_cln_calwr.Name = "Btn_cln_calwr"
        Me.Btn_cln_calwr.Size = New System.Drawing.Size(40, 23)
        Me.Btn_cln_calwr.Text = "清空"
        '
        'Chk_calwr4
        '
        Me.Chk_calwr4.Location = New System.Drawing.Point(138, 18)
        Me.Chk_calwr4.Name = "Chk_calwr4"
        Me.Chk_calwr4.Size = New System.Drawing.Size(30, 18)
        Me.Chk_calwr4.Text = "4"
        '
        'Chk_calwr3
        '
        Me.Chk_calwr3.Location = New System.Drawing.Point(105, 18)
        Me.Chk_calwr3.Name = "Chk_calwr3"
        Me.Chk_calwr3.Size = New System.Drawing.Size(30, 18)
        Me.Chk_calwr3.Text = "3"
        '
        'Chk_calwr2
        '
        Me.Chk_calwr2.Location = New System.Drawing.Point(72, 18)
        Me.Chk_calwr2.Name = "Chk_calwr2"
        Me.Chk_calwr2.Size = New System.Drawing.Size(30, 18)
        Me.Chk_calwr2.Text = "2"
        '
        'Chk_calwr1
        '
        Me.Chk_calwr1.Location = New System.Drawing.Point(39, 18)
        Me.Chk_calwr1.Name = "Chk_calwr1"
        Me.Chk_calwr1.Size = New System.Drawing.Size(30, 18)
        Me.Chk_calwr1.Text = "1"
        '
        'Button199
        '
        Me.Button199.Location = New System.Drawing.Point(211, 245)
        Me.Button199.Name = "Button199"
        Me.Button199.Size = New System.Drawing.Size(40, 23)
        Me.Button199.Text = "清空"
        '
        'Btn_freecal_clnall
        '
        Me.Btn_freecal_clnall.Location = New System.Drawing.Point(168, 245)
        Me.Btn_freecal_clnall.Name = "Btn_freecal_clnall"
        Me.Btn_freecal_clnall.Size = New System.Drawing.Size(40, 23)
        Me.Btn_freecal_clnall.Text = "清空"
        '
        'Dgw_freecal
        '
        Me.Dgw_freecal.Location = New System.Drawing.Point(3, 64)
        Me.Dgw_freecal.Name = "Dgw_freecal"
        Me.Dgw_freecal.Size = New System.Drawing.Size(350, 150)
        Me.Dgw_freecal.AllowUserToAddRows = False
        Me.Dgw_freecal.RowHeadersVisible = False
        Me.Dgw_freecal.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgw_freecal.ColumnCount = 5
        '
        'Btn_freecal_add
        '
        Me.Btn_freecal_add.Location = New System.Drawing.Point(357, 64)
        Me.Btn_freecal_add.Name = "Btn_freecal_add"
        Me.Btn_freecal_add.Size = New System.Drawing.Size(40, 23)
        Me.Btn_freecal_add.Text = "添加"
        '
        'Btn_freecal_release
        '
        Me.Btn_freecal_release.Location = New System.Drawing.Point(401, 64)
        Me.Btn_freecal_release.Name = "Btn_freecal_release"
        Me.Btn_freecal_release.Size = New System.Drawing.Size(40, 23)
        Me.Btn_freecal_release.Text = "替换"
        '
        'Chk_freecal_wei5
        '
        Me.Chk_freecal_wei5.Location = New System.Drawing.Point(135, 245)
        Me.Chk_freecal_wei5.Name = "Chk_freecal_wei5"
        Me.Chk_freecal_wei5.Size = New System.Drawing.Size(30, 18)
        Me.Chk_freecal_wei5.Text = "5"
        '
        'Chk_freecal_wei4
        '
        Me.Chk_freecal_wei4.Location = New System.Drawing.Point(102, 245)
        Me.Chk_freecal_wei4.Name = "Chk_freecal_wei4"
        Me.Chk_freecal_wei4.Size = New System.Drawing.Size(30, 18)
        Me.Chk_freecal_wei4.Text = "4"
        '
        'Chk_freecal_wei3
        '
        Me.Chk_freecal_wei3.Location = New System.Drawing.Point(69, 245)
        Me.Chk_freecal_wei3.Name = "Chk_freecal_wei3"
        Me.Chk_freecal_wei3.Size = New System.Drawing.Size(30, 18)
        Me.Chk_freecal_wei3.Text = "3"
        '
        'Chk_freecal_wei2
        '
        Me.Chk_freecal_wei2.Location = New System.Drawing.Point(36, 245)
        Me.Chk_freecal_wei2.Name = "Chk_freecal_wei2"
        Me.Chk_freecal_wei2.Size = New System.Drawing.Size(30, 18)
        Me.Chk_freecal_wei2.Text = "2"
        '
        'Chk_freecal_wei1
        '
        Me.Chk_freecal_wei1.Location = New System.Drawing.Point(3, 245)
        Me.Chk_freecal_wei1.Name = "Chk_freecal_wei1"
        Me.Chk_freecal_wei1.Size = New System.Drawing.Size(30, 18)
        Me.Chk_freecal_wei1.Text = "1"
        '
        'Label134
        '
        Me.Label134.Location = New System.Drawing.Point(445, 64)
        Me.Label134.Name = "Label134"
        Me.Label134.AutoSize = True
        Me.Label134.Text = ""
        '
        'Label129
        '
        Me.Label129.Location = New System.Drawing.Point(453, 64)
        Me.Label129.Name = "Label129"
        Me.Label129.AutoSize = True
        Me.Label129.Text = ""
        '
        'Label177
        '
        Me.Label177.Location = New System.Drawing.Point(461, 64)
        Me.Label177.Name = "Label177"
        Me.Label177.AutoSize = True
        Me.Label177.Text = ""
        '
        'Label117
        '
        Me.Label117.Location = New System.Drawing.Point(469, 64)
        Me.Label117.Name = "Label117"
        Me.Label117.AutoSize = True
        Me.Label117.Text = ""
        '
        'Label118
        '
        Me.Label118.Location = New System.Drawing.Point(477, 64)
        Me.Label118.Name = "Label118"
        Me.Label118.AutoSize = True
        Me.Label118.Text = ""
        '
        'Label133
        '
        Me.Label133.Location = New System.Drawing.Point(485, 64)
        Me.Label133.Name = "Label133"
        Me.Label133.AutoSize = True
        Me.Label133.Text = ""
        '
        'cmb_freecal_Opr6
        '
        Me.cmb_freecal_Opr6.Location = New System.Drawing.Point(493, 64)
        Me.cmb_freecal_Opr6.Name = "cmb_freecal_Opr6"
        Me.cmb_freecal_Opr6.Size = New System.Drawing.Size(60, 21)
        Me.cmb_freecal_Opr6.Items.AddRange(New Object() {"第1位", "第2位", "第3位", "第4位", "第5位"})
        '
        'cmb_freecal_Opr5
        '
        Me.cmb_freecal_Opr5.Location = New System.Drawing.Point(557, 64)
        Me.cmb_freecal_Opr5.Name = "cmb_freecal_Opr5"
        Me.cmb_freecal_Opr5.Size = New System.Drawing.Size(70, 21)
        Me.cmb_freecal_Opr5.Items.AddRange(New Object() {"<", "<=", ">", ">=", "=", "<>"})
        '
        'cmb_freecal_Opr4
        '
        Me.cmb_freecal_Opr4.Location = New System.Drawing.Point(631, 64)
        Me.cmb_freecal_Opr4.Name = "cmb_freecal_Opr4"
        Me.cmb_freecal_Opr4.Size = New System.Drawing.Size(70, 21)
        Me.cmb_freecal_Opr4.Items.AddRange(New Object() {"+", "-", "*"})
        '
        'cmb_freecal_Opr3
        '
        Me.cmb_freecal_Opr3.Location = New System.Drawing.Point(3, 220)
        Me.cmb_freecal_Opr3.Name = "cmb_freecal_Opr3"
        Me.cmb_freecal_Opr3.Size = New System.Drawing.Size(70, 21)
        Me.cmb_freecal_Opr3.Items.AddRange(New Object() {"+", "-", "*"})
        '
        'cmb_freecal_Opr2
        '
        Me.cmb_freecal_Opr2.Location = New System.Drawing.Point(77, 220)
        Me.cmb_freecal_Opr2.Name = "cmb_freecal_Opr2"
        Me.cmb_freecal_Opr2.Size = New System.Drawing.Size(70, 21)
        Me.cmb_freecal_Opr2.Items.AddRange(New Object() {"+", "-", "*"})
        '
        'cmb_freecal_Opr1
        '
        Me.cmb_freecal_Opr1.Location = New System.Drawing.Point(151, 220)
        Me.cmb_freecal_Opr1.Name = "cmb_freecal_Opr1"
        Me.cmb_freecal_Opr1.Size = New System.Drawing.Size(70, 21)
        Me.cmb_freecal_Opr1.Items.AddRange(New Object() {"+", "-", "*"})
        '
        'TabPage20
        '
        Me.TabPage20.Controls.Add(Me.GroupBox82)
        Me.TabPage20.Controls.Add(Me.GroupBox80)
        Me.TabPage20.Controls.Add(Me.GroupBox81)
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.AutoScroll = True
        Me.TabPage20.Text = "文件交集"
        '
        'GroupBox82
        '
        Me.GroupBox82.Controls.Add(Me.Label171)
        Me.GroupBox82.Controls.Add(Me.Label137)
        Me.GroupBox82.Controls.Add(Me.Dgw_5x_jjmeg)
        Me.GroupBox82.Controls.Add(Me.Button153)
        Me.GroupBox82.Controls.Add(Me.Button154)
        Me.GroupBox82.Controls.Add(Me.Label131)
        Me.GroupBox82.Controls.Add(Me.Label132)
        Me.GroupBox82.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox82.Name = "GroupBox82"
        Me.GroupBox82.Size = New System.Drawing.Size(452, 178)
        Me.GroupBox82.Text = "文件合并"
        '
        'Label171
        '
        Me.Label171.Location = New System.Drawing.Point(6, 18)
        Me.Label171.Name = "Label171"
        Me.Label171.AutoSize = True
        Me.Label171.Text = ""
        '
        'Label137
        '
        Me.Label137.Location = New System.Drawing.Point(70, 18)
        Me.Label137.Name = "Label137"
        Me.Label137.AutoSize = True
        Me.Label137.Text = ""
        '
        'Dgw_5x_jjmeg
        '
        Me.Dgw_5x_jjmeg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn51, Me.DataGridViewTextBoxColumn54})
        Me.Dgw_5x_jjmeg.Location = New System.Drawing.Point(78, 18)
        Me.Dgw_5x_jjmeg.Name = "Dgw_5x_jjmeg"
        Me.Dgw_5x_jjmeg.Size = New System.Drawing.Size(260, 150)
        Me.Dgw_5x_jjmeg.AllowUserToAddRows = False
        Me.Dgw_5x_jjmeg.RowHeadersVisible = False
        Me.Dgw_5x_jjmeg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Button153
        '
        Me.Button153.Location = New System.Drawing.Point(342, 18)
        Me.Button153.Name = "Button153"
        Me.Button153.Size = New System.Drawing.Size(40, 23)
        Me.Button153.Text = "清空"
        '
        'Button154
        '
        Me.Button154.Location = New System.Drawing.Point(386, 18)
        Me.Button154.Name = "Button154"
        Me.Button154.Size = New System.Drawing.Size(40, 23)
        Me.Button154.Text = "导入"
        '
        'Label131
        '
        Me.Label131.Location = New System.Drawing.Point(430, 18)
        Me.Label131.Name = "Label131"
        Me.Label131.AutoSize = True
        Me.Label131.Text = ""
        '
        'Label132
        '
        Me.Label132.Location = New System.Drawing.Point(438, 18)
        Me.Label132.Name = "Label132"
        Me.Label132.AutoSize = True
        Me.Label132.Text = ""
        '
        'GroupBox80
        '
        Me.GroupBox80.Controls.Add(Me.Label170)
        Me.GroupBox80.Controls.Add(Me.Label136)
        Me.GroupBox80.Controls.Add(Me.Dgw_5x_jjres)
        Me.GroupBox80.Controls.Add(Me.Button149)
        Me.GroupBox80.Controls.Add(Me.Button150)
        Me.GroupBox80.Controls.Add(Me.Label126)
        Me.GroupBox80.Controls.Add(Me.Label127)
        Me.GroupBox80.Location = New System.Drawing.Point(3, 187)
        Me.GroupBox80.Name = "GroupBox80"
        Me.GroupBox80.Size = New System.Drawing.Size(452, 178)
        Me.GroupBox80.Text = "保留交集"
        '
        'Label170
        '
        Me.Label170.Location = New System.Drawing.Point(6, 18)
        Me.Label170.Name = "Label170"
        Me.Label170.AutoSize = True
        Me.Label170.Text = ""
        '
        'Label136
        '
        Me.Label136.Location = New System.Drawing.Point(70, 18)
        Me.Label136.Name = "Label136"
        Me.Label136.AutoSize = True
        Me.Label136.Text = ""
        '
        'Dgw_5x_jjres
        '
        Me.Dgw_5x_jjres.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn49, Me.zux})
        Me.Dgw_5x_jjres.Location = New System.Drawing.Point(78, 18)
        Me.Dgw_5x_jjres.Name = "Dgw_5x_jjres"
        Me.Dgw_5x_jjres.Size = New System.Drawing.Size(260, 150)
        Me.Dgw_5x_jjres.AllowUserToAddRows = False
        Me.Dgw_5x_jjres.RowHeadersVisible = False
        Me.Dgw_5x_jjres.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Button149
        '
        Me.Button149.Location = New System.Drawing.Point(342, 18)
        Me.Button149.Name = "Button149"
        Me.Button149.Size = New System.Drawing.Size(40, 23)
        Me.Button149.Text = "清空"
        '
        'Button150
        '
        Me.Button150.Location = New System.Drawing.Point(386, 18)
        Me.Button150.Name = "Button150"
        Me.Button150.Size = New System.Drawing.Size(40, 23)
        Me.Button150.Text = "导入"
        '
        'Label126
        '
        Me.Label126.Location = New System.Drawing.Point(430, 18)
        Me.Label126.Name = "Label126"
        Me.Label126.AutoSize = True
        Me.Label126.Text = ""
        '
        'Label127
        '
        Me.Label127.Location = New System.Drawing.Point(438, 18)
        Me.Label127.Name = "Label127"
        Me.Label127.AutoSize = True
        Me.Label127.Text = ""
        '
        'GroupBox81
        '
        Me.GroupBox81.Controls.Add(Me.Label169)
        Me.GroupBox81.Controls.Add(Me.Label135)
        Me.GroupBox81.Controls.Add(Me.Dgw_5x_jjdel)
        Me.GroupBox81.Controls.Add(Me.Button151)
        Me.GroupBox81.Controls.Add(Me.Button152)
        Me.GroupBox81.Controls.Add(Me.Label128)
        Me.GroupBox81.Controls.Add(Me.Label130)
        Me.GroupBox81.Location = New System.Drawing.Point(3, 371)
        Me.GroupBox81.Name = "GroupBox81"
        Me.GroupBox81.Size = New System.Drawing.Size(452, 178)
        Me.GroupBox81.Text = "排除号码"
        '
        'Label169
        '
        Me.Label169.Location = New System.Drawing.Point(6, 18)
        Me.Label169.Name = "Label169"
        Me.Label169.AutoSize = True
        Me.Label169.Text = ""
        '
        'Label135
        '
        Me.Label135.Location = New System.Drawing.Point(70, 18)
        Me.Label135.Name = "Label135"
        Me.Label135.AutoSize = True
        Me.Label135.Text = ""
        '
        'Dgw_5x_jjdel
        '
        Me.Dgw_5x_jjdel.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn50, Me.Column3})
        Me.Dgw_5x_jjdel.Location = New System.Drawing.Point(78, 18)
        Me.Dgw_5x_jjdel.Name = "Dgw_5x_jjdel"
        Me.Dgw_5x_jjdel.Size = New System.Drawing.Size(260, 150)
        Me.Dgw_5x_jjdel.AllowUserToAddRows = False
        Me.Dgw_5x_jjdel.RowHeadersVisible = False
        Me.Dgw_5x_jjdel.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Button151
        '
        Me.Button151.Location = New System.Drawing.Point(342, 18)
        Me.Button151.Name = "Button151"
        Me.Button151.Size = New System.Drawing.Size(40, 23)
        Me.Button151.Text = "导入"
        '
        'Button152
        '
        Me.Button152.Location = New System.Drawing.Point(386, 18)
        Me.Button152.Name = "Button152"
        Me.Button152.Size = New System.Drawing.Size(40, 23)
        Me.Button152.Text = "清空"
        '
        'Label128
        '
        Me.Label128.Location = New System.Drawing.Point(430, 18)
        Me.Label128.Name = "Label128"
        Me.Label128.AutoSize = True
        Me.Label128.Text = ""
        '
        'Label130
        '
        Me.Label130.Location = New System.Drawing.Point(438, 18)
        Me.Label130.Name = "Label130"
        Me.Label130.AutoSize = True
        Me.Label130.Text = ""
        '
        'TabPage21
        '
        Me.TabPage21.Controls.Add(Me.Button281)
        Me.TabPage21.Controls.Add(Me.Label142)
        Me.TabPage21.Controls.Add(Me.ComboBox3)
        Me.TabPage21.Controls.Add(Me.Label143)
        Me.TabPage21.Controls.Add(Me.RadioButton14)
        Me.TabPage21.Controls.Add(Me.Lb_spcwn)
        Me.TabPage21.Controls.Add(Me.RadioButton15)
        Me.TabPage21.Controls.Add(Me.Label139)
        Me.TabPage21.Controls.Add(Me.ComboBox1)
        Me.TabPage21.Controls.Add(Me.Label138)
        Me.TabPage21.Controls.Add(Me.ComboBox2)
        Me.TabPage21.Controls.Add(Me.Button157)
        Me.TabPage21.Controls.Add(Me.Button155)
        Me.TabPage21.Controls.Add(Me.Button156)
        Me.TabPage21.Controls.Add(Me.Button158)
        Me.TabPage21.Controls.Add(Me.GroupBox83)
        Me.TabPage21.Controls.Add(Me.Dgw_5x_spec)
        Me.TabPage21.Controls.Add(Me.CheckBox633)
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.AutoScroll = True
        Me.TabPage21.Text = "特殊跨度"
        '
        'Button281
        '
        Me.Button281.Location = New System.Drawing.Point(3, 3)
        Me.Button281.Name = "Button281"
        Me.Button281.Size = New System.Drawing.Size(40, 23)
        Me.Button281.Text = "历史"
        '
        'Label142
        '
        Me.Label142.Location = New System.Drawing.Point(47, 3)
        Me.Label142.Name = "Label142"
        Me.Label142.AutoSize = True
        Me.Label142.Text = ""
        '
        'ComboBox3
        '
        Me.ComboBox3.Location = New System.Drawing.Point(55, 3)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(70, 21)
        '
        'Label143
        '
        Me.Label143.Location = New System.Drawing.Point(129, 3)
        Me.Label143.Name = "Label143"
        Me.Label143.AutoSize = True
        Me.Label143.Text = ""
        '
        'RadioButton14
        '
        Me.RadioButton14.Location = New System.Drawing.Point(137, 3)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(54, 18)
        Me.RadioButton14.Text = "定(D)"
        '
        'Lb_spcwn
        '
        Me.Lb_spcwn.Location = New System.Drawing.Point(195, 3)
        Me.Lb_spcwn.Name = "Lb_spcwn"
        Me.Lb_spcwn.AutoSize = True
        Me.Lb_spcwn.Text = ""
        '
        'RadioButton15
        '
        Me.RadioButton15.Location = New System.Drawing.Point(203, 3)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(54, 18)
        Me.RadioButton15.Text = "杀(K)"
        '
        'Label139
        '
        Me.Label139.Location = New System.Drawing.Point(261, 3)
        Me.Label139.Name = "Label139"
        Me.Label139.AutoSize = True
        Me.Label139.Text = ""
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(269, 3)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(70, 21)
        '
        'Label138
        '
        Me.Label138.Location = New System.Drawing.Point(343, 3)
        Me.Label138.Name = "Label138"
        Me.Label138.AutoSize = True
        Me.Label138.Text = ""
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(351, 3)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(70, 21)
        '
        'Button157
        '
        Me.Button157.Location = New System.Drawing.Point(425, 3)
        Me.Button157.Name = "Button157"
        Me.Button157.Size = New System.Drawing.Size(40, 23)
        Me.Button157.Text = "添加"
        '
        'Button155
        '
        Me.Button155.Location = New System.Drawing.Point(469, 3)
        Me.Button155.Name = "Button155"
        Me.Button155.Size = New System.Drawing.Size(24, 23)
        Me.Button155.Text = ""
        '
        'Button156
        '
        Me.Button156.Location = New System.Drawing.Point(497, 3)
        Me.Button156.Name = "Button156"
        Me.Button156.Size = New System.Drawing.Size(40, 23)
        Me.Button156.Text = "替换"
        '
        'Button158
        '
        Me.Button158.Location = New System.Drawing.Point(541, 3)
        Me.Button158.Name = "Button158"
        Me.Button158.Size = New System.Drawing.Size(66, 23)
        Me.Button158.Text = "删除所选"
        '
        'GroupBox83
        '
        Me.GroupBox83.Controls.Add(Me.Chk_spwr0)
        Me.GroupBox83.Controls.Add(Me.Btn_cln_spwr)
        Me.GroupBox83.Controls.Add(Me.Chk_spwr4)
        Me.GroupBox83.Controls.Add(Me.Chk_spwr3)
        Me.GroupBox83.Controls.Add(Me.Chk_spwr2)
        Me.GroupBox83.Controls.Add(Me.Chk_spwr1)
        Me.GroupBox83.Controls.Add(Me.Button201)
        Me.GroupBox83.Location = New System.Drawing.Point(3, 32)
        Me.GroupBox83.Name = "GroupBox83"
        Me.GroupBox83.Size = New System.Drawing.Size(250, 55)
        Me.GroupBox83.Text = "跨度容错"
        '
        'Chk_spwr0
        '
        Me.Chk_spwr0.Location = New System.Drawing.Point(6, 18)
        Me.Chk_spwr0.Name = "Chk_spwr0"
        Me.Chk_spwr0.Size = New System.Drawing.Size(30, 18)
        Me.Chk_spwr0.Text = "0"
        '
        'Btn_cln_spwr
        '
        Me.Btn_cln_spwr.Location = New System.Drawing.Point(171, 18)
        Me.Btn_cln_spwr.Name = "Btn_cln_spwr"
        Me.Btn_cln_spwr.Size = New System.Drawing.Size(27, 23)
        Me.Btn_cln_spwr.Text = "全"
        '
        'Chk_spwr4
        '
        Me.Chk_spwr4.Location = New System.Drawing.Point(138, 18)
        Me.Chk_spwr4.Name = "Chk_spwr4"
        Me.Chk_spwr4.Size = New System.Drawing.Size(30, 18)
        Me.Chk_spwr4.Text = "4"
        '
        'Chk_spwr3
        '
        Me.Chk_spwr3.Location = New System.Drawing.Point(105, 18)
        Me.Chk_spwr3.Name = "Chk_spwr3"
        Me.Chk_spwr3.Size = New System.Drawing.Size(30, 18)
        Me.Chk_spwr3.Text = "3"
        '
        'Chk_spwr2
        '
        Me.Chk_spwr2.Location = New System.Drawing.Point(72, 18)
        Me.Chk_spwr2.Name = "Chk_spwr2"
        Me.Chk_spwr2.Size = New System.Drawing.Size(30, 18)
        Me.Chk_spwr2.Text = "2"
        '
        'Chk_spwr1
        '
        Me.Chk_spwr1.Location = New System.Drawing.Point(39, 18)
        Me.Chk_spwr1.Name = "Chk_spwr1"
        Me.Chk_spwr1.Size = New System.Drawing.Size(30, 18)
        Me.Chk_spwr1.Text = "1"
        '
        'Dgw_5x_spec
        '
        Me.Dgw_5x_spec.Location = New System.Drawing.Point(257, 32)
        Me.Dgw_5x_spec.Name = "Dgw_5x_spec"
        Me.Dgw_5x_spec.Size = New System.Drawing.Size(350, 150)
        Me.Dgw_5x_spec.AllowUserToAddRows = False
        Me.Dgw_5x_spec.RowHeadersVisible = False
        Me.Dgw_5x_spec.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgw_5x_spec.ColumnCount = 5
        '
        'Button201
        '
        Me.Button201.Location = New System.Drawing.Point(201, 18)
        Me.Button201.Name = "Button201"
        Me.Button201.Size = New System.Drawing.Size(40, 23)
        Me.Button201.Text = "清空"
        '
        'TabPage22
        '
        Me.TabPage22.Controls.Add(Me.Button170)
        Me.TabPage22.Controls.Add(Me.Gb0)
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.AutoScroll = True
        Me.TabPage22.Text = "拆分合并"
        '
        'Button170
        '
        Me.Button170.Location = New System.Drawing.Point(3, 3)
        Me.Button170.Name = "Button170"
        Me.Button170.Size = New System.Drawing.Size(40, 23)
        Me.Button170.Text = "合并"
        '
        'Gb0
        '
        Me.Gb0.Controls.Add(Me.Label173)
        Me.Gb0.Controls.Add(Me.Label172)
        Me.Gb0.Controls.Add(Me.Button169)
        Me.Gb0.Controls.Add(Me.Button168)
        Me.Gb0.Controls.Add(Me.btn_import_h3)
        Me.Gb0.Controls.Add(Me.Btn_import_q3)
        Me.Gb0.Controls.Add(Me.Dgw_hou)
        Me.Gb0.Controls.Add(Me.dgw_qian)
        Me.Gb0.Controls.Add(Me.Btn_sv_h3)
        Me.Gb0.Controls.Add(Me.Label145)
        Me.Gb0.Controls.Add(Me.Label146)
        Me.Gb0.Controls.Add(Me.Btn_sv_q3)
        Me.Gb0.Controls.Add(Me.Label147)
        Me.Gb0.Controls.Add(Me.Label246)
        Me.Gb0.Controls.Add(Me.Button349)
        Me.Gb0.Controls.Add(Me.Label384)
        Me.Gb0.Controls.Add(Me.Label383)
        Me.Gb0.Controls.Add(Me.Dgw_zhong)
        Me.Gb0.Controls.Add(Me.Label381)
        Me.Gb0.Controls.Add(Me.Label382)
        Me.Gb0.Controls.Add(Me.Btn_sv_z3)
        Me.Gb0.Controls.Add(Me.Label385)
        Me.Gb0.Location = New System.Drawing.Point(47, 3)
        Me.Gb0.Name = "Gb0"
        Me.Gb0.Size = New System.Drawing.Size(600, 363)
        Me.Gb0.Text = "前三/中三/后三"
        '
        'Label173
        '
        Me.Label173.Location = New System.Drawing.Point(6, 18)
        Me.Label173.Name = "Label173"
        Me.Label173.AutoSize = True
        Me.Label173.Text = ""
        '
        'Label172
        '
        Me.Label172.Location = New System.Drawing.Point(70, 18)
        Me.Label172.Name = "Label172"
        Me.Label172.AutoSize = True
        Me.Label172.Text = ""
        '
        'Button169
        '
        Me.Button169.Location = New System.Drawing.Point(134, 18)
        Me.Button169.Name = "Button169"
        Me.Button169.Size = New System.Drawing.Size(66, 23)
        Me.Button169.Text = "删除所选"
        '
        'Button168
        '
        Me.Button168.Location = New System.Drawing.Point(204, 18)
        Me.Button168.Name = "Button168"
        Me.Button168.Size = New System.Drawing.Size(66, 23)
        Me.Button168.Text = "删除所选"
        '
        'btn_import_h3
        '
        Me.btn_import_h3.Location = New System.Drawing.Point(274, 18)
        Me.btn_import_h3.Name = "btn_import_h3"
        Me.btn_import_h3.Size = New System.Drawing.Size(40, 23)
        Me.btn_import_h3.Text = "导入"
        '
        'Btn_import_q3
        '
        Me.Btn_import_q3.Location = New System.Drawing.Point(318, 18)
        Me.Btn_import_q3.Name = "Btn_import_q3"
        Me.Btn_import_q3.Size = New System.Drawing.Size(40, 23)
        Me.Btn_import_q3.Text = "导入"
        '
        'Dgw_hou
        '
        Me.Dgw_hou.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn60, Me.DataGridViewTextBoxColumn61})
        Me.Dgw_hou.Location = New System.Drawing.Point(6, 47)
        Me.Dgw_hou.Name = "Dgw_hou"
        Me.Dgw_hou.Size = New System.Drawing.Size(260, 150)
        Me.Dgw_hou.AllowUserToAddRows = False
        Me.Dgw_hou.RowHeadersVisible = False
        Me.Dgw_hou.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'dgw_qian
        '
        Me.dgw_qian.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn62, Me.DataGridViewTextBoxColumn63})
        Me.dgw_qian.Location = New System.Drawing.Point(270, 47)
        Me.dgw_qian.Name = "dgw_qian"
        Me.dgw_qian.Size = New System.Drawing.Size(260, 150)
        Me.dgw_qian.AllowUserToAddRows = False
        Me.dgw_qian.RowHeadersVisible = False
        Me.dgw_qian.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Btn_sv_h3
        '
        Me.Btn_sv_h3.Location = New System.Drawing.Point(534, 47)
        Me.Btn_sv_h3.Name = "Btn_sv_h3"
        Me.Btn_sv_h3.Size = New System.Drawing.Size(40, 23)
        Me.Btn_sv_h3.Text = "保存"
        '
        'Label145
        '
        Me.Label145.Location = New System.Drawing.Point(578, 47)
        Me.Label145.Name = "Label145"
        Me.Label145.AutoSize = True
        Me.Label145.Text = ""
        '
        'Label146
        '
        Me.Label146.Location = New System.Drawing.Point(586, 47)
        Me.Label146.Name = "Label146"
        Me.Label146.AutoSize = True
        Me.Label146.Text = ""
        '
        'Btn_sv_q3
        '
        Me.Btn_sv_q3.Location = New System.Drawing.Point(6, 203)
        Me.Btn_sv_q3.Name = "Btn_sv_q3"
        Me.Btn_sv_q3.Size = New System.Drawing.Size(40, 23)
        Me.Btn_sv_q3.Text = "保存"
        '
        'Label147
        '
        Me.Label147.Location = New System.Drawing.Point(50, 203)
        Me.Label147.Name = "Label147"
        Me.Label147.AutoSize = True
        Me.Label147.Text = ""
        '
        'Label246
        '
        Me.Label246.Location = New System.Drawing.Point(58, 203)
        Me.Label246.Name = "Label246"
        Me.Label246.AutoSize = True
        Me.Label246.Text = ""
        '
        'GroupBox85
        '
        Me.GroupBox85.Controls.Add(Me.c6)
        Me.GroupBox85.Controls.Add(Me.btn_clncenter)
        Me.GroupBox85.Controls.Add(Me.c3)
        Me.GroupBox85.Controls.Add(Me.c4)
        Me.GroupBox85.Controls.Add(Me.c5)
        Me.GroupBox85.Controls.Add(Me.c0)
        Me.GroupBox85.Controls.Add(Me.c1)
        Me.GroupBox85.Controls.Add(Me.c7)
        Me.GroupBox85.Controls.Add(Me.C9)
        Me.GroupBox85.Controls.Add(Me.c2)
        Me.GroupBox85.Controls.Add(Me.C8)
        Me.GroupBox85.Location = New System.Drawing.Point(3, 321)
        Me.GroupBox85.Name = "GroupBox85"
        Me.GroupBox85.Size = New System.Drawing.Size(372, 55)
        Me.GroupBox85.Text = "中心号码"
        '
        'c6
        '
        Me.c6.Location = New System.Drawing.Point(204, 18)
        Me.c6.Name = "c6"
        Me.c6.Size = New System.Drawing.Size(30, 18)
        Me.c6.Text = "6"
        '
        'btn_clncenter
        '
        Me.btn_clncenter.Location = New System.Drawing.Point(336, 18)
        Me.btn_clncenter.Name = "btn_clncenter"
        Me.btn_clncenter.Size = New System.Drawing.Size(27, 23)
        Me.btn_clncenter.Text = "全"
        '
        'c3
        '
        Me.c3.Location = New System.Drawing.Point(105, 18)
        Me.c3.Name = "c3"
        Me.c3.Size = New System.Drawing.Size(30, 18)
        Me.c3.Text = "3"
        '
        'c4
        '
        Me.c4.Location = New System.Drawing.Point(138, 18)
        Me.c4.Name = "c4"
        Me.c4.Size = New System.Drawing.Size(30, 18)
        Me.c4.Text = "4"
        '
        'c5
        '
        Me.c5.Location = New System.Drawing.Point(171, 18)
        Me.c5.Name = "c5"
        Me.c5.Size = New System.Drawing.Size(30, 18)
        Me.c5.Text = "5"
        '
        'c0
        '
        Me.c0.Location = New System.Drawing.Point(6, 18)
        Me.c0.Name = "c0"
        Me.c0.Size = New System.Drawing.Size(30, 18)
        Me.c0.Text = "0"
        '
        'c1
        '
        Me.c1.Location = New System.Drawing.Point(39, 18)
        Me.c1.Name = "c1"
        Me.c1.Size = New System.Drawing.Size(30, 18)
        Me.c1.Text = "1"
        '
        'c7
        '
        Me.c7.Location = New System.Drawing.Point(237, 18)
        Me.c7.Name = "c7"
        Me.c7.Size = New System.Drawing.Size(30, 18)
        Me.c7.Text = "7"
        '
        'C9
        '
        Me.C9.Location = New System.Drawing.Point(303, 18)
        Me.C9.Name = "C9"
        Me.C9.Size = New System.Drawing.Size(30, 18)
        Me.C9.Text = "9"
        '
        'c2
        '
        Me.c2.Location = New System.Drawing.Point(72, 18)
        Me.c2.Name = "c2"
        Me.c2.Size = New System.Drawing.Size(30, 18)
        Me.c2.Text = "2"
        '
        'C8
        '
        Me.C8.Location = New System.Drawing.Point(270, 18)
        Me.C8.Name = "C8"
        Me.C8.Size = New System.Drawing.Size(30, 18)
        Me.C8.Text = "8"
        '
        'Label310
        '
        Me.Label310.Location = New System.Drawing.Point(3, 601)
        Me.Label310.Name = "Label310"
        Me.Label310.AutoSize = True
        Me.Label310.Text = "注数:"
        '
        'Btn_jump_up
        '
        Me.Btn_jump_up.Location = New System.Drawing.Point(108, 601)
        Me.Btn_jump_up.Name = "Btn_jump_up"
        Me.Btn_jump_up.Size = New System.Drawing.Size(53, 23)
        Me.Btn_jump_up.Text = "上一页"
        '
        'Lb_5x_page
        '
        Me.Lb_5x_page.Location = New System.Drawing.Point(239, 601)
        Me.Lb_5x_page.Name = "Lb_5x_page"
        Me.Lb_5x_page.AutoSize = True
        Me.Lb_5x_page.Text = "0"
        '
        'Lb_num_5x
        '
        Me.Lb_num_5x.Location = New System.Drawing.Point(44, 601)
        Me.Lb_num_5x.Name = "Lb_num_5x"
        Me.Lb_num_5x.AutoSize = True
        Me.Lb_num_5x.Text = "0"
        '
        'Tx_CurPage
        '
        Me.Tx_CurPage.Location = New System.Drawing.Point(165, 601)
        Me.Tx_CurPage.Name = "Tx_CurPage"
        Me.Tx_CurPage.Size = New System.Drawing.Size(70, 21)
        '
        'Btn_jump_dn
        '
        Me.Btn_jump_dn.Location = New System.Drawing.Point(303, 601)
        Me.Btn_jump_dn.Name = "Btn_jump_dn"
        Me.Btn_jump_dn.Size = New System.Drawing.Size(53, 23)
        Me.Btn_jump_dn.Text = "下一页"
        '
        'Dgw_5x
        '
        Me.Dgw_5x.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn10, Me.xx1})
        Me.Dgw_5x.Location = New System.Drawing.Point(3, 630)
        Me.Dgw_5x.Name = "Dgw_5x"
        Me.Dgw_5x.Size = New System.Drawing.Size(250, 200)
        Me.Dgw_5x.AllowUserToAddRows = False
        Me.Dgw_5x.RowHeadersVisible = False
        Me.Dgw_5x.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgw_5x.ContextMenuStrip = Me.CMu5x
        '
        'Timer1
        '
        Me.Timer1.Interval = 600
        '
        'CMu3xzi
        '
        Me.CMu3xzi.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cTool_3xzi_op, Me.cTool_3xzi_svs, Me.cTool_3xzi_svh, Me.ToolStripSeparator5, Me.cTool_3xzi_cpselc, Me.cTool_3xzi_cpall, Me.ToolStripSeparator6, Me.cTool_delzu3, Me.cTool_delzu6, Me.ToolStripSeparator18, Me.cTool_3xzi_delre, Me.cTool_3xzi_sort, Me.ToolStripSeparator7, Me.cTool_3xzi_delselc, Me.cTool_3xzi_clnall})
        Me.CMu3xzi.Name = "CMu3xzi"
        '
        'cTool_3xzi_op
        '
        Me.cTool_3xzi_op.Name = "cTool_3xzi_op"
        Me.cTool_3xzi_op.Text = "打开"
        '
        'cTool_3xzi_svs
        '
        Me.cTool_3xzi_svs.Name = "cTool_3xzi_svs"
        Me.cTool_3xzi_svs.Text = "保存(单选)"
        '
        'cTool_3xzi_svh
        '
        Me.cTool_3xzi_svh.Name = "cTool_3xzi_svh"
        Me.cTool_3xzi_svh.Text = "保存(横排)"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'cTool_3xzi_cpselc
        '
        Me.cTool_3xzi_cpselc.Name = "cTool_3xzi_cpselc"
        Me.cTool_3xzi_cpselc.Text = "复制所选"
        '
        'cTool_3xzi_cpall
        '
        Me.cTool_3xzi_cpall.Name = "cTool_3xzi_cpall"
        Me.cTool_3xzi_cpall.Text = "复制全部"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'cTool_delzu3
        '
        Me.cTool_delzu3.Name = "cTool_delzu3"
        Me.cTool_delzu3.Text = "删除组三"
        '
        'cTool_delzu6
        '
        Me.cTool_delzu6.Name = "cTool_delzu6"
        Me.cTool_delzu6.Text = "删除组六"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        '
        'cTool_3xzi_delre
        '
        Me.cTool_3xzi_delre.Name = "cTool_3xzi_delre"
        Me.cTool_3xzi_delre.Text = "删除重复"
        '
        'cTool_3xzi_sort
        '
        Me.cTool_3xzi_sort.Name = "cTool_3xzi_sort"
        Me.cTool_3xzi_sort.Text = "排序"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        '
        'cTool_3xzi_delselc
        '
        Me.cTool_3xzi_delselc.Name = "cTool_3xzi_delselc"
        Me.cTool_3xzi_delselc.Text = "删除所选"
        '
        'cTool_3xzi_clnall
        '
        Me.cTool_3xzi_clnall.Name = "cTool_3xzi_clnall"
        Me.cTool_3xzi_clnall.Text = "清空全部"
        '
        'CMu3xzu
        '
        Me.CMu3xzu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cTool_3xzu_svs, Me.cTool_3xzu_svh, Me.ToolStripSeparator10, Me.cTool_3xzu_cpselc, Me.cTool_3xzu_cpall})
        Me.CMu3xzu.Name = "CMu3xzu"
        '
        'cTool_3xzu_svs
        '
        Me.cTool_3xzu_svs.Name = "cTool_3xzu_svs"
        Me.cTool_3xzu_svs.Text = "保存(单选)"
        '
        'cTool_3xzu_svh
        '
        Me.cTool_3xzu_svh.Name = "cTool_3xzu_svh"
        Me.cTool_3xzu_svh.Text = "保存(横排)"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        '
        'cTool_3xzu_cpselc
        '
        Me.cTool_3xzu_cpselc.Name = "cTool_3xzu_cpselc"
        Me.cTool_3xzu_cpselc.Text = "复制所选"
        '
        'cTool_3xzu_cpall
        '
        Me.cTool_3xzu_cpall.Name = "cTool_3xzu_cpall"
        Me.cTool_3xzu_cpall.Text = "复制全部"
        '
        'CMenu_d
        '
        Me.CMenu_d.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.R_Tool_svyday, Me.ToolStripSeparator16, Me.R_Tool_svtoday})
        Me.CMenu_d.Name = "CMenu_d"
        '
        'R_Tool_svyday
        '
        Me.R_Tool_svyday.Name = "R_Tool_svyday"
        Me.R_Tool_svyday.Text = "保存昨日数据"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        '
        'R_Tool_svtoday
        '
        Me.R_Tool_svtoday.Name = "R_Tool_svtoday"
        Me.R_Tool_svtoday.Text = "保存今日数据"
        '
        'CMu5x
        '
        Me.CMu5x.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cTool_5x_op, Me.cTool_5x_sv, Me.ToolStripSeparator15, Me.cTool_5x_c3, Me.cTool_5x_cpselc, Me.ToolStripSeparator17, Me.cTool_5x_delselc, Me.cTool_5x_delall})
        Me.CMu5x.Name = "CMu5x"
        '
        'cTool_5x_op
        '
        Me.cTool_5x_op.Name = "cTool_5x_op"
        Me.cTool_5x_op.Text = "打开"
        '
        'cTool_5x_sv
        '
        Me.cTool_5x_sv.Name = "cTool_5x_sv"
        Me.cTool_5x_sv.Text = "保存"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        '
        'cTool_5x_c3
        '
        Me.cTool_5x_c3.Name = "cTool_5x_c3"
        Me.cTool_5x_c3.Text = "拆分为前中后三"
        '
        'cTool_5x_cpselc
        '
        Me.cTool_5x_cpselc.Name = "cTool_5x_cpselc"
        Me.cTool_5x_cpselc.Text = "复制所选"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        '
        'cTool_5x_delselc
        '
        Me.cTool_5x_delselc.Name = "cTool_5x_delselc"
        Me.cTool_5x_delselc.Text = "删除所选"
        '
        'cTool_5x_delall
        '
        Me.cTool_5x_delall.Name = "cTool_5x_delall"
        Me.cTool_5x_delall.Text = "清空全部"
        '
        'CMu2xzu
        '
        Me.CMu2xzu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cTool_2xzu_svs, Me.cTool_2xzu_svh, Me.ToolStripSeparator8, Me.cTool_2xzu_cpselc, Me.cTool_2xzu_cpall})
        Me.CMu2xzu.Name = "CMu2xzu"
        '
        'cTool_2xzu_svs
        '
        Me.cTool_2xzu_svs.Name = "cTool_2xzu_svs"
        Me.cTool_2xzu_svs.Text = "保存(单选)"
        '
        'cTool_2xzu_svh
        '
        Me.cTool_2xzu_svh.Name = "cTool_2xzu_svh"
        Me.cTool_2xzu_svh.Text = "保存(横排)"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        '
        'cTool_2xzu_cpselc
        '
        Me.cTool_2xzu_cpselc.Name = "cTool_2xzu_cpselc"
        Me.cTool_2xzu_cpselc.Text = "复制所选"
        '
        'cTool_2xzu_cpall
        '
        Me.cTool_2xzu_cpall.Name = "cTool_2xzu_cpall"
        Me.cTool_2xzu_cpall.Text = "复制全部"
        '
        'Openf1
        '
        '
        'CMu2xzi
        '
        Me.CMu2xzi.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cTool_2xzi_op, Me.cTool_2xzi_svs, Me.cTool_2xzi_svh, Me.ToolStripSeparator12, Me.cTool_2xzi_cpselc, Me.cTool_2xzi_cpall, Me.ToolStripSeparator13, Me.cTool_2xzi_delre, Me.cTool_2xzi_sort, Me.ToolStripSeparator14, Me.cTool_2xzi_delselc, Me.cTool_2xzi_delall})
        Me.CMu2xzi.Name = "CMu2xzi"
        '
        'cTool_2xzi_op
        '
        Me.cTool_2xzi_op.Name = "cTool_2xzi_op"
        Me.cTool_2xzi_op.Text = "打开"
        '
        'cTool_2xzi_svs
        '
        Me.cTool_2xzi_svs.Name = "cTool_2xzi_svs"
        Me.cTool_2xzi_svs.Text = "保存(单选)"
        '
        'cTool_2xzi_svh
        '
        Me.cTool_2xzi_svh.Name = "cTool_2xzi_svh"
        Me.cTool_2xzi_svh.Text = "保存(横排)"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        '
        'cTool_2xzi_cpselc
        '
        Me.cTool_2xzi_cpselc.Name = "cTool_2xzi_cpselc"
        Me.cTool_2xzi_cpselc.Text = "复制所选"
        '
        'cTool_2xzi_cpall
        '
        Me.cTool_2xzi_cpall.Name = "cTool_2xzi_cpall"
        Me.cTool_2xzi_cpall.Text = "复制全部"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        '
        'cTool_2xzi_delre
        '
        Me.cTool_2xzi_delre.Name = "cTool_2xzi_delre"
        Me.cTool_2xzi_delre.Text = "删除重复"
        '
        'cTool_2xzi_sort
        '
        Me.cTool_2xzi_sort.Name = "cTool_2xzi_sort"
        Me.cTool_2xzi_sort.Text = "排序"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        '
        'GroupBox98
        '
        Me.GroupBox98.Controls.Add(Me.Label339)
        Me.GroupBox98.Controls.Add(Me.Label340)
        Me.GroupBox98.Controls.Add(Me.Dgw_5x_h3)
        Me.GroupBox98.Controls.Add(Me.Label341)
        Me.GroupBox98.Controls.Add(Me.Button323)
        Me.GroupBox98.Controls.Add(Me.Label342)
        Me.GroupBox98.Controls.Add(Me.Button326)
        Me.GroupBox98.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox98.Name = "GroupBox98"
        Me.GroupBox98.Size = New System.Drawing.Size(452, 178)
        Me.GroupBox98.Text = "后三码"
        '
        'Label339
        '
        Me.Label339.Location = New System.Drawing.Point(6, 18)
        Me.Label339.Name = "Label339"
        Me.Label339.AutoSize = True
        Me.Label339.Text = ""
        '
        'Label340
        '
        Me.Label340.Location = New System.Drawing.Point(14, 18)
        Me.Label340.Name = "Label340"
        Me.Label340.AutoSize = True
        Me.Label340.Text = ""
        '
        'Dgw_5x_h3
        '
        Me.Dgw_5x_h3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn89, Me.DataGridViewTextBoxColumn94})
        Me.Dgw_5x_h3.Location = New System.Drawing.Point(78, 18)
        Me.Dgw_5x_h3.Name = "Dgw_5x_h3"
        Me.Dgw_5x_h3.Size = New System.Drawing.Size(260, 150)
        Me.Dgw_5x_h3.AllowUserToAddRows = False
        Me.Dgw_5x_h3.RowHeadersVisible = False
        Me.Dgw_5x_h3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Label341
        '
        Me.Label341.Location = New System.Drawing.Point(342, 18)
        Me.Label341.Name = "Label341"
        Me.Label341.AutoSize = True
        Me.Label341.Text = ""
        '
        'Button323
        '
        Me.Button323.Location = New System.Drawing.Point(350, 18)
        Me.Button323.Name = "Button323"
        Me.Button323.Size = New System.Drawing.Size(40, 23)
        Me.Button323.Text = "导入"
        '
        'Label342
        '
        Me.Label342.Location = New System.Drawing.Point(394, 18)
        Me.Label342.Name = "Label342"
        Me.Label342.AutoSize = True
        Me.Label342.Text = ""
        '
        'Button326
        '
        Me.Button326.Location = New System.Drawing.Point(402, 18)
        Me.Button326.Name = "Button326"
        Me.Button326.Size = New System.Drawing.Size(40, 23)
        Me.Button326.Text = "清空"
        '
        'GroupBox99
        '
        Me.GroupBox99.Controls.Add(Me.Label343)
        Me.GroupBox99.Controls.Add(Me.Label344)
        Me.GroupBox99.Controls.Add(Me.Dgw_5x_z3)
        Me.GroupBox99.Controls.Add(Me.Label345)
        Me.GroupBox99.Controls.Add(Me.Button327)
        Me.GroupBox99.Controls.Add(Me.Label346)
        Me.GroupBox99.Controls.Add(Me.Button332)
        Me.GroupBox99.Location = New System.Drawing.Point(3, 187)
        Me.GroupBox99.Name = "GroupBox99"
        Me.GroupBox99.Size = New System.Drawing.Size(452, 178)
        Me.GroupBox99.Text = "中三码"
        '
        'Label343
        '
        Me.Label343.Location = New System.Drawing.Point(6, 18)
        Me.Label343.Name = "Label343"
        Me.Label343.AutoSize = True
        Me.Label343.Text = ""
        '
        'Label344
        '
        Me.Label344.Location = New System.Drawing.Point(70, 18)
        Me.Label344.Name = "Label344"
        Me.Label344.AutoSize = True
        Me.Label344.Text = ""
        '
        'Dgw_5x_z3
        '
        Me.Dgw_5x_z3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn95, Me.DataGridViewTextBoxColumn96})
        Me.Dgw_5x_z3.Location = New System.Drawing.Point(78, 18)
        Me.Dgw_5x_z3.Name = "Dgw_5x_z3"
        Me.Dgw_5x_z3.Size = New System.Drawing.Size(260, 150)
        Me.Dgw_5x_z3.AllowUserToAddRows = False
        Me.Dgw_5x_z3.RowHeadersVisible = False
        Me.Dgw_5x_z3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Label345
        '
        Me.Label345.Location = New System.Drawing.Point(342, 18)
        Me.Label345.Name = "Label345"
        Me.Label345.AutoSize = True
        Me.Label345.Text = ""
        '
        'Button327
        '
        Me.Button327.Location = New System.Drawing.Point(350, 18)
        Me.Button327.Name = "Button327"
        Me.Button327.Size = New System.Drawing.Size(40, 23)
        Me.Button327.Text = "导入"
        '
        'Label346
        '
        Me.Label346.Location = New System.Drawing.Point(394, 18)
        Me.Label346.Name = "Label346"
        Me.Label346.AutoSize = True
        Me.Label346.Text = ""
        '
        'Button332
        '
        Me.Button332.Location = New System.Drawing.Point(402, 18)
        Me.Button332.Name = "Button332"
        Me.Button332.Size = New System.Drawing.Size(40, 23)
        Me.Button332.Text = "清空"
        '
        'GroupBox100
        '
        Me.GroupBox100.Controls.Add(Me.Label347)
        Me.GroupBox100.Controls.Add(Me.Label348)
        Me.GroupBox100.Controls.Add(Me.Dgw_5x_q3)
        Me.GroupBox100.Controls.Add(Me.Button336)
        Me.GroupBox100.Controls.Add(Me.Button339)
        Me.GroupBox100.Controls.Add(Me.Label349)
        Me.GroupBox100.Controls.Add(Me.Label350)
        Me.GroupBox100.Location = New System.Drawing.Point(3, 371)
        Me.GroupBox100.Name = "GroupBox100"
        Me.GroupBox100.Size = New System.Drawing.Size(584, 178)
        Me.GroupBox100.Text = "前三码"
        '
        'Label347
        '
        Me.Label347.Location = New System.Drawing.Point(6, 18)
        Me.Label347.Name = "Label347"
        Me.Label347.AutoSize = True
        Me.Label347.Text = ""
        '
        'Label348
        '
        Me.Label348.Location = New System.Drawing.Point(70, 18)
        Me.Label348.Name = "Label348"
        Me.Label348.AutoSize = True
        Me.Label348.Text = ""
        '
        'Dgw_5x_q3
        '
        Me.Dgw_5x_q3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn97, Me.DataGridViewTextBoxColumn98})
        Me.Dgw_5x_q3.Location = New System.Drawing.Point(78, 18)
        Me.Dgw_5x_q3.Name = "Dgw_5x_q3"
        Me.Dgw_5x_q3.Size = New System.Drawing.Size(260, 150)
        Me.Dgw_5x_q3.AllowUserToAddRows = False
        Me.Dgw_5x_q3.RowHeadersVisible = False
        Me.Dgw_5x_q3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Button336
        '
        Me.Button336.Location = New System.Drawing.Point(342, 18)
        Me.Button336.Name = "Button336"
        Me.Button336.Size = New System.Drawing.Size(40, 23)
        Me.Button336.Text = "导入"
        '
        'Button339
        '
        Me.Button339.Location = New System.Drawing.Point(386, 18)
        Me.Button339.Name = "Button339"
        Me.Button339.Size = New System.Drawing.Size(40, 23)
        Me.Button339.Text = "清空"
        '
        'Label349
        '
        Me.Label349.Location = New System.Drawing.Point(430, 18)
        Me.Label349.Name = "Label349"
        Me.Label349.AutoSize = True
        Me.Label349.Text = ""
        '
        'Label350
        '
        Me.Label350.Location = New System.Drawing.Point(438, 18)
        Me.Label350.Name = "Label350"
        Me.Label350.AutoSize = True
        Me.Label350.Text = ""
        '
        'Button342
        '
        Me.Button342.Location = New System.Drawing.Point(638, 32)
        Me.Button342.Name = "Button342"
        Me.Button342.Size = New System.Drawing.Size(40, 23)
        Me.Button342.Text = "2"
        '
        'Button341
        '
        Me.Button341.Location = New System.Drawing.Point(568, 32)
        Me.Button341.Name = "Button341"
        Me.Button341.Size = New System.Drawing.Size(66, 23)
        Me.Button341.Text = "奇质大1"
        '
        'Button340
        '
        Me.Button340.Location = New System.Drawing.Point(498, 32)
        Me.Button340.Name = "Button340"
        Me.Button340.Size = New System.Drawing.Size(66, 23)
        Me.Button340.Text = "偶合小0"
        '
        'GroupBox101
        '
        Me.GroupBox101.Location = New System.Drawing.Point(591, 371)
        Me.GroupBox101.Name = "GroupBox101"
        Me.GroupBox101.Size = New System.Drawing.Size(46, 28)
        Me.GroupBox101.Text = ""
        '
        'TabPage34
        '
        Me.TabPage34.Controls.Add(Me.GroupBox102)
        Me.TabPage34.Controls.Add(Me.GroupBox103)
        Me.TabPage34.Controls.Add(Me.GroupBox104)
        Me.TabPage34.Name = "TabPage34"
        Me.TabPage34.AutoScroll = True
        Me.TabPage34.Text = "五码导入"
        '
        'GroupBox102
        '
        Me.GroupBox102.Controls.Add(Me.Label351)
        Me.GroupBox102.Controls.Add(Me.Label352)
        Me.GroupBox102.Controls.Add(Me.Dgw_5x_h3b)
        Me.GroupBox102.Controls.Add(Me.Label353)
        Me.GroupBox102.Controls.Add(Me.Button343)
        Me.GroupBox102.Controls.Add(Me.Label354)
        Me.GroupBox102.Controls.Add(Me.Button344)
        Me.GroupBox102.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox102.Name = "GroupBox102"
        Me.GroupBox102.Size = New System.Drawing.Size(452, 178)
        Me.GroupBox102.Text = "后三(五码)"
        '
        'Label351
        '
        Me.Label351.Location = New System.Drawing.Point(6, 18)
        Me.Label351.Name = "Label351"
        Me.Label351.AutoSize = True
        Me.Label351.Text = ""
        '
        'Label352
        '
        Me.Label352.Location = New System.Drawing.Point(14, 18)
        Me.Label352.Name = "Label352"
        Me.Label352.AutoSize = True
        Me.Label352.Text = ""
        '
        'Dgw_5x_h3b
        '
        Me.Dgw_5x_h3b.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn99, Me.DataGridViewTextBoxColumn100})
        Me.Dgw_5x_h3b.Location = New System.Drawing.Point(78, 18)
        Me.Dgw_5x_h3b.Name = "Dgw_5x_h3b"
        Me.Dgw_5x_h3b.Size = New System.Drawing.Size(260, 150)
        Me.Dgw_5x_h3b.AllowUserToAddRows = False
        Me.Dgw_5x_h3b.RowHeadersVisible = False
        Me.Dgw_5x_h3b.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Label353
        '
        Me.Label353.Location = New System.Drawing.Point(342, 18)
        Me.Label353.Name = "Label353"
        Me.Label353.AutoSize = True
        Me.Label353.Text = ""
        '
        'Button343
        '
        Me.Button343.Location = New System.Drawing.Point(350, 18)
        Me.Button343.Name = "Button343"
        Me.Button343.Size = New System.Drawing.Size(40, 23)
        Me.Button343.Text = "导入"
        '
        'Label354
        '
        Me.Label354.Location = New System.Drawing.Point(394, 18)
        Me.Label354.Name = "Label354"
        Me.Label354.AutoSize = True
        Me.Label354.Text = ""
        '
        'Button344
        '
        Me.Button344.Location = New System.Drawing.Point(402, 18)
        Me.Button344.Name = "Button344"
        Me.Button344.Size = New System.Drawing.Size(40, 23)
        Me.Button344.Text = "清空"
        '
        'GroupBox103
        '
        Me.GroupBox103.Controls.Add(Me.Label355)
        Me.GroupBox103.Controls.Add(Me.Label356)
        Me.GroupBox103.Controls.Add(Me.Dgw_5x_z3b)
        Me.GroupBox103.Controls.Add(Me.Label357)
        Me.GroupBox103.Controls.Add(Me.Button345)
        Me.GroupBox103.Controls.Add(Me.Label358)
        Me.GroupBox103.Controls.Add(Me.Button346)
        Me.GroupBox103.Location = New System.Drawing.Point(3, 187)
        Me.GroupBox103.Name = "GroupBox103"
        Me.GroupBox103.Size = New System.Drawing.Size(452, 178)
        Me.GroupBox103.Text = "中三(五码)"
        '
        'Label355
        '
        Me.Label355.Location = New System.Drawing.Point(6, 18)
        Me.Label355.Name = "Label355"
        Me.Label355.AutoSize = True
        Me.Label355.Text = ""
        '
        'Label356
        '
        Me.Label356.Location = New System.Drawing.Point(70, 18)
        Me.Label356.Name = "Label356"
        Me.Label356.AutoSize = True
        Me.Label356.Text = ""
        '
        'Dgw_5x_z3b
        '
        Me.Dgw_5x_z3b.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn101, Me.DataGridViewTextBoxColumn102})
        Me.Dgw_5x_z3b.Location = New System.Drawing.Point(78, 18)
        Me.Dgw_5x_z3b.Name = "Dgw_5x_z3b"
        Me.Dgw_5x_z3b.Size = New System.Drawing.Size(260, 150)
        Me.Dgw_5x_z3b.AllowUserToAddRows = False
        Me.Dgw_5x_z3b.RowHeadersVisible = False
        Me.Dgw_5x_z3b.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Label357
        '
        Me.Label357.Location = New System.Drawing.Point(342, 18)
        Me.Label357.Name = "Label357"
        Me.Label357.AutoSize = True
        Me.Label357.Text = ""
        '
        'Button345
        '
        Me.Button345.Location = New System.Drawing.Point(350, 18)
        Me.Button345.Name = "Button345"
        Me.Button345.Size = New System.Drawing.Size(40, 23)
        Me.Button345.Text = "导入"
        '
        'Label358
        '
        Me.Label358.Location = New System.Drawing.Point(394, 18)
        Me.Label358.Name = "Label358"
        Me.Label358.AutoSize = True
        Me.Label358.Text = ""
        '
        'Button346
        '
        Me.Button346.Location = New System.Drawing.Point(402, 18)
        Me.Button346.Name = "Button346"
        Me.Button346.Size = New System.Drawing.Size(40, 23)
        Me.Button346.Text = "清空"
        '
        'GroupBox104
        '
        Me.GroupBox104.Controls.Add(Me.Label359)
        Me.GroupBox104.Controls.Add(Me.Label360)
        Me.GroupBox104.Controls.Add(Me.Dgw_5x_q3b)
        Me.GroupBox104.Controls.Add(Me.Button347)
        Me.GroupBox104.Controls.Add(Me.Button348)
        Me.GroupBox104.Controls.Add(Me.Label361)
        Me.GroupBox104.Controls.Add(Me.Label362)
        Me.GroupBox104.Location = New System.Drawing.Point(3, 371)
        Me.GroupBox104.Name = "GroupBox104"
        Me.GroupBox104.Size = New System.Drawing.Size(452, 178)
        Me.GroupBox104.Text = "前三(五码)"
        '
        'Label359
        '
        Me.Label359.Location = New System.Drawing.Point(6, 18)
        Me.Label359.Name = "Label359"
        Me.Label359.AutoSize = True
        Me.Label359.Text = ""
        '
        'Label360
        '
        Me.Label360.Location = New System.Drawing.Point(70, 18)
        Me.Label360.Name = "Label360"
        Me.Label360.AutoSize = True
        Me.Label360.Text = ""
        '
        'Dgw_5x_q3b
        '
        Me.Dgw_5x_q3b.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn103, Me.DataGridViewTextBoxColumn104})
        Me.Dgw_5x_q3b.Location = New System.Drawing.Point(78, 18)
        Me.Dgw_5x_q3b.Name = "Dgw_5x_q3b"
        Me.Dgw_5x_q3b.Size = New System.Drawing.Size(260, 150)
        Me.Dgw_5x_q3b.AllowUserToAddRows = False
        Me.Dgw_5x_q3b.RowHeadersVisible = False
        Me.Dgw_5x_q3b.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Button347
        '
        Me.Button347.Location = New System.Drawing.Point(342, 18)
        Me.Button347.Name = "Button347"
        Me.Button347.Size = New System.Drawing.Size(40, 23)
        Me.Button347.Text = "导入"
        '
        'Button348
        '
        Me.Button348.Location = New System.Drawing.Point(386, 18)
        Me.Button348.Name = "Button348"
        Me.Button348.Size = New System.Drawing.Size(40, 23)
        Me.Button348.Text = "清空"
        '
        'Label361
        '
        Me.Label361.Location = New System.Drawing.Point(430, 18)
        Me.Label361.Name = "Label361"
        Me.Label361.AutoSize = True
        Me.Label361.Text = ""
        '
        'Label362
        '
        Me.Label362.Location = New System.Drawing.Point(438, 18)
        Me.Label362.Name = "Label362"
        Me.Label362.AutoSize = True
        Me.Label362.Text = ""
        '
        'Cmb_his
        '
        Me.Cmb_his.Location = New System.Drawing.Point(100, 18)
        Me.Cmb_his.Name = "Cmb_his"
        Me.Cmb_his.Size = New System.Drawing.Size(70, 21)
        Me.Cmb_his.Items.AddRange(New Object() {"----", "全部", "10", "20", "30", "50", "100"})
        '
        'Label363
        '
        Me.Label363.Location = New System.Drawing.Point(174, 18)
        Me.Label363.Name = "Label363"
        Me.Label363.AutoSize = True
        Me.Label363.Text = ""
        '
        'GroupBox105
        '
        Me.GroupBox105.Controls.Add(Me.Label367)
        Me.GroupBox105.Controls.Add(Me.Label366)
        Me.GroupBox105.Controls.Add(Me.Label365)
        Me.GroupBox105.Controls.Add(Me.Label364)
        Me.GroupBox105.Controls.Add(Me.Label378)
        Me.GroupBox105.Controls.Add(Me.Label372)
        Me.GroupBox105.Controls.Add(Me.Label154)
        Me.GroupBox105.Controls.Add(Me.Label377)
        Me.GroupBox105.Controls.Add(Me.Label371)
        Me.GroupBox105.Controls.Add(Me.Label376)
        Me.GroupBox105.Controls.Add(Me.Label370)
        Me.GroupBox105.Controls.Add(Me.Label375)
        Me.GroupBox105.Controls.Add(Me.Label152)
        Me.GroupBox105.Controls.Add(Me.Label369)
        Me.GroupBox105.Controls.Add(Me.Label374)
        Me.GroupBox105.Controls.Add(Me.Label368)
        Me.GroupBox105.Controls.Add(Me.Label373)
        Me.GroupBox105.Controls.Add(Me.Label160)
        Me.GroupBox105.Controls.Add(Me.Label379)
        Me.GroupBox105.Controls.Add(Me.Label380)
        Me.GroupBox105.Location = New System.Drawing.Point(3, 456)
        Me.GroupBox105.Name = "GroupBox105"
        Me.GroupBox105.Size = New System.Drawing.Size(172, 41)
        Me.GroupBox105.Text = "历史统计"
        '
        'Label367
        '
        Me.Label367.Location = New System.Drawing.Point(6, 18)
        Me.Label367.Name = "Label367"
        Me.Label367.AutoSize = True
        Me.Label367.Text = ""
        '
        'Label366
        '
        Me.Label366.Location = New System.Drawing.Point(14, 18)
        Me.Label366.Name = "Label366"
        Me.Label366.AutoSize = True
        Me.Label366.Text = ""
        '
        'Label365
        '
        Me.Label365.Location = New System.Drawing.Point(22, 18)
        Me.Label365.Name = "Label365"
        Me.Label365.AutoSize = True
        Me.Label365.Text = ""
        '
        'Label364
        '
        Me.Label364.Location = New System.Drawing.Point(30, 18)
        Me.Label364.Name = "Label364"
        Me.Label364.AutoSize = True
        Me.Label364.Text = ""
        '
        'Label378
        '
        Me.Label378.Location = New System.Drawing.Point(38, 18)
        Me.Label378.Name = "Label378"
        Me.Label378.AutoSize = True
        Me.Label378.Text = ""
        '
        'Label372
        '
        Me.Label372.Location = New System.Drawing.Point(46, 18)
        Me.Label372.Name = "Label372"
        Me.Label372.AutoSize = True
        Me.Label372.Text = ""
        '
        'Label154
        '
        Me.Label154.Location = New System.Drawing.Point(54, 18)
        Me.Label154.Name = "Label154"
        Me.Label154.AutoSize = True
        Me.Label154.Text = ""
        '
        'Label377
        '
        Me.Label377.Location = New System.Drawing.Point(62, 18)
        Me.Label377.Name = "Label377"
        Me.Label377.AutoSize = True
        Me.Label377.Text = ""
        '
        'Label371
        '
        Me.Label371.Location = New System.Drawing.Point(70, 18)
        Me.Label371.Name = "Label371"
        Me.Label371.AutoSize = True
        Me.Label371.Text = ""
        '
        'Label376
        '
        Me.Label376.Location = New System.Drawing.Point(78, 18)
        Me.Label376.Name = "Label376"
        Me.Label376.AutoSize = True
        Me.Label376.Text = ""
        '
        'Label370
        '
        Me.Label370.Location = New System.Drawing.Point(86, 18)
        Me.Label370.Name = "Label370"
        Me.Label370.AutoSize = True
        Me.Label370.Text = ""
        '
        'Label375
        '
        Me.Label375.Location = New System.Drawing.Point(94, 18)
        Me.Label375.Name = "Label375"
        Me.Label375.AutoSize = True
        Me.Label375.Text = ""
        '
        'Label152
        '
        Me.Label152.Location = New System.Drawing.Point(102, 18)
        Me.Label152.Name = "Label152"
        Me.Label152.AutoSize = True
        Me.Label152.Text = ""
        '
        'Label369
        '
        Me.Label369.Location = New System.Drawing.Point(110, 18)
        Me.Label369.Name = "Label369"
        Me.Label369.AutoSize = True
        Me.Label369.Text = ""
        '
        'Label374
        '
        Me.Label374.Location = New System.Drawing.Point(118, 18)
        Me.Label374.Name = "Label374"
        Me.Label374.AutoSize = True
        Me.Label374.Text = ""
        '
        'Label368
        '
        Me.Label368.Location = New System.Drawing.Point(126, 18)
        Me.Label368.Name = "Label368"
        Me.Label368.AutoSize = True
        Me.Label368.Text = ""
        '
        'Label373
        '
        Me.Label373.Location = New System.Drawing.Point(134, 18)
        Me.Label373.Name = "Label373"
        Me.Label373.AutoSize = True
        Me.Label373.Text = ""
        '
        'Label160
        '
        Me.Label160.Location = New System.Drawing.Point(142, 18)
        Me.Label160.Name = "Label160"
        Me.Label160.AutoSize = True
        Me.Label160.Text = ""
        '
        'Label379
        '
        Me.Label379.Location = New System.Drawing.Point(150, 18)
        Me.Label379.Name = "Label379"
        Me.Label379.AutoSize = True
        Me.Label379.Text = ""
        '
        'Label380
        '
        Me.Label380.Location = New System.Drawing.Point(158, 18)
        Me.Label380.Name = "Label380"
        Me.Label380.AutoSize = True
        Me.Label380.Text = ""
        '
        'Button349
        '
        Me.Button349.Location = New System.Drawing.Point(66, 203)
        Me.Button349.Name = "Button349"
        Me.Button349.Size = New System.Drawing.Size(40, 23)
        Me.Button349.Text = "历史"
        '
        'Label384
        '
        Me.Label384.Location = New System.Drawing.Point(110, 203)
        Me.Label384.Name = "Label384"
        Me.Label384.AutoSize = True
        Me.Label384.Text = ""
        '
        'Label383
        '
        Me.Label383.Location = New System.Drawing.Point(118, 203)
        Me.Label383.Name = "Label383"
        Me.Label383.AutoSize = True
        Me.Label383.Text = ""
        '
        'Dgw_zhong
        '
        Me.Dgw_zhong.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn105, Me.DataGridViewTextBoxColumn106})
        Me.Dgw_zhong.Location = New System.Drawing.Point(182, 203)
        Me.Dgw_zhong.Name = "Dgw_zhong"
        Me.Dgw_zhong.Size = New System.Drawing.Size(260, 150)
        Me.Dgw_zhong.AllowUserToAddRows = False
        Me.Dgw_zhong.RowHeadersVisible = False
        Me.Dgw_zhong.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Label381
        '
        Me.Label381.Location = New System.Drawing.Point(446, 203)
        Me.Label381.Name = "Label381"
        Me.Label381.AutoSize = True
        Me.Label381.Text = ""
        '
        'Label382
        '
        Me.Label382.Location = New System.Drawing.Point(454, 203)
        Me.Label382.Name = "Label382"
        Me.Label382.AutoSize = True
        Me.Label382.Text = ""
        '
        'Btn_sv_z3
        '
        Me.Btn_sv_z3.Location = New System.Drawing.Point(462, 203)
        Me.Btn_sv_z3.Name = "Btn_sv_z3"
        Me.Btn_sv_z3.Size = New System.Drawing.Size(40, 23)
        Me.Btn_sv_z3.Text = "保存"
        '
        'Label385
        '
        Me.Label385.Location = New System.Drawing.Point(506, 203)
        Me.Label385.Name = "Label385"
        Me.Label385.AutoSize = True
        Me.Label385.Text = ""
        '
        'Button350
        '
        Me.Button350.Location = New System.Drawing.Point(351, 3)
        Me.Button350.Name = "Button350"
        Me.Button350.Size = New System.Drawing.Size(66, 23)
        Me.Button350.Text = "设置过滤"
        '
        'Button291
        '
        Me.Button291.Location = New System.Drawing.Point(327, 3)
        Me.Button291.Name = "Button291"
        Me.Button291.Size = New System.Drawing.Size(66, 23)
        Me.Button291.Text = "设置过滤"
        '
        'Button360
        '
        Me.Button360.Location = New System.Drawing.Point(304, 485)
        Me.Button360.Name = "Button360"
        Me.Button360.Size = New System.Drawing.Size(27, 23)
        Me.Button360.Text = "全"
        '
        'Button359
        '
        Me.Button359.Location = New System.Drawing.Point(108, 485)
        Me.Button359.Name = "Button359"
        Me.Button359.Size = New System.Drawing.Size(24, 23)
        Me.Button359.Text = "3"
        Me.Button359.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Label386
        '
        Me.Label386.Location = New System.Drawing.Point(3, 485)
        Me.Label386.Name = "Label386"
        Me.Label386.AutoSize = True
        Me.Label386.Text = "个"
        '
        'Button358
        '
        Me.Button358.Location = New System.Drawing.Point(52, 485)
        Me.Button358.Name = "Button358"
        Me.Button358.Size = New System.Drawing.Size(24, 23)
        Me.Button358.Text = "1"
        Me.Button358.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button357
        '
        Me.Button357.Location = New System.Drawing.Point(248, 485)
        Me.Button357.Name = "Button357"
        Me.Button357.Size = New System.Drawing.Size(24, 23)
        Me.Button357.Text = "8"
        Me.Button357.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button356
        '
        Me.Button356.Location = New System.Drawing.Point(220, 485)
        Me.Button356.Name = "Button356"
        Me.Button356.Size = New System.Drawing.Size(24, 23)
        Me.Button356.Text = "7"
        Me.Button356.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button355
        '
        Me.Button355.Location = New System.Drawing.Point(24, 485)
        Me.Button355.Name = "Button355"
        Me.Button355.Size = New System.Drawing.Size(24, 23)
        Me.Button355.Text = "0"
        Me.Button355.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button354
        '
        Me.Button354.Location = New System.Drawing.Point(80, 485)
        Me.Button354.Name = "Button354"
        Me.Button354.Size = New System.Drawing.Size(24, 23)
        Me.Button354.Text = "2"
        Me.Button354.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button353
        '
        Me.Button353.Location = New System.Drawing.Point(136, 485)
        Me.Button353.Name = "Button353"
        Me.Button353.Size = New System.Drawing.Size(24, 23)
        Me.Button353.Text = "4"
        Me.Button353.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button352
        '
        Me.Button352.Location = New System.Drawing.Point(164, 485)
        Me.Button352.Name = "Button352"
        Me.Button352.Size = New System.Drawing.Size(24, 23)
        Me.Button352.Text = "5"
        Me.Button352.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button351
        '
        Me.Button351.Location = New System.Drawing.Point(276, 485)
        Me.Button351.Name = "Button351"
        Me.Button351.Size = New System.Drawing.Size(24, 23)
        Me.Button351.Text = "9"
        Me.Button351.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'Button292
        '
        Me.Button292.Location = New System.Drawing.Point(192, 485)
        Me.Button292.Name = "Button292"
        Me.Button292.Size = New System.Drawing.Size(24, 23)
        Me.Button292.Text = "6"
        Me.Button292.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(117, 514)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(53, 18)
        Me.RadioButton3.Text = "百/个"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(60, 514)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(53, 18)
        Me.RadioButton2.Text = "十/个"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(3, 514)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(53, 18)
        Me.RadioButton1.Text = "百/十"
        '
        'Label387
        '
        Me.Label387.Location = New System.Drawing.Point(402, 514)
        Me.Label387.Name = "Label387"
        Me.Label387.AutoSize = True
        Me.Label387.Text = "容错范围:"
        '
        'Button208
        '
        Me.Button208.Location = New System.Drawing.Point(3, 3)
        Me.Button208.Name = "Button208"
        Me.Button208.Size = New System.Drawing.Size(66, 23)
        Me.Button208.Text = "设置过滤"
        '
        'Tools_mov
        '
        Me.Tools_mov.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cToolS_hlps, Me.ToolStripSeparator9, Me.ToolStripMenuItem1, Me.ToolStripSeparator19, Me.cToolS_mov})
        Me.Tools_mov.Name = "Tools_mov"
        Me.Tools_mov.Text = "帮助"
        '
        'cToolS_hlps
        '
        Me.cToolS_hlps.Name = "cToolS_hlps"
        Me.cToolS_hlps.Text = "使用帮助"
        '
        'cToolS_mov
        '
        Me.cToolS_mov.Name = "cToolS_mov"
        Me.cToolS_mov.Text = "软件主页"
        '
        'ToolS_plan
        '
        Me.ToolS_plan.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cToolS_ftplan_sv3x, Me.cToolS_ftplan_op3x, Me.ToolStripSeparator3, Me.cToolS_ftplan_sv2x, Me.cToolS_ftplan_op2x, Me.ToolStripSeparator4, Me.cToolS_ftplan_sv5x, Me.cToolS_ftplan_op5x})
        Me.ToolS_plan.Name = "ToolS_plan"
        Me.ToolS_plan.Text = "过滤方案"
        '
        'cToolS_ftplan_sv3x
        '
        Me.cToolS_ftplan_sv3x.Name = "cToolS_ftplan_sv3x"
        Me.cToolS_ftplan_sv3x.Text = "保存三星方案"
        '
        'cToolS_ftplan_op3x
        '
        Me.cToolS_ftplan_op3x.Name = "cToolS_ftplan_op3x"
        Me.cToolS_ftplan_op3x.Text = "打开三星方案"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'cToolS_ftplan_sv2x
        '
        Me.cToolS_ftplan_sv2x.Name = "cToolS_ftplan_sv2x"
        Me.cToolS_ftplan_sv2x.Text = "保存二星方案"
        '
        'cToolS_ftplan_op2x
        '
        Me.cToolS_ftplan_op2x.Name = "cToolS_ftplan_op2x"
        Me.cToolS_ftplan_op2x.Text = "打开二星方案"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'cToolS_ftplan_sv5x
        '
        Me.cToolS_ftplan_sv5x.Name = "cToolS_ftplan_sv5x"
        Me.cToolS_ftplan_sv5x.Text = "保存五星方案"
        '
        'cToolS_ftplan_op5x
        '
        Me.cToolS_ftplan_op5x.Name = "cToolS_ftplan_op5x"
        Me.cToolS_ftplan_op5x.Text = "打开五星方案"
        '
        'Cmb_lot
        '
        Me.Cmb_lot.Location = New System.Drawing.Point(3, 409)
        Me.Cmb_lot.Name = "Cmb_lot"
        Me.Cmb_lot.Size = New System.Drawing.Size(90, 21)
        '
        'Cmb_q
        '
        Me.Cmb_q.Location = New System.Drawing.Point(97, 409)
        Me.Cmb_q.Name = "Cmb_q"
        Me.Cmb_q.Size = New System.Drawing.Size(96, 21)
        '
        'Btn_dataadd
        '
        Me.Btn_dataadd.Location = New System.Drawing.Point(3, 436)
        Me.Btn_dataadd.Name = "Btn_dataadd"
        Me.Btn_dataadd.Size = New System.Drawing.Size(40, 23)
        Me.Btn_dataadd.Text = "添加"
        '
        'Tbx_DataWar
        '
        Me.Tbx_DataWar.Location = New System.Drawing.Point(47, 436)
        Me.Tbx_DataWar.Name = "Tbx_DataWar"
        Me.Tbx_DataWar.Size = New System.Drawing.Size(70, 21)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(121, 436)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.Label2.Text = "期号"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(155, 436)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.Label1.Text = "彩种"
        '
        'lb_wning
        '
        Me.lb_wning.Name = "lb_wning"
        Me.lb_wning.Text = ""
        '
        'Bar
        '
        Me.Bar.Name = "Bar"
        '
        'StatusS_1
        '
        Me.StatusS_1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lb_m_wning, Me.bar1, Me.lb_wning, Me.Bar})
        Me.StatusS_1.Location = New System.Drawing.Point(0, 678)
        Me.StatusS_1.Name = "StatusS_1"
        '
        'lb_m_wning
        '
        Me.lb_m_wning.Name = "lb_m_wning"
        Me.lb_m_wning.Text = "就绪"
        '
        'bar1
        '
        Me.bar1.Name = "bar1"
        '
        'CheckBox599
        '
        Me.CheckBox599.Location = New System.Drawing.Point(295, 64)
        Me.CheckBox599.Name = "CheckBox599"
        Me.CheckBox599.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox599.Text = "容错"
        '
        'CheckBox600
        '
        Me.CheckBox600.Location = New System.Drawing.Point(346, 159)
        Me.CheckBox600.Name = "CheckBox600"
        Me.CheckBox600.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox600.Text = "容错"
        '
        'CheckBox601
        '
        Me.CheckBox601.Location = New System.Drawing.Point(487, 64)
        Me.CheckBox601.Name = "CheckBox601"
        Me.CheckBox601.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox601.Text = "容错"
        '
        'CheckBox602
        '
        Me.CheckBox602.Location = New System.Drawing.Point(485, 159)
        Me.CheckBox602.Name = "CheckBox602"
        Me.CheckBox602.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox602.Text = "容错"
        '
        'CheckBox603
        '
        Me.CheckBox603.Location = New System.Drawing.Point(321, 30)
        Me.CheckBox603.Name = "CheckBox603"
        Me.CheckBox603.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox603.Text = "容错"
        '
        'CheckBox604
        '
        Me.CheckBox604.Location = New System.Drawing.Point(357, 89)
        Me.CheckBox604.Name = "CheckBox604"
        Me.CheckBox604.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox604.Text = "容错"
        '
        'CheckBox605
        '
        Me.CheckBox605.Location = New System.Drawing.Point(357, 64)
        Me.CheckBox605.Name = "CheckBox605"
        Me.CheckBox605.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox605.Text = "容错"
        '
        'CheckBox606
        '
        Me.CheckBox606.Location = New System.Drawing.Point(259, 159)
        Me.CheckBox606.Name = "CheckBox606"
        Me.CheckBox606.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox606.Text = "容错"
        '
        'CheckBox607
        '
        Me.CheckBox607.Location = New System.Drawing.Point(543, 93)
        Me.CheckBox607.Name = "CheckBox607"
        Me.CheckBox607.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox607.Text = "容错"
        '
        'CheckBox608
        '
        Me.CheckBox608.Location = New System.Drawing.Point(401, 93)
        Me.CheckBox608.Name = "CheckBox608"
        Me.CheckBox608.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox608.Text = "容错"
        '
        'CheckBox620
        '
        Me.CheckBox620.Location = New System.Drawing.Point(463, 64)
        Me.CheckBox620.Name = "CheckBox620"
        Me.CheckBox620.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox620.Text = "容错"
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(46, 18)
        Me.RadioButton5.Text = "和尾"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.RadioButton5)
        Me.Panel5.Controls.Add(Me.RadioButton4)
        Me.Panel5.Location = New System.Drawing.Point(513, 64)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(109, 31)
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(53, 3)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(46, 18)
        Me.RadioButton4.Text = "和值"
        '
        'Label92
        '
        Me.Label92.Location = New System.Drawing.Point(626, 64)
        Me.Label92.Name = "Label92"
        Me.Label92.AutoSize = True
        Me.Label92.Text = ""
        '
        'CheckBox621
        '
        Me.CheckBox621.Location = New System.Drawing.Point(673, 32)
        Me.CheckBox621.Name = "CheckBox621"
        Me.CheckBox621.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox621.Text = "容错"
        '
        'CheckBox622
        '
        Me.CheckBox622.Location = New System.Drawing.Point(583, 64)
        Me.CheckBox622.Name = "CheckBox622"
        Me.CheckBox622.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox622.Text = "容错"
        '
        'CheckBox632
        '
        Me.CheckBox632.Location = New System.Drawing.Point(225, 220)
        Me.CheckBox632.Name = "CheckBox632"
        Me.CheckBox632.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox632.Text = "容错"
        '
        'CheckBox633
        '
        Me.CheckBox633.Location = New System.Drawing.Point(611, 32)
        Me.CheckBox633.Name = "CheckBox633"
        Me.CheckBox633.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox633.Text = "容错"
        '
        'Button278
        '
        Me.Button278.Location = New System.Drawing.Point(304, 485)
        Me.Button278.Name = "Button278"
        Me.Button278.Size = New System.Drawing.Size(27, 23)
        Me.Button278.Text = "全"
        '
        'Button197
        '
        Me.Button197.Location = New System.Drawing.Point(304, 456)
        Me.Button197.Name = "Button197"
        Me.Button197.Size = New System.Drawing.Size(27, 23)
        Me.Button197.Text = "全"
        '
        'Button146
        '
        Me.Button146.Location = New System.Drawing.Point(304, 427)
        Me.Button146.Name = "Button146"
        Me.Button146.Size = New System.Drawing.Size(27, 23)
        Me.Button146.Text = "全"
        '
        'Panel7
        '
        Me.Panel7.Location = New System.Drawing.Point(3, 836)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(46, 13)
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Rad_cu2)
        Me.Panel6.Controls.Add(Me.Rad_cu3)
        Me.Panel6.Controls.Add(Me.Rad_cu4)
        Me.Panel6.Location = New System.Drawing.Point(3, 220)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(108, 35)
        '
        'ComboBox14
        '
        Me.ComboBox14.Location = New System.Drawing.Point(100, 18)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox14.Items.AddRange(New Object() {"----", "10", "20", "30", "50", "100"})
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(189, 436)
        Me.Label94.Name = "Label94"
        Me.Label94.AutoSize = True
        Me.Label94.Text = ""
        '
        'Button362
        '
        Me.Button362.Location = New System.Drawing.Point(53, 836)
        Me.Button362.Name = "Button362"
        Me.Button362.Size = New System.Drawing.Size(24, 23)
        Me.Button362.Text = ""
        '
        'Button364
        '
        Me.Button364.Location = New System.Drawing.Point(81, 836)
        Me.Button364.Name = "Button364"
        Me.Button364.Size = New System.Drawing.Size(24, 23)
        Me.Button364.Text = ""
        '
        'Button363
        '
        Me.Button363.Location = New System.Drawing.Point(109, 836)
        Me.Button363.Name = "Button363"
        Me.Button363.Size = New System.Drawing.Size(24, 23)
        Me.Button363.Text = ""
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.CheckBox1)
        Me.GroupBox8.Controls.Add(Me.CheckBox634)
        Me.GroupBox8.Controls.Add(Me.CheckBox635)
        Me.GroupBox8.Controls.Add(Me.CheckBox636)
        Me.GroupBox8.Controls.Add(Me.Button365)
        Me.GroupBox8.Controls.Add(Me.CheckBox637)
        Me.GroupBox8.Controls.Add(Me.CheckBox638)
        Me.GroupBox8.Controls.Add(Me.CheckBox639)
        Me.GroupBox8.Controls.Add(Me.CheckBox640)
        Me.GroupBox8.Controls.Add(Me.CheckBox641)
        Me.GroupBox8.Controls.Add(Me.CheckBox703)
        Me.GroupBox8.Controls.Add(Me.CheckBox704)
        Me.GroupBox8.Controls.Add(Me.Button366)
        Me.GroupBox8.Location = New System.Drawing.Point(55, 3)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(421, 82)
        Me.GroupBox8.Text = "中等号"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(6, 45)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox1.Text = "0"
        '
        'CheckBox634
        '
        Me.CheckBox634.Location = New System.Drawing.Point(39, 45)
        Me.CheckBox634.Name = "CheckBox634"
        Me.CheckBox634.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox634.Text = "1"
        '
        'CheckBox635
        '
        Me.CheckBox635.Location = New System.Drawing.Point(72, 45)
        Me.CheckBox635.Name = "CheckBox635"
        Me.CheckBox635.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox635.Text = "2"
        '
        'CheckBox636
        '
        Me.CheckBox636.Location = New System.Drawing.Point(366, 45)
        Me.CheckBox636.Name = "CheckBox636"
        Me.CheckBox636.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox636.Text = "容错"
        '
        'Button365
        '
        Me.Button365.Location = New System.Drawing.Point(336, 45)
        Me.Button365.Name = "Button365"
        Me.Button365.Size = New System.Drawing.Size(27, 23)
        Me.Button365.Text = "全"
        '
        'CheckBox637
        '
        Me.CheckBox637.Location = New System.Drawing.Point(303, 45)
        Me.CheckBox637.Name = "CheckBox637"
        Me.CheckBox637.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox637.Text = "9"
        '
        'CheckBox638
        '
        Me.CheckBox638.Location = New System.Drawing.Point(270, 45)
        Me.CheckBox638.Name = "CheckBox638"
        Me.CheckBox638.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox638.Text = "8"
        '
        'CheckBox639
        '
        Me.CheckBox639.Location = New System.Drawing.Point(105, 45)
        Me.CheckBox639.Name = "CheckBox639"
        Me.CheckBox639.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox639.Text = "3"
        '
        'CheckBox640
        '
        Me.CheckBox640.Location = New System.Drawing.Point(138, 45)
        Me.CheckBox640.Name = "CheckBox640"
        Me.CheckBox640.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox640.Text = "4"
        '
        'CheckBox641
        '
        Me.CheckBox641.Location = New System.Drawing.Point(237, 45)
        Me.CheckBox641.Name = "CheckBox641"
        Me.CheckBox641.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox641.Text = "7"
        '
        'CheckBox703
        '
        Me.CheckBox703.Location = New System.Drawing.Point(204, 45)
        Me.CheckBox703.Name = "CheckBox703"
        Me.CheckBox703.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox703.Text = "6"
        '
        'CheckBox704
        '
        Me.CheckBox704.Location = New System.Drawing.Point(171, 45)
        Me.CheckBox704.Name = "CheckBox704"
        Me.CheckBox704.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox704.Text = "5"
        '
        'Button366
        '
        Me.Button366.Location = New System.Drawing.Point(6, 18)
        Me.Button366.Name = "Button366"
        Me.Button366.Size = New System.Drawing.Size(40, 23)
        Me.Button366.Text = "历史"
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Dgw_3xzu
        '
        Me.Dgw_3xzu.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9})
        Me.Dgw_3xzu.Location = New System.Drawing.Point(257, 562)
        Me.Dgw_3xzu.Name = "Dgw_3xzu"
        Me.Dgw_3xzu.Size = New System.Drawing.Size(250, 200)
        Me.Dgw_3xzu.AllowUserToAddRows = False
        Me.Dgw_3xzu.RowHeadersVisible = False
        Me.Dgw_3xzu.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgw_3xzu.ContextMenuStrip = Me.CMu3xzu
        '
        'Button367
        '
        Me.Button367.Location = New System.Drawing.Point(6, 18)
        Me.Button367.Name = "Button367"
        Me.Button367.Size = New System.Drawing.Size(40, 23)
        Me.Button367.Text = "历史"
        '
        'Button368
        '
        Me.Button368.Location = New System.Drawing.Point(6, 18)
        Me.Button368.Name = "Button368"
        Me.Button368.Size = New System.Drawing.Size(40, 23)
        Me.Button368.Text = "历史"
        '
        'Button369
        '
        Me.Button369.Location = New System.Drawing.Point(6, 18)
        Me.Button369.Name = "Button369"
        Me.Button369.Size = New System.Drawing.Size(40, 23)
        Me.Button369.Text = "历史"
        '
        'Button372
        '
        Me.Button372.Location = New System.Drawing.Point(6, 18)
        Me.Button372.Name = "Button372"
        Me.Button372.Size = New System.Drawing.Size(40, 23)
        Me.Button372.Text = "历史"
        '
        'Button371
        '
        Me.Button371.Location = New System.Drawing.Point(6, 18)
        Me.Button371.Name = "Button371"
        Me.Button371.Size = New System.Drawing.Size(40, 23)
        Me.Button371.Text = "历史"
        '
        'Button370
        '
        Me.Button370.Location = New System.Drawing.Point(6, 18)
        Me.Button370.Name = "Button370"
        Me.Button370.Size = New System.Drawing.Size(40, 23)
        Me.Button370.Text = "历史"
        '
        'Button223
        '
        Me.Button223.Location = New System.Drawing.Point(6, 18)
        Me.Button223.Name = "Button223"
        Me.Button223.Size = New System.Drawing.Size(40, 23)
        Me.Button223.Text = "历史"
        '
        'Button229
        '
        Me.Button229.Location = New System.Drawing.Point(6, 18)
        Me.Button229.Name = "Button229"
        Me.Button229.Size = New System.Drawing.Size(40, 23)
        Me.Button229.Text = "历史"
        '
        'Button228
        '
        Me.Button228.Location = New System.Drawing.Point(6, 18)
        Me.Button228.Name = "Button228"
        Me.Button228.Size = New System.Drawing.Size(40, 23)
        Me.Button228.Text = "历史"
        '
        'Button227
        '
        Me.Button227.Location = New System.Drawing.Point(6, 18)
        Me.Button227.Name = "Button227"
        Me.Button227.Size = New System.Drawing.Size(40, 23)
        Me.Button227.Text = "历史"
        '
        'Button226
        '
        Me.Button226.Location = New System.Drawing.Point(6, 18)
        Me.Button226.Name = "Button226"
        Me.Button226.Size = New System.Drawing.Size(40, 23)
        Me.Button226.Text = "历史"
        '
        'Button225
        '
        Me.Button225.Location = New System.Drawing.Point(6, 18)
        Me.Button225.Name = "Button225"
        Me.Button225.Size = New System.Drawing.Size(40, 23)
        Me.Button225.Text = "历史"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Dgw_d)
        Me.Panel1.Controls.Add(Me.Cmb_lot)
        Me.Panel1.Controls.Add(Me.Cmb_q)
        Me.Panel1.Controls.Add(Me.Btn_dataadd)
        Me.Panel1.Controls.Add(Me.Tbx_DataWar)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label94)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Size = New System.Drawing.Size(210, 653)
        Me.Panel1.Name = "Panel1"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "立即更新开奖数据"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Tab_filter)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Name = "Panel2"
        '
        'TabPage17
        '
        Me.TabPage17.Controls.Add(Me.GroupBox3)
        Me.TabPage17.Controls.Add(Me.GroupBox4)
        Me.TabPage17.Controls.Add(Me.GroupBox5)
        Me.TabPage17.Controls.Add(Me.Button256)
        Me.TabPage17.Controls.Add(Me.Button257)
        Me.TabPage17.Controls.Add(Me.CheckBox706)
        Me.TabPage17.Controls.Add(Me.Panel4)
        Me.TabPage17.Controls.Add(Me.Button258)
        Me.TabPage17.Controls.Add(Me.GroupBox15)
        Me.TabPage17.Controls.Add(Me.RadioButton8)
        Me.TabPage17.Controls.Add(Me.CheckBox712)
        Me.TabPage17.Controls.Add(Me.RadioButton9)
        Me.TabPage17.Controls.Add(Me.Button286)
        Me.TabPage17.Controls.Add(Me.CheckBox716)
        Me.TabPage17.Controls.Add(Me.ComboBox9)
        Me.TabPage17.Controls.Add(Me.Button287)
        Me.TabPage17.Controls.Add(Me.ComboBox11)
        Me.TabPage17.Controls.Add(Me.Label389)
        Me.TabPage17.Controls.Add(Me.CheckBox718)
        Me.TabPage17.Controls.Add(Me.Label390)
        Me.TabPage17.Controls.Add(Me.Label391)
        Me.TabPage17.Controls.Add(Me.Label392)
        Me.TabPage17.Controls.Add(Me.Button320)
        Me.TabPage17.Controls.Add(Me.Label393)
        Me.TabPage17.Controls.Add(Me.Dgw_3xyl)
        Me.TabPage17.Controls.Add(Me.Button361)
        Me.TabPage17.Controls.Add(Me.Label394)
        Me.TabPage17.Controls.Add(Me.Button246)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.AutoScroll = True
        Me.TabPage17.Text = "二码/遗漏"
        '
        'Button256
        '
        Me.Button256.Location = New System.Drawing.Point(389, 379)
        Me.Button256.Name = "Button256"
        Me.Button256.Size = New System.Drawing.Size(40, 23)
        Me.Button256.Text = "清空"
        '
        'Button257
        '
        Me.Button257.Location = New System.Drawing.Point(433, 379)
        Me.Button257.Name = "Button257"
        Me.Button257.Size = New System.Drawing.Size(66, 23)
        Me.Button257.Text = "遗漏查询"
        '
        'CheckBox706
        '
        Me.CheckBox706.Location = New System.Drawing.Point(503, 379)
        Me.CheckBox706.Name = "CheckBox706"
        Me.CheckBox706.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox706.Text = "容错"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RadioButton6)
        Me.Panel4.Controls.Add(Me.RadioButton7)
        Me.Panel4.Location = New System.Drawing.Point(553, 379)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(109, 31)
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(46, 18)
        Me.RadioButton6.Text = "和值"
        '
        'RadioButton7
        '
        Me.RadioButton7.Location = New System.Drawing.Point(53, 3)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(46, 18)
        Me.RadioButton7.Text = "和尾"
        '
        'Button258
        '
        Me.Button258.Location = New System.Drawing.Point(666, 379)
        Me.Button258.Name = "Button258"
        Me.Button258.Size = New System.Drawing.Size(66, 23)
        Me.Button258.Text = "删除所选"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Button259)
        Me.GroupBox15.Controls.Add(Me.CheckBox707)
        Me.GroupBox15.Controls.Add(Me.CheckBox708)
        Me.GroupBox15.Controls.Add(Me.CheckBox709)
        Me.GroupBox15.Controls.Add(Me.CheckBox710)
        Me.GroupBox15.Controls.Add(Me.CheckBox711)
        Me.GroupBox15.Location = New System.Drawing.Point(3, 567)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(207, 55)
        Me.GroupBox15.Text = "遗漏容错"
        '
        'Button259
        '
        Me.Button259.Location = New System.Drawing.Point(171, 18)
        Me.Button259.Name = "Button259"
        Me.Button259.Size = New System.Drawing.Size(27, 23)
        Me.Button259.Text = "全"
        '
        'CheckBox707
        '
        Me.CheckBox707.Location = New System.Drawing.Point(39, 18)
        Me.CheckBox707.Name = "CheckBox707"
        Me.CheckBox707.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox707.Text = "1"
        '
        'CheckBox708
        '
        Me.CheckBox708.Location = New System.Drawing.Point(138, 18)
        Me.CheckBox708.Name = "CheckBox708"
        Me.CheckBox708.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox708.Text = "4"
        '
        'CheckBox709
        '
        Me.CheckBox709.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox709.Name = "CheckBox709"
        Me.CheckBox709.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox709.Text = "0"
        '
        'CheckBox710
        '
        Me.CheckBox710.Location = New System.Drawing.Point(105, 18)
        Me.CheckBox710.Name = "CheckBox710"
        Me.CheckBox710.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox710.Text = "3"
        '
        'CheckBox711
        '
        Me.CheckBox711.Location = New System.Drawing.Point(72, 18)
        Me.CheckBox711.Name = "CheckBox711"
        Me.CheckBox711.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox711.Text = "2"
        '
        'RadioButton8
        '
        Me.RadioButton8.Location = New System.Drawing.Point(214, 567)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(54, 18)
        Me.RadioButton8.Text = "定(D)"
        '
        'CheckBox712
        '
        Me.CheckBox712.Location = New System.Drawing.Point(36, 782)
        Me.CheckBox712.Name = "CheckBox712"
        Me.CheckBox712.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox712.Text = "2"
        '
        'RadioButton9
        '
        Me.RadioButton9.Location = New System.Drawing.Point(272, 567)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(54, 18)
        Me.RadioButton9.Text = "杀(K)"
        '
        'Button286
        '
        Me.Button286.Location = New System.Drawing.Point(330, 567)
        Me.Button286.Name = "Button286"
        Me.Button286.Size = New System.Drawing.Size(40, 23)
        Me.Button286.Text = "替换"
        '
        'CheckBox716
        '
        Me.CheckBox716.Location = New System.Drawing.Point(69, 782)
        Me.CheckBox716.Name = "CheckBox716"
        Me.CheckBox716.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox716.Text = "3"
        '
        'ComboBox9
        '
        Me.ComboBox9.Location = New System.Drawing.Point(374, 567)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox9.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30"})
        '
        'Button287
        '
        Me.Button287.Location = New System.Drawing.Point(448, 567)
        Me.Button287.Name = "Button287"
        Me.Button287.Size = New System.Drawing.Size(40, 23)
        Me.Button287.Text = "添加"
        '
        'ComboBox11
        '
        Me.ComboBox11.Location = New System.Drawing.Point(492, 567)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox11.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30"})
        '
        'Label389
        '
        Me.Label389.Location = New System.Drawing.Point(566, 567)
        Me.Label389.Name = "Label389"
        Me.Label389.AutoSize = True
        Me.Label389.Text = ""
        '
        'CheckBox718
        '
        Me.CheckBox718.Location = New System.Drawing.Point(3, 782)
        Me.CheckBox718.Name = "CheckBox718"
        Me.CheckBox718.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox718.Text = "1"
        '
        'Label390
        '
        Me.Label390.Location = New System.Drawing.Point(574, 567)
        Me.Label390.Name = "Label390"
        Me.Label390.AutoSize = True
        Me.Label390.Text = ""
        '
        'Label391
        '
        Me.Label391.Location = New System.Drawing.Point(582, 567)
        Me.Label391.Name = "Label391"
        Me.Label391.AutoSize = True
        Me.Label391.Text = ""
        '
        'Label392
        '
        Me.Label392.Location = New System.Drawing.Point(590, 567)
        Me.Label392.Name = "Label392"
        Me.Label392.AutoSize = True
        Me.Label392.Text = ""
        '
        'Button320
        '
        Me.Button320.Location = New System.Drawing.Point(102, 782)
        Me.Button320.Name = "Button320"
        Me.Button320.Size = New System.Drawing.Size(27, 23)
        Me.Button320.Text = "全"
        '
        'Label393
        '
        Me.Label393.Location = New System.Drawing.Point(598, 567)
        Me.Label393.Name = "Label393"
        Me.Label393.AutoSize = True
        Me.Label393.Text = ""
        '
        'Dgw_3xyl
        '
        Me.Dgw_3xyl.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn71, Me.DataGridViewTextBoxColumn72, Me.DataGridViewTextBoxColumn73, Me.Column7, Me.DataGridViewTextBoxColumn107, Me.DataGridViewTextBoxColumn108})
        Me.Dgw_3xyl.Location = New System.Drawing.Point(3, 628)
        Me.Dgw_3xyl.Name = "Dgw_3xyl"
        Me.Dgw_3xyl.Size = New System.Drawing.Size(412, 150)
        Me.Dgw_3xyl.AllowUserToAddRows = False
        Me.Dgw_3xyl.RowHeadersVisible = False
        Me.Dgw_3xyl.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Button361
        '
        Me.Button361.Location = New System.Drawing.Point(132, 782)
        Me.Button361.Name = "Button361"
        Me.Button361.Size = New System.Drawing.Size(40, 23)
        Me.Button361.Text = "清空"
        '
        'Label394
        '
        Me.Label394.Location = New System.Drawing.Point(419, 628)
        Me.Label394.Name = "Label394"
        Me.Label394.AutoSize = True
        Me.Label394.Text = ""
        '
        'TabPage35
        '
        Me.TabPage35.Controls.Add(Me.Button209)
        Me.TabPage35.Controls.Add(Me.Btn_wn_yl)
        Me.TabPage35.Controls.Add(Me.CheckBox705)
        Me.TabPage35.Controls.Add(Me.Panel3)
        Me.TabPage35.Controls.Add(Me.Button255)
        Me.TabPage35.Controls.Add(Me.GroupBox9)
        Me.TabPage35.Controls.Add(Me.Rad_yl_del)
        Me.TabPage35.Controls.Add(Me.Chk_ysp_w2)
        Me.TabPage35.Controls.Add(Me.Rad_yl_sv)
        Me.TabPage35.Controls.Add(Me.Btn_yl_release)
        Me.TabPage35.Controls.Add(Me.Chk_ysp_w4)
        Me.TabPage35.Controls.Add(Me.Chk_ysp_w3)
        Me.TabPage35.Controls.Add(Me.Cmb_yl_vb)
        Me.TabPage35.Controls.Add(Me.Btn_yl_add)
        Me.TabPage35.Controls.Add(Me.Chk_ysp_w5)
        Me.TabPage35.Controls.Add(Me.Cmb_yl_va)
        Me.TabPage35.Controls.Add(Me.Label95)
        Me.TabPage35.Controls.Add(Me.Chk_ysp_w1)
        Me.TabPage35.Controls.Add(Me.Label148)
        Me.TabPage35.Controls.Add(Me.Label161)
        Me.TabPage35.Controls.Add(Me.Label219)
        Me.TabPage35.Controls.Add(Me.Btn_cln_yl_w)
        Me.TabPage35.Controls.Add(Me.Label290)
        Me.TabPage35.Controls.Add(Me.Dgw_yl)
        Me.TabPage35.Controls.Add(Me.Btn_cln_yl_all)
        Me.TabPage35.Controls.Add(Me.Label388)
        Me.TabPage35.Controls.Add(Me.Label395)
        Me.TabPage35.Controls.Add(Me.Label396)
        Me.TabPage35.Name = "TabPage35"
        Me.TabPage35.AutoScroll = True
        Me.TabPage35.Text = "遗漏"
        '
        'Button209
        '
        Me.Button209.Location = New System.Drawing.Point(3, 3)
        Me.Button209.Name = "Button209"
        Me.Button209.Size = New System.Drawing.Size(40, 23)
        Me.Button209.Text = "清空"
        '
        'Btn_wn_yl
        '
        Me.Btn_wn_yl.Location = New System.Drawing.Point(47, 3)
        Me.Btn_wn_yl.Name = "Btn_wn_yl"
        Me.Btn_wn_yl.Size = New System.Drawing.Size(66, 23)
        Me.Btn_wn_yl.Text = "遗漏查询"
        '
        'CheckBox705
        '
        Me.CheckBox705.Location = New System.Drawing.Point(117, 3)
        Me.CheckBox705.Name = "CheckBox705"
        Me.CheckBox705.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox705.Text = "容错"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Rad_yl_he)
        Me.Panel3.Controls.Add(Me.Rad_yl_hew)
        Me.Panel3.Location = New System.Drawing.Point(167, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(109, 31)
        '
        'Rad_yl_he
        '
        Me.Rad_yl_he.Location = New System.Drawing.Point(3, 3)
        Me.Rad_yl_he.Name = "Rad_yl_he"
        Me.Rad_yl_he.Size = New System.Drawing.Size(46, 18)
        Me.Rad_yl_he.Text = "和值"
        '
        'Rad_yl_hew
        '
        Me.Rad_yl_hew.Location = New System.Drawing.Point(53, 3)
        Me.Rad_yl_hew.Name = "Rad_yl_hew"
        Me.Rad_yl_hew.Size = New System.Drawing.Size(46, 18)
        Me.Rad_yl_hew.Text = "和尾"
        '
        'Button255
        '
        Me.Button255.Location = New System.Drawing.Point(280, 3)
        Me.Button255.Name = "Button255"
        Me.Button255.Size = New System.Drawing.Size(66, 23)
        Me.Button255.Text = "删除所选"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Btn_cln_yl_rc)
        Me.GroupBox9.Controls.Add(Me.Chk_w_ysp1)
        Me.GroupBox9.Controls.Add(Me.Chk_w_ysp4)
        Me.GroupBox9.Controls.Add(Me.Chk_w_ysp0)
        Me.GroupBox9.Controls.Add(Me.Chk_w_ysp3)
        Me.GroupBox9.Controls.Add(Me.Chk_w_ysp2)
        Me.GroupBox9.Location = New System.Drawing.Point(350, 3)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(207, 55)
        Me.GroupBox9.Text = "遗漏容错"
        '
        'Btn_cln_yl_rc
        '
        Me.Btn_cln_yl_rc.Location = New System.Drawing.Point(171, 18)
        Me.Btn_cln_yl_rc.Name = "Btn_cln_yl_rc"
        Me.Btn_cln_yl_rc.Size = New System.Drawing.Size(27, 23)
        Me.Btn_cln_yl_rc.Text = "全"
        '
        'Chk_w_ysp1
        '
        Me.Chk_w_ysp1.Location = New System.Drawing.Point(39, 18)
        Me.Chk_w_ysp1.Name = "Chk_w_ysp1"
        Me.Chk_w_ysp1.Size = New System.Drawing.Size(30, 18)
        Me.Chk_w_ysp1.Text = "1"
        '
        'Chk_w_ysp4
        '
        Me.Chk_w_ysp4.Location = New System.Drawing.Point(138, 18)
        Me.Chk_w_ysp4.Name = "Chk_w_ysp4"
        Me.Chk_w_ysp4.Size = New System.Drawing.Size(30, 18)
        Me.Chk_w_ysp4.Text = "4"
        '
        'Chk_w_ysp0
        '
        Me.Chk_w_ysp0.Location = New System.Drawing.Point(6, 18)
        Me.Chk_w_ysp0.Name = "Chk_w_ysp0"
        Me.Chk_w_ysp0.Size = New System.Drawing.Size(30, 18)
        Me.Chk_w_ysp0.Text = "0"
        '
        'Chk_w_ysp3
        '
        Me.Chk_w_ysp3.Location = New System.Drawing.Point(105, 18)
        Me.Chk_w_ysp3.Name = "Chk_w_ysp3"
        Me.Chk_w_ysp3.Size = New System.Drawing.Size(30, 18)
        Me.Chk_w_ysp3.Text = "3"
        '
        'Chk_w_ysp2
        '
        Me.Chk_w_ysp2.Location = New System.Drawing.Point(72, 18)
        Me.Chk_w_ysp2.Name = "Chk_w_ysp2"
        Me.Chk_w_ysp2.Size = New System.Drawing.Size(30, 18)
        Me.Chk_w_ysp2.Text = "2"
        '
        'Rad_yl_del
        '
        Me.Rad_yl_del.Location = New System.Drawing.Point(561, 3)
        Me.Rad_yl_del.Name = "Rad_yl_del"
        Me.Rad_yl_del.Size = New System.Drawing.Size(54, 18)
        Me.Rad_yl_del.Text = "定(D)"
        '
        'Chk_ysp_w2
        '
        Me.Chk_ysp_w2.Location = New System.Drawing.Point(36, 218)
        Me.Chk_ysp_w2.Name = "Chk_ysp_w2"
        Me.Chk_ysp_w2.Size = New System.Drawing.Size(30, 18)
        Me.Chk_ysp_w2.Text = "2"
        '
        'Rad_yl_sv
        '
        Me.Rad_yl_sv.Location = New System.Drawing.Point(619, 3)
        Me.Rad_yl_sv.Name = "Rad_yl_sv"
        Me.Rad_yl_sv.Size = New System.Drawing.Size(54, 18)
        Me.Rad_yl_sv.Text = "杀(K)"
        '
        'Btn_yl_release
        '
        Me.Btn_yl_release.Location = New System.Drawing.Point(677, 3)
        Me.Btn_yl_release.Name = "Btn_yl_release"
        Me.Btn_yl_release.Size = New System.Drawing.Size(40, 23)
        Me.Btn_yl_release.Text = "替换"
        '
        'Chk_ysp_w4
        '
        Me.Chk_ysp_w4.Location = New System.Drawing.Point(102, 218)
        Me.Chk_ysp_w4.Name = "Chk_ysp_w4"
        Me.Chk_ysp_w4.Size = New System.Drawing.Size(30, 18)
        Me.Chk_ysp_w4.Text = "4"
        '
        'Chk_ysp_w3
        '
        Me.Chk_ysp_w3.Location = New System.Drawing.Point(69, 218)
        Me.Chk_ysp_w3.Name = "Chk_ysp_w3"
        Me.Chk_ysp_w3.Size = New System.Drawing.Size(30, 18)
        Me.Chk_ysp_w3.Text = "3"
        '
        'Cmb_yl_vb
        '
        Me.Cmb_yl_vb.Location = New System.Drawing.Point(3, 64)
        Me.Cmb_yl_vb.Name = "Cmb_yl_vb"
        Me.Cmb_yl_vb.Size = New System.Drawing.Size(70, 21)
        Me.Cmb_yl_vb.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30"})
        '
        'Btn_yl_add
        '
        Me.Btn_yl_add.Location = New System.Drawing.Point(77, 64)
        Me.Btn_yl_add.Name = "Btn_yl_add"
        Me.Btn_yl_add.Size = New System.Drawing.Size(40, 23)
        Me.Btn_yl_add.Text = "添加"
        '
        'Chk_ysp_w5
        '
        Me.Chk_ysp_w5.Location = New System.Drawing.Point(135, 218)
        Me.Chk_ysp_w5.Name = "Chk_ysp_w5"
        Me.Chk_ysp_w5.Size = New System.Drawing.Size(30, 18)
        Me.Chk_ysp_w5.Text = "5"
        '
        'Cmb_yl_va
        '
        Me.Cmb_yl_va.Location = New System.Drawing.Point(121, 64)
        Me.Cmb_yl_va.Name = "Cmb_yl_va"
        Me.Cmb_yl_va.Size = New System.Drawing.Size(70, 21)
        Me.Cmb_yl_va.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30"})
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(195, 64)
        Me.Label95.Name = "Label95"
        Me.Label95.AutoSize = True
        Me.Label95.Text = ""
        '
        'Chk_ysp_w1
        '
        Me.Chk_ysp_w1.Location = New System.Drawing.Point(3, 218)
        Me.Chk_ysp_w1.Name = "Chk_ysp_w1"
        Me.Chk_ysp_w1.Size = New System.Drawing.Size(30, 18)
        Me.Chk_ysp_w1.Text = "1"
        '
        'Label148
        '
        Me.Label148.Location = New System.Drawing.Point(203, 64)
        Me.Label148.Name = "Label148"
        Me.Label148.AutoSize = True
        Me.Label148.Text = ""
        '
        'Label161
        '
        Me.Label161.Location = New System.Drawing.Point(211, 64)
        Me.Label161.Name = "Label161"
        Me.Label161.AutoSize = True
        Me.Label161.Text = ""
        '
        'Label219
        '
        Me.Label219.Location = New System.Drawing.Point(219, 64)
        Me.Label219.Name = "Label219"
        Me.Label219.AutoSize = True
        Me.Label219.Text = ""
        '
        'Btn_cln_yl_w
        '
        Me.Btn_cln_yl_w.Location = New System.Drawing.Point(168, 218)
        Me.Btn_cln_yl_w.Name = "Btn_cln_yl_w"
        Me.Btn_cln_yl_w.Size = New System.Drawing.Size(27, 23)
        Me.Btn_cln_yl_w.Text = "全"
        '
        'Label290
        '
        Me.Label290.Location = New System.Drawing.Point(227, 64)
        Me.Label290.Name = "Label290"
        Me.Label290.AutoSize = True
        Me.Label290.Text = ""
        '
        'Dgw_yl
        '
        Me.Dgw_yl.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn69, Me.DataGridViewTextBoxColumn70})
        Me.Dgw_yl.Location = New System.Drawing.Point(235, 64)
        Me.Dgw_yl.Name = "Dgw_yl"
        Me.Dgw_yl.Size = New System.Drawing.Size(412, 150)
        Me.Dgw_yl.AllowUserToAddRows = False
        Me.Dgw_yl.RowHeadersVisible = False
        Me.Dgw_yl.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgw_yl.ContextMenuStrip = Me.CMenu_5xyilouhw
        '
        'Btn_cln_yl_all
        '
        Me.Btn_cln_yl_all.Location = New System.Drawing.Point(198, 218)
        Me.Btn_cln_yl_all.Name = "Btn_cln_yl_all"
        Me.Btn_cln_yl_all.Size = New System.Drawing.Size(40, 23)
        Me.Btn_cln_yl_all.Text = "清空"
        '
        'Label388
        '
        Me.Label388.Location = New System.Drawing.Point(651, 64)
        Me.Label388.Name = "Label388"
        Me.Label388.AutoSize = True
        Me.Label388.Text = ""
        '
        'CMenu_5xyilouhw
        '
        Me.CMenu_5xyilouhw.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem28, Me.ToolStripSeparator25, Me.ToolStripMenuItem29, Me.ToolStripMenuItem30, Me.ToolStripMenuItem31})
        Me.CMenu_5xyilouhw.Name = "CMenu_5xyilouhw"
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Text = "添加所选"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Text = "删除所选"
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.Text = "复制所选"
        '
        'ToolStripMenuItem31
        '
        Me.ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        Me.ToolStripMenuItem31.Text = "清空全部"
        '
        'Label395
        '
        Me.Label395.Location = New System.Drawing.Point(659, 64)
        Me.Label395.Name = "Label395"
        Me.Label395.AutoSize = True
        Me.Label395.Text = ""
        '
        'Label396
        '
        Me.Label396.Location = New System.Drawing.Point(667, 64)
        Me.Label396.Name = "Label396"
        Me.Label396.AutoSize = True
        Me.Label396.Text = ""
        '
        'Panel8
        '
        Me.Panel8.Location = New System.Drawing.Point(3, 91)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(46, 13)
        '
        'Panel9
        '
        Me.Panel9.Location = New System.Drawing.Point(53, 91)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(46, 13)
        '
        'Panel10
        '
        Me.Panel10.Location = New System.Drawing.Point(103, 91)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(46, 13)
        '
        'CheckBox717
        '
        Me.CheckBox717.Location = New System.Drawing.Point(56, 18)
        Me.CheckBox717.Name = "CheckBox717"
        Me.CheckBox717.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox717.Text = "平行"
        '
        'CheckBox713
        '
        Me.CheckBox713.Location = New System.Drawing.Point(106, 18)
        Me.CheckBox713.Name = "CheckBox713"
        Me.CheckBox713.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox713.Text = "下降"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.CheckBox454)
        Me.GroupBox13.Controls.Add(Me.CheckBox717)
        Me.GroupBox13.Controls.Add(Me.CheckBox713)
        Me.GroupBox13.Controls.Add(Me.Button374)
        Me.GroupBox13.Controls.Add(Me.Button373)
        Me.GroupBox13.Controls.Add(Me.CheckBox719)
        Me.GroupBox13.Location = New System.Drawing.Point(153, 91)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(287, 51)
        Me.GroupBox13.Text = "升降"
        '
        'Button374
        '
        Me.Button374.Location = New System.Drawing.Point(156, 18)
        Me.Button374.Name = "Button374"
        Me.Button374.Size = New System.Drawing.Size(27, 23)
        Me.Button374.Text = "全"
        '
        'Button373
        '
        Me.Button373.Location = New System.Drawing.Point(187, 18)
        Me.Button373.Name = "Button373"
        Me.Button373.Size = New System.Drawing.Size(40, 23)
        Me.Button373.Text = "历史"
        '
        'CheckBox719
        '
        Me.CheckBox719.Location = New System.Drawing.Point(231, 18)
        Me.CheckBox719.Name = "CheckBox719"
        Me.CheckBox719.Size = New System.Drawing.Size(46, 18)
        Me.CheckBox719.Text = "容错"
        '
        'SaveF1
        '
        '
        'CheckBox310
        '
        Me.CheckBox310.Location = New System.Drawing.Point(39, 45)
        Me.CheckBox310.Name = "CheckBox310"
        Me.CheckBox310.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox310.Text = "0"
        '
        'CheckBox315
        '
        Me.CheckBox315.Location = New System.Drawing.Point(171, 72)
        Me.CheckBox315.Name = "CheckBox315"
        Me.CheckBox315.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox315.Text = "4"
        '
        'CheckBox438
        '
        Me.CheckBox438.Location = New System.Drawing.Point(204, 153)
        Me.CheckBox438.Name = "CheckBox438"
        Me.CheckBox438.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox438.Text = "5"
        '
        'CheckBox417
        '
        Me.CheckBox417.Location = New System.Drawing.Point(204, 126)
        Me.CheckBox417.Name = "CheckBox417"
        Me.CheckBox417.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox417.Text = "5"
        '
        'CheckBox317
        '
        Me.CheckBox317.Location = New System.Drawing.Point(204, 99)
        Me.CheckBox317.Name = "CheckBox317"
        Me.CheckBox317.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox317.Text = "5"
        '
        'CheckBox318
        '
        Me.CheckBox318.Location = New System.Drawing.Point(204, 72)
        Me.CheckBox318.Name = "CheckBox318"
        Me.CheckBox318.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox318.Text = "5"
        '
        'CheckBox320
        '
        Me.CheckBox320.Location = New System.Drawing.Point(105, 45)
        Me.CheckBox320.Name = "CheckBox320"
        Me.CheckBox320.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox320.Text = "2"
        '
        'CheckBox325
        '
        Me.CheckBox325.Location = New System.Drawing.Point(72, 45)
        Me.CheckBox325.Name = "CheckBox325"
        Me.CheckBox325.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox325.Text = "1"
        '
        'CheckBox437
        '
        Me.CheckBox437.Location = New System.Drawing.Point(237, 153)
        Me.CheckBox437.Name = "CheckBox437"
        Me.CheckBox437.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox437.Text = "6"
        '
        'CheckBox416
        '
        Me.CheckBox416.Location = New System.Drawing.Point(237, 126)
        Me.CheckBox416.Name = "CheckBox416"
        Me.CheckBox416.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox416.Text = "6"
        '
        'CheckBox327
        '
        Me.CheckBox327.Location = New System.Drawing.Point(237, 99)
        Me.CheckBox327.Name = "CheckBox327"
        Me.CheckBox327.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox327.Text = "6"
        '
        'CheckBox328
        '
        Me.CheckBox328.Location = New System.Drawing.Point(204, 45)
        Me.CheckBox328.Name = "CheckBox328"
        Me.CheckBox328.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox328.Text = "5"
        '
        'CheckBox330
        '
        Me.CheckBox330.Location = New System.Drawing.Point(138, 45)
        Me.CheckBox330.Name = "CheckBox330"
        Me.CheckBox330.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox330.Text = "3"
        '
        'CheckBox335
        '
        Me.CheckBox335.Location = New System.Drawing.Point(237, 72)
        Me.CheckBox335.Name = "CheckBox335"
        Me.CheckBox335.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox335.Text = "6"
        '
        'CheckBox436
        '
        Me.CheckBox436.Location = New System.Drawing.Point(270, 153)
        Me.CheckBox436.Name = "CheckBox436"
        Me.CheckBox436.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox436.Text = "7"
        '
        'CheckBox414
        '
        Me.CheckBox414.Location = New System.Drawing.Point(270, 126)
        Me.CheckBox414.Name = "CheckBox414"
        Me.CheckBox414.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox414.Text = "7"
        '
        'CheckBox337
        '
        Me.CheckBox337.Location = New System.Drawing.Point(270, 99)
        Me.CheckBox337.Name = "CheckBox337"
        Me.CheckBox337.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox337.Text = "7"
        '
        'CheckBox338
        '
        Me.CheckBox338.Location = New System.Drawing.Point(171, 45)
        Me.CheckBox338.Name = "CheckBox338"
        Me.CheckBox338.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox338.Text = "4"
        '
        'CheckBox339
        '
        Me.CheckBox339.Location = New System.Drawing.Point(336, 45)
        Me.CheckBox339.Name = "CheckBox339"
        Me.CheckBox339.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox339.Text = "9"
        '
        'CheckBox434
        '
        Me.CheckBox434.Location = New System.Drawing.Point(303, 153)
        Me.CheckBox434.Name = "CheckBox434"
        Me.CheckBox434.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox434.Text = "8"
        '
        'CheckBox413
        '
        Me.CheckBox413.Location = New System.Drawing.Point(303, 126)
        Me.CheckBox413.Name = "CheckBox413"
        Me.CheckBox413.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox413.Text = "8"
        '
        'CheckBox340
        '
        Me.CheckBox340.Location = New System.Drawing.Point(303, 99)
        Me.CheckBox340.Name = "CheckBox340"
        Me.CheckBox340.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox340.Text = "8"
        '
        'CheckBox341
        '
        Me.CheckBox341.Location = New System.Drawing.Point(303, 45)
        Me.CheckBox341.Name = "CheckBox341"
        Me.CheckBox341.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox341.Text = "8"
        '
        'CheckBox433
        '
        Me.CheckBox433.Location = New System.Drawing.Point(336, 153)
        Me.CheckBox433.Name = "CheckBox433"
        Me.CheckBox433.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox433.Text = "9"
        '
        'CheckBox408
        '
        Me.CheckBox408.Location = New System.Drawing.Point(336, 126)
        Me.CheckBox408.Name = "CheckBox408"
        Me.CheckBox408.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox408.Text = "9"
        '
        'CheckBox343
        '
        Me.CheckBox343.Location = New System.Drawing.Point(336, 99)
        Me.CheckBox343.Name = "CheckBox343"
        Me.CheckBox343.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox343.Text = "9"
        '
        'CheckBox432
        '
        Me.CheckBox432.Location = New System.Drawing.Point(39, 153)
        Me.CheckBox432.Name = "CheckBox432"
        Me.CheckBox432.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox432.Text = "0"
        '
        'CheckBox407
        '
        Me.CheckBox407.Location = New System.Drawing.Point(39, 126)
        Me.CheckBox407.Name = "CheckBox407"
        Me.CheckBox407.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox407.Text = "0"
        '
        'CheckBox431
        '
        Me.CheckBox431.Location = New System.Drawing.Point(138, 153)
        Me.CheckBox431.Name = "CheckBox431"
        Me.CheckBox431.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox431.Text = "3"
        '
        'CheckBox345
        '
        Me.CheckBox345.Location = New System.Drawing.Point(39, 99)
        Me.CheckBox345.Name = "CheckBox345"
        Me.CheckBox345.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox345.Text = "0"
        '
        'CheckBox406
        '
        Me.CheckBox406.Location = New System.Drawing.Point(138, 126)
        Me.CheckBox406.Name = "CheckBox406"
        Me.CheckBox406.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox406.Text = "3"
        '
        'CheckBox347
        '
        Me.CheckBox347.Location = New System.Drawing.Point(237, 45)
        Me.CheckBox347.Name = "CheckBox347"
        Me.CheckBox347.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox347.Text = "6"
        '
        'CheckBox348
        '
        Me.CheckBox348.Location = New System.Drawing.Point(138, 99)
        Me.CheckBox348.Name = "CheckBox348"
        Me.CheckBox348.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox348.Text = "3"
        '
        'CheckBox350
        '
        Me.CheckBox350.Location = New System.Drawing.Point(270, 45)
        Me.CheckBox350.Name = "CheckBox350"
        Me.CheckBox350.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox350.Text = "7"
        '
        'CheckBox354
        '
        Me.CheckBox354.Location = New System.Drawing.Point(270, 72)
        Me.CheckBox354.Name = "CheckBox354"
        Me.CheckBox354.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox354.Text = "7"
        '
        'CheckBox425
        '
        Me.CheckBox425.Location = New System.Drawing.Point(72, 153)
        Me.CheckBox425.Name = "CheckBox425"
        Me.CheckBox425.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox425.Text = "1"
        '
        'CheckBox355
        '
        Me.CheckBox355.Location = New System.Drawing.Point(39, 72)
        Me.CheckBox355.Name = "CheckBox355"
        Me.CheckBox355.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox355.Text = "0"
        '
        'CheckBox405
        '
        Me.CheckBox405.Location = New System.Drawing.Point(72, 126)
        Me.CheckBox405.Name = "CheckBox405"
        Me.CheckBox405.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox405.Text = "1"
        '
        'CheckBox424
        '
        Me.CheckBox424.Location = New System.Drawing.Point(105, 153)
        Me.CheckBox424.Name = "CheckBox424"
        Me.CheckBox424.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox424.Text = "2"
        '
        'CheckBox356
        '
        Me.CheckBox356.Location = New System.Drawing.Point(105, 72)
        Me.CheckBox356.Name = "CheckBox356"
        Me.CheckBox356.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox356.Text = "2"
        '
        'CheckBox404
        '
        Me.CheckBox404.Location = New System.Drawing.Point(105, 126)
        Me.CheckBox404.Name = "CheckBox404"
        Me.CheckBox404.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox404.Text = "2"
        '
        'CheckBox357
        '
        Me.CheckBox357.Location = New System.Drawing.Point(72, 99)
        Me.CheckBox357.Name = "CheckBox357"
        Me.CheckBox357.Size = New System.Drawing.Size(30, 18)
        Me.CheckBox357.Text = "1"
        '
        'CheckBox112
        '
        Me.CheckBox112.Location = New System.Drawing.Point(6, 35)
        Me.CheckBox112.Name = "CheckBox112"
        Me.CheckBox112.Size = New System.Drawing.Size(34, 18)
        Me.CheckBox112.Text = "00"
        '
        'ComboBox13
        '
        Me.ComboBox13.Location = New System.Drawing.Point(73, 3)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox13.Items.AddRange(New Object() {"--------", "一键中奖", "--------", "滤中0容1", "滤中0容2", "滤中1容2", "滤中0容3", "滤中1容3", "滤中2容3"})
        '
        'Label312
        '
        Me.Label312.Location = New System.Drawing.Point(113, 35)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(126, 16)
        Me.Label312.Text = ""
        '
        'CheckBox681
        '
        Me.CheckBox681.Location = New System.Drawing.Point(373, 32)
        Me.CheckBox681.Name = "CheckBox681"
        Me.CheckBox681.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox681.Text = "滤"
        '
        'CheckBox702
        '
        Me.CheckBox702.Location = New System.Drawing.Point(412, 272)
        Me.CheckBox702.Name = "CheckBox702"
        Me.CheckBox702.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox702.Text = "容"
        '
        'CheckBox700
        '
        Me.CheckBox700.Location = New System.Drawing.Point(412, 248)
        Me.CheckBox700.Name = "CheckBox700"
        Me.CheckBox700.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox700.Text = "容"
        '
        'CheckBox698
        '
        Me.CheckBox698.Location = New System.Drawing.Point(412, 224)
        Me.CheckBox698.Name = "CheckBox698"
        Me.CheckBox698.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox698.Text = "容"
        '
        'CheckBox696
        '
        Me.CheckBox696.Location = New System.Drawing.Point(412, 200)
        Me.CheckBox696.Name = "CheckBox696"
        Me.CheckBox696.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox696.Text = "容"
        '
        'CheckBox694
        '
        Me.CheckBox694.Location = New System.Drawing.Point(412, 176)
        Me.CheckBox694.Name = "CheckBox694"
        Me.CheckBox694.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox694.Text = "容"
        '
        'CheckBox692
        '
        Me.CheckBox692.Location = New System.Drawing.Point(412, 152)
        Me.CheckBox692.Name = "CheckBox692"
        Me.CheckBox692.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox692.Text = "容"
        '
        'CheckBox690
        '
        Me.CheckBox690.Location = New System.Drawing.Point(412, 128)
        Me.CheckBox690.Name = "CheckBox690"
        Me.CheckBox690.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox690.Text = "容"
        '
        'CheckBox688
        '
        Me.CheckBox688.Location = New System.Drawing.Point(412, 104)
        Me.CheckBox688.Name = "CheckBox688"
        Me.CheckBox688.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox688.Text = "容"
        '
        'CheckBox686
        '
        Me.CheckBox686.Location = New System.Drawing.Point(412, 80)
        Me.CheckBox686.Name = "CheckBox686"
        Me.CheckBox686.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox686.Text = "容"
        '
        'CheckBox684
        '
        Me.CheckBox684.Location = New System.Drawing.Point(412, 56)
        Me.CheckBox684.Name = "CheckBox684"
        Me.CheckBox684.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox684.Text = "容"
        '
        'CheckBox701
        '
        Me.CheckBox701.Location = New System.Drawing.Point(373, 296)
        Me.CheckBox701.Name = "CheckBox701"
        Me.CheckBox701.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox701.Text = "滤"
        '
        'CheckBox682
        '
        Me.CheckBox682.Location = New System.Drawing.Point(412, 32)
        Me.CheckBox682.Name = "CheckBox682"
        Me.CheckBox682.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox682.Text = "容"
        '
        'CheckBox699
        '
        Me.CheckBox699.Location = New System.Drawing.Point(373, 248)
        Me.CheckBox699.Name = "CheckBox699"
        Me.CheckBox699.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox699.Text = "滤"
        '
        'CheckBox697
        '
        Me.CheckBox697.Location = New System.Drawing.Point(373, 224)
        Me.CheckBox697.Name = "CheckBox697"
        Me.CheckBox697.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox697.Text = "滤"
        '
        'CheckBox695
        '
        Me.CheckBox695.Location = New System.Drawing.Point(373, 200)
        Me.CheckBox695.Name = "CheckBox695"
        Me.CheckBox695.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox695.Text = "滤"
        '
        'CheckBox693
        '
        Me.CheckBox693.Location = New System.Drawing.Point(373, 176)
        Me.CheckBox693.Name = "CheckBox693"
        Me.CheckBox693.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox693.Text = "滤"
        '
        'CheckBox691
        '
        Me.CheckBox691.Location = New System.Drawing.Point(373, 152)
        Me.CheckBox691.Name = "CheckBox691"
        Me.CheckBox691.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox691.Text = "滤"
        '
        'CheckBox689
        '
        Me.CheckBox689.Location = New System.Drawing.Point(373, 128)
        Me.CheckBox689.Name = "CheckBox689"
        Me.CheckBox689.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox689.Text = "滤"
        '
        'CheckBox687
        '
        Me.CheckBox687.Location = New System.Drawing.Point(373, 104)
        Me.CheckBox687.Name = "CheckBox687"
        Me.CheckBox687.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox687.Text = "滤"
        '
        'CheckBox685
        '
        Me.CheckBox685.Location = New System.Drawing.Point(373, 80)
        Me.CheckBox685.Name = "CheckBox685"
        Me.CheckBox685.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox685.Text = "滤"
        '
        'CheckBox683
        '
        Me.CheckBox683.Location = New System.Drawing.Point(373, 56)
        Me.CheckBox683.Name = "CheckBox683"
        Me.CheckBox683.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox683.Text = "滤"
        '
        'Button315
        '
        Me.Button315.Location = New System.Drawing.Point(167, 3)
        Me.Button315.Name = "Button315"
        Me.Button315.Size = New System.Drawing.Size(27, 23)
        Me.Button315.Text = "全"
        '
        'Button312
        '
        Me.Button312.Location = New System.Drawing.Point(198, 3)
        Me.Button312.Name = "Button312"
        Me.Button312.Size = New System.Drawing.Size(27, 23)
        Me.Button312.Text = "全"
        '
        'CheckBox715
        '
        Me.CheckBox715.Location = New System.Drawing.Point(412, 296)
        Me.CheckBox715.Name = "CheckBox715"
        Me.CheckBox715.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox715.Text = "容"
        '
        'CheckBox714
        '
        Me.CheckBox714.Location = New System.Drawing.Point(373, 272)
        Me.CheckBox714.Name = "CheckBox714"
        Me.CheckBox714.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox714.Text = "滤"
        '
        'Label322
        '
        Me.Label322.Location = New System.Drawing.Point(113, 155)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(126, 16)
        Me.Label322.Text = ""
        '
        'Label320
        '
        Me.Label320.Location = New System.Drawing.Point(113, 131)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(126, 16)
        Me.Label320.Text = ""
        '
        'Label318
        '
        Me.Label318.Location = New System.Drawing.Point(113, 107)
        Me.Label318.Name = "Label318"
        Me.Label318.Size = New System.Drawing.Size(126, 16)
        Me.Label318.Text = ""
        '
        'Label316
        '
        Me.Label316.Location = New System.Drawing.Point(113, 83)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(126, 16)
        Me.Label316.Text = ""
        '
        'Label314
        '
        Me.Label314.Location = New System.Drawing.Point(113, 59)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(126, 16)
        Me.Label314.Text = ""
        '
        'Label332
        '
        Me.Label332.Location = New System.Drawing.Point(113, 299)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(126, 16)
        Me.Label332.Text = ""
        '
        'Label330
        '
        Me.Label330.Location = New System.Drawing.Point(113, 251)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(126, 16)
        Me.Label330.Text = ""
        '
        'Label328
        '
        Me.Label328.Location = New System.Drawing.Point(113, 227)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(126, 16)
        Me.Label328.Text = ""
        '
        'Label326
        '
        Me.Label326.Location = New System.Drawing.Point(113, 203)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(126, 16)
        Me.Label326.Text = ""
        '
        'Label324
        '
        Me.Label324.Location = New System.Drawing.Point(113, 179)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(126, 16)
        Me.Label324.Text = ""
        '
        'Label338
        '
        Me.Label338.Location = New System.Drawing.Point(113, 275)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(126, 16)
        Me.Label338.Text = ""
        '
        'Button140
        '
        Me.Button140.Location = New System.Drawing.Point(369, 126)
        Me.Button140.Name = "Button140"
        Me.Button140.Size = New System.Drawing.Size(27, 23)
        Me.Button140.Text = "全"
        '
        'Button135
        '
        Me.Button135.Location = New System.Drawing.Point(369, 99)
        Me.Button135.Name = "Button135"
        Me.Button135.Size = New System.Drawing.Size(27, 23)
        Me.Button135.Text = "全"
        '
        'Button136
        '
        Me.Button136.Location = New System.Drawing.Point(369, 72)
        Me.Button136.Name = "Button136"
        Me.Button136.Size = New System.Drawing.Size(27, 23)
        Me.Button136.Text = "全"
        '
        'Button137
        '
        Me.Button137.Location = New System.Drawing.Point(369, 45)
        Me.Button137.Name = "Button137"
        Me.Button137.Size = New System.Drawing.Size(27, 23)
        Me.Button137.Text = "全"
        '
        'cTool_2xzi_delselc
        '
        Me.cTool_2xzi_delselc.Name = "cTool_2xzi_delselc"
        Me.cTool_2xzi_delselc.Text = "删除所选"
        '
        'cTool_2xzi_delall
        '
        Me.cTool_2xzi_delall.Name = "cTool_2xzi_delall"
        Me.cTool_2xzi_delall.Text = "清空全部"
        '
        'TabPage32
        '
        Me.TabPage32.Controls.Add(Me.Button208)
        Me.TabPage32.Controls.Add(Me.ComboBox13)
        Me.TabPage32.Controls.Add(Me.Label312)
        Me.TabPage32.Controls.Add(Me.CheckBox681)
        Me.TabPage32.Controls.Add(Me.CheckBox702)
        Me.TabPage32.Controls.Add(Me.CheckBox700)
        Me.TabPage32.Controls.Add(Me.CheckBox698)
        Me.TabPage32.Controls.Add(Me.CheckBox696)
        Me.TabPage32.Controls.Add(Me.CheckBox694)
        Me.TabPage32.Controls.Add(Me.CheckBox692)
        Me.TabPage32.Controls.Add(Me.CheckBox690)
        Me.TabPage32.Controls.Add(Me.CheckBox688)
        Me.TabPage32.Controls.Add(Me.CheckBox686)
        Me.TabPage32.Controls.Add(Me.CheckBox684)
        Me.TabPage32.Controls.Add(Me.CheckBox701)
        Me.TabPage32.Controls.Add(Me.CheckBox682)
        Me.TabPage32.Controls.Add(Me.CheckBox699)
        Me.TabPage32.Controls.Add(Me.CheckBox697)
        Me.TabPage32.Controls.Add(Me.CheckBox695)
        Me.TabPage32.Controls.Add(Me.CheckBox693)
        Me.TabPage32.Controls.Add(Me.CheckBox691)
        Me.TabPage32.Controls.Add(Me.CheckBox689)
        Me.TabPage32.Controls.Add(Me.CheckBox687)
        Me.TabPage32.Controls.Add(Me.CheckBox685)
        Me.TabPage32.Controls.Add(Me.CheckBox683)
        Me.TabPage32.Controls.Add(Me.Button315)
        Me.TabPage32.Controls.Add(Me.Button312)
        Me.TabPage32.Controls.Add(Me.CheckBox715)
        Me.TabPage32.Controls.Add(Me.CheckBox714)
        Me.TabPage32.Controls.Add(Me.Label322)
        Me.TabPage32.Controls.Add(Me.Label320)
        Me.TabPage32.Controls.Add(Me.Label318)
        Me.TabPage32.Controls.Add(Me.Label316)
        Me.TabPage32.Controls.Add(Me.Label314)
        Me.TabPage32.Controls.Add(Me.Label332)
        Me.TabPage32.Controls.Add(Me.Label330)
        Me.TabPage32.Controls.Add(Me.Label328)
        Me.TabPage32.Controls.Add(Me.Label326)
        Me.TabPage32.Controls.Add(Me.Label324)
        Me.TabPage32.Controls.Add(Me.Label338)
        Me.TabPage32.Controls.Add(Me.Label311)
        Me.TabPage32.Controls.Add(Me.Label321)
        Me.TabPage32.Controls.Add(Me.Label319)
        Me.TabPage32.Controls.Add(Me.Label317)
        Me.TabPage32.Controls.Add(Me.Label315)
        Me.TabPage32.Controls.Add(Me.Label313)
        Me.TabPage32.Controls.Add(Me.Label331)
        Me.TabPage32.Controls.Add(Me.Label329)
        Me.TabPage32.Controls.Add(Me.Label327)
        Me.TabPage32.Controls.Add(Me.Label325)
        Me.TabPage32.Controls.Add(Me.Label323)
        Me.TabPage32.Controls.Add(Me.Label334)
        Me.TabPage32.Controls.Add(Me.Label333)
        Me.TabPage32.Controls.Add(Me.Label335)
        Me.TabPage32.Controls.Add(Me.Label336)
        Me.TabPage32.Controls.Add(Me.Label337)
        Me.TabPage32.Name = "TabPage32"
        Me.TabPage32.AutoScroll = True
        Me.TabPage32.Text = "一键预测"
        '
        'Label311
        '
        Me.Label311.Location = New System.Drawing.Point(3, 35)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(106, 16)
        Me.Label311.Text = "奇偶"
        '
        'Label321
        '
        Me.Label321.Location = New System.Drawing.Point(3, 155)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(106, 16)
        Me.Label321.Text = "胆码"
        '
        'Label319
        '
        Me.Label319.Location = New System.Drawing.Point(3, 131)
        Me.Label319.Name = "Label319"
        Me.Label319.Size = New System.Drawing.Size(106, 16)
        Me.Label319.Text = "杀码"
        '
        'Label317
        '
        Me.Label317.Location = New System.Drawing.Point(3, 107)
        Me.Label317.Name = "Label317"
        Me.Label317.Size = New System.Drawing.Size(106, 16)
        Me.Label317.Text = "012路"
        '
        'Label315
        '
        Me.Label315.Location = New System.Drawing.Point(3, 83)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(106, 16)
        Me.Label315.Text = "大小"
        '
        'Label313
        '
        Me.Label313.Location = New System.Drawing.Point(3, 59)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(106, 16)
        Me.Label313.Text = "质合"
        '
        'Label331
        '
        Me.Label331.Location = New System.Drawing.Point(3, 275)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(106, 16)
        Me.Label331.Text = "首尾定位"
        '
        'Label329
        '
        Me.Label329.Location = New System.Drawing.Point(3, 251)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(106, 16)
        Me.Label329.Text = "中三跨度"
        '
        'Label327
        '
        Me.Label327.Location = New System.Drawing.Point(3, 227)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(106, 16)
        Me.Label327.Text = "中三和值"
        '
        'Label325
        '
        Me.Label325.Location = New System.Drawing.Point(3, 203)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(106, 16)
        Me.Label325.Text = "五星跨度"
        '
        'Label323
        '
        Me.Label323.Location = New System.Drawing.Point(3, 179)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(106, 16)
        Me.Label323.Text = "五星和值"
        '
        'Label334
        '
        Me.Label334.Location = New System.Drawing.Point(229, 3)
        Me.Label334.Name = "Label334"
        Me.Label334.AutoSize = True
        Me.Label334.Text = ""
        '
        'Label333
        '
        Me.Label333.Location = New System.Drawing.Point(3, 299)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(106, 16)
        Me.Label333.Text = "趋势判断"
        '
        'Label335
        '
        Me.Label335.Location = New System.Drawing.Point(237, 3)
        Me.Label335.Name = "Label335"
        Me.Label335.AutoSize = True
        Me.Label335.Text = ""
        '
        'Label336
        '
        Me.Label336.Location = New System.Drawing.Point(245, 3)
        Me.Label336.Name = "Label336"
        Me.Label336.AutoSize = True
        Me.Label336.Text = ""
        '
        'Label337
        '
        Me.Label337.Location = New System.Drawing.Point(253, 3)
        Me.Label337.Name = "Label337"
        Me.Label337.AutoSize = True
        Me.Label337.Text = ""
        '
        'TabPage33
        '
        Me.TabPage33.Controls.Add(Me.GroupBox98)
        Me.TabPage33.Controls.Add(Me.GroupBox99)
        Me.TabPage33.Controls.Add(Me.GroupBox100)
        Me.TabPage33.Controls.Add(Me.GroupBox101)
        Me.TabPage33.Name = "TabPage33"
        Me.TabPage33.AutoScroll = True
        Me.TabPage33.Text = "三码导入"
        '
        'TabPage36
        '
        Me.TabPage36.Controls.Add(Me.Button245)
        Me.TabPage36.Controls.Add(Me.GroupBox10)
        Me.TabPage36.Controls.Add(Me.GroupBox12)
        Me.TabPage36.Controls.Add(Me.GroupBox16)
        Me.TabPage36.Controls.Add(Me.GroupBox18)
        Me.TabPage36.Controls.Add(Me.GroupBox20)
        Me.TabPage36.Controls.Add(Me.GroupBox52)
        Me.TabPage36.Name = "TabPage36"
        Me.TabPage36.AutoScroll = True
        Me.TabPage36.Text = "差值跨度"
        '
        'Button246
        '
        Me.Button246.Location = New System.Drawing.Point(427, 628)
        Me.Button246.Name = "Button246"
        Me.Button246.Size = New System.Drawing.Size(40, 23)
        Me.Button246.Text = "清空"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Button28)
        Me.GroupBox10.Controls.Add(Me.CheckBox134)
        Me.GroupBox10.Controls.Add(Me.CheckBox161)
        Me.GroupBox10.Controls.Add(Me.CheckBox172)
        Me.GroupBox10.Controls.Add(Me.CheckBox176)
        Me.GroupBox10.Controls.Add(Me.CheckBox177)
        Me.GroupBox10.Controls.Add(Me.CheckBox181)
        Me.GroupBox10.Controls.Add(Me.CheckBox185)
        Me.GroupBox10.Controls.Add(Me.CheckBox189)
        Me.GroupBox10.Controls.Add(Me.CheckBox193)
        Me.GroupBox10.Controls.Add(Me.CheckBox197)
        Me.GroupBox10.Controls.Add(Me.CheckBox201)
        Me.GroupBox10.Location = New System.Drawing.Point(47, 3)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(421, 55)
        Me.GroupBox10.Text = "任两位差值"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Button33)
        Me.GroupBox12.Controls.Add(Me.CheckBox208)
        Me.GroupBox12.Controls.Add(Me.CheckBox210)
        Me.GroupBox12.Controls.Add(Me.CheckBox211)
        Me.GroupBox12.Controls.Add(Me.CheckBox214)
        Me.GroupBox12.Controls.Add(Me.CheckBox215)
        Me.GroupBox12.Controls.Add(Me.CheckBox216)
        Me.GroupBox12.Controls.Add(Me.CheckBox219)
        Me.GroupBox12.Controls.Add(Me.CheckBox220)
        Me.GroupBox12.Controls.Add(Me.CheckBox223)
        Me.GroupBox12.Controls.Add(Me.CheckBox224)
        Me.GroupBox12.Controls.Add(Me.CheckBox263)
        Me.GroupBox12.Location = New System.Drawing.Point(3, 64)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(421, 55)
        Me.GroupBox12.Text = "百/十位差值"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Button30)
        Me.GroupBox16.Controls.Add(Me.CheckBox212)
        Me.GroupBox16.Controls.Add(Me.CheckBox222)
        Me.GroupBox16.Controls.Add(Me.CheckBox225)
        Me.GroupBox16.Controls.Add(Me.CheckBox227)
        Me.GroupBox16.Controls.Add(Me.CheckBox228)
        Me.GroupBox16.Controls.Add(Me.CheckBox229)
        Me.GroupBox16.Controls.Add(Me.CheckBox231)
        Me.GroupBox16.Controls.Add(Me.CheckBox233)
        Me.GroupBox16.Controls.Add(Me.CheckBox234)
        Me.GroupBox16.Controls.Add(Me.CheckBox235)
        Me.GroupBox16.Controls.Add(Me.CheckBox264)
        Me.GroupBox16.Location = New System.Drawing.Point(3, 125)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(421, 55)
        Me.GroupBox16.Text = "十/个位差值"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Button29)
        Me.GroupBox18.Controls.Add(Me.CheckBox209)
        Me.GroupBox18.Controls.Add(Me.CheckBox213)
        Me.GroupBox18.Controls.Add(Me.CheckBox217)
        Me.GroupBox18.Controls.Add(Me.CheckBox218)
        Me.GroupBox18.Controls.Add(Me.CheckBox221)
        Me.GroupBox18.Controls.Add(Me.CheckBox226)
        Me.GroupBox18.Controls.Add(Me.CheckBox230)
        Me.GroupBox18.Controls.Add(Me.CheckBox232)
        Me.GroupBox18.Controls.Add(Me.CheckBox236)
        Me.GroupBox18.Controls.Add(Me.CheckBox237)
        Me.GroupBox18.Controls.Add(Me.CheckBox265)
        Me.GroupBox18.Location = New System.Drawing.Point(3, 186)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(421, 55)
        Me.GroupBox18.Text = "百/个位差值"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Button12)
        Me.GroupBox20.Controls.Add(Me.CheckBox137)
        Me.GroupBox20.Controls.Add(Me.CheckBox138)
        Me.GroupBox20.Controls.Add(Me.CheckBox139)
        Me.GroupBox20.Controls.Add(Me.CheckBox140)
        Me.GroupBox20.Controls.Add(Me.CheckBox141)
        Me.GroupBox20.Controls.Add(Me.CheckBox142)
        Me.GroupBox20.Controls.Add(Me.CheckBox153)
        Me.GroupBox20.Controls.Add(Me.CheckBox154)
        Me.GroupBox20.Controls.Add(Me.CheckBox155)
        Me.GroupBox20.Controls.Add(Me.CheckBox156)
        Me.GroupBox20.Controls.Add(Me.CheckBox266)
        Me.GroupBox20.Location = New System.Drawing.Point(3, 247)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(421, 55)
        Me.GroupBox20.Text = "三星跨度"
        '
        'GroupBox52
        '
        Me.GroupBox52.Controls.Add(Me.Button9)
        Me.GroupBox52.Controls.Add(Me.CheckBox135)
        Me.GroupBox52.Controls.Add(Me.CheckBox136)
        Me.GroupBox52.Controls.Add(Me.CheckBox157)
        Me.GroupBox52.Controls.Add(Me.CheckBox158)
        Me.GroupBox52.Controls.Add(Me.CheckBox159)
        Me.GroupBox52.Controls.Add(Me.CheckBox160)
        Me.GroupBox52.Controls.Add(Me.CheckBox162)
        Me.GroupBox52.Controls.Add(Me.CheckBox163)
        Me.GroupBox52.Controls.Add(Me.CheckBox164)
        Me.GroupBox52.Controls.Add(Me.CheckBox165)
        Me.GroupBox52.Controls.Add(Me.CheckBox166)
        Me.GroupBox52.Location = New System.Drawing.Point(3, 308)
        Me.GroupBox52.Name = "GroupBox52"
        Me.GroupBox52.Size = New System.Drawing.Size(421, 55)
        Me.GroupBox52.Text = "三星积尾"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.HeaderText = ""
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.HeaderText = ""
        '
        'Clum1
        '
        Me.Clum1.Name = "Clum1"
        Me.Clum1.HeaderText = ""
        '
        'ds
        '
        Me.ds.Name = "ds"
        Me.ds.HeaderText = ""
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.HeaderText = ""
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.HeaderText = ""
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.HeaderText = ""
        '
        'x1
        '
        Me.x1.Name = "x1"
        Me.x1.HeaderText = ""
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.HeaderText = ""
        '
        'xx1
        '
        Me.xx1.Name = "xx1"
        Me.xx1.HeaderText = ""
        '
        'Column9
        '
        Me.Column9.Name = "Column9"
        Me.Column9.HeaderText = ""
        '
        'Column10
        '
        Me.Column10.Name = "Column10"
        Me.Column10.HeaderText = ""
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.HeaderText = ""
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.HeaderText = ""
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.HeaderText = ""
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.HeaderText = ""
        '
        'DataGridViewTextBoxColumn69
        '
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        Me.DataGridViewTextBoxColumn69.HeaderText = ""
        '
        'DataGridViewTextBoxColumn70
        '
        Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        Me.DataGridViewTextBoxColumn70.HeaderText = ""
        '
        'DataGridViewTextBoxColumn71
        '
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        Me.DataGridViewTextBoxColumn71.HeaderText = ""
        '
        'DataGridViewTextBoxColumn72
        '
        Me.DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        Me.DataGridViewTextBoxColumn72.HeaderText = ""
        '
        'DataGridViewTextBoxColumn73
        '
        Me.DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        Me.DataGridViewTextBoxColumn73.HeaderText = ""
        '
        'Column7
        '
        Me.Column7.Name = "Column7"
        Me.Column7.HeaderText = ""
        '
        'DataGridViewTextBoxColumn107
        '
        Me.DataGridViewTextBoxColumn107.Name = "DataGridViewTextBoxColumn107"
        Me.DataGridViewTextBoxColumn107.HeaderText = ""
        '
        'DataGridViewTextBoxColumn108
        '
        Me.DataGridViewTextBoxColumn108.Name = "DataGridViewTextBoxColumn108"
        Me.DataGridViewTextBoxColumn108.HeaderText = ""
        '
        'DataGridViewTextBoxColumn109
        '
        Me.DataGridViewTextBoxColumn109.Name = "DataGridViewTextBoxColumn109"
        Me.DataGridViewTextBoxColumn109.HeaderText = ""
        '
        'DataGridViewTextBoxColumn110
        '
        Me.DataGridViewTextBoxColumn110.Name = "DataGridViewTextBoxColumn110"
        Me.DataGridViewTextBoxColumn110.HeaderText = ""
        '
        'DataGridViewTextBoxColumn111
        '
        Me.DataGridViewTextBoxColumn111.Name = "DataGridViewTextBoxColumn111"
        Me.DataGridViewTextBoxColumn111.HeaderText = ""
        '
        'DataGridViewTextBoxColumn112
        '
        Me.DataGridViewTextBoxColumn112.Name = "DataGridViewTextBoxColumn112"
        Me.DataGridViewTextBoxColumn112.HeaderText = ""
        '
        'DataGridViewTextBoxColumn74
        '
        Me.DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
        Me.DataGridViewTextBoxColumn74.HeaderText = ""
        '
        'DataGridViewTextBoxColumn75
        '
        Me.DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
        Me.DataGridViewTextBoxColumn75.HeaderText = ""
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.HeaderText = ""
        '
        'kd
        '
        Me.kd.Name = "kd"
        Me.kd.HeaderText = ""
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.HeaderText = ""
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.HeaderText = ""
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.HeaderText = ""
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.HeaderText = ""
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.HeaderText = ""
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.HeaderText = ""
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.HeaderText = ""
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.HeaderText = ""
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.HeaderText = ""
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.HeaderText = ""
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.HeaderText = ""
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.HeaderText = ""
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.HeaderText = ""
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.HeaderText = ""
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.HeaderText = ""
        '
        'DataGridViewTextBoxColumn86
        '
        Me.DataGridViewTextBoxColumn86.Name = "DataGridViewTextBoxColumn86"
        Me.DataGridViewTextBoxColumn86.HeaderText = ""
        '
        'DataGridViewTextBoxColumn87
        '
        Me.DataGridViewTextBoxColumn87.Name = "DataGridViewTextBoxColumn87"
        Me.DataGridViewTextBoxColumn87.HeaderText = ""
        '
        'DataGridViewTextBoxColumn84
        '
        Me.DataGridViewTextBoxColumn84.Name = "DataGridViewTextBoxColumn84"
        Me.DataGridViewTextBoxColumn84.HeaderText = ""
        '
        'DataGridViewTextBoxColumn85
        '
        Me.DataGridViewTextBoxColumn85.Name = "DataGridViewTextBoxColumn85"
        Me.DataGridViewTextBoxColumn85.HeaderText = ""
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.HeaderText = ""
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.HeaderText = ""
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.HeaderText = ""
        '
        'zux
        '
        Me.zux.Name = "zux"
        Me.zux.HeaderText = ""
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.HeaderText = ""
        '
        'Column3
        '
        Me.Column3.Name = "Column3"
        Me.Column3.HeaderText = ""
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.HeaderText = ""
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.HeaderText = ""
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.HeaderText = ""
        '
        'DataGridViewTextBoxColumn63
        '
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.HeaderText = ""
        '
        'DataGridViewTextBoxColumn89
        '
        Me.DataGridViewTextBoxColumn89.Name = "DataGridViewTextBoxColumn89"
        Me.DataGridViewTextBoxColumn89.HeaderText = ""
        '
        'DataGridViewTextBoxColumn94
        '
        Me.DataGridViewTextBoxColumn94.Name = "DataGridViewTextBoxColumn94"
        Me.DataGridViewTextBoxColumn94.HeaderText = ""
        '
        'DataGridViewTextBoxColumn95
        '
        Me.DataGridViewTextBoxColumn95.Name = "DataGridViewTextBoxColumn95"
        Me.DataGridViewTextBoxColumn95.HeaderText = ""
        '
        'DataGridViewTextBoxColumn96
        '
        Me.DataGridViewTextBoxColumn96.Name = "DataGridViewTextBoxColumn96"
        Me.DataGridViewTextBoxColumn96.HeaderText = ""
        '
        'DataGridViewTextBoxColumn97
        '
        Me.DataGridViewTextBoxColumn97.Name = "DataGridViewTextBoxColumn97"
        Me.DataGridViewTextBoxColumn97.HeaderText = ""
        '
        'DataGridViewTextBoxColumn98
        '
        Me.DataGridViewTextBoxColumn98.Name = "DataGridViewTextBoxColumn98"
        Me.DataGridViewTextBoxColumn98.HeaderText = ""
        '
        'DataGridViewTextBoxColumn99
        '
        Me.DataGridViewTextBoxColumn99.Name = "DataGridViewTextBoxColumn99"
        Me.DataGridViewTextBoxColumn99.HeaderText = ""
        '
        'DataGridViewTextBoxColumn100
        '
        Me.DataGridViewTextBoxColumn100.Name = "DataGridViewTextBoxColumn100"
        Me.DataGridViewTextBoxColumn100.HeaderText = ""
        '
        'DataGridViewTextBoxColumn101
        '
        Me.DataGridViewTextBoxColumn101.Name = "DataGridViewTextBoxColumn101"
        Me.DataGridViewTextBoxColumn101.HeaderText = ""
        '
        'DataGridViewTextBoxColumn102
        '
        Me.DataGridViewTextBoxColumn102.Name = "DataGridViewTextBoxColumn102"
        Me.DataGridViewTextBoxColumn102.HeaderText = ""
        '
        'DataGridViewTextBoxColumn103
        '
        Me.DataGridViewTextBoxColumn103.Name = "DataGridViewTextBoxColumn103"
        Me.DataGridViewTextBoxColumn103.HeaderText = ""
        '
        'DataGridViewTextBoxColumn104
        '
        Me.DataGridViewTextBoxColumn104.Name = "DataGridViewTextBoxColumn104"
        Me.DataGridViewTextBoxColumn104.HeaderText = ""
        '
        'DataGridViewTextBoxColumn105
        '
        Me.DataGridViewTextBoxColumn105.Name = "DataGridViewTextBoxColumn105"
        Me.DataGridViewTextBoxColumn105.HeaderText = ""
        '
        'DataGridViewTextBoxColumn106
        '
        Me.DataGridViewTextBoxColumn106.Name = "DataGridViewTextBoxColumn106"
        Me.DataGridViewTextBoxColumn106.HeaderText = ""
        '
        'Fm_main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusS_1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.MainMenuStrip = Nothing
        Me.Name = "Fm_main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fm_main"
        CType(Me.Dgw_d, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_3xzi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_nums, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_danzu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_duangw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_duanzu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_meg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_jjsv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_jjcln, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_cal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_zhonghe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_2xcuwei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_2xmeg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_2xsv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_2xdel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_cov52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_cov32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_2xzi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_2xzu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_5x_nums, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_5x_xt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_5xhe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_5xca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_yushu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_5x_duangw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_freecal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_5x_jjmeg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_5x_jjres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_5x_jjdel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_5x_spec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_hou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgw_qian, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_5x, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_5x_h3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_5x_z3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_5x_q3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_5x_h3b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_5x_z3b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_5x_q3b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_zhong, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_3xzu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_3xyl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_yl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox52.ResumeLayout(False)
        Me.GroupBox52.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.TabPage36.ResumeLayout(False)
        Me.TabPage36.PerformLayout()
        Me.TabPage33.ResumeLayout(False)
        Me.TabPage33.PerformLayout()
        Me.TabPage32.ResumeLayout(False)
        Me.TabPage32.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.CMenu_5xyilouhw.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabPage35.ResumeLayout(False)
        Me.TabPage35.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TabPage17.ResumeLayout(False)
        Me.TabPage17.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.StatusS_1.ResumeLayout(False)
        Me.StatusS_1.PerformLayout()
        Me.GroupBox105.ResumeLayout(False)
        Me.GroupBox105.PerformLayout()
        Me.GroupBox104.ResumeLayout(False)
        Me.GroupBox104.PerformLayout()
        Me.GroupBox103.ResumeLayout(False)
        Me.GroupBox103.PerformLayout()
        Me.GroupBox102.ResumeLayout(False)
        Me.GroupBox102.PerformLayout()
        Me.TabPage34.ResumeLayout(False)
        Me.TabPage34.PerformLayout()
        Me.GroupBox101.ResumeLayout(False)
        Me.GroupBox101.PerformLayout()
        Me.GroupBox100.ResumeLayout(False)
        Me.GroupBox100.PerformLayout()
        Me.GroupBox99.ResumeLayout(False)
        Me.GroupBox99.PerformLayout()
        Me.GroupBox98.ResumeLayout(False)
        Me.GroupBox98.PerformLayout()
        Me.CMu2xzi.ResumeLayout(False)
        Me.CMu2xzu.ResumeLayout(False)
        Me.CMu5x.ResumeLayout(False)
        Me.CMenu_d.ResumeLayout(False)
        Me.CMu3xzu.ResumeLayout(False)
        Me.CMu3xzi.ResumeLayout(False)
        Me.GroupBox85.ResumeLayout(False)
        Me.GroupBox85.PerformLayout()
        Me.Gb0.ResumeLayout(False)
        Me.Gb0.PerformLayout()
        Me.TabPage22.ResumeLayout(False)
        Me.TabPage22.PerformLayout()
        Me.GroupBox83.ResumeLayout(False)
        Me.GroupBox83.PerformLayout()
        Me.TabPage21.ResumeLayout(False)
        Me.TabPage21.PerformLayout()
        Me.GroupBox81.ResumeLayout(False)
        Me.GroupBox81.PerformLayout()
        Me.GroupBox80.ResumeLayout(False)
        Me.GroupBox80.PerformLayout()
        Me.GroupBox82.ResumeLayout(False)
        Me.GroupBox82.PerformLayout()
        Me.TabPage20.ResumeLayout(False)
        Me.TabPage20.PerformLayout()
        Me.GroupBox79.ResumeLayout(False)
        Me.GroupBox79.PerformLayout()
        Me.TabPage19.ResumeLayout(False)
        Me.TabPage19.PerformLayout()
        Me.GroupBox53.ResumeLayout(False)
        Me.GroupBox53.PerformLayout()
        Me.TabPage28.ResumeLayout(False)
        Me.TabPage28.PerformLayout()
        Me.GroupBox70.ResumeLayout(False)
        Me.GroupBox70.PerformLayout()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        Me.GroupBox77.ResumeLayout(False)
        Me.GroupBox77.PerformLayout()
        Me.TabPage18.ResumeLayout(False)
        Me.TabPage18.PerformLayout()
        Me.GroupBox73.ResumeLayout(False)
        Me.GroupBox73.PerformLayout()
        Me.TabPage16.ResumeLayout(False)
        Me.TabPage16.PerformLayout()
        Me.GroupBox69.ResumeLayout(False)
        Me.GroupBox69.PerformLayout()
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        Me.GroupBox71.ResumeLayout(False)
        Me.GroupBox71.PerformLayout()
        Me.TabPage27.ResumeLayout(False)
        Me.TabPage27.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.GroupBox67.ResumeLayout(False)
        Me.GroupBox67.PerformLayout()
        Me.GroupBox66.ResumeLayout(False)
        Me.GroupBox66.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        Me.Tab_5xfilter.ResumeLayout(False)
        Me.Tab_ft5x.ResumeLayout(False)
        Me.Tab_ft5x.PerformLayout()
        Me.GroupBox92.ResumeLayout(False)
        Me.GroupBox92.PerformLayout()
        Me.GroupBox56.ResumeLayout(False)
        Me.GroupBox56.PerformLayout()
        Me.GroupBox94.ResumeLayout(False)
        Me.GroupBox94.PerformLayout()
        Me.GroupBox93.ResumeLayout(False)
        Me.GroupBox93.PerformLayout()
        Me.TabPage30.ResumeLayout(False)
        Me.TabPage30.PerformLayout()
        Me.GroupBox65.ResumeLayout(False)
        Me.GroupBox65.PerformLayout()
        Me.GroupBox64.ResumeLayout(False)
        Me.GroupBox64.PerformLayout()
        Me.GroupBox63.ResumeLayout(False)
        Me.GroupBox63.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.GroupBox95.ResumeLayout(False)
        Me.GroupBox95.PerformLayout()
        Me.TabPage31.ResumeLayout(False)
        Me.TabPage31.PerformLayout()
        Me.GroupBox58.ResumeLayout(False)
        Me.GroupBox58.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.GroupBox49.ResumeLayout(False)
        Me.GroupBox49.PerformLayout()
        Me.GroupBox48.ResumeLayout(False)
        Me.GroupBox48.PerformLayout()
        Me.GroupBox54.ResumeLayout(False)
        Me.GroupBox54.PerformLayout()
        Me.GroupBox51.ResumeLayout(False)
        Me.GroupBox51.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox44.ResumeLayout(False)
        Me.GroupBox44.PerformLayout()
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox42.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox40.PerformLayout()
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox38.PerformLayout()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox50.ResumeLayout(False)
        Me.GroupBox50.PerformLayout()
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox46.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox47.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage26.ResumeLayout(False)
        Me.TabPage26.PerformLayout()
        Me.Tab_2xfilter.ResumeLayout(False)
        Me.Tab_ft2x.ResumeLayout(False)
        Me.Tab_ft2x.PerformLayout()
        Me.GroupBox86.ResumeLayout(False)
        Me.GroupBox86.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.GroupBox88.ResumeLayout(False)
        Me.GroupBox88.PerformLayout()
        Me.TabPage23.ResumeLayout(False)
        Me.TabPage23.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.Tab_jj.ResumeLayout(False)
        Me.Tab_jj.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Tab_zu.ResumeLayout(False)
        Me.Tab_zu.PerformLayout()
        Me.GroupBox89.ResumeLayout(False)
        Me.GroupBox89.PerformLayout()
        Me.TabPage24.ResumeLayout(False)
        Me.TabPage24.PerformLayout()
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox45.PerformLayout()
        Me.TabPage25.ResumeLayout(False)
        Me.TabPage25.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.Tab_hew.ResumeLayout(False)
        Me.Tab_hew.PerformLayout()
        Me.GroupBox60.ResumeLayout(False)
        Me.GroupBox60.PerformLayout()
        Me.GroupBox61.ResumeLayout(False)
        Me.GroupBox61.PerformLayout()
        Me.GroupBox62.ResumeLayout(False)
        Me.GroupBox62.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox57.ResumeLayout(False)
        Me.GroupBox57.PerformLayout()
        Me.GroupBox59.ResumeLayout(False)
        Me.GroupBox59.PerformLayout()
        Me.Tab_kind.ResumeLayout(False)
        Me.Tab_kind.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.Tab_xt.ResumeLayout(False)
        Me.Tab_xt.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage29.ResumeLayout(False)
        Me.TabPage29.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox41.PerformLayout()
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox43.PerformLayout()
        Me.Tab_dan.ResumeLayout(False)
        Me.Tab_dan.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.Tab_3xfilter.ResumeLayout(False)
        Me.Tab_ft3x.ResumeLayout(False)
        Me.Tab_ft3x.PerformLayout()
        Me.Tab_filter.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
