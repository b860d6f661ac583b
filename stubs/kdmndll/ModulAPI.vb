' Stand-in for the maker's library kdmndll, which is not in this repository: only the members that
' AutoRunLisp calls, written from their callers.
Public Module ModulAPI

    ''' <summary>
    ''' The path of folder, name and extension; where that file exists, the first free one with a
    ''' number added: "plan.dwg", then "plan (1).dwg", "plan (2).dwg", ...
    ''' </summary>
    Public Function ProverkaEstFileToNomer(ByVal Papka As String, ByVal Name As String, ByVal Rasshirenie As String) As String
        Dim PutFail As String = IO.Path.Combine(Papka, Name & "." & Rasshirenie)
        Dim Nomer As Integer = 0
        Do While IO.File.Exists(PutFail)
            Nomer += 1
            PutFail = IO.Path.Combine(Papka, Name & " (" & Nomer & ")." & Rasshirenie)
        Loop
        Return PutFail
    End Function

    ' Keeps the form above other windows during a run.
    Public Sub SubPoverhVsehProgram(ByVal Okno As System.Windows.Forms.Form)
        Okno.TopMost = True
    End Sub

    Public Sub SubNEPoverhVsehProgram(ByVal Okno As System.Windows.Forms.Form)
        Okno.TopMost = False
    End Sub

End Module
