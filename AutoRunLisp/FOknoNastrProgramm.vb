''' <summary>
''' The program's settings window, opened by MnuOption. FunctGetDocFullName reads its box when a
''' drawing is saved in place of its source.
''' </summary>
Public Class FOknoNastrProgramm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Check_CreateReservFile As New CheckBox With {.Text = "Keep a reserve copy when a drawing is replaced", .AutoSize = True, .Location = New Point(12, 12)}
    Friend WithEvents Button_OK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(12, 44)}

    Public Sub New()
        Text = "Settings"
        ClientSize = New Size(340, 80)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        AcceptButton = Button_OK
        Controls.AddRange({Check_CreateReservFile, Button_OK})
    End Sub
End Class
