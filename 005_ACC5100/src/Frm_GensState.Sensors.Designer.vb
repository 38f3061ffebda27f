Partial Class Frm_GensState
    Inherits System.Windows.Forms.Form

    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents PanelLblC_20 As System.Windows.Forms.Panel
    Friend WithEvents PanelLblC_21 As System.Windows.Forms.Panel
    Friend WithEvents PanelLblC_22 As System.Windows.Forms.Panel
    Friend WithEvents PanelLblC_23 As System.Windows.Forms.Panel
    Friend WithEvents PanelLblC_24 As System.Windows.Forms.Panel
    Friend WithEvents PanelLblC_25 As System.Windows.Forms.Panel
    Friend WithEvents PanelLblC_26 As System.Windows.Forms.Panel
    Friend WithEvents PanelLblC_27 As System.Windows.Forms.Panel
    Friend WithEvents LblC_22 As System.Windows.Forms.Label
    Friend WithEvents LblC_23 As System.Windows.Forms.Label
    Friend WithEvents LblV_22 As System.Windows.Forms.Label
    Friend WithEvents LblV_23 As System.Windows.Forms.Label
    Friend WithEvents LblV_311 As System.Windows.Forms.Label
    Friend WithEvents LblC_311 As System.Windows.Forms.Label
    Friend WithEvents LblV_312 As System.Windows.Forms.Label
    Friend WithEvents LblC_312 As System.Windows.Forms.Label
    Friend WithEvents LblC_313 As System.Windows.Forms.Label
    Friend WithEvents LblV_313 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblV_314 As System.Windows.Forms.Label
    Friend WithEvents LblC_314 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LblV_28 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents LblV_29 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LblC_315 As System.Windows.Forms.Label
    Friend WithEvents LblV_315 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LblV_291 As System.Windows.Forms.Label
End Class
