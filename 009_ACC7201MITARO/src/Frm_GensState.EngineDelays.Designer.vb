Partial Class Frm_GensState
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents LblC_114 As System.Windows.Forms.Label
    Friend WithEvents LblC_112 As System.Windows.Forms.Label
    Friend WithEvents LblC_115 As System.Windows.Forms.Label
    Friend WithEvents LblC_113 As System.Windows.Forms.Label
    Friend WithEvents LblV_114 As System.Windows.Forms.Label
    Friend WithEvents LblV_115 As System.Windows.Forms.Label
    Friend WithEvents LblC_111 As System.Windows.Forms.Label
    Friend WithEvents LblV_113 As System.Windows.Forms.Label
    Friend WithEvents LblV_112 As System.Windows.Forms.Label
    Friend WithEvents LblV_111 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
