Partial Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnMSaveto As System.Windows.Forms.Button
    Friend WithEvents btnMemory As System.Windows.Forms.Label
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents ButtonSave5 As System.Windows.Forms.Button
    Friend WithEvents ButtonSave4 As System.Windows.Forms.Button
    Friend WithEvents ButtonSave2 As System.Windows.Forms.Button
    Friend WithEvents ButtonSave1 As System.Windows.Forms.Button
    Friend WithEvents ButtonSave3 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents ButtonClearM As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnMenu As System.Windows.Forms.Label
    Friend WithEvents PanelTool As System.Windows.Forms.Panel
    Friend WithEvents KeyBoxFormula As System.Windows.Forms.Panel
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents ListFormula As System.Windows.Forms.ListBox
    Friend WithEvents btnFormula As System.Windows.Forms.Label
    Friend WithEvents KeyBoxConst As System.Windows.Forms.Panel
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Button41 As System.Windows.Forms.Button
    Friend WithEvents Button42 As System.Windows.Forms.Button
    Friend WithEvents ListVariable As System.Windows.Forms.ListBox
    Friend WithEvents btnVariable As System.Windows.Forms.Label
    Friend WithEvents TitleBox As System.Windows.Forms.Panel
    Friend WithEvents TitleIcon As System.Windows.Forms.PictureBox
    Friend WithEvents BorderDown As System.Windows.Forms.PictureBox
    Friend WithEvents BorderLeft As System.Windows.Forms.PictureBox
    Friend WithEvents BorderRight As System.Windows.Forms.PictureBox
    Friend WithEvents BorderRightDown As System.Windows.Forms.PictureBox
End Class
