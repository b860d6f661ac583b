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
End Class
