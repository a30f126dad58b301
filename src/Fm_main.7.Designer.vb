Partial Class Fm_main
    Inherits System.Windows.Forms.Form

    Friend WithEvents tp_dxx As System.Windows.Forms.CheckBox
    Friend WithEvents tp_xdd As System.Windows.Forms.CheckBox
    Friend WithEvents tp_xdx As System.Windows.Forms.CheckBox
    Friend WithEvents tp_dxz As System.Windows.Forms.CheckBox
    Friend WithEvents tp_xdz As System.Windows.Forms.CheckBox
    Friend WithEvents tp_zdz As System.Windows.Forms.CheckBox
    Friend WithEvents tp_ddz As System.Windows.Forms.CheckBox
    Friend WithEvents tp_ddx As System.Windows.Forms.CheckBox
    Friend WithEvents tp_dzd As System.Windows.Forms.CheckBox
    Friend WithEvents tp_zdx As System.Windows.Forms.CheckBox
    Friend WithEvents tp_zxx As System.Windows.Forms.CheckBox
    Friend WithEvents tp_zxd As System.Windows.Forms.CheckBox
    Friend WithEvents tp_zxz As System.Windows.Forms.CheckBox
    Friend WithEvents tp_zzx As System.Windows.Forms.CheckBox
    Friend WithEvents tp_dzx As System.Windows.Forms.CheckBox
    Friend WithEvents tp_zzd As System.Windows.Forms.CheckBox
    Friend WithEvents tp_dxd As System.Windows.Forms.CheckBox
    Friend WithEvents tp_dzz As System.Windows.Forms.CheckBox
    Friend WithEvents tp_zzz As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents Button222 As System.Windows.Forms.Button
    Friend WithEvents Chk_rc_012 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_k012_0_002 As System.Windows.Forms.CheckBox

    Friend WithEvents TP_k012_0_012 As System.Windows.Forms.CheckBox
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents TP_k012_2_210 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_k012_0_000 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_k012_0_011 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_k012_1_102 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_k012_2_221 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_k012_0_022 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_k012_0_010 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_k012_0_021 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_k012_0_001 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_k012_2_220 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_k012_0_020 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_k012_1_111 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_k012_1_110 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_k012_1_100 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_k012_2_212 As System.Windows.Forms.CheckBox

    Friend WithEvents TP_k012_1_101 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_k012_2_211 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_k012_2_202 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_k012_1_112 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_k012_1_120 As System.Windows.Forms.CheckBox
End Class
