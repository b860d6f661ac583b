' Stand-in for the CAD program (AutoCAD and the other brands), a host program that AutoRunLisp
' reaches through COM and that is not rebuilt here. CreateObject finds these classes by their
' ProgIds when CadStub.dll lies beside AutoRunLisp.exe. A drawing is a text file: Open reads it,
' SendCommand appends what it is sent as a line, SaveAs writes the text. It keeps the system
' variables that the program sets and reads, and loads a folder's acaddoc.lsp only where they let
' it. It does no CAD work.

Public MustInherit Class CadApplication
    Public Property Visible As Boolean
    Public Property ActiveDocument As CadDocument
    Public ReadOnly Property Documents As New CadDocuments(Me)
    Public ReadOnly Property Preferences As New CadPreferences
    ' System variables belong to the program, not to one drawing; these are their values after
    ' the CAD program is installed.
    Friend ReadOnly Peremennie As New Dictionary(Of String, Object) From {{"FILEDIA", 1S}, {"SECURELOAD", 1S}, {"PEDITACCEPT", 0S}, {"TRUSTEDPATHS", ""}}

    Public ReadOnly Property Application As CadApplication
        Get
            Return Me
        End Get
    End Property
End Class

<System.Runtime.InteropServices.ProgId("AutoCAD.Application")> Public Class AutoCADApplication : Inherits CadApplication : End Class
<System.Runtime.InteropServices.ProgId("nanoCAD.Application")> Public Class NanoCADApplication : Inherits CadApplication : End Class
<System.Runtime.InteropServices.ProgId("ZWCAD.Application")> Public Class ZWCADApplication : Inherits CadApplication : End Class
<System.Runtime.InteropServices.ProgId("BricscadApp.AcadApplication")> Public Class BricsCADApplication : Inherits CadApplication : End Class
<System.Runtime.InteropServices.ProgId("GCAD.Application")> Public Class GstarCADApplication : Inherits CadApplication : End Class
<System.Runtime.InteropServices.ProgId("progeCAD.Application")> Public Class ProgeCADApplication : Inherits CadApplication : End Class
<System.Runtime.InteropServices.ProgId("Icad.Application")> Public Class IntelliCADApplication : Inherits CadApplication : End Class

Public Class CadPreferences
    Public ReadOnly Property OpenSave As New CadOpenSave
End Class

Public Class CadOpenSave
    ' The save format of "the CAD program's default"; even codes are DWG.
    Public Property SaveAsType As Integer = 64
End Class

Public Class CadDocuments
    Private ReadOnly App As CadApplication
    Private ReadOnly Spisok As New List(Of CadDocument)

    Friend Sub New(ByVal App As CadApplication)
        Me.App = App
    End Sub

    Public Function Add() As CadDocument
        Return Dobavit(New CadDocument(App, ""))
    End Function

    ' The CAD program loads acaddoc.lsp from the folder of a drawing that it opens. Without a prompt,
    ' which this stand-in cannot show, that happens only when SECURELOAD is 0 or the folder is in
    ' TRUSTEDPATHS; otherwise the file is not loaded.
    Public Function Open(ByVal PutFail As String) As CadDocument
        Dim Dokument = Dobavit(New CadDocument(App, IO.File.ReadAllText(PutFail)))
        Dim Papka = IO.Path.GetDirectoryName(IO.Path.GetFullPath(PutFail)), AvtoLisp = IO.Path.Combine(Papka, "acaddoc.lsp")
        If IO.File.Exists(AvtoLisp) AndAlso (CInt(App.Peremennie("SECURELOAD")) = 0 OrElse CStr(App.Peremennie("TRUSTEDPATHS")).Split(";"c).Contains(Papka)) Then Dokument.SendCommand("(load """ & AvtoLisp & """)")
        Return Dokument
    End Function

    Private Function Dobavit(ByVal Dokument As CadDocument) As CadDocument
        Spisok.Add(Dokument)
        App.ActiveDocument = Dokument
        Return Dokument
    End Function

    Friend Sub Ubrat(ByVal Dokument As CadDocument)
        Spisok.Remove(Dokument)
        If App.ActiveDocument Is Dokument Then App.ActiveDocument = Spisok.LastOrDefault
    End Sub
End Class

Public Class CadDocument
    Private ReadOnly App As CadApplication
    Private ReadOnly Tekst As New Text.StringBuilder

    Friend Sub New(ByVal App As CadApplication, ByVal Tekst As String)
        Me.App = App
        Me.Tekst.Append(Tekst)
    End Sub

    Public Sub SetVariable(ByVal Name As String, ByVal Value As Object)
        App.Peremennie(Name) = Value
    End Sub

    Public Function GetVariable(ByVal Name As String) As Object
        Return App.Peremennie(Name)
    End Function

    ' Escape characters cancel prompts in a CAD program; here they are dropped, and the rest of
    ' the text, Enter and all, is one line of the drawing.
    Public Sub SendCommand(ByVal Komanda As String)
        Dim Stroka As String = Komanda.Replace(ChrW(27), "").TrimEnd(ChrW(13))
        If Stroka <> "" Then Tekst.AppendLine(Stroka)
    End Sub

    Public Sub Activate()
        App.ActiveDocument = Me
    End Sub

    Public Sub SaveAs(ByVal PutFail As String, ByVal SaveAsType As Integer)
        IO.File.WriteAllText(PutFail, Tekst.ToString)
    End Sub

    Public Sub Close(ByVal Sohranit As Boolean)
        App.Documents.Ubrat(Me)
    End Sub
End Class
