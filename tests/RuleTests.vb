''' <summary>
''' Calls Form1's rule helpers directly on a shown form and checks them against the rule table and
''' dictionary files beside the program. The cases pin down the condition language that 字符串格式条件运算
''' accepts, how stringtosql turns a code word and a rule part into a query, how 取指定位置的字符 indexes
''' characters, and how readaccess重复 reports several matching rows through 重复行数总标志. The
''' text-encoding pair is tested without a form because readaccess1, readaccess2, readaccess11 and
''' readaccess22 are called through the class.
''' </summary>
Public Class RuleTests
    Private Shared ReadOnly Dictionary As String = Path.Combine(Application.StartupPath, "rjsjzd.dat")
    Private Shared ReadOnly RuleTable As String = Path.Combine(Application.StartupPath, "rjsjtj.dat")

    <Fact>
    Public Sub ConditionEvaluation()
        UiThread.WithForm(Sub(form)
                              Assert.True(form.字符串格式条件运算("ab", "(长度 = 2)"))
                              Assert.False(form.字符串格式条件运算("abc", "(长度 = 2)"))
                              ' A bare length comparison is false even when it holds: "ab" has
                              ' length 2, yet only the parenthesized form is true, and the next
                              ' case fails for the same reason.
                              Assert.False(form.字符串格式条件运算("ab", "长度 = 2"))
                              Assert.False(form.字符串格式条件运算("rsj", "长度 = 3 and 包含[s]"))
                              ' A number before 等于 is a 1-based position, so "gj" has g at 1 but
                              ' "jg" does not, and position 3 of "g" lies outside the word and is
                              ' false.
                              Assert.True(form.字符串格式条件运算("gj", "1等于[g]"))
                              Assert.False(form.字符串格式条件运算("jg", "1等于[g]"))
                              Assert.False(form.字符串格式条件运算("g", "3等于[g]"))
                              ' A negative position counts from the end: in "rsj", -1 is j and -2
                              ' is s.
                              Assert.True(form.字符串格式条件运算("rsj", "-1等于[j]"))
                              Assert.False(form.字符串格式条件运算("rsj", "-2等于[j]"))
                              Assert.True(form.字符串格式条件运算("rsj", "1不等于[x]"))
                              Assert.False(form.字符串格式条件运算("rsj", "-2不等于[s]"))
                              ' Without a position, 等于 and 不等于 are false even when the letter
                              ' matches.
                              Assert.False(form.字符串格式条件运算("rsj", "不等于[x]"))
                              Assert.False(form.字符串格式条件运算("rsj", "等于[r]"))
                              Assert.True(form.字符串格式条件运算("rsj", "包含[s] and 不包含[z]"))
                              Assert.False(form.字符串格式条件运算("rsj", "不包含[s] or 包含[z]"))
                              ' Parentheses nest, and the and applies to the whole or-group, so
                              ' length 5 fails although b is present.
                              Assert.True(form.字符串格式条件运算("abcd", "(长度 = 4 or (长度 <4)) and 包含[b]"))
                              Assert.False(form.字符串格式条件运算("abcde", "(长度 = 4 or (长度 <4)) and 包含[b]"))
                              ' An empty word or an empty condition gives False.
                              Assert.False(form.字符串格式条件运算("", "包含[]"))
                              Assert.False(form.字符串格式条件运算("ab", ""))
                          End Sub)
    End Sub

    <Fact>
    Public Sub RulePartToQuery()
        UiThread.WithForm(Sub(form)
                              ' A rule part is position.table.column; -1 on "rsj" picks "j" as the
                              ' 基码 value, and the leading space is ignored.
                              Assert.Equal("SELECT 人机速记.[拼音编码] FROM 人机速记 where 人机速记.[基码]=""j""", form.stringtosql("rsj", " -1.人机速记.拼音编码"))
                              ' Position 0 takes the whole word, and its double quote is doubled
                              ' inside the SQL literal, which the query parser reads back as one
                              ' quote.
                              Assert.Equal("SELECT 人机速记.[字角编码] FROM 人机速记 where 人机速记.[基码]=""a""""b""", form.stringtosql("a""b", "0.人机速记.字角编码"))
                              ' A part with no column yields an empty query.
                              Assert.Equal("", form.stringtosql("rsj", "1.人机速记"))
                          End Sub)
    End Sub

    <Fact>
    Public Sub CharacterAtPosition()
        UiThread.WithForm(Sub(form)
                              ' Positions count characters, not bytes: 0 gives the whole string, 2
                              ' gives 机, and -3 on the five characters gives 速.
                              Assert.Equal("人机速记a", form.取指定位置的字符("人机速记a", 0))
                              Assert.Equal("机", form.取指定位置的字符("人机速记a", 2))
                              Assert.Equal("速", form.取指定位置的字符("人机速记a", -3))
                              ' Out of range on either side gives an empty string.
                              Assert.Equal("", form.取指定位置的字符("人机速记a", 9))
                              Assert.Equal("", form.取指定位置的字符("人机速记a", -9))
                          End Sub)
    End Sub

    <Fact>
    Public Sub DictionaryLookup()
        UiThread.WithForm(Sub(form)
                              Assert.Equal("人", form.readaccess重复(form.stringtosql("r", "1.人机速记.拼音编码"), Dictionary))
                              Assert.Equal(0, form.重复行数总标志)
                              ' When two rows match "d", the result is 的(得) and the flag becomes
                              ' 1; a single match leaves it 0.
                              Assert.Equal("的(得)", form.readaccess重复(form.stringtosql("d", "1.人机速记.拼音编码"), Dictionary))
                              Assert.Equal(1, form.重复行数总标志)
                              ' No match and a missing file both give an empty string.
                              Assert.Equal("", form.readaccess重复(form.stringtosql("q", "1.人机速记.拼音编码"), Dictionary))
                              Assert.Equal("", form.readaccess重复(form.stringtosql("r", "1.人机速记.拼音编码"), Dictionary & ".missing"))
                          End Sub)
    End Sub

    <Fact>
    Public Sub RuleTableRead()
        UiThread.WithForm(Sub(form)
                              Dim conditions = form.读条件规则数据库("SELECT 条件规则.[条件] FROM 条件规则", RuleTable)
                              ' Rows come back in file order, and the fifth 条件 is empty.
                              Assert.Equal({"1等于[g]+go", "(长度 = 1)", "((长度 = 2) and 包含[j])", " (长度 = 3) and -2不等于[q] and -1等于[j] and 1不等于[x] and 不包含[z]", ""}, conditions.Take(5))
                              ' Values come back exactly as stored, control characters included.
                              Assert.Equal(ChrW(23) & "v-", form.读条件规则数据库("SELECT 条件规则.[备用规则3] FROM 条件规则", RuleTable)(2))
                              Assert.All(form.读条件规则数据库("SELECT 条件规则.[备用规则9] FROM 条件规则", RuleTable), Sub(entry) Assert.True(entry = ""))
                          End Sub)
    End Sub

    <Fact>
    Public Sub RuleTextEncoding()
        ' With 1 as the second argument, readaccess2 reverses what readaccess1 does to "A".
        Assert.Equal("0", Form1.readaccess1("A", 1))
        Assert.Equal("A", Form1.readaccess2("0", 1))
        ' readaccess11 changes the rule text and readaccess22 restores it exactly.
        Dim encoded = Form1.readaccess11(" 1.人机速记.拼音编码+-1.人机速记.字角编码")
        Assert.NotEqual(" 1.人机速记.拼音编码+-1.人机速记.字角编码", encoded)
        Assert.Equal(" 1.人机速记.拼音编码+-1.人机速记.字角编码", Form1.readaccess22(encoded))
    End Sub
End Class
