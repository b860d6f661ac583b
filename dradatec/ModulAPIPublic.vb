Imports System.Runtime.InteropServices.Marshal
Imports System.IntPtr
Imports System.Runtime.CompilerServices

''' <summary>
''' Module members are visible program-wide without qualification; every field starts at its type
''' default (False, 0 or Nothing) until some code assigns it.
''' </summary>
Module ModulAPIPublic
    Public PolnVer As Boolean
    Public PI As Double
    Public ZapuskProgrammi As Boolean
    Public LangPrograma As String
    Public NamePrograma As String
    Public SaitPrograma As String
    Public EmailPrograma As String
    Public NomerVersionPrograma As String
    Public VersionPrograma As String
    Public PutFileVersionSite As String 'путь к файлу с номером версии программы на сайте для сверки номеров версий
    Public ExitProgram As Boolean
    Public Prervat As Boolean 'Прерванное или оконченое выполнение цикла сканеров
    Public GetStart As Integer
    Public SetStart As Integer
    Public Version As String
End Module
