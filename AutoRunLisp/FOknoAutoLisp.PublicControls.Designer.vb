Partial Class FOknoAutoLisp
    Inherits System.Windows.Forms.Form

    Public WithEvents Button_DeleteStroka As System.Windows.Forms.Button
    Public WithEvents TXT_TablPut As System.Windows.Forms.Label
    Public WithEvents TXT_TablName As System.Windows.Forms.Label
    Public WithEvents TXT_TablNomer As System.Windows.Forms.Label
    Public WithEvents Check_VlozeniiPapki As System.Windows.Forms.CheckBox
    Public WithEvents Button_DeleteAll As System.Windows.Forms.Button
    Public WithEvents Button_DobavitPapku As System.Windows.Forms.Button
    Public WithEvents Button_VibratFaili As System.Windows.Forms.Button
    Public WithEvents Option_SaveNewPapkaSave As System.Windows.Forms.RadioButton
    Public WithEvents Button_ViborSaveVPapku As System.Windows.Forms.Button
    Public WithEvents TXT_SaveAsDWGorDXF As System.Windows.Forms.Label
    Public WithEvents Option_SaveVPapku As System.Windows.Forms.RadioButton
    Public WithEvents Combo_SaveVersia As System.Windows.Forms.ComboBox
    Public WithEvents Button_Prervat As System.Windows.Forms.Button
    Public WithEvents Button_Start As System.Windows.Forms.Button
    Public WithEvents ImportMenu As System.Windows.Forms.MenuStrip
    Public WithEvents MnuAbout As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuLang As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuExit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Combo_VersiaCAD As System.Windows.Forms.ComboBox
    Public WithEvents Combo_NomerAutoCAD As System.Windows.Forms.ComboBox
    Public WithEvents TXT_VersiaCAD As System.Windows.Forms.Label
    Public WithEvents TXT_TablTolkoName As Label
End Class
