<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FOknoAutoLisp
    Inherits System.Windows.Forms.Form

    Private UserFormInitialize As Boolean

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents FileProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents TabViborImport As System.Windows.Forms.TabControl
    Friend WithEvents Text_NameNewPapkaSave As System.Windows.Forms.TextBox
    Friend WithEvents Option_SaveRadomSFailom As System.Windows.Forms.RadioButton
    Friend WithEvents Text_PutPapkaSaveVPapku As System.Windows.Forms.TextBox
    Friend WithEvents Button_UpStroka As System.Windows.Forms.Button
    Friend WithEvents Button_DownStroka As System.Windows.Forms.Button
    Friend WithEvents Button_FUpStroka As System.Windows.Forms.Button
    Friend WithEvents Button_FDownStroka As System.Windows.Forms.Button
    Friend WithEvents Group_Save As System.Windows.Forms.GroupBox
    Friend WithEvents Group_KnopkiTablici As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents MnuLangCombo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents MnuOption As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tablica As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MSGIsklucheniCopyFile As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents MSGCadNotOpen As System.Windows.Forms.Label
    Friend WithEvents MSGOpenCAD As System.Windows.Forms.Label
    Friend WithEvents MSGNotPosibleOpen As System.Windows.Forms.Label
    Friend WithEvents MSGOkOpenCAD As System.Windows.Forms.Label
    Friend WithEvents MSGNotOpenDrawing As System.Windows.Forms.Label
    Friend WithEvents MSGChekNewVersion As System.Windows.Forms.Label
    Friend WithEvents MSGEstNewVersion As System.Windows.Forms.Label
    Friend WithEvents MSGOpenSite As System.Windows.Forms.Label
    Friend WithEvents MSGNotPosibleOpenFile As System.Windows.Forms.Label
    Friend WithEvents MSGProcessCompleted As System.Windows.Forms.Label
    Friend WithEvents MSGNotFileProcess As System.Windows.Forms.Label
    Friend WithEvents MSGProcessPrervan As System.Windows.Forms.Label
    Friend WithEvents MSGSaveListFile As System.Windows.Forms.Label
    Friend WithEvents MSGOpenListFile As System.Windows.Forms.Label
    Friend WithEvents BottomToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents RightToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents LeftToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents ContentPanel As System.Windows.Forms.ToolStripContentPanel
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Check_OpenFolderPosleRun As System.Windows.Forms.CheckBox
    Friend WithEvents MSGprochitano As System.Windows.Forms.Label
    Friend WithEvents Check_StopCloseFile As System.Windows.Forms.CheckBox
    Friend WithEvents TabPageScript As System.Windows.Forms.TabPage
    Friend WithEvents MSGStopAfterClose As System.Windows.Forms.Label
    Friend WithEvents MSGNetFileLisp As System.Windows.Forms.Label
    Friend WithEvents MSGNetComandLisp As System.Windows.Forms.Label
    Friend WithEvents Check_ClosePosleStart As System.Windows.Forms.CheckBox
    Friend WithEvents Check_TablStart As System.Windows.Forms.CheckBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Combo_ViborZapusk As System.Windows.Forms.ComboBox
    Friend WithEvents TabPageLisp As System.Windows.Forms.TabPage
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Check_LispNomer3 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_LispNomer2 As System.Windows.Forms.CheckBox
    Friend WithEvents Group_PutLispFile3 As System.Windows.Forms.GroupBox
    Friend WithEvents Text_CommandStartLisp3 As System.Windows.Forms.TextBox
    Friend WithEvents TXT_CommandStartLisp3 As System.Windows.Forms.Label
    Friend WithEvents Text_PutLispFile3 As System.Windows.Forms.TextBox
    Friend WithEvents Group_PutLispFile2 As System.Windows.Forms.GroupBox
    Friend WithEvents Text_CommandStartLisp2 As System.Windows.Forms.TextBox
    Friend WithEvents TXT_CommandStartLisp2 As System.Windows.Forms.Label
    Friend WithEvents Text_PutLispFile2 As System.Windows.Forms.TextBox
    Friend WithEvents Check_LispNomer1 As System.Windows.Forms.CheckBox
    Friend WithEvents Group_PutLispFile1 As System.Windows.Forms.GroupBox
    Friend WithEvents Text_CommandStartLisp1 As System.Windows.Forms.TextBox
    Friend WithEvents TXT_CommandStartLisp1 As System.Windows.Forms.Label
    Friend WithEvents Text_PutLispFile1 As System.Windows.Forms.TextBox
    Friend WithEvents TabPageCommands As System.Windows.Forms.TabPage
    Friend WithEvents TXT_NomerSeparator As System.Windows.Forms.Label
    Friend WithEvents Text_NomerViborZapusk As System.Windows.Forms.TextBox
    Friend WithEvents Option_ViborZapuskPoNomeru As System.Windows.Forms.RadioButton
    Friend WithEvents Option_ViborZapusk As System.Windows.Forms.RadioButton
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Check_LogFolder As System.Windows.Forms.CheckBox
    Friend WithEvents Text_LogFolder As System.Windows.Forms.TextBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Check_ScriptNomer3 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_ScriptNomer2 As System.Windows.Forms.CheckBox
    Friend WithEvents Group_PutScriptFile3 As System.Windows.Forms.GroupBox
    Friend WithEvents Text_PutScriptFile3 As System.Windows.Forms.TextBox
    Friend WithEvents Group_PutScriptFile2 As System.Windows.Forms.GroupBox
    Friend WithEvents Text_PutScriptFile2 As System.Windows.Forms.TextBox
    Friend WithEvents Check_ScriptNomer1 As System.Windows.Forms.CheckBox
    Friend WithEvents Group_PutScriptFile1 As System.Windows.Forms.GroupBox
    Friend WithEvents Text_PutScriptFile1 As System.Windows.Forms.TextBox
    Friend WithEvents Check_CommandNomer3 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_CommandNomer2 As System.Windows.Forms.CheckBox
    Friend WithEvents Group_TextComm3 As System.Windows.Forms.GroupBox
    Friend WithEvents Text_TextComm3 As System.Windows.Forms.TextBox
    Friend WithEvents Group_TextComm2 As System.Windows.Forms.GroupBox
    Friend WithEvents Text_TextComm2 As System.Windows.Forms.TextBox
    Friend WithEvents Group_TextComm1 As System.Windows.Forms.GroupBox
    Friend WithEvents Text_TextComm1 As System.Windows.Forms.TextBox
    Friend WithEvents Check_CommandNomer1 As System.Windows.Forms.CheckBox
    Friend WithEvents Option_SaveZamenitFile As System.Windows.Forms.RadioButton
    Friend WithEvents MSGNetFileScript As System.Windows.Forms.Label
    Friend WithEvents MSGNetRunComand As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents MSGNetVsehRun As System.Windows.Forms.Label
    Friend WithEvents MnuProfilCombo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents MnuProfil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuProfilAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuProfilDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSaveOknoPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSGSozdatProfil As System.Windows.Forms.Label
    Friend WithEvents MSGInterNameProfil As System.Windows.Forms.Label
    Friend WithEvents MSGNoDeleteProfil As System.Windows.Forms.Label
    Friend WithEvents MSGDeleteProfil As System.Windows.Forms.Label
    Friend WithEvents MSGZamenitProfil As System.Windows.Forms.Label
    Friend WithEvents MSGNotFoundFolderLog As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Button_OtmetitVse As System.Windows.Forms.Button
    Friend WithEvents Option_RunOnlyNoCheckFiles As System.Windows.Forms.RadioButton
    Friend WithEvents Option_RunAllFiles As System.Windows.Forms.RadioButton
    Friend WithEvents Button_NeOtmetitVse As System.Windows.Forms.Button
    Friend WithEvents Button_OtmetitInversia As System.Windows.Forms.Button

    Private OldSelectedTab As Integer
    Private colX As New List(Of Integer) 'Переменная для сортировки Таблицы
    Private PerenosimStroku As Boolean 'Переменная для перетаскивания строки
    Private fromIndex As Integer 'Переменная для перетаскивания строки
    Private dragIndex As Integer 'Переменная для перетаскивания строки
    Private dragRect As Rectangle 'Переменная для перетаскивания строки
End Class
