''' <summary>
''' Runs the whole translation through Button4 on a fresh input file and compares the result file
''' written next to it with Translation. NewInput gives every test its own temporary folder, so
''' output left by one run cannot satisfy another. The cases cover a plain run, a pause through
''' Button6 that holds the run in a message box, a rule table altered so one line fails, and input
''' that is missing. Translation has four lines for five input lines because the empty line produces
''' none.
''' </summary>
Public Class TranslateTests
    Private Shared ReadOnly Translation As String() = {"人机的(得)", "啊人个记", "乀辶束记", "没有设定处理规则"}

    ''' <summary>A text file of code words, with an empty line, in a folder of its own.</summary>
    Private Shared Function NewInput() As String
        ' The GUID keeps each test's folder, and so its output files, apart.
        Dim folder = Path.Combine(Path.GetTempPath(), "人机速记" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim input = Path.Combine(folder, "稿.txt")
        ' Five lines, one of them empty; "rj d" and "a gj" hold two code words each.
        File.WriteAllLines(input, {"rj d", "", "a gj", "rsj xyz", "xyz"})
        Return input
    End Function

    <Fact>
    Public Sub Translate_WritesTheTranslationBesideTheFile()
        Dim input = NewInput()
        UiThread.WithForm(Sub(form)
                              form.TextBox3.Text = input
                              form.Button4.PerformClick()
                              Assert.Equal("处理完毕，请到被处理文本文件所在目录下看结果！", form.TextBox4.Text)
                              ' Label5 shows lines done over lines to do, and 4/4 shows the empty
                              ' line is not counted.
                              Assert.Equal("4/4", form.Label5.Text)
                              Assert.Equal("人机速记编码翻译完成！", form.NotifyIcon1.Text)
                          End Sub)
        ' "a gj": the "+go" rule 1等于[g] failed on "a", and still lets the later rule run on "gj",
        ' whose 备用规则1 finds 个记, so 备用规则2 is not tried.
        Assert.Equal(Translation, File.ReadAllLines(input.Replace("稿.txt", "稿(翻译后结果).txt")))
        ' No file named with 删除空行 is left beside the input.
        Assert.False(File.Exists(input.Replace("稿.txt", "稿(删除空行).txt")))
    End Sub

    <Fact>
    Public Sub Pause_HoldsTheRunAfterALineUntilTheBoxIsClosed()
        Dim input = NewInput()
        UiThread.WithForm(Sub(form)
                              Dim heldAt As String = Nothing
                              Dim pauser As New System.Windows.Forms.Timer With {.Interval = 1}
                              ' A 1 ms timer fires only once the running translation lets messages
                              ' through, so Button6 is clicked during the run started by Button4.
                              AddHandler pauser.Tick, Sub()
                                                          pauser.Dispose()
                                                          form.Button6.PerformClick()
                                                      End Sub
                              pauser.Start()
                              ' The pause opens a message box; recording Label5 and closing the
                              ' box lets the run continue.
                              UiThread.Answer(Sub(box)
                                                  heldAt = form.Label5.Text
                                                  Assert.Equal("人机速记编码翻译软件", box.Text)
                                                  box.Close()
                                              End Sub)
                              form.TextBox3.Text = input
                              form.Button4.PerformClick()
                              Assert.NotNull(heldAt)
                              ' Label5 had not reached 4/4, so the pause took hold before the last
                              ' line.
                              Assert.NotEqual("4/4", heldAt)
                              Assert.Equal("处理完毕，请到被处理文本文件所在目录下看结果！", form.TextBox4.Text)
                          End Sub)
        ' Pausing does not change the output.
        Assert.Equal(Translation, File.ReadAllLines(input.Replace("稿.txt", "稿(翻译后结果).txt")))
    End Sub

    <Fact>
    Public Sub Translate_AFailingRuleIsReportedAndKeepsTheLinesBeforeIt()
        Dim input = NewInput()
        Dim ruleTable = Path.Combine(Application.StartupPath, "rjsjtj.dat")
        ' The original bytes are restored in Finally, so later tests read the unchanged table even
        ' when an assert fails.
        Dim original = File.ReadAllBytes(ruleTable)
        Try
            ' An unmatched "(" in the rule for three-letter words: line 3, "rsj xyz", fails.
            Dim table As New System.Data.DataSet()
            ' The rule table is DataSet XML, so it can be edited through a DataSet.
            table.ReadXml(ruleTable)
            Dim row = table.Tables("条件规则").Rows(3)
            ' 规则 is stored encoded, so it is decoded with readaccess22, given an extra "(", and
            ' encoded again with readaccess11 before being written back.
            row("规则") = Form1.readaccess11(Form1.readaccess22(row("规则")) & "(")
            table.WriteXml(ruleTable)
            UiThread.WithForm(Sub(form)
                                  Dim told = False
                                  UiThread.Answer(Sub(box)
                                                      told = True
                                                      box.Close()
                                                  End Sub)
                                  form.TextBox3.Text = input
                                  form.Button4.PerformClick()
                                  Assert.True(told)
                                  ' The error must not leave the preprocessing message in
                                  ' TextBox4.
                                  Assert.NotEqual("请稍等，正在进行预处理......", form.TextBox4.Text)
                              End Sub)
        Finally
            File.WriteAllBytes(ruleTable, original)
        End Try
        ' Only the two lines before the failing one reach the result file.
        Assert.Equal(Translation.Take(2), File.ReadAllLines(input.Replace("稿.txt", "稿(翻译后结果).txt")))
        Assert.False(File.Exists(input.Replace("稿.txt", "稿(删除空行).txt")))
    End Sub

    <Fact>
    Public Sub Translate_WithoutAFileOnlySaysSo()
        UiThread.WithForm(Sub(form)
                              ' An empty path and a path to a file that does not exist must both
                              ' end in the same message box.
                              For Each chosen In {"", Path.Combine(Path.GetTempPath(), "没有这个文件.txt")}
                                  Dim told = False
                                  UiThread.Answer(Sub(box)
                                                      told = True
                                                      box.Close()
                                                  End Sub)
                                  form.TextBox3.Text = chosen
                                  form.Button4.PerformClick()
                                  Assert.True(told)
                                  ' The form is left as it started: the ready text is shown and
                                  ' Button4 is enabled again.
                                  Assert.Equal("人机速记编码翻译软件准备就绪......", form.TextBox4.Text)
                                  Assert.True(form.Button4.Enabled)
                              Next
                          End Sub)
    End Sub
End Class
