Partial Class Fm_main
    Inherits System.Windows.Forms.Form

    Friend WithEvents C_dwdan_b_1 As System.Windows.Forms.CheckBox
    Friend WithEvents C_dwdan_g_6 As System.Windows.Forms.CheckBox
    Friend WithEvents C_dwdan_b_5 As System.Windows.Forms.CheckBox
    Friend WithEvents C_dwdan_b_3 As System.Windows.Forms.CheckBox
    Friend WithEvents C_dwdan_s_6 As System.Windows.Forms.CheckBox
    Friend WithEvents C_dwdan_g_7 As System.Windows.Forms.CheckBox
    Friend WithEvents C_dwdan_b_4 As System.Windows.Forms.CheckBox
    Friend WithEvents C_dwdan_b_9 As System.Windows.Forms.CheckBox
    Friend WithEvents C_dwdan_g_8 As System.Windows.Forms.CheckBox
    Friend WithEvents C_dwdan_b_8 As System.Windows.Forms.CheckBox
    Friend WithEvents C_dwdan_g_9 As System.Windows.Forms.CheckBox
    Friend WithEvents C_dwdan_g_0 As System.Windows.Forms.CheckBox
    Friend WithEvents C_dwdan_b_6 As System.Windows.Forms.CheckBox
    Friend WithEvents C_dwdan_g_3 As System.Windows.Forms.CheckBox
    Friend WithEvents C_dwdan_b_7 As System.Windows.Forms.CheckBox
    Friend WithEvents C_dwdan_s_7 As System.Windows.Forms.CheckBox
    Friend WithEvents C_dwdan_s_0 As System.Windows.Forms.CheckBox
    Friend WithEvents C_dwdan_s_2 As System.Windows.Forms.CheckBox
    Friend WithEvents C_dwdan_g_1 As System.Windows.Forms.CheckBox
    Friend WithEvents C_dwdan_g_2 As System.Windows.Forms.CheckBox
    Friend WithEvents C_dwdan_s_1 As System.Windows.Forms.CheckBox
    Friend WithEvents C_dwdan_s_3 As System.Windows.Forms.CheckBox
    Friend WithEvents C_dwdan_s_9 As System.Windows.Forms.CheckBox
    Friend WithEvents C_dwdan_s_8 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox41 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_dan2_0 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_dan2_1 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_dan2_2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox180 As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_d4_c_selcln As System.Windows.Forms.Button
    Friend WithEvents Chk_dan2_9 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_dan2_8 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_dan2_3 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_dan2_4 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_dan2_7 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_dan2_6 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_dan2_5 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox173 As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_d1_selcln As System.Windows.Forms.Button
    Friend WithEvents Chk_dan1_0 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_dan1_1 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_dan1_2 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_dan1_9 As System.Windows.Forms.CheckBox
End Class
