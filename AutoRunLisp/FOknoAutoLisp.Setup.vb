' Sets up a form whose grid lists entries with an editable check column, and custom-paints the
' grid's unused area. SubStartFormAutoLisp fills the language menu text, resets the combo boxes
' and rebuilds the grid columns. The load handler then sets UserFormInitialize, and the profile
' menu handler checks it before loading a profile. During painting, Tablica_CellPainting records
' the left edge of each header cell in colX. Tablica_Paint then uses those positions to draw
' dotted column lines and fake empty rows below the last real row.
Partial Public Class FOknoAutoLisp
    Inherits System.Windows.Forms.Form

    Public WithEvents Button_GetFileScript2 As System.Windows.Forms.Button
    Public WithEvents Button_GetFileScript1 As System.Windows.Forms.Button

    Public Sub SubStartFormAutoLisp()
        ' With Resume Next, a failing step is skipped and the rest of the setup still runs.
        On Error Resume Next
        ' English is the default, and a later matching code overrides it, so an unknown code
        ' leaves English; for example "de" yields "Deutsche".
        MnuLangCombo.Text = "English"
        If ActivLang = "ru" Then MnuLangCombo.Text = "Russian"
        If ActivLang = "en" Then MnuLangCombo.Text = "English"
        If ActivLang = "zh-TW" Then MnuLangCombo.Text = "Chinese"
        If ActivLang = "cs" Then MnuLangCombo.Text = "Czech"
        If ActivLang = "de" Then MnuLangCombo.Text = "Deutsche"
        If ActivLang = "fr" Then MnuLangCombo.Text = "French"
        If ActivLang = "it" Then MnuLangCombo.Text = "Italian"
        If ActivLang = "hi" Then MnuLangCombo.Text = "Hindi"
        If ActivLang = "pl" Then MnuLangCombo.Text = "Polish"
        If ActivLang = "sr" Then MnuLangCombo.Text = "Serbian"
        If ActivLang = "es" Then MnuLangCombo.Text = "Spanish"
        If ActivLang = "uk" Then MnuLangCombo.Text = "Ukrainian"
        If ActivLang = "vi" Then MnuLangCombo.Text = "Vietnamese"
        If ActivLang = "tr" Then MnuLangCombo.Text = "Turkish"

        Combo_VersiaCAD.SelectedIndex = 0
        Combo_NomerAutoCAD.SelectedIndex = 0
        Combo_SaveVersia.SelectedIndex = 0
        Combo_ViborZapusk.SelectedIndex = 0

        With Tablica
            .ColumnCount = 5
            .Columns(StolbecNomer).Width = 30
            .Columns(StolbecName).Width = 100
            .Columns(StolbecFullPut).Width = 100
            .Columns(StolbecStart).Width = 50
            .Columns(StolbecTolkoName).Visible = False

            .Columns(StolbecNomer).HeaderText = TXT_TablNomer.Text
            .Columns(StolbecName).HeaderText = TXT_TablName.Text
            .Columns(StolbecFullPut).HeaderText = TXT_TablPut.Text
            .Columns(StolbecStart).HeaderText = TXT_TablStart.Text
            .Columns(StolbecTolkoName).HeaderText = TXT_TablTolkoName.Text

            ' The text column at StolbecStart is removed and a check box column is inserted at the
            ' same index, so the other columns keep their positions. The width of 50 set above is
            ' replaced by 100.
            .Columns.RemoveAt(StolbecStart)

            Dim CheckColumn As New DataGridViewCheckBoxColumn

            CheckColumn.Name = StolbecStart
            CheckColumn.HeaderText = TXT_TablStart.Text
            CheckColumn.Width = 100
            .Columns.Insert(StolbecStart, CheckColumn)

            .AllowUserToAddRows = False
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .AllowUserToResizeRows = False


            ' Every column is read-only except the check box column, so users can only tick
            ' entries.
            For Each Stolbec As DataGridViewColumn In .Columns
                If Stolbec.Index = StolbecStart Then
                    Stolbec.ReadOnly = False
                Else
                    Stolbec.ReadOnly = True
                End If
            Next
            .RowHeadersVisible = False

            ' Both Fill columns share whatever width the fixed columns leave.
            .Columns(StolbecName).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(StolbecFullPut).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            .DefaultCellStyle.SelectionBackColor = Color.NavajoWhite
            .DefaultCellStyle.SelectionForeColor = Color.Black

            .Columns(StolbecNomer).DefaultCellStyle.BackColor = SystemColors.Control
        End With

    End Sub

    Private Sub FOknoAutoLisp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        ' User painting with double buffering reduces flicker from the custom drawing in
        ' Tablica_Paint.
        SetStyle(ControlStyles.UserPaint, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.DoubleBuffer, True)

        Dim Parametri() As String = Environment.GetCommandLineArgs

        ' Element 0 of the command-line arguments is the program itself, so "Show" must be the
        ' first real argument for the window to be shown in its normal state.
        If Parametri.Length > 1 AndAlso Parametri(1) = "Show" Then
            Me.Show()
            Me.WindowState = FormWindowState.Normal
        End If

        Me.Text = NamePrograma
        ' From here on, choosing a profile or a language in the menu is the user's choice.
        UserFormInitialize = True
    End Sub

    Private Sub FOknoAutoLisp_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next

    End Sub

    Private Sub FOknoAutoLisp_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error Resume Next
        ' Window settings are saved on close only when this menu item is checked.
        If MnuSaveOknoPrint.CheckState = CheckState.Checked Then Call SubSohranitINIFOknoAutoLisp()
    End Sub

    Private Sub MnuProfilAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuProfilAdd.Click
        On Error Resume Next
        Call SubAddProfil()

    End Sub

    Private Sub MnuProfilDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuProfilDelete.Click
        On Error Resume Next
        Call SubDeleteProfil()

    End Sub

    Private Sub MnuProfilCombo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuProfilCombo.Click
        On Error Resume Next

    End Sub

    Private Sub MnuProfilCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuProfilCombo.SelectedIndexChanged
        On Error Resume Next
        ' Both flags must be set before a selection loads a profile, so programmatic combo changes
        ' made while they are False are ignored.
        If UserFormInitialize = False Then Exit Sub
        If MoznoIzmenitProfil = False Then Exit Sub
        Call SubGetProfil(MnuProfilCombo.Text, True)
    End Sub
    Private Sub Tablica_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles Tablica.CellPainting
        On Error Resume Next
        ' Only the header row (RowIndex -1) is handled. The first header cell clears colX, so the
        ' list holds the X positions from the current paint pass only, in paint order.
        If e.RowIndex = -1 Then
            If e.ColumnIndex = If(Tablica.RowHeadersVisible, -1, 0) Then
                colX.Clear()
            End If
            colX.Add(e.CellBounds.X)
        End If
    End Sub
    Private Sub Tablica_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Tablica.Paint
        On Error Resume Next
        Dim winField As Rectangle = Tablica.ClientRectangle
        ' colHeadH ends as the header height plus every row's height, which is the Y just below
        ' the last row. For example, a 23-pixel header and three 22-pixel rows give 89. Scrolling
        ' is not taken into account.
        Dim colHeadH As Integer = 0
        If Tablica.ColumnHeadersVisible Then colHeadH += Tablica.ColumnHeadersHeight
        Dim rowHeadW As Integer = If(Tablica.RowHeadersVisible, Tablica.RowHeadersWidth, 0)
        For Each row As DataGridViewRow In Tablica.Rows
            colHeadH += row.Height
        Next
        Dim contH As Integer = winField.Height

        ' Coloring of blank space
        Using backBr As New SolidBrush(Tablica.DefaultCellStyle.BackColor)
            ' The background colour covers the area under the rows, inset 2 pixels from the left
            ' and above the bottom edge.
            e.Graphics.FillRectangle(backBr, winField.Left + 2, colHeadH, winField.Right - 4, contH - colHeadH - 2)
        End Using
        ' Vertical lines

        Using dotpen As New Pen(Tablica.GridColor, 1F), solidpen As New Pen(Tablica.GridColor, 1F)
            dotpen.DashStyle = Drawing2D.DashStyle.Dot
            solidpen.DashStyle = Drawing2D.DashStyle.Solid
            For i As Integer = 0 To colX.Count - 1
                ' Each dotted vertical line is drawn one pixel left of a recorded column edge and
                ' runs down from the end of the real rows.
                e.Graphics.DrawLine(dotpen, colX(i) - 1, colHeadH, colX(i) - 1, contH)
            Next
            ' Horizontal lines every 22 pixels imitate empty rows, starting at colHeadH. The first
            ' line is solid, so it marks the end of the real rows. The spacing is fixed and does
            ' not follow the actual row heights.
            For y As Integer = colHeadH To winField.Bottom - 1 Step 22
                e.Graphics.DrawLine(If(y = colHeadH, solidpen, dotpen), winField.Left, y, winField.Right, y)
            Next
            ' This line is drawn only when row headers are visible, which SubStartFormAutoLisp
            ' turns off.
            If rowHeadW > 0 Then
                e.Graphics.DrawLine(dotpen, rowHeadW, colHeadH, rowHeadW, contH)
            End If
        End Using

    End Sub
End Class
