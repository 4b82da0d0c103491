''' <summary>
''' Runs Form1 through its buttons on the single UI thread that UiThread provides, and checks what
''' each click leaves visible. One test starts the program through its own entry point; the others
''' get a shown form from WithForm. Any dialog or message box is answered by a timer that
''' UiThread.Answer arms before the click, because the click does not return until the box closes.
''' AllControls walks the control tree so that a test can reach a field inside the file dialog.
''' </summary>
Public Class JobTests

    <Fact>
    Public Sub Start_OpensForm1WithIconsAndReadyText()
        UiThread.Run(Sub()
                         ' The tick handler fills these while the entry point's message loop runs,
                         ' and the asserts read them only after Invoke has returned.
                         Dim ready As String = "", trayText As String = "", trayIcon As Icon = Nothing, opened As Boolean = False
                         Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
                         ' The tick is the only code of this test that runs while the entry point
                         ' holds the thread, so it polls every 100 ms until Form1 is open.
                         AddHandler timer.Tick, Sub()
                                                    Dim shown = Application.OpenForms.OfType(Of Form1)().FirstOrDefault()
                                                    If shown Is Nothing Then Return
                                                    ' Disposing the timer stops later ticks, so the
                                                    ' values are captured once.
                                                    timer.Dispose()
                                                    opened = shown.Visible
                                                    ready = shown.TextBox4.Text
                                                    trayText = shown.NotifyIcon1.Text
                                                    trayIcon = shown.NotifyIcon1.Icon
                                                    ' Closing the form is what lets the entry point
                                                    ' return, so the asserts below can run.
                                                    shown.Close()
                                                End Sub
                         timer.Start()
                         ' The entry point takes a string array, and an empty one passes no
                         ' arguments.
                         GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}})
                         Assert.True(opened)
                         Assert.Equal("人机速记编码翻译软件准备就绪......", ready)
                         Assert.Equal("人机速记编码翻译软件", trayText)
                         Assert.NotNull(trayIcon)
                     End Sub)
    End Sub

    <Fact>
    Public Sub ChooseFile_PutsTheChosenPathInTextBox3()
        Dim chosen = Path.Combine(Path.GetTempPath(), "chosen.txt")
        ' The file must exist for the open dialog to accept the typed name.
        File.WriteAllText(chosen, "rj")
        UiThread.WithForm(Sub(form)
                              UiThread.Answer(Sub(dialog)
                                                  ' The file-name field is the one editable ComboBox
                                                  ' (DropDown style) among the dialog's controls, and
                                                  ' clicking the accept button closes the dialog as if
                                                  ' OK were pressed.
                                                  Dim nameBox = AllControls(dialog).OfType(Of ComboBox)().First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown)
                                                  nameBox.Text = chosen
                                                  CType(dialog.AcceptButton, Button).PerformClick()
                                              End Sub)
                              form.Button3.PerformClick()
                              Assert.Equal(chosen, form.TextBox3.Text)
                          End Sub)
    End Sub

    <Fact>
    Public Sub ShowHideProcess_TogglesLabel1AndLabel2()
        UiThread.WithForm(Sub(form)
                              ' Button1 toggles, so the first click hides both labels and the
                              ' second shows them again.
                              form.Button1.PerformClick()
                              Assert.False(form.Label1.Visible)
                              Assert.False(form.Label2.Visible)
                              form.Button1.PerformClick()
                              Assert.True(form.Label1.Visible)
                              Assert.True(form.Label2.Visible)
                          End Sub)
    End Sub

    <Fact>
    Public Sub Minimize_HidesTheFormAndTheTrayIconShowsItAgain()
        UiThread.WithForm(Sub(form)
                              form.Button2.PerformClick()
                              Assert.False(form.Visible)
                              ' NotifyIcon has no public way to raise a double click, so its
                              ' protected OnMouseDoubleClick is invoked through reflection with a
                              ' two-click left-button event.
                              Dim doubleClick = GetType(NotifyIcon).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                              doubleClick.Invoke(form.NotifyIcon1, New Object() {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
                              Assert.True(form.Visible)
                              ' A second double click hides the form again, so the tray icon
                              ' toggles visibility rather than only restoring it.
                              doubleClick.Invoke(form.NotifyIcon1, New Object() {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
                              Assert.False(form.Visible)
                          End Sub)
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheForm()
        UiThread.WithForm(Sub(form)
                              ' Button5 must dispose the form, not merely hide it.
                              form.Button5.PerformClick()
                              Assert.True(form.IsDisposed)
                          End Sub)
    End Sub

    <Fact>
    Public Sub EncodeRuleText_SecretOrderShowsButton7WhichEncodesTextBox3()
        UiThread.WithForm(Sub(form)
                              ' Clicking Button11, Button10 and Button13 in that order shows the
                              ' hidden Button7.
                              form.Button11.PerformClick()
                              form.Button10.PerformClick()
                              form.Button13.PerformClick()
                              Assert.True(form.Button7.Visible)
                              form.TextBox3.Text = " 1.人机速记.拼音编码+-1.人机速记.字角编码"
                              form.Button7.PerformClick()
                              Assert.NotEqual(" 1.人机速记.拼音编码+-1.人机速记.字角编码", form.TextBox3.Text)
                              ' Button7 replaces TextBox3 with readaccess11 of its text, and
                              ' readaccess22 turns that back into the original.
                              Assert.Equal(Form1.readaccess11(" 1.人机速记.拼音编码+-1.人机速记.字角编码"), form.TextBox3.Text)
                              Assert.Equal(" 1.人机速记.拼音编码+-1.人机速记.字角编码", Form1.readaccess22(form.TextBox3.Text))
                              ' Button9 hides Button7 again.
                              form.Button9.PerformClick()
                              Assert.False(form.Button7.Visible)
                              ' Leaving out Button10 keeps Button7 hidden, so the order of all
                              ' three clicks matters.
                              form.Button11.PerformClick()
                              form.Button13.PerformClick()
                              Assert.False(form.Button7.Visible)
                          End Sub)
    End Sub

    Private Shared Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        ' Each child comes before its own descendants, giving a depth-first list of every control
        ' under the parent.
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(child) {child}.Concat(AllControls(child)))
    End Function

End Class
