<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Lets form code run in a test: a window shown with ShowDialog, or a message box, would wait
''' for a user. These close them and say what was shown.
''' </summary>
Public Module FormTestHelp
    ''' <summary>Closes the form as soon as it is shown, so that a ShowDialog returns.</summary>
    Public Sub CloseWhenShown(ByVal form As Form, ByVal shown As List(Of String))
        AddHandler form.Shown, Sub(s, e)
                                   shown.Add(form.GetType().Name)
                                   form.BeginInvoke(New MethodInvoker(AddressOf form.Close))
                               End Sub
    End Sub

    ''' <summary>
    ''' Runs the action; each message box (or other window of the Forms library, such as a file
    ''' dialog) that opens meanwhile is closed, and its caption and text are returned. A message
    ''' box is closed unless answer names the button to click (e.g. "No").
    ''' </summary>
    Public Function DismissDialogs(ByVal action As Action, Optional ByVal answer As String = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        HandleWindows(action, Sub(f)
                                  If f.GetType().Assembly IsNot GetType(Form).Assembly Then Return
                                  seen.Add(f.Text & ": " & String.Join(" ", AllTexts(f)))
                                  Dim button = AllControls(f).OfType(Of Button)().FirstOrDefault(Function(b) answer IsNot Nothing AndAlso b.Text.Replace("&", "") = answer)
                                  If button IsNot Nothing Then button.PerformClick() Else f.Close()
                              End Sub)
        Return seen
    End Function

    ''' <summary>
    ''' Runs the action; every 100 ms each window opened meanwhile and still shown, of any library
    ''' (an InputBox too), is passed to handle, which may fill it in and close it.
    ''' </summary>
    Public Sub HandleWindows(ByVal action As Action, ByVal handle As Action(Of Form))
        Dim before As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub(s, e)
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If f.Visible AndAlso Not before.Contains(f) Then handle(f)
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
        End Try
    End Sub

    Public Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ' A message box draws its text itself; Mono keeps it in a private field of the box.
    Private Function AllTexts(ByVal form As Form) As IEnumerable(Of String)
        Dim fields = form.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Return fields.Where(Function(fi) fi.FieldType Is GetType(String) AndAlso fi.DeclaringType Is form.GetType()) _
            .Select(Function(fi) CStr(fi.GetValue(form))).Where(Function(t) t <> "")
    End Function
End Module
