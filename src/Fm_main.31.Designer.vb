Partial Class Fm_main
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBox568 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox566 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox564 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox448 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox308 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox171 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox117 As System.Windows.Forms.CheckBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents CheckBox122 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox152 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox472 As System.Windows.Forms.CheckBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents CheckBox567 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox565 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox563 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox447 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox305 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox297 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox120 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox170 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox149 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox476 As System.Windows.Forms.CheckBox
    Friend WithEvents Button123 As System.Windows.Forms.Button
    Friend WithEvents Button126 As System.Windows.Forms.Button
    Friend WithEvents CheckBox146 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox114 As System.Windows.Forms.CheckBox
    Friend WithEvents Button159 As System.Windows.Forms.Button
    Friend WithEvents CheckBox151 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox143 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox118 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox168 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox475 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox116 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox169 As System.Windows.Forms.CheckBox
    Friend WithEvents Button125 As System.Windows.Forms.Button
    Friend WithEvents CheckBox115 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox473 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox474 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox119 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox147 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox150 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox239 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage27 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox71 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox240 As System.Windows.Forms.CheckBox
    Friend WithEvents Button143 As System.Windows.Forms.Button
    Friend WithEvents CheckBox449 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox450 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox451 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox452 As System.Windows.Forms.CheckBox

End Class
