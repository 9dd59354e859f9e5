Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    Friend WithEvents Cmb_Edt40 As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Panel163 As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Panel164 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Panel165 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_KTk16 As System.Windows.Forms.Label
    Friend WithEvents Lbl_KTk15 As System.Windows.Forms.Label
    Friend WithEvents Lbl_KTk14 As System.Windows.Forms.Label
    Friend WithEvents Lbl_KTk13 As System.Windows.Forms.Label
    Friend WithEvents Lbl_KTk12 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer48 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_KTk04 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Panel166 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_KTk21 As System.Windows.Forms.Label
    Friend WithEvents Lbl_KTk20 As System.Windows.Forms.Label
    Friend WithEvents Lbl_KTk19 As System.Windows.Forms.Label
    Friend WithEvents Lbl_KTk18 As System.Windows.Forms.Label
    Friend WithEvents Lbl_KTk17 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer49 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_KTk05 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer50 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Lin_KTk03 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Lbl_Nre13 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Nre12 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Nre09 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Nre08 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Nre07 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Nre10 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Nre11 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Nre06 As System.Windows.Forms.Label
End Class
