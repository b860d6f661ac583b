''' <summary>
''' Checks the form's settings before a batch run, then drives the CAD session around it.
''' SubZapuskRun stops with a message at the first missing input and calls Zapusk only when every
''' check passes. Zapusk connects to CAD and opens a new document. It sets FILEDIA, TRUSTEDPATHS and
''' PEDITACCEPT, runs SubRunStart with the save format from FunctSaveAsVersia, then puts the
''' variables back and closes that document.
''' </summary>
Module ModulRun
    ''' <summary>
    ''' The order of checks decides only which message appears: an empty table first, then no task
    ''' ticked at all, then each ticked slot in turn. The number added to a message names the slot:
    ''' 1–3 for LISP files, 4–6 for scripts and 7–9 for commands. For example, slot 5 ticked with no
    ''' script file shows the script message followed by " 5".
    ''' </summary>
    Public Sub SubZapuskRun()
        On Error Resume Next
        With FOknoAutoLisp
            If .Tablica.Rows.Count = 0 Then
                MsgBox(.MSGNotFileProcess.Text, MsgBoxStyle.Critical Or MsgBoxStyle.Question Or MsgBoxStyle.SystemModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.DefaultButton1, NamePrograma)
                Exit Sub
            End If
            ' All nine checkboxes are tested here, so a run with only an unlisted checkbox ticked
            ' is refused.
            If .Check_LispNomer1.Checked = False And .Check_LispNomer2.Checked = False And .Check_LispNomer3.Checked = False And .Check_ScriptNomer1.Checked = False And .Check_ScriptNomer2.Checked = False And _
                .Check_ScriptNomer3.Checked = False And .Check_CommandNomer1.Checked = False And .Check_CommandNomer2.Checked = False And .Check_CommandNomer3.Checked = False Then
                MsgBox(.MSGNetVsehRun.Text, MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.DefaultButton1, NamePrograma)
                Exit Sub
            End If
            ' A ticked LISP slot needs both an existing file and a start command; the command is
            ' tested only for being empty, so text of spaces passes.
            If .Check_LispNomer1.Checked = True Then
                If UnicodeNaitiFail(.Text_PutLispFile1.Text) = False Then
                    MsgBox(.MSGNetFileLisp.Text & " 1", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.DefaultButton1, NamePrograma)
                    Exit Sub
                End If
                If .Text_CommandStartLisp1.Text = "" Then
                    MsgBox(.MSGNetComandLisp.Text & " 1", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.DefaultButton1, NamePrograma)
                    Exit Sub
                End If
            End If
            If .Check_LispNomer2.Checked = True Then
                If UnicodeNaitiFail(.Text_PutLispFile2.Text) = False Then
                    MsgBox(.MSGNetFileLisp.Text & " 2", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.DefaultButton1, NamePrograma)
                    Exit Sub
                End If
                If .Text_CommandStartLisp2.Text = "" Then
                    MsgBox(.MSGNetComandLisp.Text & " 2", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.DefaultButton1, NamePrograma)
                    Exit Sub
                End If
            End If
            If .Check_LispNomer3.Checked = True Then
                If UnicodeNaitiFail(.Text_PutLispFile3.Text) = False Then
                    MsgBox(.MSGNetFileLisp.Text & " 3", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.DefaultButton1, NamePrograma)
                    Exit Sub
                End If
                If .Text_CommandStartLisp3.Text = "" Then
                    MsgBox(.MSGNetComandLisp.Text & " 3", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.DefaultButton1, NamePrograma)
                    Exit Sub
                End If
            End If
            ' Script slots are checked only for an existing file, and the command slots below only
            ' for non-empty text.
            If .Check_ScriptNomer1.Checked = True Then
                If UnicodeNaitiFail(.Text_PutScriptFile1.Text) = False Then
                    MsgBox(.MSGNetFileScript.Text & " 4", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.DefaultButton1, NamePrograma)
                    Exit Sub
                End If
            End If
            If .Check_ScriptNomer2.Checked = True Then
                If UnicodeNaitiFail(.Text_PutScriptFile2.Text) = False Then
                    MsgBox(.MSGNetFileScript.Text & " 5", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.DefaultButton1, NamePrograma)
                    Exit Sub
                End If
            End If
            If .Check_ScriptNomer3.Checked = True Then
                If UnicodeNaitiFail(.Text_PutScriptFile3.Text) = False Then
                    MsgBox(.MSGNetFileScript.Text & " 6", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.DefaultButton1, NamePrograma)
                    Exit Sub
                End If
            End If
            If .Check_CommandNomer1.Checked = True Then
                If .Text_TextComm1.Text = "" Then
                    MsgBox(.MSGNetRunComand.Text & " 7", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.DefaultButton1, NamePrograma)
                    Exit Sub
                End If
            End If
            If .Check_CommandNomer2.Checked = True Then
                If .Text_TextComm2.Text = "" Then
                    MsgBox(.MSGNetRunComand.Text & " 8", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.DefaultButton1, NamePrograma)
                    Exit Sub
                End If
            End If
            If .Check_CommandNomer3.Checked = True Then
                If .Text_TextComm3.Text = "" Then
                    MsgBox(.MSGNetRunComand.Text & " 9", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.DefaultButton1, NamePrograma)
                    Exit Sub
                End If
            End If
        End With
        ' Reached only when no check above has exited.
        Zapusk()
    End Sub

    ''' <summary>
    ''' With On Error Resume Next a failing late-bound call is skipped and the next line runs, so
    ''' the variable restore and Close at the end are still attempted after an error raised inside
    ''' SubRunStart.
    ''' </summary>
    Private Sub Zapusk()
        On Error Resume Next
        Dim AppCADDokument As Object
        Dim SaveAsVersia As Integer
        Dim SaveAsDWGorDXF As String
        With FOknoAutoLisp
            ' PrervatObrabotka is reset here and again after the closing message, so a value left
            ' from an earlier run does not carry into this one.
            PrervatObrabotka = False
            StartCAD(False)
            ' If AppCADPodklusen is False after StartCAD, the run ends here with no closing
            ' message and no variable changed.
            If AppCADPodklusen = False Then Exit Sub
            ' The added document is the one whose system variables are changed, restored and
            ' finally closed.
            Call AppCAD.Application.Documents.Add()
            AppCADDokument = AppCAD.ActiveDocument
            ' Checked again after the document is added, so a connection lost at this step also
            ' ends the run before any variable is touched.
            If AppCADPodklusen = False Then Exit Sub
            ' FILEDIA 0 makes file commands read names from the command line instead of opening
            ' dialogs, which would halt a batch. The values before the run are kept to set back.
            Dim AppCADFILEDIAPrezhnee As Short = AppCADDokument.GetVariable("FILEDIA")
            Dim AppCADFILEDIAZnach As Short = 0 : AppCADDokument.SetVariable("FILEDIA", AppCADFILEDIAZnach)
            ' The folders of the chosen LISP files are added to TRUSTEDPATHS, so those files load
            ' without a trust prompt while SECURELOAD keeps guarding any other code.
            Dim AppCADTRUSTEDPATHSPrezhnee As String = AppCADDokument.GetVariable("TRUSTEDPATHS")
            Dim AppCADTRUSTEDPATHSZnach As String = AppCADTRUSTEDPATHSPrezhnee
            If .Check_LispNomer1.Checked = True Then AppCADTRUSTEDPATHSZnach &= ";" & IO.Path.GetDirectoryName(.Text_PutLispFile1.Text)
            If .Check_LispNomer2.Checked = True Then AppCADTRUSTEDPATHSZnach &= ";" & IO.Path.GetDirectoryName(.Text_PutLispFile2.Text)
            If .Check_LispNomer3.Checked = True Then AppCADTRUSTEDPATHSZnach &= ";" & IO.Path.GetDirectoryName(.Text_PutLispFile3.Text)
            AppCADDokument.SetVariable("TRUSTEDPATHS", AppCADTRUSTEDPATHSZnach)
            ' PEDITACCEPT 1 lets PEDIT turn a selected line or arc into a polyline without the
            ' yes/no prompt, which would otherwise wait for an answer mid-batch.
            Dim AppCADPEDITACCEPTPrezhnee As Short = AppCADDokument.GetVariable("PEDITACCEPT")
            Dim AppCADPEDITACCEPTZnach As Short = 1 : AppCADDokument.SetVariable("PEDITACCEPT", AppCADPEDITACCEPTZnach)
            ' FunctSaveAsVersia is called once for each field, and both calls read the same combo
            ' box and CAD setting. The string code becomes an Integer on assignment, so "60"
            ' becomes 60.
            SaveAsVersia = FunctSaveAsVersia().SaveAsVersia
            SaveAsDWGorDXF = FunctSaveAsVersia().SaveAsDWGorDXF
            SubPoverhVsehProgram(FOknoAutoLisp)
            ' SubRunStart gets the numeric save type and the extension "dwg" or "dxf" chosen by
            ' FunctSaveAsVersia.
            SubRunStart(SaveAsVersia, SaveAsDWGorDXF)
            ' Activating the added document makes it current again before its variables are set
            ' back and it is closed.
            AppCADDokument.Activate()
            ' FILEDIA, TRUSTEDPATHS and PEDITACCEPT are set back to the values they had before the run.
            AppCADDokument.SetVariable("FILEDIA", AppCADFILEDIAPrezhnee)
            AppCADDokument.SetVariable("TRUSTEDPATHS", AppCADTRUSTEDPATHSPrezhnee)
            AppCADDokument.SetVariable("PEDITACCEPT", AppCADPEDITACCEPTPrezhnee)
            ' Close(False) closes the document without saving it.
            AppCADDokument.Close(False)
            SubNEPoverhVsehProgram(FOknoAutoLisp)
            ' The completion message is shown even when some steps failed, because errors are
            ' skipped rather than reported.
            MsgBox(.MSGProcessCompleted.Text, MsgBoxStyle.Information Or MsgBoxStyle.SystemModal Or MsgBoxStyle.OkOnly Or MsgBoxStyle.DefaultButton1, NamePrograma)
            PrervatObrabotka = False
        End With
    End Sub

    ''' <summary>
    ''' Returns the save type code and result extension. Index 0 of Combo_SaveVersia uses the CAD's
    ''' current save type, and indexes 1–19 use fixed codes.
    ''' </summary>
    Public Function FunctSaveAsVersia() As MassivVersia
        On Error Resume Next
        Dim Versia As New MassivVersia
        Dim AppCAD_OpenSave As Object
        ' 60 stays as the fallback for ZWCAD, BricsCAD, GstarCAD, ProgeCAD and IntelliCAD. It also
        ' stays when reading Preferences.OpenSave fails, because the failing assignment is
        ' skipped.
        Dim SaveAsType As Object = 60
        Select Case AppCADMarka
            Case "AutoCAD"
                AppCAD_OpenSave = AppCAD.Preferences.OpenSave
                SaveAsType = AppCAD_OpenSave.SaveAsType
            ' For nanoCAD the type is fixed at 48 rather than read from its preferences.
            Case "nanoCAD"
                SaveAsType = 48
            Case "ZWCAD"
            Case "BricsCAD"
            Case "GstarCAD"
            Case "ProgeCAD"
            Case "IntelliCAD"
            Case Else
                AppCAD_OpenSave = AppCAD.Preferences.OpenSave
                SaveAsType = AppCAD_OpenSave.SaveAsType
        End Select
        With FOknoAutoLisp.Combo_SaveVersia
            ' An index outside 0–19, such as -1 when nothing is selected, matches no case and
            ' leaves both fields at their MassivVersia defaults.
            Select Case .SelectedIndex
                Case 0
                    ' Parity picks the extension: even codes give dwg and odd codes give dxf. A
                    ' current type of 60 gives ("60", "dwg") and 61 gives ("61", "dxf"), and every
                    ' fixed case below follows the same rule.
                    If CInt(SaveAsType) Mod 2 = 0 Then
                        Versia.SaveAsVersia = CStr(SaveAsType)
                        Versia.SaveAsDWGorDXF = "dwg"
                    Else
                        Versia.SaveAsVersia = CStr(SaveAsType)
                        Versia.SaveAsDWGorDXF = "dxf"
                    End If
                Case 1
                    Versia.SaveAsVersia = "1"
                    Versia.SaveAsDWGorDXF = "dxf"
                Case 2
                    Versia.SaveAsVersia = "4"
                    Versia.SaveAsDWGorDXF = "dwg"
                Case 3
                    Versia.SaveAsVersia = "5"
                    Versia.SaveAsDWGorDXF = "dxf"
                Case 4
                    Versia.SaveAsVersia = "8"
                    Versia.SaveAsDWGorDXF = "dwg"
                Case 5
                    Versia.SaveAsVersia = "9"
                    Versia.SaveAsDWGorDXF = "dxf"
                Case 6
                    Versia.SaveAsVersia = "12"
                    Versia.SaveAsDWGorDXF = "dwg"
                Case 7
                    Versia.SaveAsVersia = "13"
                    Versia.SaveAsDWGorDXF = "dxf"
                Case 8
                    Versia.SaveAsVersia = "24"
                    Versia.SaveAsDWGorDXF = "dwg"
                Case 9
                    Versia.SaveAsVersia = "25"
                    Versia.SaveAsDWGorDXF = "dxf"
                Case 10
                    Versia.SaveAsVersia = "36"
                    Versia.SaveAsDWGorDXF = "dwg"
                Case 11
                    Versia.SaveAsVersia = "37"
                    Versia.SaveAsDWGorDXF = "dxf"
                Case 12
                    Versia.SaveAsVersia = "48"
                    Versia.SaveAsDWGorDXF = "dwg"
                Case 13
                    Versia.SaveAsVersia = "49"
                    Versia.SaveAsDWGorDXF = "dxf"
                Case 14
                    Versia.SaveAsVersia = "60"
                    Versia.SaveAsDWGorDXF = "dwg"
                Case 15
                    Versia.SaveAsVersia = "61"
                    Versia.SaveAsDWGorDXF = "dxf"
                Case 16
                    Versia.SaveAsVersia = "64"
                    Versia.SaveAsDWGorDXF = "dwg"
                Case 17
                    Versia.SaveAsVersia = "65"
                    Versia.SaveAsDWGorDXF = "dxf"
                Case 18
                    Versia.SaveAsVersia = "70"
                    Versia.SaveAsDWGorDXF = "dwg"
                Case 19
                    Versia.SaveAsVersia = "71"
                    Versia.SaveAsDWGorDXF = "dxf"
            End Select
        End With
        FunctSaveAsVersia = Versia
    End Function
End Module
