Partial Class FOknoAutoLisp
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FOknoAutoLisp))
        Me.BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.RightToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.ContentPanel = New System.Windows.Forms.ToolStripContentPanel()
        Me.FileProgress = New System.Windows.Forms.ProgressBar()
        Me.Group_KnopkiTablici = New System.Windows.Forms.GroupBox()
        Me.Button_SaveSpisokFile = New System.Windows.Forms.Button()
        Me.Button_OpenSpisokFile = New System.Windows.Forms.Button()
        Me.Button_DownStroka = New System.Windows.Forms.Button()
        Me.Button_DeleteStroka = New System.Windows.Forms.Button()
        Me.Button_FUpStroka = New System.Windows.Forms.Button()
        Me.Button_UpStroka = New System.Windows.Forms.Button()
        Me.Button_FDownStroka = New System.Windows.Forms.Button()
        Me.Check_VlozeniiPapki = New System.Windows.Forms.CheckBox()
        Me.Button_DeleteAll = New System.Windows.Forms.Button()
        Me.Button_DobavitPapku = New System.Windows.Forms.Button()
        Me.Button_VibratFaili = New System.Windows.Forms.Button()
        Me.TXT_TablNomer = New System.Windows.Forms.Label()
        Me.TXT_TablPut = New System.Windows.Forms.Label()
        Me.TXT_TablName = New System.Windows.Forms.Label()
        Me.TabViborImport = New System.Windows.Forms.TabControl()
        Me.TabPageLisp = New System.Windows.Forms.TabPage()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Check_LispNomer3 = New System.Windows.Forms.CheckBox()
        Me.Check_LispNomer2 = New System.Windows.Forms.CheckBox()
        Me.Group_PutLispFile3 = New System.Windows.Forms.GroupBox()
        Me.Text_CommandStartLisp3 = New System.Windows.Forms.TextBox()
        Me.Button_GetFileLisp3 = New System.Windows.Forms.Button()
        Me.TXT_CommandStartLisp3 = New System.Windows.Forms.Label()
        Me.Text_PutLispFile3 = New System.Windows.Forms.TextBox()
        Me.Group_PutLispFile2 = New System.Windows.Forms.GroupBox()
        Me.Text_CommandStartLisp2 = New System.Windows.Forms.TextBox()
        Me.Button_GetFileLisp2 = New System.Windows.Forms.Button()
        Me.TXT_CommandStartLisp2 = New System.Windows.Forms.Label()
        Me.Text_PutLispFile2 = New System.Windows.Forms.TextBox()
        Me.Check_LispNomer1 = New System.Windows.Forms.CheckBox()
        Me.Group_PutLispFile1 = New System.Windows.Forms.GroupBox()
        Me.Text_CommandStartLisp1 = New System.Windows.Forms.TextBox()
        Me.Button_GetFileLisp1 = New System.Windows.Forms.Button()
        Me.TXT_CommandStartLisp1 = New System.Windows.Forms.Label()
        Me.Text_PutLispFile1 = New System.Windows.Forms.TextBox()
        Me.TabPageScript = New System.Windows.Forms.TabPage()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Check_ScriptNomer3 = New System.Windows.Forms.CheckBox()
        Me.Check_ScriptNomer2 = New System.Windows.Forms.CheckBox()
        Me.Group_PutScriptFile3 = New System.Windows.Forms.GroupBox()
        Me.Button_GetFileScript3 = New System.Windows.Forms.Button()
        Me.Text_PutScriptFile3 = New System.Windows.Forms.TextBox()
        Me.Group_PutScriptFile2 = New System.Windows.Forms.GroupBox()
        Me.Button_GetFileScript2 = New System.Windows.Forms.Button()
        Me.Text_PutScriptFile2 = New System.Windows.Forms.TextBox()
        Me.Check_ScriptNomer1 = New System.Windows.Forms.CheckBox()
        Me.Group_PutScriptFile1 = New System.Windows.Forms.GroupBox()
        Me.Button_GetFileScript1 = New System.Windows.Forms.Button()
        Me.Text_PutScriptFile1 = New System.Windows.Forms.TextBox()
        Me.TabPageCommands = New System.Windows.Forms.TabPage()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Check_CommandNomer3 = New System.Windows.Forms.CheckBox()
        Me.Check_CommandNomer2 = New System.Windows.Forms.CheckBox()
        Me.Group_TextComm3 = New System.Windows.Forms.GroupBox()
        Me.Text_TextComm3 = New System.Windows.Forms.TextBox()
        Me.Group_TextComm2 = New System.Windows.Forms.GroupBox()
        Me.Text_TextComm2 = New System.Windows.Forms.TextBox()
        Me.Group_TextComm1 = New System.Windows.Forms.GroupBox()
        Me.Text_TextComm1 = New System.Windows.Forms.TextBox()
        Me.Check_CommandNomer1 = New System.Windows.Forms.CheckBox()
        Me.MSGNetComandLisp = New System.Windows.Forms.Label()
        Me.MSGNetFileLisp = New System.Windows.Forms.Label()
        Me.MSGStopAfterClose = New System.Windows.Forms.Label()
        Me.Check_StopCloseFile = New System.Windows.Forms.CheckBox()
        Me.Group_Save = New System.Windows.Forms.GroupBox()
        Me.Option_SaveZamenitFile = New System.Windows.Forms.RadioButton()
        Me.Check_OpenFolderPosleRun = New System.Windows.Forms.CheckBox()
        Me.Text_NameNewPapkaSave = New System.Windows.Forms.TextBox()
        Me.Option_SaveRadomSFailom = New System.Windows.Forms.RadioButton()
        Me.Combo_SaveVersia = New System.Windows.Forms.ComboBox()
        Me.Option_SaveNewPapkaSave = New System.Windows.Forms.RadioButton()
        Me.Text_PutPapkaSaveVPapku = New System.Windows.Forms.TextBox()
        Me.Option_SaveVPapku = New System.Windows.Forms.RadioButton()
        Me.Button_ViborSaveVPapku = New System.Windows.Forms.Button()
        Me.TXT_SaveAsDWGorDXF = New System.Windows.Forms.Label()
        Me.Check_ClosePosleStart = New System.Windows.Forms.CheckBox()
        Me.Button_Prervat = New System.Windows.Forms.Button()
        Me.Button_Start = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Combo_VersiaCAD = New System.Windows.Forms.ComboBox()
        Me.Combo_NomerAutoCAD = New System.Windows.Forms.ComboBox()
        Me.TXT_VersiaCAD = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.TXT_NomerSeparator = New System.Windows.Forms.Label()
        Me.Text_NomerViborZapusk = New System.Windows.Forms.TextBox()
        Me.Option_ViborZapuskPoNomeru = New System.Windows.Forms.RadioButton()
        Me.Option_ViborZapusk = New System.Windows.Forms.RadioButton()
        Me.Combo_ViborZapusk = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Check_TablStart = New System.Windows.Forms.CheckBox()
        Me.TXT_TablStart = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.MSGCadNotOpen = New System.Windows.Forms.Label()
        Me.MSGOpenCAD = New System.Windows.Forms.Label()
        Me.MSGNotPosibleOpen = New System.Windows.Forms.Label()
        Me.MSGOkOpenCAD = New System.Windows.Forms.Label()
        Me.MSGNotOpenDrawing = New System.Windows.Forms.Label()
        Me.MSGChekNewVersion = New System.Windows.Forms.Label()
        Me.MSGEstNewVersion = New System.Windows.Forms.Label()
        Me.MSGOpenSite = New System.Windows.Forms.Label()
        Me.MSGIsklucheniCopyFile = New System.Windows.Forms.Label()
        Me.MSGNotPosibleOpenFile = New System.Windows.Forms.Label()
        Me.MSGProcessCompleted = New System.Windows.Forms.Label()
        Me.MSGNotFileProcess = New System.Windows.Forms.Label()
        Me.MSGProcessPrervan = New System.Windows.Forms.Label()
        Me.MSGSaveListFile = New System.Windows.Forms.Label()
        Me.MSGOpenListFile = New System.Windows.Forms.Label()
        Me.MSGprochitano = New System.Windows.Forms.Label()
        Me.MSGNetFileScript = New System.Windows.Forms.Label()
        Me.MSGNetRunComand = New System.Windows.Forms.Label()
        Me.MSGNetVsehRun = New System.Windows.Forms.Label()
        Me.MSGSozdatProfil = New System.Windows.Forms.Label()
        Me.MSGInterNameProfil = New System.Windows.Forms.Label()
        Me.MSGNoDeleteProfil = New System.Windows.Forms.Label()
        Me.MSGDeleteProfil = New System.Windows.Forms.Label()
        Me.MSGZamenitProfil = New System.Windows.Forms.Label()
        Me.MSGNotFoundFolderLog = New System.Windows.Forms.Label()
        Me.TXT_TablTolkoName = New System.Windows.Forms.Label()
        Me.Tablica = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Button_OpenFolderLog = New System.Windows.Forms.Button()
        Me.Button_GetFolderLog = New System.Windows.Forms.Button()
        Me.Check_LogFolder = New System.Windows.Forms.CheckBox()
        Me.Text_LogFolder = New System.Windows.Forms.TextBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Button_OtmetitInversia = New System.Windows.Forms.Button()
        Me.Button_NeOtmetitVse = New System.Windows.Forms.Button()
        Me.Button_OtmetitVse = New System.Windows.Forms.Button()
        Me.Option_RunOnlyNoCheckFiles = New System.Windows.Forms.RadioButton()
        Me.Option_RunAllFiles = New System.Windows.Forms.RadioButton()
        Me.ImportMenu = New System.Windows.Forms.MenuStrip()
        Me.MnuOption = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLang = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLangCombo = New System.Windows.Forms.ToolStripComboBox()
        Me.MnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuProfilCombo = New System.Windows.Forms.ToolStripComboBox()
        Me.MnuProfil = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuProfilAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuProfilDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuSaveOknoPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Group_KnopkiTablici.SuspendLayout()
        Me.TabViborImport.SuspendLayout()
        Me.TabPageLisp.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Group_PutLispFile3.SuspendLayout()
        Me.Group_PutLispFile2.SuspendLayout()
        Me.Group_PutLispFile1.SuspendLayout()
        Me.TabPageScript.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Group_PutScriptFile3.SuspendLayout()
        Me.Group_PutScriptFile2.SuspendLayout()
        Me.Group_PutScriptFile1.SuspendLayout()
        Me.TabPageCommands.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Group_TextComm3.SuspendLayout()
        Me.Group_TextComm2.SuspendLayout()
        Me.Group_TextComm1.SuspendLayout()
        Me.Group_Save.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.ImportMenu.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'BottomToolStripPanel
        '
        resources.ApplyResources(Me.BottomToolStripPanel, "BottomToolStripPanel")
        Me.BottomToolStripPanel.Name = "BottomToolStripPanel"
        Me.BottomToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.BottomToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ToolTip1.SetToolTip(Me.BottomToolStripPanel, resources.GetString("BottomToolStripPanel.ToolTip"))
        '
        'RightToolStripPanel
        '
        resources.ApplyResources(Me.RightToolStripPanel, "RightToolStripPanel")
        Me.RightToolStripPanel.Name = "RightToolStripPanel"
        Me.RightToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RightToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ToolTip1.SetToolTip(Me.RightToolStripPanel, resources.GetString("RightToolStripPanel.ToolTip"))
        '
        'LeftToolStripPanel
        '
        resources.ApplyResources(Me.LeftToolStripPanel, "LeftToolStripPanel")
        Me.LeftToolStripPanel.Name = "LeftToolStripPanel"
        Me.LeftToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.LeftToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ToolTip1.SetToolTip(Me.LeftToolStripPanel, resources.GetString("LeftToolStripPanel.ToolTip"))
        '
        'ContentPanel
        '
        resources.ApplyResources(Me.ContentPanel, "ContentPanel")
        Me.ToolTip1.SetToolTip(Me.ContentPanel, resources.GetString("ContentPanel.ToolTip"))
        '
        'FileProgress
        '
        resources.ApplyResources(Me.FileProgress, "FileProgress")
        Me.FileProgress.Name = "FileProgress"
        Me.ToolTip1.SetToolTip(Me.FileProgress, resources.GetString("FileProgress.ToolTip"))
        '
        'Group_KnopkiTablici
        '
        resources.ApplyResources(Me.Group_KnopkiTablici, "Group_KnopkiTablici")
        Me.Group_KnopkiTablici.Controls.Add(Me.Button_SaveSpisokFile)
        Me.Group_KnopkiTablici.Controls.Add(Me.Button_OpenSpisokFile)
        Me.Group_KnopkiTablici.Controls.Add(Me.Button_DownStroka)
        Me.Group_KnopkiTablici.Controls.Add(Me.Button_DeleteStroka)
        Me.Group_KnopkiTablici.Controls.Add(Me.Button_FUpStroka)
        Me.Group_KnopkiTablici.Controls.Add(Me.Button_UpStroka)
        Me.Group_KnopkiTablici.Controls.Add(Me.Button_FDownStroka)
        Me.Group_KnopkiTablici.Name = "Group_KnopkiTablici"
        Me.Group_KnopkiTablici.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Group_KnopkiTablici, resources.GetString("Group_KnopkiTablici.ToolTip"))
        '
        'Button_SaveSpisokFile
        '
        resources.ApplyResources(Me.Button_SaveSpisokFile, "Button_SaveSpisokFile")
        Me.Button_SaveSpisokFile.BackColor = System.Drawing.SystemColors.Control
        Me.Button_SaveSpisokFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_SaveSpisokFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_SaveSpisokFile.Name = "Button_SaveSpisokFile"
        Me.Button_SaveSpisokFile.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button_SaveSpisokFile, resources.GetString("Button_SaveSpisokFile.ToolTip"))
        Me.Button_SaveSpisokFile.UseVisualStyleBackColor = False
        '
        'Button_OpenSpisokFile
        '
        resources.ApplyResources(Me.Button_OpenSpisokFile, "Button_OpenSpisokFile")
        Me.Button_OpenSpisokFile.BackColor = System.Drawing.SystemColors.Control
        Me.Button_OpenSpisokFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_OpenSpisokFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_OpenSpisokFile.Name = "Button_OpenSpisokFile"
        Me.Button_OpenSpisokFile.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button_OpenSpisokFile, resources.GetString("Button_OpenSpisokFile.ToolTip"))
        Me.Button_OpenSpisokFile.UseVisualStyleBackColor = False
        '
        'Button_DownStroka
        '
        resources.ApplyResources(Me.Button_DownStroka, "Button_DownStroka")
        Me.Button_DownStroka.Name = "Button_DownStroka"
        Me.ToolTip1.SetToolTip(Me.Button_DownStroka, resources.GetString("Button_DownStroka.ToolTip"))
        Me.Button_DownStroka.UseVisualStyleBackColor = True
        '
        'Button_DeleteStroka
        '
        resources.ApplyResources(Me.Button_DeleteStroka, "Button_DeleteStroka")
        Me.Button_DeleteStroka.BackColor = System.Drawing.SystemColors.Control
        Me.Button_DeleteStroka.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Button_DeleteStroka.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_DeleteStroka.Name = "Button_DeleteStroka"
        Me.ToolTip1.SetToolTip(Me.Button_DeleteStroka, resources.GetString("Button_DeleteStroka.ToolTip"))
        Me.Button_DeleteStroka.UseVisualStyleBackColor = False
        '
        'Button_FUpStroka
        '
        resources.ApplyResources(Me.Button_FUpStroka, "Button_FUpStroka")
        Me.Button_FUpStroka.Name = "Button_FUpStroka"
        Me.ToolTip1.SetToolTip(Me.Button_FUpStroka, resources.GetString("Button_FUpStroka.ToolTip"))
        Me.Button_FUpStroka.UseVisualStyleBackColor = True
        '
        'Button_UpStroka
        '
        resources.ApplyResources(Me.Button_UpStroka, "Button_UpStroka")
        Me.Button_UpStroka.Name = "Button_UpStroka"
        Me.ToolTip1.SetToolTip(Me.Button_UpStroka, resources.GetString("Button_UpStroka.ToolTip"))
        Me.Button_UpStroka.UseVisualStyleBackColor = True
        '
        'Button_FDownStroka
        '
        resources.ApplyResources(Me.Button_FDownStroka, "Button_FDownStroka")
        Me.Button_FDownStroka.Name = "Button_FDownStroka"
        Me.ToolTip1.SetToolTip(Me.Button_FDownStroka, resources.GetString("Button_FDownStroka.ToolTip"))
        Me.Button_FDownStroka.UseVisualStyleBackColor = True
        '
        'Check_VlozeniiPapki
        '
        resources.ApplyResources(Me.Check_VlozeniiPapki, "Check_VlozeniiPapki")
        Me.Check_VlozeniiPapki.BackColor = System.Drawing.SystemColors.Control
        Me.Check_VlozeniiPapki.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check_VlozeniiPapki.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check_VlozeniiPapki.Name = "Check_VlozeniiPapki"
        Me.ToolTip1.SetToolTip(Me.Check_VlozeniiPapki, resources.GetString("Check_VlozeniiPapki.ToolTip"))
        Me.Check_VlozeniiPapki.UseVisualStyleBackColor = False
        '
        'Button_DeleteAll
        '
        resources.ApplyResources(Me.Button_DeleteAll, "Button_DeleteAll")
        Me.Button_DeleteAll.BackColor = System.Drawing.SystemColors.Control
        Me.Button_DeleteAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_DeleteAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_DeleteAll.Name = "Button_DeleteAll"
        Me.ToolTip1.SetToolTip(Me.Button_DeleteAll, resources.GetString("Button_DeleteAll.ToolTip"))
        Me.Button_DeleteAll.UseVisualStyleBackColor = False
        '
        'Button_DobavitPapku
        '
        resources.ApplyResources(Me.Button_DobavitPapku, "Button_DobavitPapku")
        Me.Button_DobavitPapku.BackColor = System.Drawing.SystemColors.Control
        Me.Button_DobavitPapku.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_DobavitPapku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_DobavitPapku.Name = "Button_DobavitPapku"
        Me.ToolTip1.SetToolTip(Me.Button_DobavitPapku, resources.GetString("Button_DobavitPapku.ToolTip"))
        Me.Button_DobavitPapku.UseVisualStyleBackColor = False
        '
        'Button_VibratFaili
        '
        resources.ApplyResources(Me.Button_VibratFaili, "Button_VibratFaili")
        Me.Button_VibratFaili.BackColor = System.Drawing.SystemColors.Control
        Me.Button_VibratFaili.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_VibratFaili.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_VibratFaili.Name = "Button_VibratFaili"
        Me.ToolTip1.SetToolTip(Me.Button_VibratFaili, resources.GetString("Button_VibratFaili.ToolTip"))
        Me.Button_VibratFaili.UseVisualStyleBackColor = False
        '
        'TXT_TablNomer
        '
        resources.ApplyResources(Me.TXT_TablNomer, "TXT_TablNomer")
        Me.TXT_TablNomer.BackColor = System.Drawing.SystemColors.Control
        Me.TXT_TablNomer.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_TablNomer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TXT_TablNomer.Name = "TXT_TablNomer"
        Me.ToolTip1.SetToolTip(Me.TXT_TablNomer, resources.GetString("TXT_TablNomer.ToolTip"))
        '
        'TXT_TablPut
        '
        resources.ApplyResources(Me.TXT_TablPut, "TXT_TablPut")
        Me.TXT_TablPut.BackColor = System.Drawing.SystemColors.Control
        Me.TXT_TablPut.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_TablPut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TXT_TablPut.Name = "TXT_TablPut"
        Me.ToolTip1.SetToolTip(Me.TXT_TablPut, resources.GetString("TXT_TablPut.ToolTip"))
        '
        'TXT_TablName
        '
        resources.ApplyResources(Me.TXT_TablName, "TXT_TablName")
        Me.TXT_TablName.BackColor = System.Drawing.SystemColors.Control
        Me.TXT_TablName.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_TablName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TXT_TablName.Name = "TXT_TablName"
        Me.ToolTip1.SetToolTip(Me.TXT_TablName, resources.GetString("TXT_TablName.ToolTip"))
        '
        'TabViborImport
        '
        resources.ApplyResources(Me.TabViborImport, "TabViborImport")
        Me.TabViborImport.Controls.Add(Me.TabPageLisp)
        Me.TabViborImport.Controls.Add(Me.TabPageScript)
        Me.TabViborImport.Controls.Add(Me.TabPageCommands)
        Me.TabViborImport.Name = "TabViborImport"
        Me.TabViborImport.SelectedIndex = 0
        Me.ToolTip1.SetToolTip(Me.TabViborImport, resources.GetString("TabViborImport.ToolTip"))
        '
        'TabPageLisp
        '
        resources.ApplyResources(Me.TabPageLisp, "TabPageLisp")
        Me.TabPageLisp.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageLisp.Controls.Add(Me.Panel7)
        Me.TabPageLisp.Name = "TabPageLisp"
        Me.ToolTip1.SetToolTip(Me.TabPageLisp, resources.GetString("TabPageLisp.ToolTip"))
        '
        'Panel7
        '
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.Controls.Add(Me.Check_LispNomer3)
        Me.Panel7.Controls.Add(Me.Check_LispNomer2)
        Me.Panel7.Controls.Add(Me.Group_PutLispFile3)
        Me.Panel7.Controls.Add(Me.Group_PutLispFile2)
        Me.Panel7.Controls.Add(Me.Check_LispNomer1)
        Me.Panel7.Controls.Add(Me.Group_PutLispFile1)
        Me.Panel7.Name = "Panel7"
        Me.ToolTip1.SetToolTip(Me.Panel7, resources.GetString("Panel7.ToolTip"))
        '
        'Check_LispNomer3
        '
        resources.ApplyResources(Me.Check_LispNomer3, "Check_LispNomer3")
        Me.Check_LispNomer3.Name = "Check_LispNomer3"
        Me.ToolTip1.SetToolTip(Me.Check_LispNomer3, resources.GetString("Check_LispNomer3.ToolTip"))
        Me.Check_LispNomer3.UseVisualStyleBackColor = True
        '
        'Check_LispNomer2
        '
        resources.ApplyResources(Me.Check_LispNomer2, "Check_LispNomer2")
        Me.Check_LispNomer2.Name = "Check_LispNomer2"
        Me.ToolTip1.SetToolTip(Me.Check_LispNomer2, resources.GetString("Check_LispNomer2.ToolTip"))
        Me.Check_LispNomer2.UseVisualStyleBackColor = True
        '
        'Group_PutLispFile3
        '
        resources.ApplyResources(Me.Group_PutLispFile3, "Group_PutLispFile3")
        Me.Group_PutLispFile3.Controls.Add(Me.Text_CommandStartLisp3)
        Me.Group_PutLispFile3.Controls.Add(Me.Button_GetFileLisp3)
        Me.Group_PutLispFile3.Controls.Add(Me.TXT_CommandStartLisp3)
        Me.Group_PutLispFile3.Controls.Add(Me.Text_PutLispFile3)
        Me.Group_PutLispFile3.Name = "Group_PutLispFile3"
        Me.Group_PutLispFile3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Group_PutLispFile3, resources.GetString("Group_PutLispFile3.ToolTip"))
        '
        'Text_CommandStartLisp3
        '
        resources.ApplyResources(Me.Text_CommandStartLisp3, "Text_CommandStartLisp3")
        Me.Text_CommandStartLisp3.Name = "Text_CommandStartLisp3"
        Me.ToolTip1.SetToolTip(Me.Text_CommandStartLisp3, resources.GetString("Text_CommandStartLisp3.ToolTip"))
        '
        'Button_GetFileLisp3
        '
        resources.ApplyResources(Me.Button_GetFileLisp3, "Button_GetFileLisp3")
        Me.Button_GetFileLisp3.BackColor = System.Drawing.SystemColors.Control
        Me.Button_GetFileLisp3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_GetFileLisp3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_GetFileLisp3.Name = "Button_GetFileLisp3"
        Me.ToolTip1.SetToolTip(Me.Button_GetFileLisp3, resources.GetString("Button_GetFileLisp3.ToolTip"))
        Me.Button_GetFileLisp3.UseVisualStyleBackColor = False
        '
        'TXT_CommandStartLisp3
        '
        resources.ApplyResources(Me.TXT_CommandStartLisp3, "TXT_CommandStartLisp3")
        Me.TXT_CommandStartLisp3.Name = "TXT_CommandStartLisp3"
        Me.ToolTip1.SetToolTip(Me.TXT_CommandStartLisp3, resources.GetString("TXT_CommandStartLisp3.ToolTip"))
        '
        'Text_PutLispFile3
        '
        resources.ApplyResources(Me.Text_PutLispFile3, "Text_PutLispFile3")
        Me.Text_PutLispFile3.Name = "Text_PutLispFile3"
        Me.ToolTip1.SetToolTip(Me.Text_PutLispFile3, resources.GetString("Text_PutLispFile3.ToolTip"))
        '
        'Group_PutLispFile2
        '
        resources.ApplyResources(Me.Group_PutLispFile2, "Group_PutLispFile2")
        Me.Group_PutLispFile2.Controls.Add(Me.Text_CommandStartLisp2)
        Me.Group_PutLispFile2.Controls.Add(Me.Button_GetFileLisp2)
        Me.Group_PutLispFile2.Controls.Add(Me.TXT_CommandStartLisp2)
        Me.Group_PutLispFile2.Controls.Add(Me.Text_PutLispFile2)
        Me.Group_PutLispFile2.Name = "Group_PutLispFile2"
        Me.Group_PutLispFile2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Group_PutLispFile2, resources.GetString("Group_PutLispFile2.ToolTip"))
        '
        'Text_CommandStartLisp2
        '
        resources.ApplyResources(Me.Text_CommandStartLisp2, "Text_CommandStartLisp2")
        Me.Text_CommandStartLisp2.Name = "Text_CommandStartLisp2"
        Me.ToolTip1.SetToolTip(Me.Text_CommandStartLisp2, resources.GetString("Text_CommandStartLisp2.ToolTip"))
        '
        'Button_GetFileLisp2
        '
        resources.ApplyResources(Me.Button_GetFileLisp2, "Button_GetFileLisp2")
        Me.Button_GetFileLisp2.BackColor = System.Drawing.SystemColors.Control
        Me.Button_GetFileLisp2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_GetFileLisp2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_GetFileLisp2.Name = "Button_GetFileLisp2"
        Me.ToolTip1.SetToolTip(Me.Button_GetFileLisp2, resources.GetString("Button_GetFileLisp2.ToolTip"))
        Me.Button_GetFileLisp2.UseVisualStyleBackColor = False
        '
        'TXT_CommandStartLisp2
        '
        resources.ApplyResources(Me.TXT_CommandStartLisp2, "TXT_CommandStartLisp2")
        Me.TXT_CommandStartLisp2.Name = "TXT_CommandStartLisp2"
        Me.ToolTip1.SetToolTip(Me.TXT_CommandStartLisp2, resources.GetString("TXT_CommandStartLisp2.ToolTip"))
        '
        'Text_PutLispFile2
        '
        resources.ApplyResources(Me.Text_PutLispFile2, "Text_PutLispFile2")
        Me.Text_PutLispFile2.Name = "Text_PutLispFile2"
        Me.ToolTip1.SetToolTip(Me.Text_PutLispFile2, resources.GetString("Text_PutLispFile2.ToolTip"))
        '
        'Check_LispNomer1
        '
        resources.ApplyResources(Me.Check_LispNomer1, "Check_LispNomer1")
        Me.Check_LispNomer1.Name = "Check_LispNomer1"
        Me.ToolTip1.SetToolTip(Me.Check_LispNomer1, resources.GetString("Check_LispNomer1.ToolTip"))
        Me.Check_LispNomer1.UseVisualStyleBackColor = True
        '
        'Group_PutLispFile1
        '
        resources.ApplyResources(Me.Group_PutLispFile1, "Group_PutLispFile1")
        Me.Group_PutLispFile1.Controls.Add(Me.Text_CommandStartLisp1)
        Me.Group_PutLispFile1.Controls.Add(Me.Button_GetFileLisp1)
        Me.Group_PutLispFile1.Controls.Add(Me.TXT_CommandStartLisp1)
        Me.Group_PutLispFile1.Controls.Add(Me.Text_PutLispFile1)
        Me.Group_PutLispFile1.Name = "Group_PutLispFile1"
        Me.Group_PutLispFile1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Group_PutLispFile1, resources.GetString("Group_PutLispFile1.ToolTip"))
        '
        'Text_CommandStartLisp1
        '
        resources.ApplyResources(Me.Text_CommandStartLisp1, "Text_CommandStartLisp1")
        Me.Text_CommandStartLisp1.Name = "Text_CommandStartLisp1"
        Me.ToolTip1.SetToolTip(Me.Text_CommandStartLisp1, resources.GetString("Text_CommandStartLisp1.ToolTip"))
        '
        'Button_GetFileLisp1
        '
        resources.ApplyResources(Me.Button_GetFileLisp1, "Button_GetFileLisp1")
        Me.Button_GetFileLisp1.BackColor = System.Drawing.SystemColors.Control
        Me.Button_GetFileLisp1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_GetFileLisp1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_GetFileLisp1.Name = "Button_GetFileLisp1"
        Me.ToolTip1.SetToolTip(Me.Button_GetFileLisp1, resources.GetString("Button_GetFileLisp1.ToolTip"))
        Me.Button_GetFileLisp1.UseVisualStyleBackColor = False
        '
        'TXT_CommandStartLisp1
        '
        resources.ApplyResources(Me.TXT_CommandStartLisp1, "TXT_CommandStartLisp1")
        Me.TXT_CommandStartLisp1.Name = "TXT_CommandStartLisp1"
        Me.ToolTip1.SetToolTip(Me.TXT_CommandStartLisp1, resources.GetString("TXT_CommandStartLisp1.ToolTip"))
        '
        'Text_PutLispFile1
        '
        resources.ApplyResources(Me.Text_PutLispFile1, "Text_PutLispFile1")
        Me.Text_PutLispFile1.Name = "Text_PutLispFile1"
        Me.ToolTip1.SetToolTip(Me.Text_PutLispFile1, resources.GetString("Text_PutLispFile1.ToolTip"))
        '
        'TabPageScript
        '
        resources.ApplyResources(Me.TabPageScript, "TabPageScript")
        Me.TabPageScript.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageScript.Controls.Add(Me.Panel9)
        Me.TabPageScript.Name = "TabPageScript"
        Me.ToolTip1.SetToolTip(Me.TabPageScript, resources.GetString("TabPageScript.ToolTip"))
        '
        'Panel9
        '
        resources.ApplyResources(Me.Panel9, "Panel9")
        Me.Panel9.Controls.Add(Me.Check_ScriptNomer3)
        Me.Panel9.Controls.Add(Me.Check_ScriptNomer2)
        Me.Panel9.Controls.Add(Me.Group_PutScriptFile3)
        Me.Panel9.Controls.Add(Me.Group_PutScriptFile2)
        Me.Panel9.Controls.Add(Me.Check_ScriptNomer1)
        Me.Panel9.Controls.Add(Me.Group_PutScriptFile1)
        Me.Panel9.Name = "Panel9"
        Me.ToolTip1.SetToolTip(Me.Panel9, resources.GetString("Panel9.ToolTip"))
        '
        'Check_ScriptNomer3
        '
        resources.ApplyResources(Me.Check_ScriptNomer3, "Check_ScriptNomer3")
        Me.Check_ScriptNomer3.Name = "Check_ScriptNomer3"
        Me.ToolTip1.SetToolTip(Me.Check_ScriptNomer3, resources.GetString("Check_ScriptNomer3.ToolTip"))
        Me.Check_ScriptNomer3.UseVisualStyleBackColor = True
        '
        'Check_ScriptNomer2
        '
        resources.ApplyResources(Me.Check_ScriptNomer2, "Check_ScriptNomer2")
        Me.Check_ScriptNomer2.Name = "Check_ScriptNomer2"
        Me.ToolTip1.SetToolTip(Me.Check_ScriptNomer2, resources.GetString("Check_ScriptNomer2.ToolTip"))
        Me.Check_ScriptNomer2.UseVisualStyleBackColor = True
        '
        'Group_PutScriptFile3
        '
        resources.ApplyResources(Me.Group_PutScriptFile3, "Group_PutScriptFile3")
        Me.Group_PutScriptFile3.Controls.Add(Me.Button_GetFileScript3)
        Me.Group_PutScriptFile3.Controls.Add(Me.Text_PutScriptFile3)
        Me.Group_PutScriptFile3.Name = "Group_PutScriptFile3"
        Me.Group_PutScriptFile3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Group_PutScriptFile3, resources.GetString("Group_PutScriptFile3.ToolTip"))
        '
        'Button_GetFileScript3
        '
        resources.ApplyResources(Me.Button_GetFileScript3, "Button_GetFileScript3")
        Me.Button_GetFileScript3.BackColor = System.Drawing.SystemColors.Control
        Me.Button_GetFileScript3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_GetFileScript3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_GetFileScript3.Name = "Button_GetFileScript3"
        Me.ToolTip1.SetToolTip(Me.Button_GetFileScript3, resources.GetString("Button_GetFileScript3.ToolTip"))
        Me.Button_GetFileScript3.UseVisualStyleBackColor = False
        '
        'Text_PutScriptFile3
        '
        resources.ApplyResources(Me.Text_PutScriptFile3, "Text_PutScriptFile3")
        Me.Text_PutScriptFile3.Name = "Text_PutScriptFile3"
        Me.ToolTip1.SetToolTip(Me.Text_PutScriptFile3, resources.GetString("Text_PutScriptFile3.ToolTip"))
        '
        'Group_PutScriptFile2
        '
        resources.ApplyResources(Me.Group_PutScriptFile2, "Group_PutScriptFile2")
        Me.Group_PutScriptFile2.Controls.Add(Me.Button_GetFileScript2)
        Me.Group_PutScriptFile2.Controls.Add(Me.Text_PutScriptFile2)
        Me.Group_PutScriptFile2.Name = "Group_PutScriptFile2"
        Me.Group_PutScriptFile2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Group_PutScriptFile2, resources.GetString("Group_PutScriptFile2.ToolTip"))
        '
        'Button_GetFileScript2
        '
        resources.ApplyResources(Me.Button_GetFileScript2, "Button_GetFileScript2")
        Me.Button_GetFileScript2.BackColor = System.Drawing.SystemColors.Control
        Me.Button_GetFileScript2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_GetFileScript2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_GetFileScript2.Name = "Button_GetFileScript2"
        Me.ToolTip1.SetToolTip(Me.Button_GetFileScript2, resources.GetString("Button_GetFileScript2.ToolTip"))
        Me.Button_GetFileScript2.UseVisualStyleBackColor = False
        '
        'Text_PutScriptFile2
        '
        resources.ApplyResources(Me.Text_PutScriptFile2, "Text_PutScriptFile2")
        Me.Text_PutScriptFile2.Name = "Text_PutScriptFile2"
        Me.ToolTip1.SetToolTip(Me.Text_PutScriptFile2, resources.GetString("Text_PutScriptFile2.ToolTip"))
        '
        'Check_ScriptNomer1
        '
        resources.ApplyResources(Me.Check_ScriptNomer1, "Check_ScriptNomer1")
        Me.Check_ScriptNomer1.Name = "Check_ScriptNomer1"
        Me.ToolTip1.SetToolTip(Me.Check_ScriptNomer1, resources.GetString("Check_ScriptNomer1.ToolTip"))
        Me.Check_ScriptNomer1.UseVisualStyleBackColor = True
        '
        'Group_PutScriptFile1
        '
        resources.ApplyResources(Me.Group_PutScriptFile1, "Group_PutScriptFile1")
        Me.Group_PutScriptFile1.Controls.Add(Me.Button_GetFileScript1)
        Me.Group_PutScriptFile1.Controls.Add(Me.Text_PutScriptFile1)
        Me.Group_PutScriptFile1.Name = "Group_PutScriptFile1"
        Me.Group_PutScriptFile1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Group_PutScriptFile1, resources.GetString("Group_PutScriptFile1.ToolTip"))
        '
        'Button_GetFileScript1
        '
        resources.ApplyResources(Me.Button_GetFileScript1, "Button_GetFileScript1")
        Me.Button_GetFileScript1.BackColor = System.Drawing.SystemColors.Control
        Me.Button_GetFileScript1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_GetFileScript1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_GetFileScript1.Name = "Button_GetFileScript1"
        Me.ToolTip1.SetToolTip(Me.Button_GetFileScript1, resources.GetString("Button_GetFileScript1.ToolTip"))
        Me.Button_GetFileScript1.UseVisualStyleBackColor = False
        '
        'Text_PutScriptFile1
        '
        resources.ApplyResources(Me.Text_PutScriptFile1, "Text_PutScriptFile1")
        Me.Text_PutScriptFile1.Name = "Text_PutScriptFile1"
        Me.ToolTip1.SetToolTip(Me.Text_PutScriptFile1, resources.GetString("Text_PutScriptFile1.ToolTip"))
        '
        'TabPageCommands
        '
        resources.ApplyResources(Me.TabPageCommands, "TabPageCommands")
        Me.TabPageCommands.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageCommands.Controls.Add(Me.Panel8)
        Me.TabPageCommands.Name = "TabPageCommands"
        Me.ToolTip1.SetToolTip(Me.TabPageCommands, resources.GetString("TabPageCommands.ToolTip"))
        '
        'Panel8
        '
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.Controls.Add(Me.Check_CommandNomer3)
        Me.Panel8.Controls.Add(Me.Check_CommandNomer2)
        Me.Panel8.Controls.Add(Me.Group_TextComm3)
        Me.Panel8.Controls.Add(Me.Group_TextComm2)
        Me.Panel8.Controls.Add(Me.Group_TextComm1)
        Me.Panel8.Controls.Add(Me.Check_CommandNomer1)
        Me.Panel8.Name = "Panel8"
        Me.ToolTip1.SetToolTip(Me.Panel8, resources.GetString("Panel8.ToolTip"))
        '
        'Check_CommandNomer3
        '
        resources.ApplyResources(Me.Check_CommandNomer3, "Check_CommandNomer3")
        Me.Check_CommandNomer3.Name = "Check_CommandNomer3"
        Me.ToolTip1.SetToolTip(Me.Check_CommandNomer3, resources.GetString("Check_CommandNomer3.ToolTip"))
        Me.Check_CommandNomer3.UseVisualStyleBackColor = True
        '
        'Check_CommandNomer2
        '
        resources.ApplyResources(Me.Check_CommandNomer2, "Check_CommandNomer2")
        Me.Check_CommandNomer2.Name = "Check_CommandNomer2"
        Me.ToolTip1.SetToolTip(Me.Check_CommandNomer2, resources.GetString("Check_CommandNomer2.ToolTip"))
        Me.Check_CommandNomer2.UseVisualStyleBackColor = True
        '
        'Group_TextComm3
        '
        resources.ApplyResources(Me.Group_TextComm3, "Group_TextComm3")
        Me.Group_TextComm3.Controls.Add(Me.Text_TextComm3)
        Me.Group_TextComm3.Name = "Group_TextComm3"
        Me.Group_TextComm3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Group_TextComm3, resources.GetString("Group_TextComm3.ToolTip"))
        '
        'Text_TextComm3
        '
        resources.ApplyResources(Me.Text_TextComm3, "Text_TextComm3")
        Me.Text_TextComm3.Name = "Text_TextComm3"
        Me.ToolTip1.SetToolTip(Me.Text_TextComm3, resources.GetString("Text_TextComm3.ToolTip"))
        '
        'Group_TextComm2
        '
        resources.ApplyResources(Me.Group_TextComm2, "Group_TextComm2")
        Me.Group_TextComm2.Controls.Add(Me.Text_TextComm2)
        Me.Group_TextComm2.Name = "Group_TextComm2"
        Me.Group_TextComm2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Group_TextComm2, resources.GetString("Group_TextComm2.ToolTip"))
        '
        'Text_TextComm2
        '
        resources.ApplyResources(Me.Text_TextComm2, "Text_TextComm2")
        Me.Text_TextComm2.Name = "Text_TextComm2"
        Me.ToolTip1.SetToolTip(Me.Text_TextComm2, resources.GetString("Text_TextComm2.ToolTip"))
        '
        'Group_TextComm1
        '
        resources.ApplyResources(Me.Group_TextComm1, "Group_TextComm1")
        Me.Group_TextComm1.Controls.Add(Me.Text_TextComm1)
        Me.Group_TextComm1.Name = "Group_TextComm1"
        Me.Group_TextComm1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Group_TextComm1, resources.GetString("Group_TextComm1.ToolTip"))
        '
        'Text_TextComm1
        '
        resources.ApplyResources(Me.Text_TextComm1, "Text_TextComm1")
        Me.Text_TextComm1.Name = "Text_TextComm1"
        Me.ToolTip1.SetToolTip(Me.Text_TextComm1, resources.GetString("Text_TextComm1.ToolTip"))
        '
        'Check_CommandNomer1
        '
        resources.ApplyResources(Me.Check_CommandNomer1, "Check_CommandNomer1")
        Me.Check_CommandNomer1.Name = "Check_CommandNomer1"
        Me.ToolTip1.SetToolTip(Me.Check_CommandNomer1, resources.GetString("Check_CommandNomer1.ToolTip"))
        Me.Check_CommandNomer1.UseVisualStyleBackColor = True
        '
        'MSGNetComandLisp
        '
        resources.ApplyResources(Me.MSGNetComandLisp, "MSGNetComandLisp")
        Me.MSGNetComandLisp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGNetComandLisp.Name = "MSGNetComandLisp"
        Me.ToolTip1.SetToolTip(Me.MSGNetComandLisp, resources.GetString("MSGNetComandLisp.ToolTip"))
        '
        'MSGNetFileLisp
        '
        resources.ApplyResources(Me.MSGNetFileLisp, "MSGNetFileLisp")
        Me.MSGNetFileLisp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGNetFileLisp.Name = "MSGNetFileLisp"
        Me.ToolTip1.SetToolTip(Me.MSGNetFileLisp, resources.GetString("MSGNetFileLisp.ToolTip"))
        '
        'MSGStopAfterClose
        '
        resources.ApplyResources(Me.MSGStopAfterClose, "MSGStopAfterClose")
        Me.MSGStopAfterClose.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGStopAfterClose.Name = "MSGStopAfterClose"
        Me.ToolTip1.SetToolTip(Me.MSGStopAfterClose, resources.GetString("MSGStopAfterClose.ToolTip"))
        '
        'Check_StopCloseFile
        '
        resources.ApplyResources(Me.Check_StopCloseFile, "Check_StopCloseFile")
        Me.Check_StopCloseFile.Name = "Check_StopCloseFile"
        Me.ToolTip1.SetToolTip(Me.Check_StopCloseFile, resources.GetString("Check_StopCloseFile.ToolTip"))
        Me.Check_StopCloseFile.UseVisualStyleBackColor = True
        '
        'Group_Save
        '
        resources.ApplyResources(Me.Group_Save, "Group_Save")
        Me.Group_Save.Controls.Add(Me.Option_SaveZamenitFile)
        Me.Group_Save.Controls.Add(Me.Check_OpenFolderPosleRun)
        Me.Group_Save.Controls.Add(Me.Text_NameNewPapkaSave)
        Me.Group_Save.Controls.Add(Me.Option_SaveRadomSFailom)
        Me.Group_Save.Controls.Add(Me.Combo_SaveVersia)
        Me.Group_Save.Controls.Add(Me.Option_SaveNewPapkaSave)
        Me.Group_Save.Controls.Add(Me.Text_PutPapkaSaveVPapku)
        Me.Group_Save.Controls.Add(Me.Option_SaveVPapku)
        Me.Group_Save.Controls.Add(Me.Button_ViborSaveVPapku)
        Me.Group_Save.Controls.Add(Me.TXT_SaveAsDWGorDXF)
        Me.Group_Save.Name = "Group_Save"
        Me.Group_Save.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Group_Save, resources.GetString("Group_Save.ToolTip"))
        '
        'Option_SaveZamenitFile
        '
        resources.ApplyResources(Me.Option_SaveZamenitFile, "Option_SaveZamenitFile")
        Me.Option_SaveZamenitFile.Name = "Option_SaveZamenitFile"
        Me.ToolTip1.SetToolTip(Me.Option_SaveZamenitFile, resources.GetString("Option_SaveZamenitFile.ToolTip"))
        Me.Option_SaveZamenitFile.UseVisualStyleBackColor = True
        '
        'Check_OpenFolderPosleRun
        '
        resources.ApplyResources(Me.Check_OpenFolderPosleRun, "Check_OpenFolderPosleRun")
        Me.Check_OpenFolderPosleRun.Name = "Check_OpenFolderPosleRun"
        Me.ToolTip1.SetToolTip(Me.Check_OpenFolderPosleRun, resources.GetString("Check_OpenFolderPosleRun.ToolTip"))
        Me.Check_OpenFolderPosleRun.UseVisualStyleBackColor = True
        '
        'Text_NameNewPapkaSave
        '
        resources.ApplyResources(Me.Text_NameNewPapkaSave, "Text_NameNewPapkaSave")
        Me.Text_NameNewPapkaSave.Name = "Text_NameNewPapkaSave"
        Me.ToolTip1.SetToolTip(Me.Text_NameNewPapkaSave, resources.GetString("Text_NameNewPapkaSave.ToolTip"))
        '
        'Option_SaveRadomSFailom
        '
        resources.ApplyResources(Me.Option_SaveRadomSFailom, "Option_SaveRadomSFailom")
        Me.Option_SaveRadomSFailom.BackColor = System.Drawing.SystemColors.Control
        Me.Option_SaveRadomSFailom.Checked = True
        Me.Option_SaveRadomSFailom.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option_SaveRadomSFailom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option_SaveRadomSFailom.Name = "Option_SaveRadomSFailom"
        Me.Option_SaveRadomSFailom.TabStop = True
        Me.ToolTip1.SetToolTip(Me.Option_SaveRadomSFailom, resources.GetString("Option_SaveRadomSFailom.ToolTip"))
        Me.Option_SaveRadomSFailom.UseVisualStyleBackColor = False
        '
        'Combo_SaveVersia
        '
        resources.ApplyResources(Me.Combo_SaveVersia, "Combo_SaveVersia")
        Me.Combo_SaveVersia.BackColor = System.Drawing.SystemColors.Window
        Me.Combo_SaveVersia.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_SaveVersia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_SaveVersia.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_SaveVersia.Items.AddRange(New Object() {resources.GetString("Combo_SaveVersia.Items"), resources.GetString("Combo_SaveVersia.Items1"), resources.GetString("Combo_SaveVersia.Items2"), resources.GetString("Combo_SaveVersia.Items3"), resources.GetString("Combo_SaveVersia.Items4"), resources.GetString("Combo_SaveVersia.Items5"), resources.GetString("Combo_SaveVersia.Items6"), resources.GetString("Combo_SaveVersia.Items7"), resources.GetString("Combo_SaveVersia.Items8"), resources.GetString("Combo_SaveVersia.Items9"), resources.GetString("Combo_SaveVersia.Items10"), resources.GetString("Combo_SaveVersia.Items11"), resources.GetString("Combo_SaveVersia.Items12"), resources.GetString("Combo_SaveVersia.Items13"), resources.GetString("Combo_SaveVersia.Items14"), resources.GetString("Combo_SaveVersia.Items15"), resources.GetString("Combo_SaveVersia.Items16"), resources.GetString("Combo_SaveVersia.Items17"), resources.GetString("Combo_SaveVersia.Items18"), resources.GetString("Combo_SaveVersia.Items19")})
        Me.Combo_SaveVersia.Name = "Combo_SaveVersia"
        Me.ToolTip1.SetToolTip(Me.Combo_SaveVersia, resources.GetString("Combo_SaveVersia.ToolTip"))
        '
        'Option_SaveNewPapkaSave
        '
        resources.ApplyResources(Me.Option_SaveNewPapkaSave, "Option_SaveNewPapkaSave")
        Me.Option_SaveNewPapkaSave.BackColor = System.Drawing.SystemColors.Control
        Me.Option_SaveNewPapkaSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option_SaveNewPapkaSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option_SaveNewPapkaSave.Name = "Option_SaveNewPapkaSave"
        Me.ToolTip1.SetToolTip(Me.Option_SaveNewPapkaSave, resources.GetString("Option_SaveNewPapkaSave.ToolTip"))
        Me.Option_SaveNewPapkaSave.UseVisualStyleBackColor = False
        '
        'Text_PutPapkaSaveVPapku
        '
        resources.ApplyResources(Me.Text_PutPapkaSaveVPapku, "Text_PutPapkaSaveVPapku")
        Me.Text_PutPapkaSaveVPapku.Name = "Text_PutPapkaSaveVPapku"
        Me.ToolTip1.SetToolTip(Me.Text_PutPapkaSaveVPapku, resources.GetString("Text_PutPapkaSaveVPapku.ToolTip"))
        '
        'Option_SaveVPapku
        '
        resources.ApplyResources(Me.Option_SaveVPapku, "Option_SaveVPapku")
        Me.Option_SaveVPapku.BackColor = System.Drawing.SystemColors.Control
        Me.Option_SaveVPapku.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option_SaveVPapku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option_SaveVPapku.Name = "Option_SaveVPapku"
        Me.ToolTip1.SetToolTip(Me.Option_SaveVPapku, resources.GetString("Option_SaveVPapku.ToolTip"))
        Me.Option_SaveVPapku.UseVisualStyleBackColor = False
        '
        'Button_ViborSaveVPapku
        '
        resources.ApplyResources(Me.Button_ViborSaveVPapku, "Button_ViborSaveVPapku")
        Me.Button_ViborSaveVPapku.BackColor = System.Drawing.SystemColors.Control
        Me.Button_ViborSaveVPapku.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_ViborSaveVPapku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_ViborSaveVPapku.Name = "Button_ViborSaveVPapku"
        Me.ToolTip1.SetToolTip(Me.Button_ViborSaveVPapku, resources.GetString("Button_ViborSaveVPapku.ToolTip"))
        Me.Button_ViborSaveVPapku.UseVisualStyleBackColor = False
        '
        'TXT_SaveAsDWGorDXF
        '
        resources.ApplyResources(Me.TXT_SaveAsDWGorDXF, "TXT_SaveAsDWGorDXF")
        Me.TXT_SaveAsDWGorDXF.BackColor = System.Drawing.SystemColors.Control
        Me.TXT_SaveAsDWGorDXF.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_SaveAsDWGorDXF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TXT_SaveAsDWGorDXF.Name = "TXT_SaveAsDWGorDXF"
        Me.ToolTip1.SetToolTip(Me.TXT_SaveAsDWGorDXF, resources.GetString("TXT_SaveAsDWGorDXF.ToolTip"))
        '
        'Check_ClosePosleStart
        '
        resources.ApplyResources(Me.Check_ClosePosleStart, "Check_ClosePosleStart")
        Me.Check_ClosePosleStart.Checked = True
        Me.Check_ClosePosleStart.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_ClosePosleStart.Name = "Check_ClosePosleStart"
        Me.ToolTip1.SetToolTip(Me.Check_ClosePosleStart, resources.GetString("Check_ClosePosleStart.ToolTip"))
        Me.Check_ClosePosleStart.UseVisualStyleBackColor = True
        '
        'Button_Prervat
        '
        resources.ApplyResources(Me.Button_Prervat, "Button_Prervat")
        Me.Button_Prervat.BackColor = System.Drawing.SystemColors.Control
        Me.Button_Prervat.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_Prervat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_Prervat.Name = "Button_Prervat"
        Me.ToolTip1.SetToolTip(Me.Button_Prervat, resources.GetString("Button_Prervat.ToolTip"))
        Me.Button_Prervat.UseVisualStyleBackColor = False
        '
        'Button_Start
        '
        resources.ApplyResources(Me.Button_Start, "Button_Start")
        Me.Button_Start.BackColor = System.Drawing.SystemColors.Control
        Me.Button_Start.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_Start.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_Start.Name = "Button_Start"
        Me.ToolTip1.SetToolTip(Me.Button_Start, resources.GetString("Button_Start.ToolTip"))
        Me.Button_Start.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 0, 1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.ToolTip1.SetToolTip(Me.TableLayoutPanel1, resources.GetString("TableLayoutPanel1.ToolTip"))
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel2.Controls.Add(Me.FileProgress, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel5, 0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.ToolTip1.SetToolTip(Me.TableLayoutPanel2, resources.GetString("TableLayoutPanel2.ToolTip"))
        '
        'Panel5
        '
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Controls.Add(Me.Combo_VersiaCAD)
        Me.Panel5.Controls.Add(Me.Combo_NomerAutoCAD)
        Me.Panel5.Controls.Add(Me.TXT_VersiaCAD)
        Me.Panel5.Name = "Panel5"
        Me.ToolTip1.SetToolTip(Me.Panel5, resources.GetString("Panel5.ToolTip"))
        '
        'Combo_VersiaCAD
        '
        resources.ApplyResources(Me.Combo_VersiaCAD, "Combo_VersiaCAD")
        Me.Combo_VersiaCAD.BackColor = System.Drawing.SystemColors.Window
        Me.Combo_VersiaCAD.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_VersiaCAD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_VersiaCAD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_VersiaCAD.Items.AddRange(New Object() {resources.GetString("Combo_VersiaCAD.Items"), resources.GetString("Combo_VersiaCAD.Items1"), resources.GetString("Combo_VersiaCAD.Items2"), resources.GetString("Combo_VersiaCAD.Items3"), resources.GetString("Combo_VersiaCAD.Items4"), resources.GetString("Combo_VersiaCAD.Items5"), resources.GetString("Combo_VersiaCAD.Items6")})
        Me.Combo_VersiaCAD.Name = "Combo_VersiaCAD"
        Me.ToolTip1.SetToolTip(Me.Combo_VersiaCAD, resources.GetString("Combo_VersiaCAD.ToolTip"))
        '
        'Combo_NomerAutoCAD
        '
        resources.ApplyResources(Me.Combo_NomerAutoCAD, "Combo_NomerAutoCAD")
        Me.Combo_NomerAutoCAD.BackColor = System.Drawing.SystemColors.Window
        Me.Combo_NomerAutoCAD.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_NomerAutoCAD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_NomerAutoCAD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_NomerAutoCAD.Items.AddRange(New Object() {resources.GetString("Combo_NomerAutoCAD.Items"), resources.GetString("Combo_NomerAutoCAD.Items1"), resources.GetString("Combo_NomerAutoCAD.Items2"), resources.GetString("Combo_NomerAutoCAD.Items3"), resources.GetString("Combo_NomerAutoCAD.Items4"), resources.GetString("Combo_NomerAutoCAD.Items5"), resources.GetString("Combo_NomerAutoCAD.Items6"), resources.GetString("Combo_NomerAutoCAD.Items7"), resources.GetString("Combo_NomerAutoCAD.Items8"), resources.GetString("Combo_NomerAutoCAD.Items9"), resources.GetString("Combo_NomerAutoCAD.Items10"), resources.GetString("Combo_NomerAutoCAD.Items11"), resources.GetString("Combo_NomerAutoCAD.Items12"), resources.GetString("Combo_NomerAutoCAD.Items13"), resources.GetString("Combo_NomerAutoCAD.Items14"), resources.GetString("Combo_NomerAutoCAD.Items15"), resources.GetString("Combo_NomerAutoCAD.Items16"), resources.GetString("Combo_NomerAutoCAD.Items17"), resources.GetString("Combo_NomerAutoCAD.Items18"), resources.GetString("Combo_NomerAutoCAD.Items19"), resources.GetString("Combo_NomerAutoCAD.Items20"), resources.GetString("Combo_NomerAutoCAD.Items21"), resources.GetString("Combo_NomerAutoCAD.Items22")})
        Me.Combo_NomerAutoCAD.Name = "Combo_NomerAutoCAD"
        Me.ToolTip1.SetToolTip(Me.Combo_NomerAutoCAD, resources.GetString("Combo_NomerAutoCAD.ToolTip"))
        '
        'TXT_VersiaCAD
        '
        resources.ApplyResources(Me.TXT_VersiaCAD, "TXT_VersiaCAD")
        Me.TXT_VersiaCAD.BackColor = System.Drawing.SystemColors.Control
        Me.TXT_VersiaCAD.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_VersiaCAD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TXT_VersiaCAD.Name = "TXT_VersiaCAD"
        Me.ToolTip1.SetToolTip(Me.TXT_VersiaCAD, resources.GetString("TXT_VersiaCAD.ToolTip"))
        '
        'TableLayoutPanel3
        '
        resources.ApplyResources(Me.TableLayoutPanel3, "TableLayoutPanel3")
        Me.TableLayoutPanel3.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel4, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel5, 1, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.ToolTip1.SetToolTip(Me.TableLayoutPanel3, resources.GetString("TableLayoutPanel3.ToolTip"))
        '
        'TableLayoutPanel4
        '
        resources.ApplyResources(Me.TableLayoutPanel4, "TableLayoutPanel4")
        Me.TableLayoutPanel4.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel4.Controls.Add(Me.TabViborImport, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel1, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel6, 0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.ToolTip1.SetToolTip(Me.TableLayoutPanel4, resources.GetString("TableLayoutPanel4.ToolTip"))
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.Group_Save)
        Me.Panel1.Controls.Add(Me.Check_ClosePosleStart)
        Me.Panel1.Controls.Add(Me.Check_StopCloseFile)
        Me.Panel1.Controls.Add(Me.Button_Prervat)
        Me.Panel1.Controls.Add(Me.Button_Start)
        Me.Panel1.Name = "Panel1"
        Me.ToolTip1.SetToolTip(Me.Panel1, resources.GetString("Panel1.ToolTip"))
        '
        'Panel6
        '
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.Controls.Add(Me.TXT_NomerSeparator)
        Me.Panel6.Controls.Add(Me.Text_NomerViborZapusk)
        Me.Panel6.Controls.Add(Me.Option_ViborZapuskPoNomeru)
        Me.Panel6.Controls.Add(Me.Option_ViborZapusk)
        Me.Panel6.Controls.Add(Me.Combo_ViborZapusk)
        Me.Panel6.Name = "Panel6"
        Me.ToolTip1.SetToolTip(Me.Panel6, resources.GetString("Panel6.ToolTip"))
        '
        'TXT_NomerSeparator
        '
        resources.ApplyResources(Me.TXT_NomerSeparator, "TXT_NomerSeparator")
        Me.TXT_NomerSeparator.Name = "TXT_NomerSeparator"
        Me.ToolTip1.SetToolTip(Me.TXT_NomerSeparator, resources.GetString("TXT_NomerSeparator.ToolTip"))
        '
        'Text_NomerViborZapusk
        '
        resources.ApplyResources(Me.Text_NomerViborZapusk, "Text_NomerViborZapusk")
        Me.Text_NomerViborZapusk.Name = "Text_NomerViborZapusk"
        Me.ToolTip1.SetToolTip(Me.Text_NomerViborZapusk, resources.GetString("Text_NomerViborZapusk.ToolTip"))
        '
        'Option_ViborZapuskPoNomeru
        '
        resources.ApplyResources(Me.Option_ViborZapuskPoNomeru, "Option_ViborZapuskPoNomeru")
        Me.Option_ViborZapuskPoNomeru.Name = "Option_ViborZapuskPoNomeru"
        Me.ToolTip1.SetToolTip(Me.Option_ViborZapuskPoNomeru, resources.GetString("Option_ViborZapuskPoNomeru.ToolTip"))
        Me.Option_ViborZapuskPoNomeru.UseVisualStyleBackColor = True
        '
        'Option_ViborZapusk
        '
        resources.ApplyResources(Me.Option_ViborZapusk, "Option_ViborZapusk")
        Me.Option_ViborZapusk.Checked = True
        Me.Option_ViborZapusk.Name = "Option_ViborZapusk"
        Me.Option_ViborZapusk.TabStop = True
        Me.ToolTip1.SetToolTip(Me.Option_ViborZapusk, resources.GetString("Option_ViborZapusk.ToolTip"))
        Me.Option_ViborZapusk.UseVisualStyleBackColor = True
        '
        'Combo_ViborZapusk
        '
        resources.ApplyResources(Me.Combo_ViborZapusk, "Combo_ViborZapusk")
        Me.Combo_ViborZapusk.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_ViborZapusk.FormattingEnabled = True
        Me.Combo_ViborZapusk.Items.AddRange(New Object() {resources.GetString("Combo_ViborZapusk.Items"), resources.GetString("Combo_ViborZapusk.Items1"), resources.GetString("Combo_ViborZapusk.Items2"), resources.GetString("Combo_ViborZapusk.Items3"), resources.GetString("Combo_ViborZapusk.Items4"), resources.GetString("Combo_ViborZapusk.Items5"), resources.GetString("Combo_ViborZapusk.Items6"), resources.GetString("Combo_ViborZapusk.Items7"), resources.GetString("Combo_ViborZapusk.Items8"), resources.GetString("Combo_ViborZapusk.Items9"), resources.GetString("Combo_ViborZapusk.Items10"), resources.GetString("Combo_ViborZapusk.Items11"), resources.GetString("Combo_ViborZapusk.Items12"), resources.GetString("Combo_ViborZapusk.Items13"), resources.GetString("Combo_ViborZapusk.Items14")})
        Me.Combo_ViborZapusk.Name = "Combo_ViborZapusk"
        Me.ToolTip1.SetToolTip(Me.Combo_ViborZapusk, resources.GetString("Combo_ViborZapusk.ToolTip"))
        '
        'TableLayoutPanel5
        '
        resources.ApplyResources(Me.TableLayoutPanel5, "TableLayoutPanel5")
        Me.TableLayoutPanel5.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel5.Controls.Add(Me.Panel2, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Panel3, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Panel10, 0, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.Panel11, 0, 2)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.ToolTip1.SetToolTip(Me.TableLayoutPanel5, resources.GetString("TableLayoutPanel5.ToolTip"))
        '
        'Panel2
        '
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Controls.Add(Me.Check_VlozeniiPapki)
        Me.Panel2.Controls.Add(Me.Button_DeleteAll)
        Me.Panel2.Controls.Add(Me.Button_DobavitPapku)
        Me.Panel2.Controls.Add(Me.Button_VibratFaili)
        Me.Panel2.Controls.Add(Me.Group_KnopkiTablici)
        Me.Panel2.Name = "Panel2"
        Me.ToolTip1.SetToolTip(Me.Panel2, resources.GetString("Panel2.ToolTip"))
        '
        'Panel3
        '
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Controls.Add(Me.Check_TablStart)
        Me.Panel3.Controls.Add(Me.TXT_TablStart)
        Me.Panel3.Controls.Add(Me.FlowLayoutPanel2)
        Me.Panel3.Controls.Add(Me.TXT_TablTolkoName)
        Me.Panel3.Controls.Add(Me.TXT_TablNomer)
        Me.Panel3.Controls.Add(Me.TXT_TablPut)
        Me.Panel3.Controls.Add(Me.TXT_TablName)
        Me.Panel3.Controls.Add(Me.Tablica)
        Me.Panel3.Name = "Panel3"
        Me.ToolTip1.SetToolTip(Me.Panel3, resources.GetString("Panel3.ToolTip"))
        '
        'Check_TablStart
        '
        resources.ApplyResources(Me.Check_TablStart, "Check_TablStart")
        Me.Check_TablStart.Name = "Check_TablStart"
        Me.ToolTip1.SetToolTip(Me.Check_TablStart, resources.GetString("Check_TablStart.ToolTip"))
        Me.Check_TablStart.UseVisualStyleBackColor = True
        '
        'TXT_TablStart
        '
        resources.ApplyResources(Me.TXT_TablStart, "TXT_TablStart")
        Me.TXT_TablStart.BackColor = System.Drawing.SystemColors.Control
        Me.TXT_TablStart.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_TablStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TXT_TablStart.Name = "TXT_TablStart"
        Me.ToolTip1.SetToolTip(Me.TXT_TablStart, resources.GetString("TXT_TablStart.ToolTip"))
        '
        'FlowLayoutPanel2
        '
        resources.ApplyResources(Me.FlowLayoutPanel2, "FlowLayoutPanel2")
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGCadNotOpen)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGOpenCAD)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGNotPosibleOpen)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGOkOpenCAD)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGNotOpenDrawing)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGChekNewVersion)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGEstNewVersion)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGOpenSite)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGIsklucheniCopyFile)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGNotPosibleOpenFile)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGProcessCompleted)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGNotFileProcess)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGProcessPrervan)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGSaveListFile)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGOpenListFile)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGprochitano)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGStopAfterClose)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGNetFileLisp)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGNetComandLisp)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGNetFileScript)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGNetRunComand)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGNetVsehRun)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGSozdatProfil)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGInterNameProfil)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGNoDeleteProfil)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGDeleteProfil)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGZamenitProfil)
        Me.FlowLayoutPanel2.Controls.Add(Me.MSGNotFoundFolderLog)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.ToolTip1.SetToolTip(Me.FlowLayoutPanel2, resources.GetString("FlowLayoutPanel2.ToolTip"))
        '
        'MSGCadNotOpen
        '
        resources.ApplyResources(Me.MSGCadNotOpen, "MSGCadNotOpen")
        Me.MSGCadNotOpen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGCadNotOpen.Name = "MSGCadNotOpen"
        Me.ToolTip1.SetToolTip(Me.MSGCadNotOpen, resources.GetString("MSGCadNotOpen.ToolTip"))
        '
        'MSGOpenCAD
        '
        resources.ApplyResources(Me.MSGOpenCAD, "MSGOpenCAD")
        Me.MSGOpenCAD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGOpenCAD.Name = "MSGOpenCAD"
        Me.ToolTip1.SetToolTip(Me.MSGOpenCAD, resources.GetString("MSGOpenCAD.ToolTip"))
        '
        'MSGNotPosibleOpen
        '
        resources.ApplyResources(Me.MSGNotPosibleOpen, "MSGNotPosibleOpen")
        Me.MSGNotPosibleOpen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGNotPosibleOpen.Name = "MSGNotPosibleOpen"
        Me.ToolTip1.SetToolTip(Me.MSGNotPosibleOpen, resources.GetString("MSGNotPosibleOpen.ToolTip"))
        '
        'MSGOkOpenCAD
        '
        resources.ApplyResources(Me.MSGOkOpenCAD, "MSGOkOpenCAD")
        Me.MSGOkOpenCAD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGOkOpenCAD.Name = "MSGOkOpenCAD"
        Me.ToolTip1.SetToolTip(Me.MSGOkOpenCAD, resources.GetString("MSGOkOpenCAD.ToolTip"))
        '
        'MSGNotOpenDrawing
        '
        resources.ApplyResources(Me.MSGNotOpenDrawing, "MSGNotOpenDrawing")
        Me.MSGNotOpenDrawing.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGNotOpenDrawing.Name = "MSGNotOpenDrawing"
        Me.ToolTip1.SetToolTip(Me.MSGNotOpenDrawing, resources.GetString("MSGNotOpenDrawing.ToolTip"))
        '
        'MSGChekNewVersion
        '
        resources.ApplyResources(Me.MSGChekNewVersion, "MSGChekNewVersion")
        Me.MSGChekNewVersion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGChekNewVersion.Name = "MSGChekNewVersion"
        Me.ToolTip1.SetToolTip(Me.MSGChekNewVersion, resources.GetString("MSGChekNewVersion.ToolTip"))
        '
        'MSGEstNewVersion
        '
        resources.ApplyResources(Me.MSGEstNewVersion, "MSGEstNewVersion")
        Me.MSGEstNewVersion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGEstNewVersion.Name = "MSGEstNewVersion"
        Me.ToolTip1.SetToolTip(Me.MSGEstNewVersion, resources.GetString("MSGEstNewVersion.ToolTip"))
        '
        'MSGOpenSite
        '
        resources.ApplyResources(Me.MSGOpenSite, "MSGOpenSite")
        Me.MSGOpenSite.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGOpenSite.Name = "MSGOpenSite"
        Me.ToolTip1.SetToolTip(Me.MSGOpenSite, resources.GetString("MSGOpenSite.ToolTip"))
        '
        'MSGIsklucheniCopyFile
        '
        resources.ApplyResources(Me.MSGIsklucheniCopyFile, "MSGIsklucheniCopyFile")
        Me.MSGIsklucheniCopyFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGIsklucheniCopyFile.Name = "MSGIsklucheniCopyFile"
        Me.ToolTip1.SetToolTip(Me.MSGIsklucheniCopyFile, resources.GetString("MSGIsklucheniCopyFile.ToolTip"))
        '
        'MSGNotPosibleOpenFile
        '
        resources.ApplyResources(Me.MSGNotPosibleOpenFile, "MSGNotPosibleOpenFile")
        Me.MSGNotPosibleOpenFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGNotPosibleOpenFile.Name = "MSGNotPosibleOpenFile"
        Me.ToolTip1.SetToolTip(Me.MSGNotPosibleOpenFile, resources.GetString("MSGNotPosibleOpenFile.ToolTip"))
        '
        'MSGProcessCompleted
        '
        resources.ApplyResources(Me.MSGProcessCompleted, "MSGProcessCompleted")
        Me.MSGProcessCompleted.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGProcessCompleted.Name = "MSGProcessCompleted"
        Me.ToolTip1.SetToolTip(Me.MSGProcessCompleted, resources.GetString("MSGProcessCompleted.ToolTip"))
        '
        'MSGNotFileProcess
        '
        resources.ApplyResources(Me.MSGNotFileProcess, "MSGNotFileProcess")
        Me.MSGNotFileProcess.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGNotFileProcess.Name = "MSGNotFileProcess"
        Me.ToolTip1.SetToolTip(Me.MSGNotFileProcess, resources.GetString("MSGNotFileProcess.ToolTip"))
        '
        'MSGProcessPrervan
        '
        resources.ApplyResources(Me.MSGProcessPrervan, "MSGProcessPrervan")
        Me.MSGProcessPrervan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGProcessPrervan.Name = "MSGProcessPrervan"
        Me.ToolTip1.SetToolTip(Me.MSGProcessPrervan, resources.GetString("MSGProcessPrervan.ToolTip"))
        '
        'MSGSaveListFile
        '
        resources.ApplyResources(Me.MSGSaveListFile, "MSGSaveListFile")
        Me.MSGSaveListFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGSaveListFile.Name = "MSGSaveListFile"
        Me.ToolTip1.SetToolTip(Me.MSGSaveListFile, resources.GetString("MSGSaveListFile.ToolTip"))
        '
        'MSGOpenListFile
        '
        resources.ApplyResources(Me.MSGOpenListFile, "MSGOpenListFile")
        Me.MSGOpenListFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGOpenListFile.Name = "MSGOpenListFile"
        Me.ToolTip1.SetToolTip(Me.MSGOpenListFile, resources.GetString("MSGOpenListFile.ToolTip"))
        '
        'MSGprochitano
        '
        resources.ApplyResources(Me.MSGprochitano, "MSGprochitano")
        Me.MSGprochitano.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGprochitano.Name = "MSGprochitano"
        Me.ToolTip1.SetToolTip(Me.MSGprochitano, resources.GetString("MSGprochitano.ToolTip"))
        '
        'MSGNetFileScript
        '
        resources.ApplyResources(Me.MSGNetFileScript, "MSGNetFileScript")
        Me.MSGNetFileScript.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGNetFileScript.Name = "MSGNetFileScript"
        Me.ToolTip1.SetToolTip(Me.MSGNetFileScript, resources.GetString("MSGNetFileScript.ToolTip"))
        '
        'MSGNetRunComand
        '
        resources.ApplyResources(Me.MSGNetRunComand, "MSGNetRunComand")
        Me.MSGNetRunComand.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGNetRunComand.Name = "MSGNetRunComand"
        Me.ToolTip1.SetToolTip(Me.MSGNetRunComand, resources.GetString("MSGNetRunComand.ToolTip"))
        '
        'MSGNetVsehRun
        '
        resources.ApplyResources(Me.MSGNetVsehRun, "MSGNetVsehRun")
        Me.MSGNetVsehRun.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGNetVsehRun.Name = "MSGNetVsehRun"
        Me.ToolTip1.SetToolTip(Me.MSGNetVsehRun, resources.GetString("MSGNetVsehRun.ToolTip"))
        '
        'MSGSozdatProfil
        '
        resources.ApplyResources(Me.MSGSozdatProfil, "MSGSozdatProfil")
        Me.MSGSozdatProfil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGSozdatProfil.Name = "MSGSozdatProfil"
        Me.ToolTip1.SetToolTip(Me.MSGSozdatProfil, resources.GetString("MSGSozdatProfil.ToolTip"))
        '
        'MSGInterNameProfil
        '
        resources.ApplyResources(Me.MSGInterNameProfil, "MSGInterNameProfil")
        Me.MSGInterNameProfil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGInterNameProfil.Name = "MSGInterNameProfil"
        Me.ToolTip1.SetToolTip(Me.MSGInterNameProfil, resources.GetString("MSGInterNameProfil.ToolTip"))
        '
        'MSGNoDeleteProfil
        '
        resources.ApplyResources(Me.MSGNoDeleteProfil, "MSGNoDeleteProfil")
        Me.MSGNoDeleteProfil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGNoDeleteProfil.Name = "MSGNoDeleteProfil"
        Me.ToolTip1.SetToolTip(Me.MSGNoDeleteProfil, resources.GetString("MSGNoDeleteProfil.ToolTip"))
        '
        'MSGDeleteProfil
        '
        resources.ApplyResources(Me.MSGDeleteProfil, "MSGDeleteProfil")
        Me.MSGDeleteProfil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGDeleteProfil.Name = "MSGDeleteProfil"
        Me.ToolTip1.SetToolTip(Me.MSGDeleteProfil, resources.GetString("MSGDeleteProfil.ToolTip"))
        '
        'MSGZamenitProfil
        '
        resources.ApplyResources(Me.MSGZamenitProfil, "MSGZamenitProfil")
        Me.MSGZamenitProfil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGZamenitProfil.Name = "MSGZamenitProfil"
        Me.ToolTip1.SetToolTip(Me.MSGZamenitProfil, resources.GetString("MSGZamenitProfil.ToolTip"))
        '
        'MSGNotFoundFolderLog
        '
        resources.ApplyResources(Me.MSGNotFoundFolderLog, "MSGNotFoundFolderLog")
        Me.MSGNotFoundFolderLog.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MSGNotFoundFolderLog.Name = "MSGNotFoundFolderLog"
        Me.ToolTip1.SetToolTip(Me.MSGNotFoundFolderLog, resources.GetString("MSGNotFoundFolderLog.ToolTip"))
        '
        'TXT_TablTolkoName
        '
        resources.ApplyResources(Me.TXT_TablTolkoName, "TXT_TablTolkoName")
        Me.TXT_TablTolkoName.BackColor = System.Drawing.SystemColors.Control
        Me.TXT_TablTolkoName.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_TablTolkoName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TXT_TablTolkoName.Name = "TXT_TablTolkoName"
        Me.ToolTip1.SetToolTip(Me.TXT_TablTolkoName, resources.GetString("TXT_TablTolkoName.ToolTip"))
        '
        'Tablica
        '
        resources.ApplyResources(Me.Tablica, "Tablica")
        Me.Tablica.AllowDrop = True
        Me.Tablica.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Tablica.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Tablica.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.Tablica.Name = "Tablica"
        Me.ToolTip1.SetToolTip(Me.Tablica, resources.GetString("Tablica.ToolTip"))
        '
        'Column1
        '
        resources.ApplyResources(Me.Column1, "Column1")
        Me.Column1.Name = "Column1"
        '
        'Panel10
        '
        resources.ApplyResources(Me.Panel10, "Panel10")
        Me.Panel10.Controls.Add(Me.Button_OpenFolderLog)
        Me.Panel10.Controls.Add(Me.Button_GetFolderLog)
        Me.Panel10.Controls.Add(Me.Check_LogFolder)
        Me.Panel10.Controls.Add(Me.Text_LogFolder)
        Me.Panel10.Name = "Panel10"
        Me.ToolTip1.SetToolTip(Me.Panel10, resources.GetString("Panel10.ToolTip"))
        '
        'Button_OpenFolderLog
        '
        resources.ApplyResources(Me.Button_OpenFolderLog, "Button_OpenFolderLog")
        Me.Button_OpenFolderLog.BackColor = System.Drawing.SystemColors.Control
        Me.Button_OpenFolderLog.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_OpenFolderLog.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_OpenFolderLog.Name = "Button_OpenFolderLog"
        Me.Button_OpenFolderLog.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button_OpenFolderLog, resources.GetString("Button_OpenFolderLog.ToolTip"))
        Me.Button_OpenFolderLog.UseVisualStyleBackColor = False
        '
        'Button_GetFolderLog
        '
        resources.ApplyResources(Me.Button_GetFolderLog, "Button_GetFolderLog")
        Me.Button_GetFolderLog.BackColor = System.Drawing.SystemColors.Control
        Me.Button_GetFolderLog.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_GetFolderLog.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_GetFolderLog.Name = "Button_GetFolderLog"
        Me.ToolTip1.SetToolTip(Me.Button_GetFolderLog, resources.GetString("Button_GetFolderLog.ToolTip"))
        Me.Button_GetFolderLog.UseVisualStyleBackColor = False
        '
        'Check_LogFolder
        '
        resources.ApplyResources(Me.Check_LogFolder, "Check_LogFolder")
        Me.Check_LogFolder.Name = "Check_LogFolder"
        Me.ToolTip1.SetToolTip(Me.Check_LogFolder, resources.GetString("Check_LogFolder.ToolTip"))
        Me.Check_LogFolder.UseVisualStyleBackColor = True
        '
        'Text_LogFolder
        '
        resources.ApplyResources(Me.Text_LogFolder, "Text_LogFolder")
        Me.Text_LogFolder.Name = "Text_LogFolder"
        Me.ToolTip1.SetToolTip(Me.Text_LogFolder, resources.GetString("Text_LogFolder.ToolTip"))
        '
        'Panel11
        '
        resources.ApplyResources(Me.Panel11, "Panel11")
        Me.Panel11.Controls.Add(Me.Button_OtmetitInversia)
        Me.Panel11.Controls.Add(Me.Button_NeOtmetitVse)
        Me.Panel11.Controls.Add(Me.Button_OtmetitVse)
        Me.Panel11.Controls.Add(Me.Option_RunOnlyNoCheckFiles)
        Me.Panel11.Controls.Add(Me.Option_RunAllFiles)
        Me.Panel11.Name = "Panel11"
        Me.ToolTip1.SetToolTip(Me.Panel11, resources.GetString("Panel11.ToolTip"))
        '
        'Button_OtmetitInversia
        '
        resources.ApplyResources(Me.Button_OtmetitInversia, "Button_OtmetitInversia")
        Me.Button_OtmetitInversia.Name = "Button_OtmetitInversia"
        Me.ToolTip1.SetToolTip(Me.Button_OtmetitInversia, resources.GetString("Button_OtmetitInversia.ToolTip"))
        Me.Button_OtmetitInversia.UseVisualStyleBackColor = True
        '
        'Button_NeOtmetitVse
        '
        resources.ApplyResources(Me.Button_NeOtmetitVse, "Button_NeOtmetitVse")
        Me.Button_NeOtmetitVse.Name = "Button_NeOtmetitVse"
        Me.ToolTip1.SetToolTip(Me.Button_NeOtmetitVse, resources.GetString("Button_NeOtmetitVse.ToolTip"))
        Me.Button_NeOtmetitVse.UseVisualStyleBackColor = True
        '
        'Button_OtmetitVse
        '
        resources.ApplyResources(Me.Button_OtmetitVse, "Button_OtmetitVse")
        Me.Button_OtmetitVse.Name = "Button_OtmetitVse"
        Me.ToolTip1.SetToolTip(Me.Button_OtmetitVse, resources.GetString("Button_OtmetitVse.ToolTip"))
        Me.Button_OtmetitVse.UseVisualStyleBackColor = True
        '
        'Option_RunOnlyNoCheckFiles
        '
        resources.ApplyResources(Me.Option_RunOnlyNoCheckFiles, "Option_RunOnlyNoCheckFiles")
        Me.Option_RunOnlyNoCheckFiles.Name = "Option_RunOnlyNoCheckFiles"
        Me.ToolTip1.SetToolTip(Me.Option_RunOnlyNoCheckFiles, resources.GetString("Option_RunOnlyNoCheckFiles.ToolTip"))
        Me.Option_RunOnlyNoCheckFiles.UseVisualStyleBackColor = True
        '
        'Option_RunAllFiles
        '
        resources.ApplyResources(Me.Option_RunAllFiles, "Option_RunAllFiles")
        Me.Option_RunAllFiles.Checked = True
        Me.Option_RunAllFiles.Name = "Option_RunAllFiles"
        Me.Option_RunAllFiles.TabStop = True
        Me.ToolTip1.SetToolTip(Me.Option_RunAllFiles, resources.GetString("Option_RunAllFiles.ToolTip"))
        Me.Option_RunAllFiles.UseVisualStyleBackColor = True
        '
        'ImportMenu
        '
        resources.ApplyResources(Me.ImportMenu, "ImportMenu")
        Me.ImportMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuOption, Me.MnuAbout, Me.MnuLang, Me.MnuLangCombo, Me.MnuExit, Me.MnuProfilCombo, Me.MnuProfil})
        Me.ImportMenu.Name = "ImportMenu"
        Me.ImportMenu.TabStop = True
        Me.ToolTip1.SetToolTip(Me.ImportMenu, resources.GetString("ImportMenu.ToolTip"))
        '
        'MnuOption
        '
        resources.ApplyResources(Me.MnuOption, "MnuOption")
        Me.MnuOption.Name = "MnuOption"
        '
        'MnuAbout
        '
        resources.ApplyResources(Me.MnuAbout, "MnuAbout")
        Me.MnuAbout.Name = "MnuAbout"
        '
        'MnuLang
        '
        resources.ApplyResources(Me.MnuLang, "MnuLang")
        Me.MnuLang.Name = "MnuLang"
        '
        'MnuLangCombo
        '
        resources.ApplyResources(Me.MnuLangCombo, "MnuLangCombo")
        Me.MnuLangCombo.AutoCompleteCustomSource.AddRange(New String() {resources.GetString("MnuLangCombo.AutoCompleteCustomSource"), resources.GetString("MnuLangCombo.AutoCompleteCustomSource1"), resources.GetString("MnuLangCombo.AutoCompleteCustomSource2"), resources.GetString("MnuLangCombo.AutoCompleteCustomSource3")})
        Me.MnuLangCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MnuLangCombo.Items.AddRange(New Object() {resources.GetString("MnuLangCombo.Items"), resources.GetString("MnuLangCombo.Items1"), resources.GetString("MnuLangCombo.Items2"), resources.GetString("MnuLangCombo.Items3"), resources.GetString("MnuLangCombo.Items4"), resources.GetString("MnuLangCombo.Items5"), resources.GetString("MnuLangCombo.Items6"), resources.GetString("MnuLangCombo.Items7"), resources.GetString("MnuLangCombo.Items8"), resources.GetString("MnuLangCombo.Items9"), resources.GetString("MnuLangCombo.Items10"), resources.GetString("MnuLangCombo.Items11"), resources.GetString("MnuLangCombo.Items12"), resources.GetString("MnuLangCombo.Items13")})
        Me.MnuLangCombo.Name = "MnuLangCombo"
        '
        'MnuExit
        '
        resources.ApplyResources(Me.MnuExit, "MnuExit")
        Me.MnuExit.Name = "MnuExit"
        '
        'MnuProfilCombo
        '
        resources.ApplyResources(Me.MnuProfilCombo, "MnuProfilCombo")
        Me.MnuProfilCombo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.MnuProfilCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MnuProfilCombo.Items.AddRange(New Object() {resources.GetString("MnuProfilCombo.Items")})
        Me.MnuProfilCombo.Name = "MnuProfilCombo"
        Me.MnuProfilCombo.Sorted = True
        '
        'MnuProfil
        '
        resources.ApplyResources(Me.MnuProfil, "MnuProfil")
        Me.MnuProfil.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.MnuProfil.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuProfilAdd, Me.MnuProfilDelete, Me.ToolStripSeparator1, Me.MnuSaveOknoPrint})
        Me.MnuProfil.Name = "MnuProfil"
        '
        'MnuProfilAdd
        '
        resources.ApplyResources(Me.MnuProfilAdd, "MnuProfilAdd")
        Me.MnuProfilAdd.Name = "MnuProfilAdd"
        '
        'MnuProfilDelete
        '
        resources.ApplyResources(Me.MnuProfilDelete, "MnuProfilDelete")
        Me.MnuProfilDelete.Name = "MnuProfilDelete"
        '
        'ToolStripSeparator1
        '
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'MnuSaveOknoPrint
        '
        resources.ApplyResources(Me.MnuSaveOknoPrint, "MnuSaveOknoPrint")
        Me.MnuSaveOknoPrint.CheckOnClick = True
        Me.MnuSaveOknoPrint.Name = "MnuSaveOknoPrint"
        '
        'Panel4
        '
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel4.Name = "Panel4"
        Me.ToolTip1.SetToolTip(Me.Panel4, resources.GetString("Panel4.ToolTip"))
        '
        'FOknoAutoLisp
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.ImportMenu)
        Me.Name = "FOknoAutoLisp"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.Group_KnopkiTablici.ResumeLayout(False)
        Me.Group_KnopkiTablici.PerformLayout()
        Me.TabViborImport.ResumeLayout(False)
        Me.TabPageLisp.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Group_PutLispFile3.ResumeLayout(False)
        Me.Group_PutLispFile3.PerformLayout()
        Me.Group_PutLispFile2.ResumeLayout(False)
        Me.Group_PutLispFile2.PerformLayout()
        Me.Group_PutLispFile1.ResumeLayout(False)
        Me.Group_PutLispFile1.PerformLayout()
        Me.TabPageScript.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Group_PutScriptFile3.ResumeLayout(False)
        Me.Group_PutScriptFile3.PerformLayout()
        Me.Group_PutScriptFile2.ResumeLayout(False)
        Me.Group_PutScriptFile2.PerformLayout()
        Me.Group_PutScriptFile1.ResumeLayout(False)
        Me.Group_PutScriptFile1.PerformLayout()
        Me.TabPageCommands.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Group_TextComm3.ResumeLayout(False)
        Me.Group_TextComm3.PerformLayout()
        Me.Group_TextComm2.ResumeLayout(False)
        Me.Group_TextComm2.PerformLayout()
        Me.Group_TextComm1.ResumeLayout(False)
        Me.Group_TextComm1.PerformLayout()
        Me.Group_Save.ResumeLayout(False)
        Me.Group_Save.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel2.PerformLayout()
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.ImportMenu.ResumeLayout(False)
        Me.ImportMenu.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
