Imports System.Resources

Imports System.IO.Compression
Imports System.Resources.ResXResourceReader

Partial Public Class FOknoAutoLisp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fields are Public while most others are Friend, so code outside this assembly can
    ''' reach these buttons; narrowing them to Friend would break such callers.
    ''' </summary>
    Public WithEvents Button_OpenSpisokFile As System.Windows.Forms.Button
    Public WithEvents Button_SaveSpisokFile As System.Windows.Forms.Button
    Public WithEvents TXT_TablStart As System.Windows.Forms.Label
    Public WithEvents Button_GetFileLisp3 As Button
    Public WithEvents Button_GetFileLisp2 As Button
    Public WithEvents Button_GetFileLisp1 As Button
    Public WithEvents Button_OpenFolderLog As Button
    Public WithEvents Button_GetFolderLog As Button
    Public WithEvents Button_GetFileScript3 As Button

    ''' <summary>
    ''' An error that SubZapuskRun does not handle itself comes back to this handler and is skipped,
    ''' so a failed run ends the click quietly.
    ''' </summary>
    Private Sub Button_Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Start.Click
        On Error Resume Next
        Call SubZapuskRun()
    End Sub

    ''' <summary>
    ''' The flag is only read inside PrervatProverka, whose Application.DoEvents is what lets this
    ''' click be handled while a run is still going.
    ''' </summary>
    Private Sub Button_Prervat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Prervat.Click
        On Error Resume Next
        ' PrervatProverka sees this at its next check and the run stops there.
        PrervatObrabotka = True
    End Sub

    Private Sub Button_OpenSpisokFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OpenSpisokFile.Click
        On Error Resume Next
        Call SubOpenSpisok()
    End Sub

    Private Sub Button_SaveSpisokFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SaveSpisokFile.Click
        On Error Resume Next
        Call SubSaveSpisok()
    End Sub

    Private Sub Button_VibratFaili_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_VibratFaili.Click
        On Error Resume Next
        ' Multiselect lets one dialog add many drawings, and every chosen path in FileNames
        ' becomes a new row after the existing ones.
        Dim OpenDialog As New OpenFileDialog With {.Filter = "Drawings (*.dwg, *.dxf)|*.dwg;*.dxf", .Multiselect = True}
        If OpenDialog.ShowDialog() = DialogResult.OK Then Call SubDobavitFaili(OpenDialog.FileNames)
    End Sub

    Private Sub Button_DobavitPapku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DobavitPapku.Click
        On Error Resume Next
        ' FunctViborPapki returns its argument when the picker is cancelled, so starting from ""
        ' makes a cancel return "", which the next line treats as no folder.
        Dim Papka As String = FunctViborPapki("")
        If Papka = "" Then Exit Sub
        ' With the box ticked, the search also walks every subfolder of the chosen folder.
        Dim Poisk = If(Check_VlozeniiPapki.Checked, IO.SearchOption.AllDirectories, IO.SearchOption.TopDirectoryOnly)
        ' Extensions are lowercased before the test, so "PLAN.DWG" gets in while "plan.bak" does
        ' not. Rows come sorted by full path. If listing the folder raises an error, the whole
        ' call is skipped and no rows are added.
        Call SubDobavitFaili(From Fail In IO.Directory.GetFiles(Papka, "*", Poisk) Where {".dwg", ".dxf"}.Contains(IO.Path.GetExtension(Fail).ToLower) Order By Fail)
    End Sub

    Private Sub Button_DeleteStroka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DeleteStroka.Click
        On Error Resume Next
        ' Several selected cells can share one row, so Distinct removes each row once. ToList
        ' fixes the set first, so the rows can be removed while the loop runs.
        For Each Stroka In (From Yacheika As DataGridViewCell In Tablica.SelectedCells Select Yacheika.OwningRow).Distinct.ToList
            Tablica.Rows.Remove(Stroka)
        Next
        ' Closes the gaps left by removed rows; deleting row 2 of 4 turns 1, 3, 4 into 1, 2, 3.
        Call SubPerenumerovat()
    End Sub

    Private Sub Button_DeleteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DeleteAll.Click
        On Error Resume Next
        ' No renumbering is needed, since no rows remain.
        Tablica.Rows.Clear()
    End Sub

    Private Sub Button_UpStroka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_UpStroka.Click
        On Error Resume Next
        ' On the first row this asks for index -1, which SubPeremestitStroku rejects. With no
        ' rows, CurrentRow is Nothing and the error is skipped.
        Call SubPeremestitStroku(Tablica.CurrentRow.Index - 1)
    End Sub

    Private Sub Button_DownStroka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DownStroka.Click
        On Error Resume Next
        ' On the last row this asks for index RowCount, which SubPeremestitStroku rejects, so the
        ' row stays put.
        Call SubPeremestitStroku(Tablica.CurrentRow.Index + 1)
    End Sub

    Private Sub Button_FUpStroka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_FUpStroka.Click
        On Error Resume Next
        Call SubPeremestitStroku(0)
    End Sub

    Private Sub Button_FDownStroka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_FDownStroka.Click
        On Error Resume Next
        Call SubPeremestitStroku(Tablica.RowCount - 1)
    End Sub

    Private Sub Button_OtmetitVse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OtmetitVse.Click
        On Error Resume Next
        For Each Stroka As DataGridViewRow In Tablica.Rows
            ' Ticks the start box of every row, because StolbecStart holds the checkbox column.
            Stroka.Cells(StolbecStart).Value = True
        Next
    End Sub

    Private Sub Button_NeOtmetitVse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_NeOtmetitVse.Click
        On Error Resume Next
        For Each Stroka As DataGridViewRow In Tablica.Rows
            Stroka.Cells(StolbecStart).Value = False
        Next
    End Sub

    Private Sub Button_OtmetitInversia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OtmetitInversia.Click
        On Error Resume Next
        For Each Stroka As DataGridViewRow In Tablica.Rows
            ' CBool turns the cell's Object value into a Boolean before negating, so ticked rows
            ' become unticked and the reverse.
            Stroka.Cells(StolbecStart).Value = Not CBool(Stroka.Cells(StolbecStart).Value)
        Next
    End Sub

    Private Sub Button_GetFileLisp1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GetFileLisp1.Click
        On Error Resume Next
        ' The current path is passed as the picker's start and comes back unchanged on cancel, so
        ' cancelling never clears the box; the other five pickers work the same way.
        Text_PutLispFile1.Text = FunctViborFaila(Text_PutLispFile1.Text, FilterLisp)
    End Sub

    Private Sub Button_GetFileLisp2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GetFileLisp2.Click
        On Error Resume Next
        Text_PutLispFile2.Text = FunctViborFaila(Text_PutLispFile2.Text, FilterLisp)
    End Sub

    Private Sub Button_GetFileLisp3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GetFileLisp3.Click
        On Error Resume Next
        Text_PutLispFile3.Text = FunctViborFaila(Text_PutLispFile3.Text, FilterLisp)
    End Sub

    Private Sub Button_GetFileScript1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GetFileScript1.Click
        On Error Resume Next
        Text_PutScriptFile1.Text = FunctViborFaila(Text_PutScriptFile1.Text, FilterScript)
    End Sub

    Private Sub Button_GetFileScript2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GetFileScript2.Click
        On Error Resume Next
        Text_PutScriptFile2.Text = FunctViborFaila(Text_PutScriptFile2.Text, FilterScript)
    End Sub

    Private Sub Button_GetFileScript3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GetFileScript3.Click
        On Error Resume Next
        Text_PutScriptFile3.Text = FunctViborFaila(Text_PutScriptFile3.Text, FilterScript)
    End Sub

    Private Sub Button_ViborSaveVPapku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ViborSaveVPapku.Click
        On Error Resume Next
        Text_PutPapkaSaveVPapku.Text = FunctViborPapki(Text_PutPapkaSaveVPapku.Text)
    End Sub

    Private Sub Button_GetFolderLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GetFolderLog.Click
        On Error Resume Next
        Text_LogFolder.Text = FunctViborPapki(Text_LogFolder.Text)
    End Sub

    Private Sub Button_OpenFolderLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OpenFolderLog.Click
        On Error Resume Next
        ' When UnicodeNaitiPapku reports False for the log folder, a warning is shown instead of
        ' opening Explorer.
        If UnicodeNaitiPapku(Text_LogFolder.Text) = False Then
            MsgBox(MSGNotFoundFolderLog.Text, MsgBoxStyle.Exclamation, NamePrograma)
            Exit Sub
        End If
        ' The quotes keep a path that contains spaces as one argument to explorer.
        Call Process.Start("explorer", """" & Text_LogFolder.Text & """")
    End Sub

    Private Sub Combo_VersiaCAD_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_VersiaCAD.SelectedIndexChanged
        On Error Resume Next
        ' StartCAD reads AppCADMarka to choose the ProgId, so a new choice only counts at the next
        ' connection.
        AppCADMarka = Combo_VersiaCAD.Text
        ' Only AutoCAD has a release to choose; the other brands have one ProgId each.
        Combo_NomerAutoCAD.Enabled = (AppCADMarka = "AutoCAD")
    End Sub

    Private Sub MnuOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuOption.Click
        On Error Resume Next
        ' ShowDialog only hides the form on close, so the checkbox keeps its state between
        ' openings for FunctGetDocFullName to read.
        FOknoNastrProgramm.ShowDialog()
    End Sub

    Private Sub MnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbout.Click
        On Error Resume Next
        MsgBox(NamePrograma & " " & VersionPrograma, MsgBoxStyle.Information, NamePrograma)
    End Sub

    Private Sub MnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuExit.Click
        On Error Resume Next
        ' Closing raises FormClosed, which saves the settings when MnuSaveOknoPrint is checked.
        Me.Close()
    End Sub

    Private Sub MnuLang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuLang.Click
        On Error Resume Next
        ' Opens the language list straight away, so one click on the menu item shows the choices.
        MnuLangCombo.DroppedDown = True
    End Sub

    Private Sub MnuLangCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuLangCombo.SelectedIndexChanged
        On Error Resume Next
        ' SubStartFormAutoLisp shows the saved language while the form is filled; that is no choice.
        If UserFormInitialize = False Then Exit Sub
        ' The reverse of the map in SubStartFormAutoLisp. The language applies at the next start.
        Select Case MnuLangCombo.Text
            ' Text that matches no Case leaves the language unchanged.
            Case "Russian" : Call SubIzmenitLang("ru")
            Case "English" : Call SubIzmenitLang("en")
            Case "Chinese" : Call SubIzmenitLang("zh-TW")
            Case "Czech" : Call SubIzmenitLang("cs")
            Case "Deutsche" : Call SubIzmenitLang("de")
            Case "French" : Call SubIzmenitLang("fr")
            Case "Italian" : Call SubIzmenitLang("it")
            Case "Hindi" : Call SubIzmenitLang("hi")
            Case "Polish" : Call SubIzmenitLang("pl")
            Case "Serbian" : Call SubIzmenitLang("sr")
            Case "Spanish" : Call SubIzmenitLang("es")
            Case "Ukrainian" : Call SubIzmenitLang("uk")
            Case "Vietnamese" : Call SubIzmenitLang("vi")
            Case "Turkish" : Call SubIzmenitLang("tr")
        End Select
    End Sub

    ''' <summary>
    ''' The text before "|" is what the dialog shows; the patterns after it, split by ";", pick the
    ''' files it lists.
    ''' </summary>
    Private Const FilterLisp As String = "LISP (*.lsp, *.fas, *.vlx)|*.lsp;*.fas;*.vlx"
    Private Const FilterScript As String = "Script (*.scr)|*.scr"

    ' One row per file: its number, its name, its full path and an unticked start box.
    Private Sub SubDobavitFaili(ByVal Faili As IEnumerable(Of String))
        ' The same path can be added twice; each call makes a new row.
        For Each Fail As String In Faili
            ' Rows.Add returns the new row's index, so with 3 rows present the new one gets index
            ' 3 and number 4.
            Dim Nomer As Integer = Tablica.Rows.Add()
            Tablica.Item(StolbecNomer, Nomer).Value = Nomer + 1
            Tablica.Item(StolbecName, Nomer).Value = IO.Path.GetFileName(Fail)
            Tablica.Item(StolbecFullPut, Nomer).Value = Fail
            ' The hidden StolbecTolkoName cell is left empty here.
            Tablica.Item(StolbecStart, Nomer).Value = False
        Next
    End Sub

    ' The numbers follow the rows' order.
    Private Sub SubPerenumerovat()
        For Each Stroka As DataGridViewRow In Tablica.Rows
            ' Row indexes start at 0, so the first row shows 1.
            Stroka.Cells(StolbecNomer).Value = Stroka.Index + 1
        Next
    End Sub

    ' Moves the current row to NovIndex and keeps it selected.
    Private Sub SubPeremestitStroku(ByVal NovIndex As Integer)
        Dim Stroka As DataGridViewRow = Tablica.CurrentRow
        ' The check comes before any removal, so a rejected index leaves the table as it was. With
        ' 5 rows, 5 or -1 exits here.
        If NovIndex < 0 Or NovIndex >= Tablica.RowCount Then Exit Sub
        Tablica.Rows.Remove(Stroka)
        ' After the removal the table has one row fewer, so an index equal to that count appends.
        ' Moving to 4 in a 5-row table puts the row last.
        Tablica.Rows.Insert(NovIndex, Stroka)
        Call SubPerenumerovat()
        ' Making the moved row current again lets repeated Up or Down clicks keep moving the same
        ' row.
        Tablica.CurrentCell = Stroka.Cells(StolbecName)
    End Sub

    ' The file chosen in a file picker, or Fail where the picker is cancelled.
    Private Function FunctViborFaila(ByVal Fail As String, ByVal Filter As String) As String
        ' Presetting FileName opens the dialog on the current file, and a cancel returns Fail as
        ' it came in.
        Dim OpenDialog As New OpenFileDialog With {.Filter = Filter, .FileName = Fail}
        If OpenDialog.ShowDialog() = DialogResult.OK Then Return OpenDialog.FileName
        Return Fail
    End Function

    ' The folder chosen in a folder picker that starts at Papka, or Papka where it is cancelled.
    Private Function FunctViborPapki(ByVal Papka As String) As String
        ' Presetting SelectedPath opens the picker at the current folder, so the user starts from
        ' the saved choice.
        Dim FolderDialog As New FolderBrowserDialog With {.SelectedPath = Papka}
        If FolderDialog.ShowDialog() = DialogResult.OK Then Return FolderDialog.SelectedPath
        Return Papka
    End Function
End Class
