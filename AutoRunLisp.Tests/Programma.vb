<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs AutoRunLisp as a user starts it, through ModulStart.Main on a thread of its own, with its
''' settings in a folder of the test's own. Na runs a step on the window's thread; the message
''' boxes, the input box, the pickers and the settings window that a step opens are answered in
''' the order Otvetit gives, and the text of each is kept in Soobshenia.
''' </summary>
Public Class Programma
    Implements IDisposable

    Public ReadOnly Papka As String = IO.Path.Combine(IO.Path.GetTempPath, "AutoRunLisp.Tests." & Guid.NewGuid.ToString("N"))
    Public ReadOnly Soobshenia As New List(Of String)
    Public Forma As FOknoAutoLisp
    Private Potok As Threading.Thread
    Private ReadOnly Otvety As New Queue(Of Action(Of Form))
    Private ReadOnly Otvetchik As Threading.Timer

    Public Sub New()
        IO.Directory.CreateDirectory(Papka)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", IO.Path.Combine(Papka, "config"))
        Otvetchik = New Threading.Timer(AddressOf NaitiDialog, Nothing, 100, 100)
        Zapustit()
    End Sub

    Public Sub Zapustit()
        Forma = Nothing
        Dim Bilo = OtkritieFormi()
        Potok = New Threading.Thread(Sub() ModulStart.Main())
        Potok.IsBackground = True
        Potok.SetApartmentState(Threading.ApartmentState.STA)
        Potok.Start()
        Dim Srok As Date = Now.AddSeconds(60)
        Do While Forma Is Nothing OrElse Not Forma.IsHandleCreated OrElse Not Forma.Visible
            If Now > Srok Then Throw New TimeoutException("The main window did not open.")
            Forma = OtkritieFormi.OfType(Of FOknoAutoLisp).FirstOrDefault(Function(F) Not Bilo.Contains(F) AndAlso Not F.IsDisposed)
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    ' Closes the window through its menu, as a user does, and waits for the program to end.
    Public Sub Zakrit()
        Na(Sub() Forma.MnuExit.PerformClick())
        If Not Potok.Join(15000) Then Throw New TimeoutException("The program did not end.")
    End Sub

    Public Sub Na(ByVal Deistvie As Action)
        Dim Oshibka As Exception = Nothing
        Dim Vipolneno = Forma.BeginInvoke(Sub()
                                              Try
                                                  Deistvie()
                                              Catch ex As Exception
                                                  Oshibka = ex
                                              End Try
                                          End Sub)
        If Not Vipolneno.AsyncWaitHandle.WaitOne(30000) Then Throw New TimeoutException("A step did not end.")
        If Oshibka IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Oshibka).Throw()
    End Sub

    Public Function Iz(Of T)(ByVal Znachenie As Func(Of T)) As T
        Dim Rezultat As T
        Na(Sub() Rezultat = Znachenie())
        Return Rezultat
    End Function

    ''' <summary>
    ''' Queues answers for the next dialogs: a DialogResult presses that button, a String is typed
    ''' in (the input box's text, a picker's path) and accepted, an Action(Of Form) does its own.
    ''' </summary>
    Public Sub Otvetit(ByVal ParamArray Otveti() As Object)
        SyncLock Otvety
            For Each Otvet In Otveti
                If TypeOf Otvet Is DialogResult Then
                    Otvety.Enqueue(Sub(F) F.DialogResult = CType(Otvet, DialogResult))
                ElseIf TypeOf Otvet Is String Then
                    Otvety.Enqueue(Sub(F) Vvesti(F, CStr(Otvet)))
                Else
                    Otvety.Enqueue(CType(Otvet, Action(Of Form)))
                End If
            Next
        End SyncLock
    End Sub

    Public Function Fail(ByVal Name As String, Optional ByVal Tekst As String = "") As String
        Dim Put As String = IO.Path.Combine(Papka, Name)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(Put))
        IO.File.WriteAllText(Put, Tekst)
        Return Put
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Zakrivaem = True
        Try
            If Potok.IsAlive Then Zakrit()
        Catch
            ' A failed step may still hold the window; it is closed below, and the test has failed.
        End Try
        Dim Srok As Date = Now.AddSeconds(15)
        Do While Potok.IsAlive AndAlso Now < Srok
            Try
                Forma.BeginInvoke(Sub() Forma.Close())
            Catch
            End Try
            Potok.Join(500)
        Loop
        Otvetchik.Dispose()
        IO.Directory.Delete(Papka, True)
    End Sub

    Private Shared Function OtkritieFormi() As Form()
        Try
            Return Application.OpenForms.Cast(Of Form).ToArray
        Catch
            Return {}
        End Try
    End Function

    ' A dialog is any other modal window of this program; each showing is answered once, and all
    ' are cancelled while the program is being closed.
    Private ReadOnly Otvecheno As New HashSet(Of Form)
    Private Zakrivaem As Boolean
    Private Sub NaitiDialog(ByVal Sostoianie As Object)
        For Each F In OtkritieFormi()
            If TypeOf F Is FOknoAutoLisp OrElse Not F.Visible OrElse Not F.Modal OrElse Not F.IsHandleCreated Then Continue For
            SyncLock Otvecheno
                If Not Otvecheno.Add(F) AndAlso Not Zakrivaem Then Continue For
            End SyncLock
            F.BeginInvoke(Sub() OtvetitNa(F))
        Next
    End Sub

    ' Runs on the dialog's own thread.
    Private Sub OtvetitNa(ByVal F As Form)
        If Threading.Thread.CurrentThread IsNot Potok OrElse Not F.Visible Then Exit Sub
        Dim Otvet As Action(Of Form) = Sub(D) D.DialogResult = DialogResult.Cancel
        SyncLock Otvety
            If Otvety.Count > 0 AndAlso Not Zakrivaem Then Otvet = Otvety.Dequeue
        End SyncLock
        ' The same window may be shown again; it is answered again once it has closed.
        Dim Skrit As EventHandler = Nothing
        Skrit = Sub()
                    If F.Visible Then Exit Sub
                    RemoveHandler F.VisibleChanged, Skrit
                    SyncLock Otvecheno
                        Otvecheno.Remove(F)
                    End SyncLock
                End Sub
        AddHandler F.VisibleChanged, Skrit
        Dim Tekst As String = TekstDialoga(F)
        If Tekst IsNot Nothing Then
            SyncLock Soobshenia
                Soobshenia.Add(Tekst)
            End SyncLock
        End If
        Otvet(F)
    End Sub

    ' A message box's text or an input box's prompt; Nothing for the other dialogs.
    Private Shared Function TekstDialoga(ByVal F As Form) As String
        Dim Pole = F.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If Pole IsNot Nothing Then Return CStr(Pole.GetValue(F))
        Dim Nadpis = Vse(F).OfType(Of Label).FirstOrDefault
        If Nadpis IsNot Nothing AndAlso F.Controls.OfType(Of TextBox).Any Then Return Nadpis.Text
        Return Nothing
    End Function

    ' Types Tekst into the input box, the file picker's name box or the folder picker's tree, and
    ' accepts it.
    Private Shared Sub Vvesti(ByVal F As Form, ByVal Tekst As String)
        Dim Derevo = Vse(F).OfType(Of TreeView).FirstOrDefault
        If Derevo IsNot Nothing Then
            Dim Dialog = Derevo.GetType.GetField("parentDialog", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Derevo)
            CType(Dialog, FolderBrowserDialog).SelectedPath = Tekst
            F.DialogResult = DialogResult.OK
            Exit Sub
        End If
        Dim ImiaFaila = Vse(F).OfType(Of ComboBox).FirstOrDefault(Function(C) C.GetType Is GetType(ComboBox) AndAlso C.DropDownStyle <> ComboBoxStyle.DropDownList)
        If ImiaFaila IsNot Nothing Then
            ImiaFaila.Text = Tekst
            Vse(F).OfType(Of Button).First(Function(B) B.Text.Replace("&", "") = "Open" OrElse B.Text.Replace("&", "") = "Save").PerformClick()
            Exit Sub
        End If
        F.Controls.OfType(Of TextBox).First.Text = Tekst
        F.DialogResult = DialogResult.OK
    End Sub

    Private Shared Function Vse(ByVal Roditel As Control) As IEnumerable(Of Control)
        Return Roditel.Controls.Cast(Of Control).SelectMany(Function(C) {C}.Concat(Vse(C)))
    End Function
End Class
