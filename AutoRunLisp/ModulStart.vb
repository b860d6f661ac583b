''' <summary>
''' The program's start, its profiles, and the state that the form and the run modules share: the
''' CAD program, the drawing being worked on, the stop request and Tablica's column numbers.
''' </summary>
Module ModulStart

    ' Tablica's columns, numbered in the order SubStartFormAutoLisp sets them up.
    Public Const StolbecNomer As Integer = 0
    Public Const StolbecName As Integer = 1
    Public Const StolbecFullPut As Integer = 2
    Public Const StolbecStart As Integer = 3
    Public Const StolbecTolkoName As Integer = 4

    Public AppCADMarka As String = "AutoCAD" 'Марка CAD, выбранная в Combo_VersiaCAD
    Public AppCAD As Object 'Приложение CAD, к которому подключился StartCAD
    Public ThisDrawing As Object 'Обрабатываемый чертёж
    Public AppCADPodklusen As Boolean
    Public PrervatObrabotka As Boolean 'Нажата кнопка ПРЕРВАТЬ
    Public ActivLang As String
    Public PutPapkaProgram As String 'Папка настроек программы
    Public PutPapkaProfil As String 'Папка текущего профиля
    Public NameProfilOsnovnoi As String 'Профиль по умолчанию, который нельзя удалить
    ' False while the profile list is changed by code, so that selecting an item does not load it.
    Public MoznoIzmenitProfil As Boolean = True

    ''' <summary>
    ''' The save code and the file extension that FunctSaveAsVersia returns.
    ''' </summary>
    Public Structure MassivVersia
        Public SaveAsVersia As String
        Public SaveAsDWGorDXF As String
    End Structure

    Sub Main()
        NamePrograma = "AutoRunLisp"
        VersionPrograma = GetType(ModulStart).Assembly.GetName.Version.ToString
        PutPapkaProgram = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & NamePrograma
        FilePolniiPutLang = PutPapkaProgram & "\Lang.ini"
        ActivLang = UniGetINI(FilePolniiPutLang, "Lang", "Lang", "en")
        ' The window reads its texts in the UI culture, so the language is set before it is made.
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(ActivLang)
        With FOknoAutoLisp
            .SubStartFormAutoLisp()
            NameProfilOsnovnoi = .MnuProfilCombo.Items(0)
            Dim PapkaProfilei As String = FunctPapkaProfil("")
            If UnicodeNaitiPapku(PapkaProfilei) Then
                For Each Papka As String In IO.Directory.GetDirectories(PapkaProfilei)
                    Dim NameProfil As String = IO.Path.GetFileName(Papka)
                    If Not .MnuProfilCombo.Items.Contains(NameProfil) Then .MnuProfilCombo.Items.Add(NameProfil)
                Next
            End If
            .MnuProfilCombo.SelectedItem = NameProfilOsnovnoi
        End With
        Call SubGetProfil(NameProfilOsnovnoi, True)
        Application.Run(FOknoAutoLisp)
    End Sub

    ''' <summary>
    ''' Points PutPapkaProfil at the profile's folder, made where it is missing, and with Zagruzit
    ''' reads the profile's settings into the window.
    ''' </summary>
    Sub SubGetProfil(ByVal NameProfil As String, ByVal Zagruzit As Boolean)
        PutPapkaProfil = FunctPapkaProfil(NameProfil)
        If UnicodeNaitiPapku(PutPapkaProfil) = False Then Call UnicodeSozdatFolder(PutPapkaProfil)
        If Zagruzit = True Then Call SubPoluchitINIFOknoAutoLisp()
    End Sub

    ' The folder of the profile NameProfil; with "" the folder that holds all profiles.
    Private Function FunctPapkaProfil(ByVal NameProfil As String) As String
        Return PutPapkaProgram & "\Profil\" & NameProfil
    End Function

    ''' <summary>
    ''' Saves the window's settings as a new profile, under a name the user gives, and selects it.
    ''' </summary>
    Sub SubAddProfil()
        With FOknoAutoLisp
            Dim NameProfil As String = InputBox(.MSGInterNameProfil.Text, NamePrograma)
            If NameProfil = "" Then Exit Sub
            If UnicodeNaitiPapku(FunctPapkaProfil(NameProfil)) = True Then
                If MsgBox(.MSGZamenitProfil.Text & " " & NameProfil, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, NamePrograma) <> MsgBoxResult.Yes Then Exit Sub
            End If
            Call SubGetProfil(NameProfil, False)
            Call SubSohranitINIFOknoAutoLisp()
            MoznoIzmenitProfil = False
            If Not .MnuProfilCombo.Items.Contains(NameProfil) Then .MnuProfilCombo.Items.Add(NameProfil)
            .MnuProfilCombo.SelectedItem = NameProfil
            MoznoIzmenitProfil = True
            MsgBox(.MSGSozdatProfil.Text & " " & NameProfil, MsgBoxStyle.Information, NamePrograma)
        End With
    End Sub

    ''' <summary>
    ''' Deletes the selected profile and its folder, and goes back to the default profile, which
    ''' itself cannot be deleted.
    ''' </summary>
    Sub SubDeleteProfil()
        With FOknoAutoLisp
            Dim NameProfil As String = .MnuProfilCombo.Text
            If NameProfil = NameProfilOsnovnoi Then
                MsgBox(.MSGNoDeleteProfil.Text, MsgBoxStyle.Exclamation, NamePrograma)
                Exit Sub
            End If
            If MsgBox(.MSGDeleteProfil.Text & " " & NameProfil, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, NamePrograma) <> MsgBoxResult.Yes Then Exit Sub
            IO.Directory.Delete(FunctPapkaProfil(NameProfil), True)
            .MnuProfilCombo.Items.Remove(NameProfil)
            ' Selecting the default profile loads it through MnuProfilCombo_SelectedIndexChanged.
            .MnuProfilCombo.SelectedItem = NameProfilOsnovnoi
        End With
    End Sub

    ''' <summary>
    ''' Connects AppCAD to the CAD program chosen in Combo_VersiaCAD: a running one first, else a
    ''' new one. AppCADPodklusen tells whether that worked; Pokazat announces the success.
    ''' </summary>
    Sub StartCAD(ByVal Pokazat As Boolean)
        Dim ProgId As String = ""
        With FOknoAutoLisp
            Select Case AppCADMarka
                Case "AutoCAD" : ProgId = .Combo_NomerAutoCAD.Text
                Case "nanoCAD" : ProgId = "nanoCAD.Application"
                Case "ZWCAD" : ProgId = "ZWCAD.Application"
                Case "BricsCAD" : ProgId = "BricscadApp.AcadApplication"
                Case "GstarCAD" : ProgId = "GCAD.Application"
                Case "ProgeCAD" : ProgId = "progeCAD.Application"
                Case "IntelliCAD" : ProgId = "Icad.Application"
            End Select
            AppCADPodklusen = False
            AddProgressText(.MSGOpenCAD.Text)
            Try
                AppCAD = GetObject(, ProgId)
            Catch
                Try
                    AppCAD = CreateObject(ProgId)
                Catch
                    MsgBox(.MSGNotPosibleOpen.Text & " " & ProgId, MsgBoxStyle.Critical, NamePrograma)
                    Exit Sub
                End Try
            End Try
            AppCAD.Visible = True
            AppCADPodklusen = True
            AddProgressText(.MSGOkOpenCAD.Text)
            If Pokazat = True Then MsgBox(.MSGOkOpenCAD.Text, MsgBoxStyle.Information, NamePrograma)
        End With
    End Sub

    ''' <summary>
    ''' Lets the window handle the clicks waiting for it, and says whether Button_Prervat was pressed.
    ''' </summary>
    Function PrervatProverka() As Boolean
        Application.DoEvents()
        Return PrervatObrabotka
    End Function

    ''' <summary>
    ''' Draws the text over FileProgress, so that the current step can be read.
    ''' </summary>
    Sub AddProgressText(ByVal Text As String)
        With FOknoAutoLisp.FileProgress
            .Refresh()
            Using Grafika As Graphics = .CreateGraphics
                Grafika.DrawString(Text, .Font, Brushes.Black, 4, (.Height - .Font.Height) \ 2)
            End Using
        End With
    End Sub

End Module
