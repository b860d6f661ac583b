' Runs a batch over the rows of the form's file grid. Each drawing is opened in the CAD
' application, and the chosen Lisp files, script files and command lines are sent to its command
' line. The drawing is then saved under a path built from the save options, optionally closed, and
' its row marked as done. SubRunStart drives the loop. SubLispScriptComm picks which of nine
' numbered actions run and in what order, and SubRunLisp, SubRunScript and SubRunCommand each send
' one action. All of them read the FOknoAutoLisp form and act on the shared ThisDrawing, which
' SubRunStart sets after each open, so actions must only run after that.
Imports kdmndll.ModulAPIUnicode
Imports kdmndll.ModulAPI
Imports kdmndll.ModulArrey
Imports kdmndll.ModulStroka
Imports kdmndll.ModulDate
Imports kdmupdate.ModulPrimenit
Imports kdmnews.kdmnews
Imports dradatec.ModulRegCAD


Module ModulRunStart
    ''' <summary>
    ''' Win32 Sleep blocks the calling thread, here the form's thread, for the given milliseconds.
    ''' It gives a fixed 500 ms pause after each action and after each drawing's actions.
    ''' </summary>
    Private Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' SaveAsVersia is passed unchanged to SaveAs as its type argument, and SaveAsALL is the
    ''' extension used to build the save name. Under On Error Resume Next a failing statement is
    ''' skipped and the loop goes on; only the open is checked, through Err.Number.
    ''' </summary>
    Sub SubRunStart(ByVal SaveAsVersia As Integer, ByVal SaveAsALL As String)
        On Error Resume Next
        Dim ReturnSohranenie As Boolean
        Dim NameLog = ""
        Dim NameFail, PolniiPutFail As String
        Dim Kol_Vo_File As Integer = 0
        Dim FileNameSave As String = ""


        With FOknoAutoLisp

            ' The log file name is fetched once before the loop and reused for every row's log
            ' line.
            If .Check_LogFolder.Checked = True Then
                NameLog = FunctGetNameFileLog(ReturnSohranenie)
            End If

            ' RowCount - 1 is the last row index, so a grid of 3 rows runs n = 0, 1, 2. With no
            ' rows the loop body never runs.
            Kol_Vo_File = FOknoAutoLisp.Tablica.RowCount - 1
            .FileProgress.Minimum = 0
            FOknoAutoLisp.FileProgress.Maximum = Kol_Vo_File

            For n = 0 To Kol_Vo_File

                ' The bar is advanced before the row is processed, so it shows the drawing in
                ' progress.
                FOknoAutoLisp.FileProgress.Value = n + 1

                'проверка нажания кнопки ПРЕРВАТ
                If PrervatProverka() = True Then
                    ' A stop request seen here leaves this row and all later rows untouched, but
                    ' the steps after the loop still run.
                    Exit For
                End If

                ' With this option, rows whose done cell was set to True by an earlier run are
                ' skipped. A rerun after a stop therefore continues with the rows not yet
                ' processed.
                If .Option_RunOnlyNoCheckFiles.Checked = True Then
                    If FOknoAutoLisp.Tablica.Item(StolbecStart, n).Value = True Then
                        Continue For
                    End If
                End If

                'выделяем нужно строку
                FOknoAutoLisp.Tablica.CurrentCell = FOknoAutoLisp.Tablica.Rows(n).Cells(StolbecName)

                ' The displayed name supplies the base name of the saved file, and the full path
                ' is used for the open and for the default save folder.
                NameFail = FOknoAutoLisp.Tablica.Item(StolbecName, n).Value
                PolniiPutFail = FOknoAutoLisp.Tablica.Item(StolbecFullPut, n).Value

                AddProgressText("Open File ...")

                ' Pumping messages lets the form repaint the progress text and take a click on the
                ' stop button before the blocking open call.
                Application.DoEvents()
                Application.DoEvents()


                ' Clearing first is needed because, under Resume Next, an error left from an
                ' earlier statement would otherwise be read as an open failure.
                Err.Clear()
                Call AppCAD.Application.Documents.Open(PolniiPutFail)
                ' A drawing that does not open is skipped, so no other open drawing is saved under
                ' its name or marked as done.
                If Err.Number <> 0 Then Continue For

                ' Every later step for this row, the actions and the save included, works on this
                ' shared document. It is taken to be the drawing just opened.
                ThisDrawing = AppCAD.ActiveDocument

                ' FILEDIA set to 0 makes commands that would show a file dialog ask on the command
                ' line instead. Scripts and commands sent later can then give file names as text.
                Dim ZnachFileDia As Short = 0
                Call ThisDrawing.SetVariable("FILEDIA", ZnachFileDia)

                ' All chosen actions for this drawing are sent here, before the pause and the
                ' save.
                Call SubLispScriptComm()

                ' Fixed pause between the last action sent and the save.
                Call Sleep(500)

                ' The system-modal message holds the batch until it is confirmed, so the drawing
                ' can be checked before it is saved. Its text comes from a label on the form.
                If FOknoAutoLisp.Check_StopCloseFile.Checked = True Then
                    MsgBox(FOknoAutoLisp.MSGStopAfterClose.Text, vbOKOnly + vbInformation + vbSystemModal, NamePrograma)
                End If

                ' With the replace option this is the source path with the chosen format's
                ' extension, so a source of that type is overwritten.
                FileNameSave = FunctGetDocFullName(NameFail, PolniiPutFail, SaveAsALL)

                ' The progress text is written before SaveAs, so the log shows which step was
                ' under way if the save stalls.
                AddProgressText("Save File ...")

                ' The save type and the name's extension come from separate parameters, so the
                ' caller keeps them in step, for example a DXF type with a .dxf extension.
                ThisDrawing.Saveas(FileNameSave, SaveAsVersia)


                ' If this option is off, the drawing stays open, and the next open makes another
                ' document active and replaces ThisDrawing.
                If .Check_ClosePosleStart.Checked = True Then
                    AddProgressText("Close File ...")
                    ' False closes without saving again, since the save has just been done.
                    ThisDrawing.Close(False)
                End If

                ' This is set for every drawing that opened, and the skip option at the top of the
                ' loop reads it on a later run.
                FOknoAutoLisp.Tablica.Item(StolbecStart, n).Value = True

                If .Check_LogFolder.Checked = True Then
                    ' One log line is written per processed row, keyed by its row index.
                    SubSaveLogStroka(NameLog, n)
                End If

                'проверка нажания кнопки ПРЕРВАТ
                If PrervatProverka() = True Then
                    ' The second stop check comes after the save, so the current drawing is
                    ' finished before the batch stops.
                    Exit For
                End If

            Next

            If FOknoAutoLisp.Check_OpenFolderPosleRun.Checked = True Then
                ' Only the last value of FileNameSave is used, so Explorer shows and selects the
                ' last saved file even if the drawings went to several folders.
                Call Process.Start("explorer", "/select,""" & FileNameSave & """")
            End If

            ' The bar is reset after the loop, whether it ended normally or on a stop.
            FOknoAutoLisp.FileProgress.Value = 0

            AddProgressText("Ok")

        End With

    End Sub

    ''' <summary>
    ''' Actions are numbered 1 to 3 for Lisp, 4 to 6 for scripts and 7 to 9 for commands. The combo
    ''' mode and the by-number mode are tested separately, so each one that is checked runs its
    ''' actions.
    ''' </summary>
    Private Sub SubLispScriptComm()
        On Error Resume Next

        With FOknoAutoLisp
            'первая строка запуска + после строк запуска

            If .Option_ViborZapusk.Checked = True Then

                ' The combo index fixes the order of the groups, and within a group the order is
                ' always slot 1, 2, then 3. An index outside 0 to 14, including -1 for no
                ' selection, runs nothing.
                Select Case .Combo_ViborZapusk.SelectedIndex
                    ' Lisp slots only.
                    Case 0
                        ' The checkbox is tested here and again inside SubRunLisp, so only checked
                        ' slots are sent.
                        If .Check_LispNomer1.Checked = True Then
                            SubRunLisp(1)
                        End If
                        If .Check_LispNomer2.Checked = True Then
                            SubRunLisp(2)
                        End If
                        If .Check_LispNomer3.Checked = True Then
                            SubRunLisp(3)
                        End If
                    ' Script slots only.
                    Case 1
                        If .Check_ScriptNomer1.Checked = True Then
                            SubRunScript(4)
                        End If
                        If .Check_ScriptNomer2.Checked = True Then
                            SubRunScript(5)
                        End If
                        If .Check_ScriptNomer3.Checked = True Then
                            SubRunScript(6)
                        End If
                    ' Command slots only.
                    Case 2
                        If .Check_CommandNomer1.Checked = True Then
                            SubRunCommand(7)
                        End If
                        If .Check_CommandNomer2.Checked = True Then
                            SubRunCommand(8)
                        End If
                        If .Check_CommandNomer3.Checked = True Then
                            SubRunCommand(9)
                        End If
                    ' Lisp, then scripts.
                    Case 3
                        If .Check_LispNomer1.Checked = True Then
                            SubRunLisp(1)
                        End If
                        If .Check_LispNomer2.Checked = True Then
                            SubRunLisp(2)
                        End If
                        If .Check_LispNomer3.Checked = True Then
                            SubRunLisp(3)
                        End If
                        If .Check_ScriptNomer1.Checked = True Then
                            SubRunScript(4)
                        End If
                        If .Check_ScriptNomer2.Checked = True Then
                            SubRunScript(5)
                        End If
                        If .Check_ScriptNomer3.Checked = True Then
                            SubRunScript(6)
                        End If
                    ' Lisp, then commands.
                    Case 4
                        If .Check_LispNomer1.Checked = True Then
                            SubRunLisp(1)
                        End If
                        If .Check_LispNomer2.Checked = True Then
                            SubRunLisp(2)
                        End If
                        If .Check_LispNomer3.Checked = True Then
                            SubRunLisp(3)
                        End If
                        If .Check_CommandNomer1.Checked = True Then
                            SubRunCommand(7)
                        End If
                        If .Check_CommandNomer2.Checked = True Then
                            SubRunCommand(8)
                        End If
                        If .Check_CommandNomer3.Checked = True Then
                            SubRunCommand(9)
                        End If
                    ' Lisp, then scripts, then commands.
                    Case 5
                        If .Check_LispNomer1.Checked = True Then
                            SubRunLisp(1)
                        End If
                        If .Check_LispNomer2.Checked = True Then
                            SubRunLisp(2)
                        End If
                        If .Check_LispNomer3.Checked = True Then
                            SubRunLisp(3)
                        End If
                        If .Check_ScriptNomer1.Checked = True Then
                            SubRunScript(4)
                        End If
                        If .Check_ScriptNomer2.Checked = True Then
                            SubRunScript(5)
                        End If
                        If .Check_ScriptNomer3.Checked = True Then
                            SubRunScript(6)
                        End If
                        If .Check_CommandNomer1.Checked = True Then
                            SubRunCommand(7)
                        End If
                        If .Check_CommandNomer2.Checked = True Then
                            SubRunCommand(8)
                        End If
                        If .Check_CommandNomer3.Checked = True Then
                            SubRunCommand(9)
                        End If
                    ' Lisp, then commands, then scripts.
                    Case 6
                        If .Check_LispNomer1.Checked = True Then
                            SubRunLisp(1)
                        End If
                        If .Check_LispNomer2.Checked = True Then
                            SubRunLisp(2)
                        End If
                        If .Check_LispNomer3.Checked = True Then
                            SubRunLisp(3)
                        End If
                        If .Check_CommandNomer1.Checked = True Then
                            SubRunCommand(7)
                        End If
                        If .Check_CommandNomer2.Checked = True Then
                            SubRunCommand(8)
                        End If
                        If .Check_CommandNomer3.Checked = True Then
                            SubRunCommand(9)
                        End If
                        If .Check_ScriptNomer1.Checked = True Then
                            SubRunScript(4)
                        End If
                        If .Check_ScriptNomer2.Checked = True Then
                            SubRunScript(5)
                        End If
                        If .Check_ScriptNomer3.Checked = True Then
                            SubRunScript(6)
                        End If
                    ' Scripts, then Lisp.
                    Case 7
                        If .Check_ScriptNomer1.Checked = True Then
                            SubRunScript(4)
                        End If
                        If .Check_ScriptNomer2.Checked = True Then
                            SubRunScript(5)
                        End If
                        If .Check_ScriptNomer3.Checked = True Then
                            SubRunScript(6)
                        End If
                        If .Check_LispNomer1.Checked = True Then
                            SubRunLisp(1)
                        End If
                        If .Check_LispNomer2.Checked = True Then
                            SubRunLisp(2)
                        End If
                        If .Check_LispNomer3.Checked = True Then
                            SubRunLisp(3)
                        End If
                    ' Scripts, then commands.
                    Case 8
                        If .Check_ScriptNomer1.Checked = True Then
                            SubRunScript(4)
                        End If
                        If .Check_ScriptNomer2.Checked = True Then
                            SubRunScript(5)
                        End If
                        If .Check_ScriptNomer3.Checked = True Then
                            SubRunScript(6)
                        End If
                        If .Check_CommandNomer1.Checked = True Then
                            SubRunCommand(7)
                        End If
                        If .Check_CommandNomer2.Checked = True Then
                            SubRunCommand(8)
                        End If
                        If .Check_CommandNomer3.Checked = True Then
                            SubRunCommand(9)
                        End If
                    ' Scripts, then Lisp, then commands.
                    Case 9
                        If .Check_ScriptNomer1.Checked = True Then
                            SubRunScript(4)
                        End If
                        If .Check_ScriptNomer2.Checked = True Then
                            SubRunScript(5)
                        End If
                        If .Check_ScriptNomer3.Checked = True Then
                            SubRunScript(6)
                        End If
                        If .Check_LispNomer1.Checked = True Then
                            SubRunLisp(1)
                        End If
                        If .Check_LispNomer2.Checked = True Then
                            SubRunLisp(2)
                        End If
                        If .Check_LispNomer3.Checked = True Then
                            SubRunLisp(3)
                        End If
                        If .Check_CommandNomer1.Checked = True Then
                            SubRunCommand(7)
                        End If
                        If .Check_CommandNomer2.Checked = True Then
                            SubRunCommand(8)
                        End If
                        If .Check_CommandNomer3.Checked = True Then
                            SubRunCommand(9)
                        End If
                    ' Scripts, then commands, then Lisp.
                    Case 10
                        If .Check_ScriptNomer1.Checked = True Then
                            SubRunScript(4)
                        End If
                        If .Check_ScriptNomer2.Checked = True Then
                            SubRunScript(5)
                        End If
                        If .Check_ScriptNomer3.Checked = True Then
                            SubRunScript(6)
                        End If
                        If .Check_CommandNomer1.Checked = True Then
                            SubRunCommand(7)
                        End If
                        If .Check_CommandNomer2.Checked = True Then
                            SubRunCommand(8)
                        End If
                        If .Check_CommandNomer3.Checked = True Then
                            SubRunCommand(9)
                        End If
                        If .Check_LispNomer1.Checked = True Then
                            SubRunLisp(1)
                        End If
                        If .Check_LispNomer2.Checked = True Then
                            SubRunLisp(2)
                        End If
                        If .Check_LispNomer3.Checked = True Then
                            SubRunLisp(3)
                        End If
                    ' Commands, then Lisp.
                    Case 11
                        If .Check_CommandNomer1.Checked = True Then
                            SubRunCommand(7)
                        End If
                        If .Check_CommandNomer2.Checked = True Then
                            SubRunCommand(8)
                        End If
                        If .Check_CommandNomer3.Checked = True Then
                            SubRunCommand(9)
                        End If
                        If .Check_LispNomer1.Checked = True Then
                            SubRunLisp(1)
                        End If
                        If .Check_LispNomer2.Checked = True Then
                            SubRunLisp(2)
                        End If
                        If .Check_LispNomer3.Checked = True Then
                            SubRunLisp(3)
                        End If
                    ' Commands, then scripts.
                    Case 12
                        If .Check_CommandNomer1.Checked = True Then
                            SubRunCommand(7)
                        End If
                        If .Check_CommandNomer2.Checked = True Then
                            SubRunCommand(8)
                        End If
                        If .Check_CommandNomer3.Checked = True Then
                            SubRunCommand(9)
                        End If
                        If .Check_ScriptNomer1.Checked = True Then
                            SubRunScript(4)
                        End If
                        If .Check_ScriptNomer2.Checked = True Then
                            SubRunScript(5)
                        End If
                        If .Check_ScriptNomer3.Checked = True Then
                            SubRunScript(6)
                        End If
                    ' Commands, then Lisp, then scripts.
                    Case 13
                        If .Check_CommandNomer1.Checked = True Then
                            SubRunCommand(7)
                        End If
                        If .Check_CommandNomer2.Checked = True Then
                            SubRunCommand(8)
                        End If
                        If .Check_CommandNomer3.Checked = True Then
                            SubRunCommand(9)
                        End If
                        If .Check_LispNomer1.Checked = True Then
                            SubRunLisp(1)
                        End If
                        If .Check_LispNomer2.Checked = True Then
                            SubRunLisp(2)
                        End If
                        If .Check_LispNomer3.Checked = True Then
                            SubRunLisp(3)
                        End If
                        If .Check_ScriptNomer1.Checked = True Then
                            SubRunScript(4)
                        End If
                        If .Check_ScriptNomer2.Checked = True Then
                            SubRunScript(5)
                        End If
                        If .Check_ScriptNomer3.Checked = True Then
                            SubRunScript(6)
                        End If
                    ' Commands, then scripts, then Lisp.
                    Case 14
                        If .Check_CommandNomer1.Checked = True Then
                            SubRunCommand(7)
                        End If
                        If .Check_CommandNomer2.Checked = True Then
                            SubRunCommand(8)
                        End If
                        If .Check_CommandNomer3.Checked = True Then
                            SubRunCommand(9)
                        End If
                        If .Check_ScriptNomer1.Checked = True Then
                            SubRunScript(4)
                        End If
                        If .Check_ScriptNomer2.Checked = True Then
                            SubRunScript(5)
                        End If
                        If .Check_ScriptNomer3.Checked = True Then
                            SubRunScript(6)
                        End If
                        If .Check_LispNomer1.Checked = True Then
                            SubRunLisp(1)
                        End If
                        If .Check_LispNomer2.Checked = True Then
                            SubRunLisp(2)
                        End If
                        If .Check_LispNomer3.Checked = True Then
                            SubRunLisp(3)
                        End If
                End Select
            End If

            ' The order is taken from slash-separated numbers. For example, "4/1/7" runs script
            ' slot 1, then Lisp slot 1, then command slot 1, and "1/1" runs Lisp slot 1 twice.
            If .Option_ViborZapuskPoNomeru.Checked = True Then
                Dim Nomera = Split(.Text_NomerViborZapusk.Text, "/")
                For i = LBound(Nomera) To UBound(Nomera)
                    ' Numbers outside 1 to 9 match no case. Each called sub still checks its own
                    ' slot's checkbox, so a listed but unchecked slot sends nothing.
                    Select Case Nomera(i)
                        Case 1
                            SubRunLisp(1)
                        Case 2
                            SubRunLisp(2)
                        Case 3
                            SubRunLisp(3)
                        Case 4
                            SubRunScript(4)
                        Case 5
                            SubRunScript(5)
                        Case 6
                            SubRunScript(6)
                        Case 7
                            SubRunCommand(7)
                        Case 8
                            SubRunCommand(8)
                        Case 9
                            SubRunCommand(9)
                    End Select
                Next
            End If

        End With
    End Sub


    ''' <summary>
    ''' Slots 1 to 3 map to the Lisp file and start-text boxes. Any other number leaves both empty
    ''' and fails the checkbox test, so nothing is sent.
    ''' </summary>
    Private Sub SubRunLisp(ByVal NomerLisp As Long)
        On Error Resume Next

        Dim CommandLoadLisp = ""
        Dim PutLispFile As String = "", CommandStartLisp As String = ""

        'проверка нажания кнопки ПРЕРВАТ
        If PrervatProverka() = True Then
            Exit Sub
        End If

        With FOknoAutoLisp

            Select Case NomerLisp
                Case 1
                    PutLispFile = .Text_PutLispFile1.Text
                    CommandStartLisp = .Text_CommandStartLisp1.Text
                Case 2
                    PutLispFile = .Text_PutLispFile2.Text
                    CommandStartLisp = .Text_CommandStartLisp2.Text
                Case 3
                    PutLispFile = .Text_PutLispFile3.Text
                    CommandStartLisp = .Text_CommandStartLisp3.Text
            End Select

            ' Backslash is the escape character in AutoLISP strings, so C:\lisp\a.lsp must reach
            ' the load call as C:\\lisp\\a.lsp.
            Dim PutLispFileSlesh = Replace(PutLispFile, "\", "\\")


            ' And binds tighter than Or, so this pairs each checkbox with its own slot number.
            If .Check_LispNomer1.Checked = True And NomerLisp = 1 Or .Check_LispNomer2.Checked = True And NomerLisp = 2 Or .Check_LispNomer3.Checked = True And NomerLisp = 3 Then

                AddProgressText("Run Lisp - " & NomerLisp & " ...")

                Application.DoEvents()
                Application.DoEvents()


                ' Two Esc characters cancel any command still in progress, so the load text is not
                ' taken as input to it.
                Call ThisDrawing.SendCommand(Chr(27) & Chr(27))
                Application.DoEvents()


                ' Only Case Else exists, so every value of AppCADMarka builds the same text.
                Select Case ModulStart.AppCADMarka
                    Case Else
                        ' For example, this gives (load"C:\\lisp\\a.lsp").
                        CommandLoadLisp = "(load" & Chr(34) & PutLispFileSlesh & Chr(34) & ")"
                End Select

                ' Chr(13) acts as Enter and submits the typed text.
                Call ThisDrawing.SendCommand(CommandLoadLisp & Chr(13))

                ' The start text is sent as typed, with nothing escaped, after the load so that
                ' anything the file defines already exists.
                Call ThisDrawing.SendCommand(CommandStartLisp & Chr(13))
                Application.DoEvents()

                ' The trailing Esc characters cancel anything still waiting for input, so the next
                ' action starts from an empty prompt.
                Call ThisDrawing.SendCommand(Chr(27) & Chr(27))
                Application.DoEvents()

                Call Sleep(500)

            End If

        End With

    End Sub

    ''' <summary>
    ''' Slots 4 to 6 map to the three script path boxes. Other numbers fail the checkbox test and
    ''' send nothing.
    ''' </summary>
    Private Sub SubRunScript(ByVal NomerScript As Long)
        On Error Resume Next

        Dim CommandLoadScript = ""
        Dim PutScriptFile As String = ""

        'проверка нажания кнопки ПРЕРВАТ
        If PrervatProverka() = True Then
            Exit Sub
        End If

        With FOknoAutoLisp

            Select Case NomerScript
                Case 4
                    PutScriptFile = .Text_PutScriptFile1.Text
                Case 5
                    PutScriptFile = .Text_PutScriptFile2.Text
                Case 6
                    PutScriptFile = .Text_PutScriptFile3.Text
            End Select


            If .Check_ScriptNomer1.Checked = True And NomerScript = 4 Or .Check_ScriptNomer2.Checked = True And NomerScript = 5 Or .Check_ScriptNomer3.Checked = True And NomerScript = 6 Then

                AddProgressText("Run Script - " & NomerScript & " ...")

                Application.DoEvents()
                Application.DoEvents()


                ' Esc twice clears any pending command before the script starts.
                Call ThisDrawing.SendCommand(Chr(27) & Chr(27))
                Application.DoEvents()


                Select Case ModulStart.AppCADMarka
                    Case Else
                        ' The underscore asks for the English command name and the dot for the
                        ' built-in one. The path is quoted to allow spaces and is not
                        ' backslash-doubled, because it is a command-line answer, not a Lisp
                        ' string. Example: _.SCRIPT "C:\s\a.scr".
                        CommandLoadScript = "_.SCRIPT " & Chr(34) & PutScriptFile & Chr(34)
                End Select

                ' The script then runs its own command lines.
                Call ThisDrawing.SendCommand(CommandLoadScript & Chr(13))
                Application.DoEvents()

                Call ThisDrawing.SendCommand(Chr(27) & Chr(27))
                Application.DoEvents()

                Call Sleep(500)

            End If

        End With

    End Sub

    ''' <summary>
    ''' Slots 7 to 9 map to the three command text boxes. Other numbers fail the checkbox test and
    ''' send nothing.
    ''' </summary>
    Private Sub SubRunCommand(ByVal NomerCommand As Long)
        On Error Resume Next
        Dim CommandLoadCommand = ""
        Dim TextCommand As String = ""

        'проверка нажания кнопки ПРЕРВАТ
        If PrervatProverka() = True Then
            Exit Sub
        End If

        With FOknoAutoLisp

            Select Case NomerCommand
                Case 7
                    TextCommand = .Text_TextComm1.Text
                Case 8
                    TextCommand = .Text_TextComm2.Text
                Case 9
                    TextCommand = .Text_TextComm3.Text
            End Select


            If .Check_CommandNomer1.Checked = True And NomerCommand = 7 Or .Check_CommandNomer2.Checked = True And NomerCommand = 8 Or .Check_CommandNomer3.Checked = True And NomerCommand = 9 Then

                AddProgressText("Run Command - " & NomerCommand & " ...")

                Application.DoEvents()
                Application.DoEvents()


                ' Esc twice clears any pending command before the Lisp expression is typed.
                Call ThisDrawing.SendCommand(Chr(27) & Chr(27))
                Application.DoEvents()


                Select Case ModulStart.AppCADMarka
                    Case Else

                        ' Any error raised inside the conversion comes back here and is skipped
                        ' under Resume Next.
                        TextCommand = FunctConvertCommand(TextCommand)

                        ' For example, the text _CIRCLE 0,0 5 becomes (command "_CIRCLE""0,0""5").
                        CommandLoadCommand = "(command " & TextCommand & ")"
                End Select

                ' The whole expression is submitted at once with one Enter.
                Call ThisDrawing.SendCommand(CommandLoadCommand & Chr(13))
                Application.DoEvents()

                Call ThisDrawing.SendCommand(Chr(27) & Chr(27))
                Application.DoEvents()

                Call Sleep(500)

            End If

        End With

    End Sub


    ''' <summary>
    ''' Turns space-separated command text into a run of double-quoted arguments for an AutoLISP
    ''' command call. Spaces split arguments, a double-quoted part keeps its spaces, an empty
    ''' argument becomes "", and backslashes are doubled at the end.
    ''' </summary>
    Private Function FunctConvertCommand(ByVal TextCommand As String) As String

        ' Each space becomes a line break, so every argument sits on its own line. Spaces inside
        ' quotes are restored by the loop below.
        Dim TextLines = Replace(TextCommand, " ", vbCrLf)

        Dim PartsByQuote = Split(TextLines, Chr(34))
        Dim Result, QuotedPart, QuotedLines As String
        Dim QuoteStart As Integer = 1
        Dim QuoteEnd As Integer = 1

        For i = 0 To UBound(PartsByQuote)

            ' Each pass handles one quoted part, at most once per quote found by the Split above.
            ' An opening quote with no closing one gives QuoteEnd = 0 and a negative length for
            ' Mid, which raises an error. There is no handler here, so the error goes to
            ' SubRunCommand.
            QuoteStart = InStr(QuoteStart, TextLines, Chr(34), vbTextCompare)
            If QuoteStart = 0 Then Exit For
            QuoteEnd = InStr(QuoteStart + 1, TextLines, Chr(34), vbTextCompare)
            ' Example: in _TEXT, line break, "a, line break, b", line break, 0,0, the quotes are
            ' at 8 and 13, so characters 9 to 12 are taken.
            QuotedLines = Mid(TextLines, QuoteStart + 1, QuoteEnd - QuoteStart - 1)

            ' The line breaks inside the quotes turn back into spaces, giving "a b" in the
            ' example.
            QuotedPart = Replace(QuotedLines, vbCrLf, " ")

            ' Only this quoted part is replaced, and the search goes on after its closing quote,
            ' which moves left as each line break becomes one space.
            TextLines = Left(TextLines, QuoteStart) & QuotedPart & Mid(TextLines, QuoteEnd)

            ' In the example the new text has its closing quote at 12, and 8 + 3 + 2 = 13 starts
            ' the next search just after it.
            QuoteStart = QuoteStart + Len(QuotedPart) + 2
        Next

        Result = ""
        ' Each line is now one argument, and two spaces in a row leave an empty line.
        Dim Arguments = Split(TextLines, vbCrLf)
        For i = LBound(Arguments) To UBound(Arguments)
            If Arguments(i) = "" Then
                ' An empty argument becomes "", which a command call treats as Enter.
                Result = Result & Chr(34) & Chr(34)
            Else
                ' Only the bounding quotes remain here, so removing them leaves the inner text,
                ' for example a b.
                Arguments(i) = Replace(Arguments(i), Chr(34), "")

                Result = Result & Chr(34) & Arguments(i) & Chr(34)
            End If
        Next

        ' This is done after quoting so that paths inside arguments reach the Lisp reader intact,
        ' for example C:\a becoming C:\\a.
        Result = Replace(Result, "\", "\\")

        Return Result

    End Function


    ''' <summary>
    ''' Builds the save path for one drawing. Select Case True takes the first checked save option,
    ''' and if none is checked the source folder stays the target. It is declared without a return
    ''' type, so it returns Object.
    ''' </summary>
    Function FunctGetDocFullName(ByVal NameFile As String, ByVal PolniiPutFail As String, ByVal DWGDXF As String)
        On Error Resume Next

        Dim SaveInFolder, PutFailDokumenta, FileNameSave, StrBak As String

        ' The folder comes from the full path and the base name from the grid name, so Plan.dwg
        ' gives Plan.
        PutFailDokumenta = System.IO.Path.GetDirectoryName(PolniiPutFail)
        FileNameSave = System.IO.Path.GetFileNameWithoutExtension(NameFile)

        With FOknoAutoLisp

            SaveInFolder = PutFailDokumenta

            Select Case True
                Case .Option_SaveRadomSFailom.Checked
                    SaveInFolder = PutFailDokumenta

                Case .Option_SaveVPapku.Checked
                    Dim PutPapkaSave = .Text_PutPapkaSaveVPapku.Text
                    ' The fixed target folder is created if it does not exist, before anything is
                    ' saved into it.
                    If UnicodeNaitiPapku(PutPapkaSave) = False Then
                        Call UnicodeSozdatFolder(PutPapkaSave)
                    End If

                    SaveInFolder = PutPapkaSave

                Case .Option_SaveNewPapkaSave.Checked
                    Dim NewPapkaSave = .Text_NameNewPapkaSave.Text
                    ' The subfolder is made beside each source, so C:\w\Plan.dwg with the name out
                    ' gives C:\w\out, and each source folder gets its own subfolder.
                    SaveInFolder = PutFailDokumenta & "\" & NewPapkaSave

                    If UnicodeNaitiPapku(SaveInFolder) = False Then
                        Call UnicodeSozdatFolder(SaveInFolder)
                    End If

                Case .Option_SaveZamenitFile.Checked

                    AddProgressText("Save .bak file ...")

                    Application.DoEvents()
                    Application.DoEvents()

                    If FOknoNastrProgramm.Check_CreateReservFile.Checked = True Then
                        ' For C:\w\Plan.dwg this is C:\w\Plan - reserve.dwg. The extension is .dwg
                        ' whatever the source type. The copy is made while the path is being
                        ' built, so it happens before SaveAs in SubRunStart overwrites the source.
                        StrBak = PutFailDokumenta & "\" & FileNameSave & " - reserve.dwg"
                        Call UnicodeCopyFile(PolniiPutFail, StrBak)

                    End If

                    ' The source path with the extension of the chosen format, so a drawing saved
                    ' in another format does not overwrite the source under the wrong extension.
                    Return System.IO.Path.ChangeExtension(PolniiPutFail, DWGDXF)

            End Select


            ' The three folder options end here, passing the folder, base name and extension to
            ' ProverkaEstFileToNomer, whose result is the save path. Only the replace option
            ' reuses the source path directly.
            Return ProverkaEstFileToNomer(SaveInFolder, FileNameSave, DWGDXF)

        End With
    End Function


End Module
