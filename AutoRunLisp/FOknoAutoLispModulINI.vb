''' <summary>
''' Saves the settings of the FOknoAutoLisp window to FormAutoLisp.ini in the profile folder and
''' loads them back, one key per control under the section FormAutoLisp. The save and load routines
''' walk the same controls with the same key strings, so a key renamed or added in one routine has
''' to be changed in the other as well. Loading passes each control's current value as the default,
''' so keys that are missing leave the control as it is. It also stores the chosen language, in
''' section Lang, in the file named by FilePolniiPutLang.
''' </summary>
Module FOknoAutoLispModulINI

    ''' <summary>
    ''' Full path of the file that SubIzmenitLang writes the language to; it has to be assigned
    ''' before that routine runs, because the routine checks for and creates whatever path this
    ''' holds.
    ''' </summary>
    Public FilePolniiPutLang As String

    Sub SubSohranitINIFOknoAutoLisp()
        ' Any failing write is skipped and the remaining keys are still tried, so a partial save
        ' is possible and nothing is reported to the user.
        On Error Resume Next
        Dim Fail As String = PutPapkaProfil & "\FormAutoLisp.ini"
        ' Creates the file when it does not exist yet, before any key is written into it.
        If UnicodeNaitiFail(Fail) = False Then Call UnicodeSozdatFile(Fail)
        With FOknoAutoLisp
            ' Must match the section name used when loading, or every read falls back to the
            ' control's current value.
            Dim NameSection As String = "FormAutoLisp"
            Call UniWriteINI(Fail, NameSection, "ComboVersiaCAD", .Combo_VersiaCAD.Text)
            ' The key name differs from the control name (Combo_NomerAutoCAD); the load routine
            ' reads the same key, so keep the spelling as is.
            Call UniWriteINI(Fail, NameSection, "ComboNomerVersiaCAD", .Combo_NomerAutoCAD.Text)
            ' Booleans are written as values here and become Boolean again only through the
            ' implicit conversion on load.
            Call UniWriteINI(Fail, NameSection, "OptionViborZapusk", .Option_ViborZapusk.Checked)
            Call UniWriteINI(Fail, NameSection, "OptionViborZapuskPoNomeru", .Option_ViborZapuskPoNomeru.Checked)
            Call UniWriteINI(Fail, NameSection, "ComboViborZapusk", .Combo_ViborZapusk.Text)
            Call UniWriteINI(Fail, NameSection, "TextNomerViborZapusk", .Text_NomerViborZapusk.Text)
            ' CheckState is stored rather than Checked, so a three-state box keeps its
            ' indeterminate state across a save and load.
            Call UniWriteINI(Fail, NameSection, "CheckLispNomer1", .Check_LispNomer1.CheckState)
            Call UniWriteINI(Fail, NameSection, "CheckLispNomer2", .Check_LispNomer2.CheckState)
            Call UniWriteINI(Fail, NameSection, "CheckLispNomer3", .Check_LispNomer3.CheckState)
            Call UniWriteINI(Fail, NameSection, "TextPutLispFile1", .Text_PutLispFile1.Text)
            Call UniWriteINI(Fail, NameSection, "TextPutLispFile2", .Text_PutLispFile2.Text)
            Call UniWriteINI(Fail, NameSection, "TextPutLispFile3", .Text_PutLispFile3.Text)
            Call UniWriteINI(Fail, NameSection, "TextCommandStartLisp1", .Text_CommandStartLisp1.Text)
            Call UniWriteINI(Fail, NameSection, "TextCommandStartLisp2", .Text_CommandStartLisp2.Text)
            Call UniWriteINI(Fail, NameSection, "TextCommandStartLisp3", .Text_CommandStartLisp3.Text)
            Call UniWriteINI(Fail, NameSection, "CheckScriptNomer1", .Check_ScriptNomer1.CheckState)
            Call UniWriteINI(Fail, NameSection, "CheckScriptNomer2", .Check_ScriptNomer2.CheckState)
            Call UniWriteINI(Fail, NameSection, "CheckScriptNomer3", .Check_ScriptNomer3.CheckState)
            Call UniWriteINI(Fail, NameSection, "TextPutScriptFile1", .Text_PutScriptFile1.Text)
            Call UniWriteINI(Fail, NameSection, "TextPutScriptFile2", .Text_PutScriptFile2.Text)
            Call UniWriteINI(Fail, NameSection, "TextPutScriptFile3", .Text_PutScriptFile3.Text)
            Call UniWriteINI(Fail, NameSection, "CheckCommandNomer1", .Check_CommandNomer1.CheckState)
            Call UniWriteINI(Fail, NameSection, "CheckCommandNomer2", .Check_CommandNomer2.CheckState)
            Call UniWriteINI(Fail, NameSection, "CheckCommandNomer3", .Check_CommandNomer3.CheckState)
            Call UniWriteINI(Fail, NameSection, "TextTextComm1", .Text_TextComm1.Text)
            Call UniWriteINI(Fail, NameSection, "TextTextComm2", .Text_TextComm2.Text)
            Call UniWriteINI(Fail, NameSection, "TextTextComm3", .Text_TextComm3.Text)
            Call UniWriteINI(Fail, NameSection, "ComboSaveVersia", .Combo_SaveVersia.Text)
            ' Each save option is written separately, and each one is read back separately on
            ' load.
            Call UniWriteINI(Fail, NameSection, "OptionSaveRadomSFailom", .Option_SaveRadomSFailom.Checked)
            Call UniWriteINI(Fail, NameSection, "OptionSaveVPapku", .Option_SaveVPapku.Checked)
            Call UniWriteINI(Fail, NameSection, "TextPutPapkaSaveVPapku", .Text_PutPapkaSaveVPapku.Text)
            Call UniWriteINI(Fail, NameSection, "OptionSaveNewPapkaSave", .Option_SaveNewPapkaSave.Checked)
            Call UniWriteINI(Fail, NameSection, "TextNameNewPapkaSave", .Text_NameNewPapkaSave.Text)
            Call UniWriteINI(Fail, NameSection, "OptionSaveZamenitFile", .Option_SaveZamenitFile.Checked)
            Call UniWriteINI(Fail, NameSection, "CheckOpenFolderPosleRun", .Check_OpenFolderPosleRun.CheckState)
            Call UniWriteINI(Fail, NameSection, "CheckClosePosleStart", .Check_ClosePosleStart.CheckState)
            Call UniWriteINI(Fail, NameSection, "CheckStopCloseFile", .Check_StopCloseFile.CheckState)
            Call UniWriteINI(Fail, NameSection, "OptionRunAllFiles", .Option_RunAllFiles.Checked)
            Call UniWriteINI(Fail, NameSection, "OptionRunOnlyNoCheckFiles", .Option_RunOnlyNoCheckFiles.Checked)
            Call UniWriteINI(Fail, NameSection, "CheckVlozeniiPapki", .Check_VlozeniiPapki.CheckState)
            Call UniWriteINI(Fail, NameSection, "CheckLogFolder", .Check_LogFolder.CheckState)
            Call UniWriteINI(Fail, NameSection, "TextLogFolder", .Text_LogFolder.Text)
        End With
    End Sub

    Sub SubPoluchitINIFOknoAutoLisp()
        ' No existence check on the file here, unlike the save routine; with errors ignored, any
        ' read that fails leaves its control untouched.
        On Error Resume Next
        Dim Fail As String = PutPapkaProfil & "\FormAutoLisp.ini"
        With FOknoAutoLisp
            Dim NameSection As String = "FormAutoLisp"
            ' The control's current value goes in as the default, so a first run without an INI
            ' file keeps the designer values.
            .Combo_VersiaCAD.Text = UniGetINI(Fail, NameSection, "ComboVersiaCAD", .Combo_VersiaCAD.Text)
            .Combo_NomerAutoCAD.Text = UniGetINI(Fail, NameSection, "ComboNomerVersiaCAD", .Combo_NomerAutoCAD.Text)
            ' The returned value is converted implicitly to Boolean; if that conversion fails, the
            ' error is skipped and the option stays as it was.
            .Option_ViborZapusk.Checked = UniGetINI(Fail, NameSection, "OptionViborZapusk", .Option_ViborZapusk.Checked)
            .Option_ViborZapuskPoNomeru.Checked = UniGetINI(Fail, NameSection, "OptionViborZapuskPoNomeru", .Option_ViborZapuskPoNomeru.Checked)
            .Combo_ViborZapusk.Text = UniGetINI(Fail, NameSection, "ComboViborZapusk", .Combo_ViborZapusk.Text)
            .Text_NomerViborZapusk.Text = UniGetINI(Fail, NameSection, "TextNomerViborZapusk", .Text_NomerViborZapusk.Text)
            ' The stored value is converted back to the CheckState enum; a value that cannot be
            ' converted skips this assignment under the error handler above.
            .Check_LispNomer1.CheckState = UniGetINI(Fail, NameSection, "CheckLispNomer1", .Check_LispNomer1.CheckState)
            .Check_LispNomer2.CheckState = UniGetINI(Fail, NameSection, "CheckLispNomer2", .Check_LispNomer2.CheckState)
            .Check_LispNomer3.CheckState = UniGetINI(Fail, NameSection, "CheckLispNomer3", .Check_LispNomer3.CheckState)
            .Text_PutLispFile1.Text = UniGetINI(Fail, NameSection, "TextPutLispFile1", .Text_PutLispFile1.Text)
            .Text_PutLispFile2.Text = UniGetINI(Fail, NameSection, "TextPutLispFile2", .Text_PutLispFile2.Text)
            .Text_PutLispFile3.Text = UniGetINI(Fail, NameSection, "TextPutLispFile3", .Text_PutLispFile3.Text)
            .Text_CommandStartLisp1.Text = UniGetINI(Fail, NameSection, "TextCommandStartLisp1", .Text_CommandStartLisp1.Text)
            .Text_CommandStartLisp2.Text = UniGetINI(Fail, NameSection, "TextCommandStartLisp2", .Text_CommandStartLisp2.Text)
            .Text_CommandStartLisp3.Text = UniGetINI(Fail, NameSection, "TextCommandStartLisp3", .Text_CommandStartLisp3.Text)
            .Check_ScriptNomer1.CheckState = UniGetINI(Fail, NameSection, "CheckScriptNomer1", .Check_ScriptNomer1.CheckState)
            .Check_ScriptNomer2.CheckState = UniGetINI(Fail, NameSection, "CheckScriptNomer2", .Check_ScriptNomer2.CheckState)
            .Check_ScriptNomer3.CheckState = UniGetINI(Fail, NameSection, "CheckScriptNomer3", .Check_ScriptNomer3.CheckState)
            .Text_PutScriptFile1.Text = UniGetINI(Fail, NameSection, "TextPutScriptFile1", .Text_PutScriptFile1.Text)
            .Text_PutScriptFile2.Text = UniGetINI(Fail, NameSection, "TextPutScriptFile2", .Text_PutScriptFile2.Text)
            .Text_PutScriptFile3.Text = UniGetINI(Fail, NameSection, "TextPutScriptFile3", .Text_PutScriptFile3.Text)
            .Check_CommandNomer1.CheckState = UniGetINI(Fail, NameSection, "CheckCommandNomer1", .Check_CommandNomer1.CheckState)
            .Check_CommandNomer2.CheckState = UniGetINI(Fail, NameSection, "CheckCommandNomer2", .Check_CommandNomer2.CheckState)
            .Check_CommandNomer3.CheckState = UniGetINI(Fail, NameSection, "CheckCommandNomer3", .Check_CommandNomer3.CheckState)
            .Text_TextComm1.Text = UniGetINI(Fail, NameSection, "TextTextComm1", .Text_TextComm1.Text)
            .Text_TextComm2.Text = UniGetINI(Fail, NameSection, "TextTextComm2", .Text_TextComm2.Text)
            .Text_TextComm3.Text = UniGetINI(Fail, NameSection, "TextTextComm3", .Text_TextComm3.Text)
            ' Restored as plain text into the combo's text, whether or not that text matches one
            ' of the combo's items.
            .Combo_SaveVersia.Text = UniGetINI(Fail, NameSection, "ComboSaveVersia", .Combo_SaveVersia.Text)
            .Option_SaveRadomSFailom.Checked = UniGetINI(Fail, NameSection, "OptionSaveRadomSFailom", .Option_SaveRadomSFailom.Checked)
            .Option_SaveVPapku.Checked = UniGetINI(Fail, NameSection, "OptionSaveVPapku", .Option_SaveVPapku.Checked)
            .Text_PutPapkaSaveVPapku.Text = UniGetINI(Fail, NameSection, "TextPutPapkaSaveVPapku", .Text_PutPapkaSaveVPapku.Text)
            .Option_SaveNewPapkaSave.Checked = UniGetINI(Fail, NameSection, "OptionSaveNewPapkaSave", .Option_SaveNewPapkaSave.Checked)
            .Text_NameNewPapkaSave.Text = UniGetINI(Fail, NameSection, "TextNameNewPapkaSave", .Text_NameNewPapkaSave.Text)
            .Option_SaveZamenitFile.Checked = UniGetINI(Fail, NameSection, "OptionSaveZamenitFile", .Option_SaveZamenitFile.Checked)
            ' From here on, the check boxes that set behaviour after a run are restored in the
            ' same order in which they were saved.
            .Check_OpenFolderPosleRun.CheckState = UniGetINI(Fail, NameSection, "CheckOpenFolderPosleRun", .Check_OpenFolderPosleRun.CheckState)
            .Check_ClosePosleStart.CheckState = UniGetINI(Fail, NameSection, "CheckClosePosleStart", .Check_ClosePosleStart.CheckState)
            .Check_StopCloseFile.CheckState = UniGetINI(Fail, NameSection, "CheckStopCloseFile", .Check_StopCloseFile.CheckState)
            ' Both run options are read back independently, each from its own key.
            .Option_RunAllFiles.Checked = UniGetINI(Fail, NameSection, "OptionRunAllFiles", .Option_RunAllFiles.Checked)
            .Option_RunOnlyNoCheckFiles.Checked = UniGetINI(Fail, NameSection, "OptionRunOnlyNoCheckFiles", .Option_RunOnlyNoCheckFiles.Checked)
            .Check_VlozeniiPapki.CheckState = UniGetINI(Fail, NameSection, "CheckVlozeniiPapki", .Check_VlozeniiPapki.CheckState)
            .Check_LogFolder.CheckState = UniGetINI(Fail, NameSection, "CheckLogFolder", .Check_LogFolder.CheckState)
            .Text_LogFolder.Text = UniGetINI(Fail, NameSection, "TextLogFolder", .Text_LogFolder.Text)
        End With
    End Sub

    'Сохранение языка в файле Ини
    Sub SubIzmenitLang(ByVal ActivLang As String)
        ' A missing or unwritable language file is skipped silently, so the caller cannot tell
        ' whether the language was stored.
        On Error Resume Next
        ' The same string serves as both section and key, so the file ends up holding a Lang key
        ' inside a Lang section.
        Const NameSection As String = "Lang"
        ' Creates the language file first if it is missing, in the same way the settings save
        ' does.
        If UnicodeNaitiFail(FilePolniiPutLang) = False Then Call UnicodeSozdatFile(FilePolniiPutLang)
        ' Overwrites any earlier language value, so only the latest choice is kept.
        Call UniWriteINI(FilePolniiPutLang, NameSection, NameSection, ActivLang)
    End Sub

End Module
