''' <summary>
''' Builds a time-stamped log file path and writes one row of the form's table into that file as a
''' single joined line.
''' </summary>
Module FOknoAutoLispModulLog
#Region "Обать подпрограммы"
    ''' <summary>
    ''' Proverka reports whether the log folder exists, but the path is returned either way, with a
    ''' new name each second.
    ''' </summary>
    Public Function FunctGetNameFileLog(ByRef Proverka As Boolean) As String
        On Error Resume Next
        Dim PutFolder As String = FOknoAutoLisp.Text_LogFolder.Text
        If IO.Directory.Exists(PutFolder) Then
            Proverka = True
        Else
            Proverka = False
        End If
        FunctGetNameFileLog = PutFolder & "\AutoRunLisp - " & Format(Now, "dd-MM-yyyy HH-mm-ss") & ".log"
    End Function


    Public Sub SubSaveLogStroka(ByVal PutFail As String, ByVal ActiveStroka As Integer)
        On Error Resume Next
        Dim Stroka As String = ""
        If UnicodeNaitiFail(PutFail) = False Then UnicodeSozdatFile(PutFail)
        With FOknoAutoLisp.Tablica
            If .RowCount > 0 Then
                Dim NameSection As String = "List"
                ' Cells are joined with ";:;", so cells a, b, c give "a;:;b;:;c", which is stored
                ' under section "List" keyed by the row index.
                For i As Integer = 0 To .Columns.Count - 1
                    If i = 0 Then
                        Stroka = Stroka & .Item(i, ActiveStroka).Value
                    Else
                        Stroka = Stroka & ";:;" & .Item(i, ActiveStroka).Value
                    End If
                Next
                UniWriteINI(PutFail, NameSection, ActiveStroka, Stroka)
            End If
        End With
    End Sub
#End Region
End Module
