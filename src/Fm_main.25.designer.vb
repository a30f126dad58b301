Partial Class Fm_main
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBox728 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox729 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox730 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox731 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox732 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox733 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox734 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox735 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox736 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox737 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox738 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox739 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox740 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox741 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox742 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox743 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox744 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox745 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox746 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox747 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox748 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox749 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox750 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox751 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox752 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox753 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox754 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox755 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox756 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox757 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox758 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox759 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox760 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox761 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox762 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox763 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox764 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox765 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox766 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox767 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox768 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox769 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox770 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox771 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox772 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox773 As System.Windows.Forms.CheckBox

End Class
