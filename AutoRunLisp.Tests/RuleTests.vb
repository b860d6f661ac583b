''' <summary>
''' The rules that the jobs rest on: settings and list files, the checks before a run, the order of
''' the steps, the text sent for a typed command, the save format and the save path.
''' </summary>
Public Class RuleTests

    ''' <summary>
    ''' Skips the drawing's own first line, so only the lines sent during the run are left.
    ''' </summary>
    Private Shared Function Risunok(ByVal P As Programma, ByVal Put As String) As String()
        Return IO.File.ReadAllLines(IO.Path.Combine(P.Papka, Put)).Skip(1).ToArray
    End Function

    ''' <summary>
    ''' Adds one one-line drawing to the list through the file picker, with its path answering the
    ''' picker.
    ''' </summary>
    Private Shared Sub DobavitRisunok(ByVal P As Programma)
        P.Otvetit(P.Fail("dwg/a.dwg", "drawing" & vbLf))
        P.Na(Sub() P.Forma.Button_VibratFaili.PerformClick())
    End Sub

    <Fact>
    Public Sub Settings_RoundTripKeepsOtherKeysAndAMissingKeyKeepsTheControl()
        Using P As New Programma
            Dim Ini = IO.Path.Combine(P.Papka, "config", "AutoRunLisp", "Profil", "Default", "FormAutoLisp.ini")
            ' Writes a foreign section and an extra key before the save, to check that saving the
            ' form's settings keeps them.
            IO.File.WriteAllText(Ini, "[Other]" & vbLf & "Key=kept" & vbLf & "[FormAutoLisp]" & vbLf & "Extra=kept too" & vbLf)
            P.Na(Sub()
                     With P.Forma
                         .Option_SaveZamenitFile.Checked = True
                         .Check_LispNomer2.Checked = True
                         .Check_ClosePosleStart.Checked = False
                         .Combo_SaveVersia.SelectedIndex = 5
                         .Text_TextComm3.Text = "_ZOOM _E"
                         .MnuSaveOknoPrint.PerformClick()
                     End With
                 End Sub)
            P.Zakrit()
            Dim Stroki = IO.File.ReadAllLines(Ini)
            ' The first four lines are unchanged, so the save keeps keys it does not own and does
            ' not rewrite what was already there.
            Assert.Equal({"[Other]", "Key=kept", "[FormAutoLisp]", "Extra=kept too"}, Stroki.Take(4))
            ' Removing only this key shows that a missing key leaves its box as the window starts,
            ' ticked, even though False was saved.
            IO.File.WriteAllLines(Ini, Stroki.Where(Function(S) Not S.StartsWith("CheckClosePosleStart=")))
            P.Zapustit()
            P.Na(Sub()
                     With P.Forma
                         Assert.True(.Option_SaveZamenitFile.Checked)
                         ' The two save options are exclusive, so the restored replace option must
                         ' leave the save-next-to-the-file option off.
                         Assert.False(.Option_SaveRadomSFailom.Checked)
                         Assert.True(.Check_LispNomer2.Checked)
                         Assert.True(.Check_ClosePosleStart.Checked)
                         Assert.Equal(5, .Combo_SaveVersia.SelectedIndex)
                         Assert.Equal("_ZOOM _E", .Text_TextComm3.Text)
                     End With
                 End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ListFile_ShorterListReplacesTheRowsOnlyAndOneRowOpens()
        Using P As New Programma
            Dim Spisok = IO.Path.Combine(P.Papka, "list.alisp")
            P.Fail("dwg/a.dwg")
            P.Fail("dwg/b.dwg")
            P.Fail("dwg/c.dwg")
            ' Answers in order: the folder picker's path, the save picker's path, and OK to the
            ' save message.
            P.Otvetit(IO.Path.Combine(P.Papka, "dwg"), Spisok, DialogResult.OK)
            P.Na(Sub()
                     P.Forma.Button_DobavitPapku.PerformClick()
                     P.Forma.Button_SaveSpisokFile.PerformClick()
                 End Sub)
            ' A foreign section is appended to the list file before it is saved again with fewer
            ' rows.
            IO.File.AppendAllText(Spisok, "[Other]" & vbLf & "Key=kept" & vbLf)
            ' Answers in order: the save picker's path, Yes to the question that follows, OK to
            ' the save message, the open picker's path, and OK to the open message.
            P.Otvetit(Spisok, DialogResult.Yes, DialogResult.OK, Spisok, DialogResult.OK)
            P.Na(Sub()
                     P.Forma.Tablica.Rows.RemoveAt(2)
                     P.Forma.Tablica.Rows.RemoveAt(1)
                     P.Forma.Button_SaveSpisokFile.PerformClick()
                     P.Forma.Button_DeleteAll.PerformClick()
                     P.Forma.Button_OpenSpisokFile.PerformClick()
                 End Sub)
            Assert.Equal({"a.dwg"}, P.Iz(Function() P.Forma.Tablica.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(R.Cells(StolbecName).Value)).ToArray))
            ' After the shorter save the file holds only a's row under key 0, in the same ;:; form
            ' the log uses, while the appended [Other] section survives. The lines are sorted, so
            ' the check does not depend on their order.
            Assert.Equal({"0=1;:;a.dwg;:;" & IO.Path.Combine(P.Papka, "dwg", "a.dwg") & ";:;False;:;", "Count=0", "Key=kept", "[List]", "[Other]"},
                         IO.File.ReadAllLines(Spisok).OrderBy(Function(S) S, StringComparer.Ordinal))
        End Using
    End Sub

    <Fact>
    Public Sub Checks_StopTheRunAtTheFirstProblemAndRunNothing()
        Using P As New Programma
            ' The first Start runs with an empty list, before any drawing is added.
            P.Na(Sub() P.Forma.Button_Start.PerformClick())
            DobavitRisunok(P)
            Dim Lisp = P.Fail("run.lsp")
            ' Each case builds on the state the previous ones left, and each Start reports only
            ' the first failing check.
            Dim Sluchai As Action() = {
                Sub() P.Forma.Check_LispNomer1.Checked = False,
                Sub()
                    ' Both LISP 2, ticked with no file, and the empty command 1 are now wrong.
                    ' Only LISP 2 is reported, so LISP steps are checked before commands.
                    P.Forma.Check_LispNomer2.Checked = True
                    P.Forma.Check_CommandNomer1.Checked = True
                End Sub,
                Sub()
                    P.Forma.Check_LispNomer2.Checked = False
                    P.Forma.Check_LispNomer1.Checked = True
                    P.Forma.Text_PutLispFile1.Text = Lisp
                End Sub,
                Sub()
                    P.Forma.Text_CommandStartLisp1.Text = "RUNIT"
                    ' Command 1 is still ticked and empty, yet script 2 (number 5) is reported.
                    ' Scripts are therefore checked before commands, and LISP steps, scripts and
                    ' commands are numbered 1-3, 4-6 and 7-9.
                    P.Forma.Check_ScriptNomer2.Checked = True
                End Sub,
                Sub()
                    P.Forma.Check_ScriptNomer2.Checked = False
                    P.Forma.Check_CommandNomer1.Checked = False
                    ' Command 3 is number 9 in that scheme.
                    P.Forma.Check_CommandNomer3.Checked = True
                End Sub}
            For Each Sluchai1 In Sluchai
                P.Na(Sub()
                         Sluchai1()
                         P.Forma.Button_Start.PerformClick()
                     End Sub)
            Next
            Assert.Equal({"There are no drawings in the list.", "Tick at least one LISP, script or command to run.",
                          "The LISP file was not found, number 2", "The command that starts the LISP is empty, number 1",
                          "The script file was not found, number 5", "The command is empty, number 9"}, P.Soobshenia)
            ' Nothing was queued, so every message box got the default Cancel. No saved copy
            ' appears beside the two files the test made.
            Assert.Equal({"a.dwg", "run.lsp"}, IO.Directory.GetFiles(P.Papka, "*", IO.SearchOption.AllDirectories).Select(Function(F) IO.Path.GetFileName(F)).Where(Function(F) Not F.EndsWith(".ini")).OrderBy(Function(F) F))
        End Using
    End Sub

    <Fact>
    Public Sub NumberedOrder_RunsTheListedStepsInTurnAndSkipsUntickedOrUnknownOnes()
        Using P As New Programma
            DobavitRisunok(P)
            Dim Lisp = P.Fail("run.lsp"), Script = P.Fail("run.scr")
            P.Otvetit(DialogResult.OK)
            P.Na(Sub()
                     With P.Forma
                         .Check_LispNomer1.Checked = True : .Text_PutLispFile1.Text = Lisp : .Text_CommandStartLisp1.Text = "RUNIT"
                         .Text_PutLispFile2.Text = Lisp : .Text_CommandStartLisp2.Text = "UNTICKED"
                         .Check_ScriptNomer1.Checked = True : .Text_PutScriptFile1.Text = Script
                         .Check_CommandNomer1.Checked = True : .Text_TextComm1.Text = "_REGEN"
                         .Option_ViborZapuskPoNomeru.Checked = True
                         ' With the numbering the checks test shows, this order means command 1,
                         ' LISP 1, command 1 again and then script 1. Number 12 is unknown and
                         ' number 2 is LISP 2, which is not ticked, so both are skipped.
                         .Text_NomerViborZapusk.Text = "7/1/7/4/12/2"
                         .Button_Start.PerformClick()
                     End With
                 End Sub)
            Assert.Equal({"(command ""_REGEN"")", "(load""" & Lisp & """)", "RUNIT", "(command ""_REGEN"")", "_.SCRIPT """ & Script & """"}, Risunok(P, "dwg/a (1).dwg"))
        End Using
    End Sub

    <Fact>
    Public Sub TypedCommand_QuotedIntoCommandArguments()
        Using P As New Programma
            DobavitRisunok(P)
            P.Otvetit(DialogResult.OK)
            P.Na(Sub()
                     With P.Forma
                         .Combo_ViborZapusk.SelectedIndex = 2
                         ' The trailing space leaves an empty last piece, sent as "" after 10,0.
                         .Check_CommandNomer1.Checked = True : .Text_TextComm1.Text = "_LINE 0,0 10,0 "
                         .Check_CommandNomer2.Checked = True : .Text_TextComm2.Text = "_-INSERT ""C:\blocks\my block"" 0,0"
                         .Check_CommandNomer3.Checked = True : .Text_TextComm3.Text = "_-TEXT ""abc"
                         .Button_Start.PerformClick()
                     End With
                 End Sub)
            ' An empty piece is Enter; a quoted part keeps its spaces; backslashes are doubled; an
            ' unclosed quote leaves the text as typed.
            Assert.Equal({"(command ""_LINE""""0,0""""10,0"""""")", "(command ""_-INSERT""""C:\\blocks\\my block""""0,0"")", "(command _-TEXT ""abc)"}, Risunok(P, "dwg/a (1).dwg"))
        End Using
    End Sub

    <Fact>
    Public Sub SaveFormat_CodeAndExtensionFromTheBrandAndTheList()
        Using P As New Programma
            P.Na(Sub()
                     ' The stub stands in for the CAD application, so the "program's default"
                     ' entry can read its save type.
                     ModulStart.AppCAD = New CadStub.AutoCADApplication
                     Dim Versia = Function(Marka As String, Nomer As Integer) As String
                                      ModulStart.AppCADMarka = Marka
                                      P.Forma.Combo_SaveVersia.SelectedIndex = Nomer
                                      Return FunctSaveAsVersia.SaveAsVersia & " " & FunctSaveAsVersia.SaveAsDWGorDXF
                                  End Function
                     ' Index 0 is the CAD program's default. For AutoCAD it follows the
                     ' application's SaveAsType, so setting 61 changes the result from 64 dwg to
                     ' 61 dxf.
                     Assert.Equal("64 dwg", Versia("AutoCAD", 0))
                     ModulStart.AppCAD.Preferences.OpenSave.SaveAsType = 61
                     Assert.Equal("61 dxf", Versia("AutoCAD", 0))
                     ' For nanoCAD and ZWCAD, index 0 gives a fixed code per brand, whatever the
                     ' stub's save type is.
                     Assert.Equal("48 dwg", Versia("nanoCAD", 0))
                     Assert.Equal("60 dwg", Versia("ZWCAD", 0))
                     ' Other indexes pick a code and an extension from the list itself, so index
                     ' 19 gives a dxf code and index 2 gives a dwg one.
                     Assert.Equal("4 dwg", Versia("AutoCAD", 2))
                     Assert.Equal("71 dxf", Versia("AutoCAD", 19))
                 End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub SavePath_UnderEachOptionWithAFreeNumberedName()
        Using P As New Programma
            Dim Plan = P.Fail("dwg/plan.dwg", "plan")
            Dim Reserv = IO.Path.Combine(P.Papka, "dwg", "plan - reserve.dwg")
            ' Asks for the save path of plan.dwg under whatever save option the window shows at
            ' the time of the call, with separators unified to "/".
            Dim Put = Function() CStr(ModulRunStart.FunctGetDocFullName("plan.dwg", Plan, "dwg")).Replace("\", "/")
            P.Na(Sub()
                     With P.Forma
                         ' plan.dwg already exists next to itself, so the default option gives the
                         ' first free numbered name, "plan (1).dwg".
                         Assert.Equal(IO.Path.Combine(P.Papka, "dwg", "plan (1).dwg"), Put())
                         .Option_SaveVPapku.Checked = True : .Text_PutPapkaSaveVPapku.Text = IO.Path.Combine(P.Papka, "out")
                         ' The save-to-folder option keeps the plain name and creates the folder
                         ' if it is missing.
                         Assert.Equal(IO.Path.Combine(P.Papka, "out", "plan.dwg"), Put())
                         Assert.True(IO.Directory.Exists(IO.Path.Combine(P.Papka, "out")))
                         .Option_SaveNewPapkaSave.Checked = True : .Text_NameNewPapkaSave.Text = "sub"
                         ' The new-subfolder option puts the file in a folder of that name next to
                         ' the drawing and creates it.
                         Assert.Equal(IO.Path.Combine(P.Papka, "dwg", "sub", "plan.dwg"), Put())
                         Assert.True(IO.Directory.Exists(IO.Path.Combine(P.Papka, "dwg", "sub")))
                         .Option_SaveZamenitFile.Checked = True
                         ' Replacing returns the drawing's own path, and no reserve copy is made
                         ' while that setting is off.
                         Assert.Equal(Plan, Put())
                         Assert.False(IO.File.Exists(Reserv))
                     End With
                 End Sub)
            ' Ticks the reserve-file setting in the settings window and closes it with OK.
            P.Otvetit(New Action(Of Form)(Sub(F)
                                              CType(F, FOknoNastrProgramm).Check_CreateReservFile.Checked = True
                                              F.DialogResult = DialogResult.OK
                                          End Sub))
            P.Na(Sub() P.Forma.MnuOption.PerformClick())
            Assert.Equal(Plan, P.Iz(Put))
            ' With the setting on, replacing first copies the old content to "plan - reserve.dwg".
            Assert.Equal("plan", IO.File.ReadAllText(Reserv))
        End Using
    End Sub

End Class
