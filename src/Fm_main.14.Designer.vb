Partial Class Fm_main
    Inherits System.Windows.Forms.Form

    Friend WithEvents TP_dwzx_all_16 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_88 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_23 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_69 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_07 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_99 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_11 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_77 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_02 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_49 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_19 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_29 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_09 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_34 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_15 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_35 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_01 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_55 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_03 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_24 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_08 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_25 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_04 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_27 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_56 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_33 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_38 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_44 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_57 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_48 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_37 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_28 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_26 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_47 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_46 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_39 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_36 As System.Windows.Forms.CheckBox
    Friend WithEvents TP_dwzx_all_45 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage25 As System.Windows.Forms.TabPage
    Friend WithEvents RadioButton48 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton47 As System.Windows.Forms.RadioButton
    Friend WithEvents Button191 As System.Windows.Forms.Button
    Friend WithEvents Button192 As System.Windows.Forms.Button
End Class
