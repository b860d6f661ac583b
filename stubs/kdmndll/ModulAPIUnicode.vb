' Stand-in for the maker's library kdmndll, which is not in this repository: only the members that
' AutoRunLisp calls, written from their callers. Files and folders by full path; INI files as
' "[section]" lines followed by "key=value" lines, names compared without regard to case.
Public Module ModulAPIUnicode

    Public Function UnicodeNaitiFail(ByVal PutFail As String) As Boolean
        Return IO.File.Exists(PutFail)
    End Function

    Public Function UnicodeNaitiPapku(ByVal PutPapka As String) As Boolean
        Return IO.Directory.Exists(PutPapka)
    End Function

    Public Sub UnicodeSozdatFile(ByVal PutFail As String)
        IO.File.WriteAllText(PutFail, "")
    End Sub

    Public Sub UnicodeSozdatFolder(ByVal PutPapka As String)
        IO.Directory.CreateDirectory(PutPapka)
    End Sub

    Public Sub UnicodeCopyFile(ByVal PutIz As String, ByVal PutV As String)
        IO.File.Copy(PutIz, PutV, True)
    End Sub

    Public Function UniGetINI(ByVal PutFail As String, ByVal Section As String, ByVal Key As String, ByVal PoUmolchaniu As String) As String
        If Not IO.File.Exists(PutFail) Then Return PoUmolchaniu
        Dim Stroki = IO.File.ReadAllLines(PutFail)
        Dim Nomer As Integer = NaitiKey(Stroki, NaitiSection(Stroki, Section), Key)
        If Nomer < 0 Then Return PoUmolchaniu
        Return Stroki(Nomer).Substring(Stroki(Nomer).IndexOf("=") + 1)
    End Function

    Public Sub UniWriteINI(ByVal PutFail As String, ByVal Section As String, ByVal Key As String, ByVal Value As String)
        Dim Stroki As New List(Of String)
        If IO.File.Exists(PutFail) Then Stroki.AddRange(IO.File.ReadAllLines(PutFail))
        Dim NachaloSection As Integer = NaitiSection(Stroki, Section)
        If NachaloSection < 0 Then
            Stroki.Add("[" & Section & "]")
            NachaloSection = Stroki.Count - 1
        End If
        Dim Nomer As Integer = NaitiKey(Stroki, NachaloSection, Key)
        If Nomer >= 0 Then
            Stroki(Nomer) = Key & "=" & Value
        Else
            Stroki.Insert(KonecSection(Stroki, NachaloSection), Key & "=" & Value)
        End If
        IO.File.WriteAllLines(PutFail, Stroki)
    End Sub

    Public Sub SubDeleteSectionINI(ByVal PutFail As String, ByVal Section As String)
        If Not IO.File.Exists(PutFail) Then Exit Sub
        Dim Stroki As New List(Of String)(IO.File.ReadAllLines(PutFail))
        Dim NachaloSection As Integer = NaitiSection(Stroki, Section)
        If NachaloSection < 0 Then Exit Sub
        Stroki.RemoveRange(NachaloSection, KonecSection(Stroki, NachaloSection) - NachaloSection)
        IO.File.WriteAllLines(PutFail, Stroki)
    End Sub

    ' Index of the "[section]" line, or -1.
    Private Function NaitiSection(ByVal Stroki As IList(Of String), ByVal Section As String) As Integer
        For i As Integer = 0 To Stroki.Count - 1
            If String.Equals(Stroki(i).Trim, "[" & Section & "]", StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    ' Index of the line after the section's last line: the next "[" line or the end of the file.
    Private Function KonecSection(ByVal Stroki As IList(Of String), ByVal NachaloSection As Integer) As Integer
        For i As Integer = NachaloSection + 1 To Stroki.Count - 1
            If Stroki(i).TrimStart.StartsWith("[") Then Return i
        Next
        Return Stroki.Count
    End Function

    ' Index of the section's "key=" line, or -1 where the section or the key is missing.
    Private Function NaitiKey(ByVal Stroki As IList(Of String), ByVal NachaloSection As Integer, ByVal Key As String) As Integer
        If NachaloSection < 0 Then Return -1
        For i As Integer = NachaloSection + 1 To KonecSection(Stroki, NachaloSection) - 1
            Dim Ravno As Integer = Stroki(i).IndexOf("=")
            If Ravno > 0 AndAlso String.Equals(Stroki(i).Substring(0, Ravno).Trim, Key, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

End Module
