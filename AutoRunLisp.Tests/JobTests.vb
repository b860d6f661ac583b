''' <summary>
''' One test per job of the program, each through the window as a user works it.
''' </summary>
Public Class JobTests

    ''' <summary>
    ''' Reads one column of every row on the window's thread, turning each cell to a string, so a
    ''' ticked box reads "True" or "False".
    ''' </summary>
    Private Shared Function Stroki(ByVal P As Programma, ByVal Stolbec As Integer) As String()
        Return P.Iz(Function() P.Forma.Tablica.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(R.Cells(Stolbec).Value)).ToArray)
    End Function

    ''' <summary>
    ''' The path is queued before the click because Na waits until the click's handler returns, and
    ''' the handler waits on the folder picker that the timer answers from the queue.
    ''' </summary>
    Private Shared Sub DobavitPapku(ByVal P As Programma, ByVal Papka As String)
        P.Otvetit(Papka)
        P.Na(Sub() P.Forma.Button_DobavitPapku.PerformClick())
    End Sub

    <Fact>
    Public Sub Start_OpensTheWindowWithItsListsAndTheDefaultProfile()
        Using P As New Programma
            P.Na(Sub()
                     With P.Forma
                         Assert.Equal("AutoRunLisp", .Text)
                         Assert.Equal("AutoCAD", .Combo_VersiaCAD.Text)
                         Assert.Equal("AutoCAD.Application", .Combo_NomerAutoCAD.Text)
                         Assert.Equal("Lisp", .Combo_ViborZapusk.Text)
                         Assert.Equal("The CAD program's default", .Combo_SaveVersia.Text)
                         Assert.Equal("English", .MnuLangCombo.Text)
                         Assert.Equal("Default", .MnuProfilCombo.Text)
                         Assert.Equal({"No.", "Name", "Path", "Done", "Name only"}, .Tablica.Columns.Cast(Of DataGridViewColumn).Select(Function(C) C.HeaderText))
                         ' The column that carries the "Name only" header exists in the grid but
                         ' starts hidden.
                         Assert.False(.Tablica.Columns(StolbecTolkoName).Visible)
                     End With
                 End Sub)
            ' Programma points XDG_CONFIG_HOME at its own config folder, so the first start must
            ' create the Default profile folder under it.
            Assert.True(IO.Directory.Exists(IO.Path.Combine(P.Papka, "config", "AutoRunLisp", "Profil", "Default")))
        End Using
    End Sub

    ''' <summary>
    ''' Drawings added by the file picker, by a folder alone and by a folder with its subfolders all
    ''' go into one list, and repeats are kept as new rows.
    ''' </summary>
    <Fact>
    Public Sub AddDrawings_FromPickedFilesAndFromAFolderWithOrWithoutItsSubfolders()
        Using P As New Programma
            ' The extension of b.DXF is in upper case and notes.txt is not a drawing, so the
            ' folder rows show which files the search picks up.
            Dim A = P.Fail("dwg/a.dwg"), B = P.Fail("dwg/b.DXF"), C = P.Fail("dwg/sub/c.dwg")
            P.Fail("dwg/notes.txt")
            P.Otvetit(A)
            P.Na(Sub() P.Forma.Button_VibratFaili.PerformClick())
            ' A first folder pass without subfolders adds only a.dwg and b.DXF; the second pass,
            ' with the box ticked, adds a, b and c again, which gives six rows numbered 1 to 6.
            DobavitPapku(P, IO.Path.GetDirectoryName(A))
            P.Na(Sub() P.Forma.Check_VlozeniiPapki.Checked = True)
            DobavitPapku(P, IO.Path.GetDirectoryName(A))
            Assert.Equal({"1", "2", "3", "4", "5", "6"}, Stroki(P, StolbecNomer))
            Assert.Equal({"a.dwg", "a.dwg", "b.DXF", "a.dwg", "b.DXF", "c.dwg"}, Stroki(P, StolbecName))
            Assert.Equal({A, A, B, A, B, C}, Stroki(P, StolbecFullPut))
            Assert.Equal({"False", "False", "False", "False", "False", "False"}, Stroki(P, StolbecStart))
        End Using
    End Sub

    <Fact>
    Public Sub EditList_MovesAndDeletesRowsAndRenumbersThem()
        Using P As New Programma
            For Each Name In {"a", "b", "c", "d"}
                P.Fail("dwg/" & Name & ".dwg")
            Next
            DobavitPapku(P, IO.Path.Combine(P.Papka, "dwg"))
            ' Sets the current cell first because each move or delete button works on the current
            ' row.
            Dim Nazhat = Sub(Knopka As Button, Stroka As Integer)
                             P.Na(Sub()
                                      P.Forma.Tablica.CurrentCell = P.Forma.Tablica.Rows(Stroka).Cells(StolbecName)
                                      Knopka.PerformClick()
                                  End Sub)
                         End Sub
            ' Starting from a, b, c, d, moving row 2 up gives a, c, b, d. The next assert checks
            ' that the current row follows c to its new place.
            Nazhat(P.Forma.Button_UpStroka, 2)
            Assert.Equal({"a.dwg", "c.dwg", "b.dwg", "d.dwg"}, Stroki(P, StolbecName))
            Assert.Equal("c.dwg", P.Iz(Function() CStr(P.Forma.Tablica.CurrentRow.Cells(StolbecName).Value)))
            ' In turn: row 0 (c) down gives c, a, b, d; row 0 (c) to the bottom gives a, b, d, c;
            ' row 2 (d) to the top gives d, a, b, c.
            Nazhat(P.Forma.Button_DownStroka, 0)
            Assert.Equal({"c.dwg", "a.dwg", "b.dwg", "d.dwg"}, Stroki(P, StolbecName))
            Nazhat(P.Forma.Button_FDownStroka, 0)
            Assert.Equal({"a.dwg", "b.dwg", "d.dwg", "c.dwg"}, Stroki(P, StolbecName))
            Nazhat(P.Forma.Button_FUpStroka, 2)
            Assert.Equal({"d.dwg", "a.dwg", "b.dwg", "c.dwg"}, Stroki(P, StolbecName))
            ' After every move the No. column still counts 1 to 4. Deleting row 1 (a) leaves three
            ' rows, renumbered 1 to 3.
            Assert.Equal({"1", "2", "3", "4"}, Stroki(P, StolbecNomer))
            Nazhat(P.Forma.Button_DeleteStroka, 1)
            Assert.Equal({"d.dwg", "b.dwg", "c.dwg"}, Stroki(P, StolbecName))
            Assert.Equal({"1", "2", "3"}, Stroki(P, StolbecNomer))
            P.Na(Sub() P.Forma.Button_DeleteAll.PerformClick())
            Assert.Empty(Stroki(P, StolbecName))
        End Using
    End Sub

    <Fact>
    Public Sub TickBoxes_AllNoneAndInverted()
        Using P As New Programma
            P.Fail("dwg/a.dwg")
            P.Fail("dwg/b.dwg")
            DobavitPapku(P, IO.Path.Combine(P.Papka, "dwg"))
            P.Na(Sub() P.Forma.Button_OtmetitVse.PerformClick())
            Assert.Equal({"True", "True"}, Stroki(P, StolbecStart))
            ' Row 1 is unticked by hand so that inverting has a mixed state to turn over: True,
            ' False becomes False, True.
            P.Na(Sub() P.Forma.Tablica.Item(StolbecStart, 1).Value = False)
            P.Na(Sub() P.Forma.Button_OtmetitInversia.PerformClick())
            Assert.Equal({"False", "True"}, Stroki(P, StolbecStart))
            P.Na(Sub() P.Forma.Button_NeOtmetitVse.PerformClick())
            Assert.Equal({"False", "False"}, Stroki(P, StolbecStart))
        End Using
    End Sub

    <Fact>
    Public Sub ListFile_SavedAndOpenedAgainGivesTheSameRows()
        Using P As New Programma
            P.Fail("dwg/a.dwg")
            P.Fail("dwg/b.dwg")
            DobavitPapku(P, IO.Path.Combine(P.Papka, "dwg"))
            P.Na(Sub() P.Forma.Tablica.Item(StolbecStart, 1).Value = True)
            Dim Spisok = IO.Path.Combine(P.Papka, "list.alisp")
            ' The path is typed into the save picker, and OK answers the message box that reports
            ' the save.
            P.Otvetit(Spisok, DialogResult.OK)
            P.Na(Sub() P.Forma.Button_SaveSpisokFile.PerformClick())
            ' Captures all four visible columns before Delete All, so the list opened from the
            ' file must give back the same numbers, names, paths and ticks.
            Dim Bilo = {Stroki(P, StolbecNomer), Stroki(P, StolbecName), Stroki(P, StolbecFullPut), Stroki(P, StolbecStart)}
            P.Na(Sub() P.Forma.Button_DeleteAll.PerformClick())
            P.Otvetit(Spisok, DialogResult.OK)
            P.Na(Sub() P.Forma.Button_OpenSpisokFile.PerformClick())
            Assert.Equal(Bilo, {Stroki(P, StolbecNomer), Stroki(P, StolbecName), Stroki(P, StolbecFullPut), Stroki(P, StolbecStart)})
            Assert.Equal({"The list has been saved.", "The list has been opened."}, P.Soobshenia.Where(Function(S) S.StartsWith("The list")))
        End Using
    End Sub

    <Fact>
    Public Sub ChooseSteps_FilePickersFillTheirBoxesAndCancelKeepsThem()
        Using P As New Programma
            Dim Lisp = P.Fail("run.lsp"), Script = P.Fail("run.scr")
            P.Na(Sub()
                     P.Forma.Text_PutLispFile2.Text = "kept.lsp"
                     P.Forma.Text_PutScriptFile3.Text = "kept.scr"
                 End Sub)
            ' Answers go to the six pickers in the order of the clicks below. Lisp fills box 1,
            ' Cancel leaves "kept.lsp" in box 2, Lisp fills box 3, Script fills script boxes 1 and
            ' 2, and Cancel leaves "kept.scr" in box 3.
            P.Otvetit(Lisp, DialogResult.Cancel, Lisp, Script, Script, DialogResult.Cancel)
            P.Na(Sub()
                     With P.Forma
                         .Button_GetFileLisp1.PerformClick()
                         .Button_GetFileLisp2.PerformClick()
                         .Button_GetFileLisp3.PerformClick()
                         ' The script pickers are clicked only after the Script tab is selected.
                         .TabViborImport.SelectedTab = .TabPageScript
                         .Button_GetFileScript1.PerformClick()
                         .Button_GetFileScript2.PerformClick()
                         .Button_GetFileScript3.PerformClick()
                     End With
                 End Sub)
            Assert.Equal({Lisp, "kept.lsp", Lisp, Script, Script, "kept.scr"},
                         P.Iz(Function() {P.Forma.Text_PutLispFile1.Text, P.Forma.Text_PutLispFile2.Text, P.Forma.Text_PutLispFile3.Text,
                                          P.Forma.Text_PutScriptFile1.Text, P.Forma.Text_PutScriptFile2.Text, P.Forma.Text_PutScriptFile3.Text}))
        End Using
    End Sub

    <Fact>
    Public Sub ChooseSaveFolder_FolderPickerFillsItsBoxAndCancelKeepsIt()
        Using P As New Programma
            ' The first click gets the folder, and the second is cancelled, so the box must still
            ' hold the folder picked first.
            P.Otvetit(P.Papka, DialogResult.Cancel)
            P.Na(Sub() P.Forma.Button_ViborSaveVPapku.PerformClick())
            Assert.Equal(P.Papka, P.Iz(Function() P.Forma.Text_PutPapkaSaveVPapku.Text))
            P.Na(Sub() P.Forma.Button_ViborSaveVPapku.PerformClick())
            Assert.Equal(P.Papka, P.Iz(Function() P.Forma.Text_PutPapkaSaveVPapku.Text))
        End Using
    End Sub

    <Fact>
    Public Sub ChooseCAD_BrandSetsAppCADMarkaAndOnlyAutoCADHasReleases()
        Using P As New Programma
            ' Picking a brand is enough to set ModulStart.AppCADMarka. Only AutoCAD leaves the
            ' release list enabled.
            P.Na(Sub() P.Forma.Combo_VersiaCAD.SelectedItem = "BricsCAD")
            Assert.Equal("BricsCAD", P.Iz(Function() ModulStart.AppCADMarka))
            Assert.False(P.Iz(Function() P.Forma.Combo_NomerAutoCAD.Enabled))
            P.Na(Sub() P.Forma.Combo_VersiaCAD.SelectedItem = "AutoCAD")
            Assert.True(P.Iz(Function() P.Forma.Combo_NomerAutoCAD.Enabled))
        End Using
    End Sub

    <Fact>
    Public Sub Run_SendsTheStepsToEachDrawingSavesTicksAndLogsIt()
        Using P As New Programma
            ' Drawings a and b hold a line of text, so each saved copy can be checked as that line
            ' followed by everything sent to it. c is empty and is deleted after it joins the
            ' list.
            Dim A = P.Fail("dwg/a.dwg", "drawing a" & vbLf), B = P.Fail("dwg/b.dwg", "drawing b" & vbLf), C = P.Fail("dwg/c.dwg")
            ' Code that loads itself with the drawings of a folder runs only where the CAD program trusts it.
            P.Fail("dwg/acaddoc.lsp")
            Dim Lisp = P.Fail("run.lsp"), Script = P.Fail("run.scr"), Log = IO.Path.Combine(P.Papka, "log")
            ' The log folder must exist before the run, because the test points the log box at it
            ' and expects exactly one file in it afterwards.
            IO.Directory.CreateDirectory(Log)
            DobavitPapku(P, IO.Path.GetDirectoryName(A))
            ' A drawing that does not open is skipped, and no other drawing is saved under its name.
            IO.File.Delete(C)
            P.Na(Sub()
                     With P.Forma
                         .Check_LispNomer1.Checked = True : .Text_PutLispFile1.Text = Lisp : .Text_CommandStartLisp1.Text = "RUNIT"
                         .Check_ScriptNomer1.Checked = True : .Text_PutScriptFile1.Text = Script
                         .Check_CommandNomer1.Checked = True : .Text_TextComm1.Text = "_ZOOM _E"
                         ' With this run choice the expected text puts the LISP load and its start
                         ' command first, then the typed command, then the script.
                         .Combo_ViborZapusk.SelectedIndex = 6
                         .Check_LogFolder.Checked = True : .Text_LogFolder.Text = Log
                         .Option_RunOnlyNoCheckFiles.Checked = True
                     End With
                 End Sub)
            ' OK answers the single message box at the end of the run.
            P.Otvetit(DialogResult.OK)
            P.Na(Sub() P.Forma.Button_Start.PerformClick())
            ' The typed "_ZOOM _E" is split at the space, and each piece is sent quoted inside one
            ' (command ...) call.
            Dim Shagi = "(load""" & Lisp & """)" & vbLf & "RUNIT" & vbLf & "(command ""_ZOOM""""_E"")" & vbLf & "_.SCRIPT """ & Script & """" & vbLf
            ' The default save puts the copy next to the drawing under the first free numbered
            ' name, so a.dwg gives "a (1).dwg". Carriage returns are stripped before the text is
            ' compared.
            Assert.Equal("drawing a" & vbLf & Shagi, IO.File.ReadAllText(IO.Path.Combine(P.Papka, "dwg", "a (1).dwg")).Replace(vbCr, ""))
            Assert.Equal("drawing b" & vbLf & Shagi, IO.File.ReadAllText(IO.Path.Combine(P.Papka, "dwg", "b (1).dwg")).Replace(vbCr, ""))
            ' Only drawings that opened and were saved are ticked as done. c, whose file was
            ' deleted, stays False.
            Assert.Equal({"True", "True", "False"}, Stroki(P, StolbecStart))
            Assert.False(IO.File.Exists(C))
            Assert.Equal({"Processing completed."}, P.Soobshenia)
            Dim LogFail = Assert.Single(IO.Directory.GetFiles(Log))
            ' Key "1" in the List section of the log holds the second row, in the form
            ' number;:;name;:;path;:;done;:;, with b marked True.
            Assert.Equal("2;:;b.dwg;:;" & B & ";:;True;:;", kdmndll.ModulAPIUnicode.UniGetINI(LogFail, "List", "1", ""))
            ' The ticked rows are done, so a second start skips them.
            P.Otvetit(DialogResult.OK)
            P.Na(Sub() P.Forma.Button_Start.PerformClick())
            ' With the only-unchecked-files option, a second start leaves a and b alone, so no "a
            ' (2).dwg" appears.
            Assert.False(IO.File.Exists(IO.Path.Combine(P.Papka, "dwg", "a (2).dwg")))
        End Using
    End Sub

    <Fact>
    Public Sub Stop_EndsTheRunBeforeTheNextDrawing()
        Using P As New Programma
            P.Fail("dwg/a.dwg")
            P.Fail("dwg/b.dwg")
            DobavitPapku(P, IO.Path.Combine(P.Papka, "dwg"))
            P.Na(Sub()
                     P.Forma.Check_CommandNomer1.Checked = True : P.Forma.Text_TextComm1.Text = "_QSAVE"
                     ' With this box ticked, the run stops before each save with a message box
                     ' that has to be answered.
                     P.Forma.Check_StopCloseFile.Checked = True
                 End Sub)
            ' Stop is pressed as soon as the window takes clicks again after the first drawing's pause.
            Dim Nazhat As Action = Nothing
            ' Button_Prervat.CanSelect stays false while the window does not take input. The
            ' action posts itself back to the window's queue until the button can be clicked.
            Nazhat = Sub()
                         If P.Forma.Button_Prervat.CanSelect Then P.Forma.Button_Prervat.PerformClick() Else P.Forma.BeginInvoke(Nazhat)
                     End Sub
            ' The first answer closes the pause box of drawing a and queues the Stop click. The
            ' second answers the final "Processing completed." box.
            P.Otvetit(New Action(Of Form)(Sub(F)
                                              F.DialogResult = DialogResult.OK
                                              P.Forma.BeginInvoke(Nazhat)
                                          End Sub), DialogResult.OK)
            P.Na(Sub() P.Forma.Button_Start.PerformClick())
            ' Only one pause message appears, so the run ended before drawing b was opened. This
            ' matches the copy of a existing and the copy of b missing.
            Assert.Equal({"Paused before saving the drawing. Press OK to save it and go on.", "Processing completed."}, P.Soobshenia)
            Assert.True(IO.File.Exists(IO.Path.Combine(P.Papka, "dwg", "a (1).dwg")))
            Assert.False(IO.File.Exists(IO.Path.Combine(P.Papka, "dwg", "b (1).dwg")))
            Assert.Equal({"True", "False"}, Stroki(P, StolbecStart))
        End Using
    End Sub

    <Fact>
    Public Sub Run_ACADReleaseThatNothingServesSaysSoAndRunsNothing()
        Using P As New Programma
            P.Fail("dwg/a.dwg")
            DobavitPapku(P, IO.Path.Combine(P.Papka, "dwg"))
            P.Na(Sub()
                     P.Forma.Check_CommandNomer1.Checked = True : P.Forma.Text_TextComm1.Text = "_QSAVE"
                     P.Forma.Combo_NomerAutoCAD.SelectedItem = "AutoCAD.Application.24"
                     ' Start is clicked inside the same step, with nothing queued. The error box
                     ' therefore gets the default Cancel, and its text is still recorded.
                     P.Forma.Button_Start.PerformClick()
                 End Sub)
            Assert.Equal({"The CAD program could not be opened: AutoCAD.Application.24"}, P.Soobshenia)
            ' When the CAD program cannot be opened, no drawing is processed or ticked.
            Assert.Equal({"False"}, Stroki(P, StolbecStart))
        End Using
    End Sub

    <Fact>
    Public Sub LogFolder_PickedAndOpenedOrReportedMissing()
        Using P As New Programma
            Dim Log = IO.Directory.CreateDirectory(IO.Path.Combine(P.Papka, "log")).FullName
            P.Otvetit(Log)
            P.Na(Sub()
                     P.Forma.Button_GetFolderLog.PerformClick()
                     ' The folder picker fills the log box, and opening a folder that exists shows
                     ' no message box at all.
                     P.Forma.Button_OpenFolderLog.PerformClick()
                 End Sub)
            Assert.Equal(Log, P.Iz(Function() P.Forma.Text_LogFolder.Text))
            Assert.Empty(P.Soobshenia)
            IO.Directory.Delete(Log)
            ' Once the folder is gone, the same button reports it missing instead of opening it.
            P.Na(Sub() P.Forma.Button_OpenFolderLog.PerformClick())
            Assert.Equal("The log folder was not found.", P.Soobshenia.Last)
        End Using
    End Sub

    <Fact>
    Public Sub Profiles_EachKeepsItsOwnSettingsAndADeletedOneIsGone()
        Using P As New Programma
            P.Na(Sub()
                     P.Forma.Text_TextComm1.Text = "default"
                     ' The setting is saved only through this menu item. The restart below shows
                     ' that it was written to the Default profile and read back.
                     P.Forma.MnuSaveOknoPrint.PerformClick()
                 End Sub)
            P.Zakrit()
            P.Zapustit()
            Assert.Equal("default", P.Iz(Function() P.Forma.Text_TextComm1.Text))
            P.Na(Sub() P.Forma.Text_TextComm1.Text = "mine")
            ' "Mine" is typed into the input box for the new profile's name. OK answers the
            ' message that the profile has been saved.
            P.Otvetit("Mine", DialogResult.OK)
            P.Na(Sub() P.Forma.MnuProfilAdd.PerformClick())
            Assert.Equal("Mine", P.Iz(Function() P.Forma.MnuProfilCombo.Text))
            ' Switching profiles loads each one's own saved text: Default still holds "default"
            ' and Mine holds "mine".
            P.Na(Sub() P.Forma.MnuProfilCombo.SelectedItem = "Default")
            Assert.Equal("default", P.Iz(Function() P.Forma.Text_TextComm1.Text))
            P.Na(Sub() P.Forma.MnuProfilCombo.SelectedItem = "Mine")
            Assert.Equal("mine", P.Iz(Function() P.Forma.Text_TextComm1.Text))
            ' Yes confirms deleting Mine. The list then holds only Default, Mine's folder is gone,
            ' and Default's settings are loaded again.
            P.Otvetit(DialogResult.Yes)
            P.Na(Sub() P.Forma.MnuProfilDelete.PerformClick())
            Assert.Equal({"Default"}, P.Iz(Function() P.Forma.MnuProfilCombo.Items.Cast(Of String).ToArray))
            Assert.False(IO.Directory.Exists(IO.Path.Combine(P.Papka, "config", "AutoRunLisp", "Profil", "Mine")))
            Assert.Equal("default", P.Iz(Function() P.Forma.Text_TextComm1.Text))
            ' Deleting Default is refused. No answer is queued, so the refusal box gets the
            ' default Cancel.
            P.Na(Sub() P.Forma.MnuProfilDelete.PerformClick())
            Assert.Equal({"Name of the new profile:", "The profile has been saved: Mine", "Delete the profile: Mine", "The default profile cannot be deleted."}, P.Soobshenia)
        End Using
    End Sub

    <Fact>
    Public Sub Language_ChosenLanguageShowsAtTheNextStart()
        Using P As New Programma
            ' The language menu item only drops down its combo box. The choice made there shows on
            ' the window only after a restart.
            P.Na(Sub() P.Forma.MnuLang.PerformClick())
            Assert.True(P.Iz(Function() P.Forma.MnuLangCombo.DroppedDown))
            P.Na(Sub() P.Forma.MnuLangCombo.SelectedItem = "Russian")
            P.Zakrit()
            P.Zapustit()
            Assert.Equal({"Russian", "Старт", "Сохранение"}, P.Iz(Function() {P.Forma.MnuLangCombo.Text, P.Forma.Button_Start.Text, P.Forma.Group_Save.Text}))
        End Using
    End Sub

    <Fact>
    Public Sub SettingsAndAbout_SettingsWindowKeepsItsBoxAndAboutNamesTheProgram()
        Using P As New Programma
            Dim Galochka As Boolean
            ' The settings window opens twice. The first time the reserve-file box is ticked and
            ' OK is pressed; the second time the box is only read and the window is closed, so
            ' Galochka proves the tick was kept.
            P.Otvetit(New Action(Of Form)(Sub(F)
                                              CType(F, FOknoNastrProgramm).Check_CreateReservFile.Checked = True
                                              CType(F, FOknoNastrProgramm).Button_OK.PerformClick()
                                          End Sub),
                      New Action(Of Form)(Sub(F)
                                              Galochka = CType(F, FOknoNastrProgramm).Check_CreateReservFile.Checked
                                              F.DialogResult = DialogResult.OK
                                          End Sub), DialogResult.OK)
            P.Na(Sub()
                     P.Forma.MnuOption.PerformClick()
                     P.Forma.MnuOption.PerformClick()
                     ' The About box is answered by the last queued OK, and its text is the last
                     ' one recorded.
                     P.Forma.MnuAbout.PerformClick()
                 End Sub)
            Assert.True(Galochka)
            Assert.StartsWith("AutoRunLisp ", P.Soobshenia.Last)
        End Using
    End Sub

End Class
