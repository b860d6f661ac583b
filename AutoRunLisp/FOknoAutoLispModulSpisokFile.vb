Module FOknoAutoLispModulSpisokFile 'ФОКНОАвтоЛИСП МОДУЛЬСПИСОКФАЙЛ

    ''МОДУЛЬ ОТКРЫТИЯ И ЗАПИСИ ЛИСТА ФАЙЛОВ

    'ОТКРЫТИЕ СПИСКА  К-ВО, ПУТЬ, ИМЯ, ШТАМП
    Sub SubOpenSpisok()
        On Error Resume Next
        Dim FileOpen As String = FunctionDialogOpenFail() 'Путь выбора файла
        ' An empty string means the dialog was cancelled. No message is shown then.
        If FileOpen = "" Then Exit Sub
        Dim NameSection As String = "List"
        With FOknoAutoLisp.Tablica
            ' Count holds the last row index written by SubSaveSpisok, not the row total, so the
            ' loop runs to KolVo inclusive. For example, 3 rows give keys 0 to 2 and Count 2.
            Dim KolVo As Integer = UniGetINI(FileOpen, NameSection, "Count", "-1") ' Число записей КолВо
            ' When Count is missing, the table is left as it was. A list of one row has Count 0.
            If KolVo >= 0 Then
                .Rows.Clear()
                Dim Nomer As Integer = 0
                For a As Integer = 0 To KolVo
                    Dim Stroka As String = UniGetINI(FileOpen, NameSection, a, "") ' Запись строки 
                    ' Entries without the ";:;" separator are skipped. Nomer advances only on
                    ' added rows, so the rows stay contiguous.
                    If InStr(1, Stroka, ";:;", vbTextCompare) <> 0 Then
                        .Rows.Add()        'Добавление строки
                        Dim StrokaSplit = Split(Stroka, ";:;")
                        For i As Integer = 0 To .Columns.Count - 1 Step 1
                            ' Fields beyond the column count are dropped, and missing fields leave
                            ' those cells unset.
                            If i <= UBound(StrokaSplit) Then .Item(i, Nomer).Value = StrokaSplit(i)
                        Next i
                        Nomer += 1
                    End If
                Next a
            End If
        End With
        MsgBox(FOknoAutoLisp.MSGOpenListFile.Text, MsgBoxStyle.Information, NamePrograma)
    End Sub

    'СОХРАНЕНИЕ СПИСКА К-ВО, ПУТЬ, ИМЯ, ШТАМП
    Sub SubSaveSpisok()
        On Error Resume Next
        Dim FileSave As String = FunctionDialogSaveFail("File List") 'Путь выбора файла
        If FileSave = "" Then Exit Sub
        With FOknoAutoLisp.Tablica
            If .RowCount > 0 Then
                Dim NameSection As String = "List"
                ' Deleting the section first removes numbered keys left over from a longer earlier
                ' list.
                Call SubDeleteSectionINI(FileSave, NameSection)
                For A As Integer = 0 To .RowCount - 1 Step 1
                    ' This is rewritten on each pass and ends as RowCount - 1, the last index.
                    Call UniWriteINI(FileSave, NameSection, "Count", A)
                    Dim Stroka As String = "" 'Типа строка нулевая
                    For B As Integer = 0 To .Columns.Count - 1 Step 1
                        If B = 0 Then
                            Stroka = Stroka & .Item(B, A).Value
                        Else
                            ' Cell text must not contain ";:;", or it splits into extra fields on
                            ' load.
                            Stroka = Stroka & ";:;" & .Item(B, A).Value
                        End If
                    Next
                    Call UniWriteINI(FileSave, NameSection, A, Stroka) 'Запись в ini строки
                Next A
            End If
        End With
        MsgBox(FOknoAutoLisp.MSGSaveListFile.Text, MsgBoxStyle.Information, NamePrograma)
    End Sub

    'Диалог открытия Файлов
    Private Function FunctionDialogOpenFail() As String
        On Error Resume Next
        Dim OpenDialog As New OpenFileDialog 'Создание объекта диалог
        With OpenDialog
            .Filter = "AutoRunLisp (*.alisp) |*.alisp" 'Фильтры выборки
            .Multiselect = False
        End With
        FunctionDialogOpenFail = ""
        If OpenDialog.ShowDialog() = DialogResult.OK Then
            FunctionDialogOpenFail = OpenDialog.FileNames(0) 'Формирование названия и путей файла
        End If
    End Function

    'Диалог Сохранения Файлов
    Private Function FunctionDialogSaveFail(ByVal NameFile As String) As String
        On Error Resume Next
        Dim SaveDialog As New SaveFileDialog 'Создание объекта диалог
        With SaveDialog
            .Filter = "AutoRunLisp (*.alisp) |*.alisp" 'Фильтры выборки
            .FileName = NameFile
        End With
        FunctionDialogSaveFail = ""
        If SaveDialog.ShowDialog() = DialogResult.OK Then
            FunctionDialogSaveFail = SaveDialog.FileNames(0) 'Формирование названия и путей файла
        End If
    End Function

End Module
