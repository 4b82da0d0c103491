' Translates a text file word by word using a rule table and a dictionary, both opened as Jet
' databases from files beside the program, and hosts the window that drives the run. Button4 calls
' 文章重复数据全取处理, which copies the chosen file without empty lines and loads the condition and rule
' columns through 读条件规则数据库. For each word it tests conditions with 字符串格式条件运算 and fetches values
' through stringtosql and readaccess重复. The string helpers above it evaluate the condition
' language: keyword terms become True or False, parenthesised groups are reduced innermost first,
' and 纯逻辑运算 folds what is left. Public fields carry row counts, the pause request and the per-rule
' continue flag between the lookups and the main loop.
Option Explicit On
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Math
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.Odbc
Public Class Form1

    ''' <summary>
    ''' Row count from the count(*) query in readaccess重复, reset to 0 before each query; it picks
    ''' the empty, single-row or multi-row branch there.
    ''' </summary>
    Public 重复行数 As Integer = 0
    ''' <summary>
    ''' Counts alternatives appended by readaccess重复; cleared when a lookup has zero or one row or
    ''' fails, and otherwise keeps growing across calls.
    ''' </summary>
    Public 重复行数标志 As Integer = 0
    ''' <summary>
    ''' Counts alternatives appended during one input line; the main loop uses it to decide the line
    ''' must be written and clears it after each line.
    ''' </summary>
    Public 重复行数总标志 As Integer = 0
    ''' <summary>
    ''' Pause request: Button6 sets it to 1, and the main loop checks it after each line, shows a
    ''' message box and clears it.
    ''' </summary>
    Public 暂停标志 As Integer = 0
    ''' <summary>
    ''' Set for each rule from its "+go" suffix; when True the main loop tries later rules after a
    ''' match instead of stopping at the first one.
    ''' </summary>
    Public 规则继续执行标志 As Boolean = False
    ''' <summary>
    ''' Step counter for the button sequence Button11, Button10, Button13; reaching 3 shows Button7,
    ''' and a wrong button resets it to 0.
    ''' </summary>
    Public 生日密码 As Integer = 0

    ''' <summary>
    ''' For example "1.a.b+2.a.c" gives {"1.a.b", "2.a.c"}; text without "+" gives a one-element
    ''' array.
    ''' </summary>
    Public Function 规则拆分数组(ByVal zgstring As String) As String()
        Return Split(zgstring, "+", -1, CompareMethod.Binary)
    End Function
    ''' <summary>
    ''' Collapses space runs, trims the ends and uppercases, then rewrites adjacent TRUE/FALSE pairs
    ''' joined by AND or OR until one word remains. Each pass applies the eight patterns in the
    ''' listed order and replaces every occurrence, so grouping follows that order: "TRUE OR FALSE
    ''' AND FALSE" first becomes "TRUE AND FALSE" and then "FALSE". Uppercasing lets callers pass
    ''' "True" or "False" in any case.
    ''' </summary>
    Public Function 纯逻辑运算(ByVal S As String) As String
        Dim strTemp As String
        Do Until InStr(S, "  ") < 1
            S = Replace(S, "  ", " ", 1, -1, CompareMethod.Binary)
        Loop
        ' After the collapse at most one space can sit at each end, so removing a single character
        ' is enough.
        If Strings.Left(S, 1) = " " Then
            S = Strings.Right(S, Len(S) - 1)
        End If
        If Strings.Right(S, 1) = " " Then
            S = Strings.Left(S, Len(S) - 1)
        End If
        S = UCase(S)


        ' TRUE is 4 characters and FALSE is 5, so the loop stops once one word is left. A pass that
        ' rewrites nothing stops it too, and the leftover is returned as it is.
        Do While Len(S) > 5
            strTemp = S

            If InStr(S, "TRUE AND TRUE") <> 0 Then S = Replace(S, "TRUE AND TRUE", "TRUE")
            If InStr(S, "TRUE AND FALSE") <> 0 Then S = Replace(S, "TRUE AND FALSE", "FALSE")
            If InStr(S, "TRUE OR TRUE") <> 0 Then S = Replace(S, "TRUE OR TRUE", "TRUE")
            If InStr(S, "TRUE OR FALSE") <> 0 Then S = Replace(S, "TRUE OR FALSE", "TRUE")
            If InStr(S, "FALSE AND FALSE") <> 0 Then S = Replace(S, "FALSE AND FALSE", "FALSE")
            If InStr(S, "FALSE AND TRUE") <> 0 Then S = Replace(S, "FALSE AND TRUE", "FALSE")
            If InStr(S, "FALSE OR FALSE") <> 0 Then S = Replace(S, "FALSE OR FALSE", "FALSE")
            If InStr(S, "FALSE OR TRUE") <> 0 Then S = Replace(S, "FALSE OR TRUE", "TRUE")

            If S = strTemp Then Exit Do
        Loop
        Return S
    End Function
    '检测括号的匹配性
    Public Function 检测括号(ByVal S As String) As Boolean
        ' Counts "(" and ")" separately and returns True only when the two counts are equal; an
        ' empty string gives False. Order is not checked, so ")(" also passes.
        Dim lStart As String
        Dim nCount1, nCount2 As Integer
        lStart = S
        If Len(lStart) <= 0 Then
            检测括号 = False
            Exit Function
        End If

        lStart = S
        nCount1 = 0
        Do While InStr(lStart, "(") > 0
            nCount1 = nCount1 + 1
            ' Mid from just past the hit drops that parenthesis and everything before it, so the
            ' next InStr finds the following one.
            lStart = Mid(lStart, InStr(lStart, "(") + 1)
        Loop
        lStart = S
        nCount2 = 0
        Do While InStr(lStart, ")") > 0
            nCount2 = nCount2 + 1
            lStart = Mid(lStart, InStr(lStart, ")") + 1)
        Loop
        If nCount1 <> nCount2 Then
            检测括号 = False
        Else
            检测括号 = True
        End If
    End Function
    '取括号中的内容
    Public Function 取括号中的内容(ByVal S As String) As String
        ' Returns the text inside the innermost group: the loop leaves nStart on the last "(", and
        ' the first ")" after it closes that group, so the result holds no parentheses. For
        ' "(a(b)c)" the last "(" is at 3 and the ")" at 5, giving "b". Without any "(" the result
        ' is "". A ")" must follow the last "("; otherwise i is 0 and Mid gets a negative length
        ' and throws.
        Dim strTemp As String
        Dim i, nStart As Integer
        i = 1
        Do While i > 0
            i = InStr(i, S, "(")
            If i > 0 Then
                nStart = i
                i = i + 1
            End If
        Loop
        If nStart > 0 Then
            i = InStr(nStart + 1, S, ")")
            strTemp = Mid(S, nStart, i - nStart + 1)
            strTemp = Mid(strTemp, 2, Len(strTemp) - 2)

            Return strTemp
        Else
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Keeps only characters that occur in "TRUE FALSE" and drops the rest, shortening k by one
    ''' character for each of its original characters; "TRUE AND X" gives "TRUE A ".
    ''' </summary>
    Public Function 删除非TRUEFALSE空格等字符(ByVal k As String) As String
        Dim i As Integer = 0
        Dim strreturn As String = ""
        Dim j As Integer = 1
        Dim c As Integer = Len(k)
        For i = j To c
            If InStr("TRUE FALSE", Strings.Left(k, 1)) > 0 Then
                strreturn = strreturn + Strings.Left(k, 1)
                k = Strings.Right(k, Len(k) - 1)
            Else
                k = Strings.Right(k, Len(k) - 1)
            End If
        Next
        Return strreturn
    End Function
    ''' <summary>
    ''' Same walk, keeping only digits and the signs &lt;, &gt; and =. "5 &lt;4" gives "5&lt;4", and
    ''' minus signs and decimal points are dropped, so "-1&lt;2" becomes "1&lt;2". The condition
    ''' evaluator treats a non-empty result as a comparison and an empty one as pure logic.
    ''' </summary>
    Public Function 删除非数字等字符(ByVal k As String) As String
        Dim i As Integer = 0
        Dim strreturn As String = ""
        Dim j As Integer = 1
        Dim c As Integer = Len(k)
        For i = j To c
            If InStr("0123456789<>=", Strings.Left(k, 1)) > 0 Then
                strreturn = strreturn + Strings.Left(k, 1)
                k = Strings.Right(k, Len(k) - 1)
            Else
                k = Strings.Right(k, Len(k) - 1)
            End If
        Next
        Return strreturn
    End Function

    ''' <summary>
    ''' Evaluates one comparison: every &lt;, &gt; and = is collected in order as the operator,
    ''' which is then found in S, and Val of the text before it is compared with Val of the text
    ''' after it. "5&lt;4" gives operator "&lt;", left "5", right "4", result False. Reversed
    ''' two-sign forms such as "=&gt;" count as "&gt;=". An operator matching no case leaves V
    ''' False. The signs must be adjacent; for "3&lt;4=4" the collected "&lt;=" is not found, i1 is
    ''' 0 and Left throws.
    ''' </summary>
    Public Function operate(ByVal S As String) As Boolean
        Dim i, i1 As Integer
        Dim V As Boolean
        Dim strTemp As String = ""
        i = 0
        Dim s1, strBi1, strBi2 As String
        s1 = S
        For i = 1 To Len(S)
            If InStr("<>=", Strings.Left(s1, 1)) > 0 Then
                strTemp = strTemp + Strings.Left(s1, 1)
                s1 = Strings.Right(s1, Len(s1) - 1)
            Else
                s1 = Strings.Right(s1, Len(s1) - 1)
            End If
        Next

        ' With no operator collected, InStr returns 1, so strBi1 is empty and no case below
        ' matches.
        i1 = InStr(1, S, strTemp)
        strBi1 = Strings.Left(S, i1 - 1)
        strBi2 = Mid(S, i1 + Len(strTemp))

        If strTemp = "=" Then
            If Val(strBi1) = Val(strBi2) Then
                V = True
            Else
                V = False
            End If
        End If

        If strTemp = ">" Then
            If Val(strBi1) > Val(strBi2) Then
                V = True
            Else
                V = False
            End If
        End If

        If strTemp = "<" Then
            If Val(strBi1) < Val(strBi2) Then
                V = True
            Else
                V = False
            End If
        End If

        If strTemp = ">=" Or strTemp = "=>" Then
            If Val(strBi1) >= Val(strBi2) Then
                V = True
            Else
                V = False
            End If
        End If
        If strTemp = "<=" Or strTemp = "=<" Then
            If Val(strBi1) <= Val(strBi2) Then
                V = True
            Else
                V = False
            End If
        End If
        If strTemp = "<>" Or strTemp = "><" Then
            If Val(strBi1) <> Val(strBi2) Then
                V = True
            Else
                V = False
            End If
        End If
        operate = V
    End Function

    '---------------------------------------------------------------------------------------
    '传入需要处理的字符串zgstring，返回处理后的字符串
    '-----------------------------------------------------------
    Public Function 取指定位置的字符(ByVal zgstring As String, ByVal 位置 As Integer) As String
        ' Position 0 returns the whole string, a positive n the n-th character from 1, and a
        ' negative n counts from the end, so -1 is the last. For "人机速记a" and -3 the start is 5 + 1
        ' - 3 = 3, giving "速". A positive n past the end gives ""; a negative n before the start
        ' makes Mid throw, and the Catch returns "".
        Try
            取指定位置的字符 = ""
            If 位置 = 0 Then
                取指定位置的字符 = zgstring
            ElseIf 位置 > 0 Then
                取指定位置的字符 = Mid(zgstring, 位置, 1)
            Else
                取指定位置的字符 = Mid(zgstring, zgstring.Length + 1 + 位置, 1)
            End If
            Return 取指定位置的字符
        Catch MyError As Exception
            取指定位置的字符 = ""
            Return 取指定位置的字符
        End Try
    End Function


    ''' <summary>
    ''' Builds a lookup query from a word and a rule "position.table.column". For "人机速记a" and
    ''' "-3.人机速记.拼音编码" it returns SELECT 人机速记.[拼音编码] FROM 人机速记 where 人机速记.[基码]="速". The column sits
    ''' in the first brackets because readaccess重复 takes its column name from there. Fewer than two
    ''' dots give Mid a negative length and the Catch returns ""; a missing position gives Val 0,
    ''' which selects the whole word.
    ''' </summary>
    Public Function stringtosql(ByVal 待替换字符串 As String, ByVal 未转换的替换规则 As String) As String
        Try
            stringtosql = ""
            Dim 需替换的字符串组 As String = ""
            Dim 需替换的列 As String = ""
            Dim 基码位置 As Integer = 0
            Dim JMweizhi1 As Integer = 0
            Dim JMweizhi2 As Integer = 0
            JMweizhi1 = InStr(未转换的替换规则, ".")
            JMweizhi2 = InStr(JMweizhi1 + 1, 未转换的替换规则, ".")
            基码位置 = Val(Mid(未转换的替换规则, 1, JMweizhi1 - 1))
            需替换的字符串组 = Mid(未转换的替换规则, JMweizhi1 + 1, JMweizhi2 - JMweizhi1 - 1)
            需替换的列 = Mid(未转换的替换规则, JMweizhi2 + 1, 未转换的替换规则.Length - JMweizhi2)
            ' Doubling each quote keeps a quote in the picked character inside the string literal.
            stringtosql = "SELECT " & 需替换的字符串组 & ".[" & 需替换的列 & "] FROM " & 需替换的字符串组 & " where " & 需替换的字符串组 & ".[基码]=""" & Replace(取指定位置的字符(待替换字符串, 基码位置), """", """""") & """"
            Return stringtosql
        Catch MyError As Exception
            stringtosql = ""
            Return stringtosql
        End Try
    End Function
    '----------------------------------------------------------------------------------------------
    '查找mdb数据库，应用到sqlstring，并返回所要列的数据，mdbfilename是mdb数据库文件名
    '----------------------------------------------------------------------------------------------
    Public Function readaccess重复(ByVal Sqlstring As String, ByVal mdbfilename As String) As String
        ' Returns the bracketed column of the first row, followed by each other distinct value as
        ' "(value)". The rows are first counted on one connection, then read on a second. Rows 甲,
        ' 乙, 甲 give "甲(乙)" and raise both counters by one. No rows, a zero count or any failure
        ' give "". A value is skipped when it already occurs anywhere in the result as a
        ' substring, not only as a whole entry.
        Dim objConn As OleDbConnection = Nothing
        Dim objConn2 As OleDbConnection = Nothing
        Try
            Dim jq As Integer = 0
            Dim jq2 As Integer = 0
            Dim strColumnName As String = ""
            ' The column name is the text between the first "[" and the first "]".
            jq = InStr(Sqlstring, "[") + 1
            jq2 = InStr(Sqlstring, "]")
            strColumnName = Mid(Sqlstring, jq, jq2 - jq)
            readaccess重复 = ""
            '声明数据库连接对象
            Dim strConn As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & mdbfilename & "; Persist Security Info=False"
            '"Microsoft.Jet.OLEDB.4.0;使用的驱动程序，, Persist Security Info=False不获取密码
            objConn = New OleDbConnection(strConn)
            While Not (objConn.State = ConnectionState.Open)
                objConn.Open()
            End While
            Dim cmd As OleDbCommand = New OleDbCommand()
            cmd.Connection = objConn

            重复行数 = 0
            ' Wrapping the query as a subquery makes the count cover exactly the rows the second
            ' pass reads.
            cmd.CommandText = "select count(*) from ( " & Sqlstring & " )"
            Dim readerTemp As OleDbDataReader = cmd.ExecuteReader

            readerTemp.Read()
            重复行数 = Val(readerTemp.Item("Expr1000"))
            readerTemp.Close()
            objConn.Close()
            objConn.Dispose()

            '声明数据库连接对象
            objConn2 = New OleDbConnection(strConn)
            objConn2.Open()
            Dim cmd2 As OleDbCommand = New OleDbCommand()
            cmd2.Connection = objConn2

            cmd2.CommandText = Sqlstring
            Dim readerTemp2 As OleDbDataReader = cmd2.ExecuteReader
            Dim i As Object = 0
            If Not readerTemp2.Read() Then
                readerTemp2.Close()
                objConn2.Close()
                objConn2.Dispose()
                readaccess重复 = ""
                Return readaccess重复
            End If
            readaccess重复 = readaccess重复 & readerTemp2.Item(strColumnName)
            If 重复行数 = 0 Then
                readerTemp2.Close()
                objConn2.Close()
                objConn2.Dispose()
                重复行数标志 = 0
                readaccess重复 = ""
                Return readaccess重复
            End If
            If 重复行数 = 1 Then
                readerTemp2.Close()
                objConn2.Close()
                objConn2.Dispose()
                重复行数标志 = 0
                Return readaccess重复
            End If

            ' The first row is already consumed, so count - 1 more reads cover the rest; a False
            ' Read just skips that step.
            For i = 1 To 重复行数 - 1
                If readerTemp2.Read() Then
                    If InStr(readaccess重复, readerTemp2.Item(strColumnName)) <= 0 Then
                        readaccess重复 = readaccess重复 & "(" & readerTemp2.Item(strColumnName) & ")"
                        重复行数标志 = 重复行数标志 + 1
                        重复行数总标志 = 重复行数总标志 + 1
                    End If
                End If
            Next
            readerTemp2.Close()
            objConn2.Close()
            objConn2.Dispose()
            Return readaccess重复
        Catch MyError As Exception
            ' Closing a connection closes its reader too.
            If objConn IsNot Nothing Then objConn.Close()
            If objConn2 IsNot Nothing Then objConn2.Close()
            readaccess重复 = ""
            重复行数标志 = 0
            Return readaccess重复
        End Try
    End Function

    '----------------------------------------------------------------------------------------------
    '查找mdb数据库，应用到sqlstring，并返回所要列的数据，mdbfilename是mdb数据库文件名
    '----------------------------------------------------------------------------------------------
    Public Function readaccess(ByVal Sqlstring As String, ByVal mdbfilename As String) As String
        ' Single-value form without the duplicate handling; with no row, reading Item throws and
        ' the Catch returns "".
        Try

            Dim jq As Integer = 0
            Dim jq2 As Integer = 0
            Dim strColumnName As String = ""
            jq = InStr(Sqlstring, "[") + 1
            jq2 = InStr(Sqlstring, "]")
            strColumnName = Mid(Sqlstring, jq, jq2 - jq)
            readaccess = ""
            '声明数据库连接对象
            Dim strConn As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & mdbfilename & "; Persist Security Info=False"
            '"Microsoft.Jet.OLEDB.4.0;使用的驱动程序，, Persist Security Info=False不获取密码
            Dim objConn As New OleDbConnection(strConn)

            objConn.Open()
            Dim cmd As OleDbCommand = New OleDbCommand()
            cmd.Connection = objConn

            cmd.CommandText = Sqlstring
            Dim readerTemp As OleDbDataReader = cmd.ExecuteReader

            readerTemp.Read()
            readaccess = readerTemp.Item(strColumnName)
            readerTemp.Close()
            objConn.Close()
            objConn.Dispose()
            Return readaccess
        Catch MyError As Exception
            readaccess = ""
            Return readaccess
        End Try
    End Function
    '----------------------------------------------------------------------------------------------
    '查找mdb数据库，应用到sqlstring，并返回所要列的数据，mdbfilename是mdb数据库文件名
    '----------------------------------------------------------------------------------------------
    Public Function 读条件规则数据库(ByVal Sqlstring As String, ByVal mdbfilename As String) As String()
        ' Reads one column of the rule table into an array, passing each value through
        ' readaccess22, and marks the end with "". The array has 10001 slots and reading stops at
        ' 9999 rows, so the marker always fits. Callers walk the array until they meet "";
        ' unfilled slots are Nothing, which equals "" in Visual Basic, so a failed read also ends
        ' the walk. A value that decodes to "" ends the list early. The main loop pairs two
        ' columns read by separate calls by index, so both reads must return rows in the same
        ' order.
        Dim strReturn(10000) As String
        Dim objConn As OleDbConnection = Nothing
        Try
            Dim jq As Integer = 0
            Dim jq2 As Integer = 0
            Dim strColumnName As String = ""
            jq = InStr(Sqlstring, "[") + 1
            jq2 = InStr(Sqlstring, "]")
            strColumnName = Mid(Sqlstring, jq, jq2 - jq)
            Dim strConn As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & mdbfilename & "; Persist Security Info=False"
            objConn = New OleDbConnection(strConn)
            While Not (objConn.State = ConnectionState.Open)
                objConn.Open()

            End While
            Dim cmd As OleDbCommand = New OleDbCommand()
            cmd.Connection = objConn

            cmd.CommandText = Sqlstring
            Dim readerTemp As OleDbDataReader = cmd.ExecuteReader
            Dim icount As Integer = 0
            Do While readerTemp.Read()
                ' readaccess22 applies, position by position, the inverse of the bit rearrangement
                ' that readaccess11 applies.
                strReturn(icount) = readaccess22(readerTemp.Item(strColumnName))
                icount = icount + 1
                If icount >= 9999 Then
                    strReturn(icount) = ""
                    Exit Do
                End If
            Loop
            strReturn(icount) = ""
            readerTemp.Close()
            objConn.Close()
            objConn.Dispose()

            Return strReturn
        Catch MyError As Exception
            ' Closing the connection closes its reader too.
            If objConn IsNot Nothing Then objConn.Close()
            Return strReturn
        End Try
    End Function

    ''' <summary>
    ''' Cancelling leaves FileName "", which empties TextBox3; the main routine reports that before
    ''' doing any work.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click

        OpenFileDialog1.AddExtension = True
        OpenFileDialog1.Filter = "文本文件(*.txt)|*.txt|所有文件(*.*)|*.*"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "请选择字典文件（access数据库）"
        OpenFileDialog1.ShowDialog()
        TextBox3.Text = OpenFileDialog1.FileName

    End Sub
    ''' <summary>
    ''' Tests one word against a condition string; any exception gives False. "长度" becomes the
    ''' word's length, then each keyword term becomes " True " or " False ": n等于[x] and n不等于[x] test
    ''' whether the character at position n contains x, and 包含[x] and 不包含[x] test the whole word.
    ''' Parenthesised groups are then replaced innermost first and 纯逻辑运算 folds the rest. An empty
    ''' word or condition gives False.
    ''' </summary>
    Public Function 字符串格式条件运算(ByVal 待比较字符串 As String, ByVal 待转换条件字符串 As String) As Boolean
        Try
            Dim k As String = ""
            If 待比较字符串 <> "" And 待转换条件字符串 <> "" Then
                k = Replace(待转换条件字符串, "长度", 待比较字符串.Length)
            Else
                Return False
            End If

            '不等于转换
            Do While InStr(k, "不等于[") >= 1

                ' This loop runs before the 等于 one because "等于[" also occurs inside "不等于[" and
                ' would be matched with the wrong keyword.
                Dim jmj As Integer
                Dim jmi As Integer
                Dim jmS As String
                Dim strqian As String = ""
                jmj = 1
                ' Collects the digits and minus signs just before the keyword as the position, for
                ' example "-3不等于[a]" gives "-3". A term with no position makes the condition False.
                Do While InStr(k, "不等于[") - jmj >= 1 AndAlso InStr("0123456789-", Mid(k, InStr(k, "不等于[") - jmj, 1)) >= 1
                    strqian = Mid(k, InStr(k, "不等于[") - jmj, 1) & strqian
                    jmj = jmj + 1
                Loop
                jmi = InStr(k, "不等于[")
                jmj = InStr(jmi, k, "]")
                ' 4 is the length of "不等于["; a term with no "]" gives a negative length and the
                ' Catch returns False.
                jmS = Mid(k, jmi + 4, jmj - jmi - 4)
                If strqian <> "" Then
                    If InStr(取指定位置的字符(待比较字符串, Val(strqian)), jmS) >= 1 Then
                        ' Replace swaps every identical term at once; the spaces keep the result
                        ' apart from neighbouring text.
                        k = Replace(k, strqian + "不等于[" + jmS + "]", " False ")
                    Else
                        k = Replace(k, strqian + "不等于[" + jmS + "]", " True ")
                    End If
                Else
                    Return False
                End If
            Loop
            '不等于转换完成

            '等于转换
            Do While InStr(k, "等于[") >= 1

                ' Same steps with the 3-character "等于["; for "人机速记a", "1等于[人]" becomes " True "
                ' because character 1 is "人".
                Dim jmj As Integer
                Dim jmi As Integer
                Dim jmS As String
                Dim strqian As String = ""
                jmj = 1
                Do While InStr(k, "等于[") - jmj >= 1 AndAlso InStr("0123456789-", Mid(k, InStr(k, "等于[") - jmj, 1)) >= 1
                    strqian = Mid(k, InStr(k, "等于[") - jmj, 1) & strqian
                    jmj = jmj + 1
                Loop
                jmi = InStr(k, "等于[")
                jmj = InStr(jmi, k, "]")
                jmS = Mid(k, jmi + 3, jmj - jmi - 3)
                If strqian <> "" Then
                    If InStr(取指定位置的字符(待比较字符串, Val(strqian)), jmS) >= 1 Then
                        k = Replace(k, strqian + "等于[" + jmS + "]", " True ")
                    Else
                        k = Replace(k, strqian + "等于[" + jmS + "]", " False ")
                    End If
                Else
                    Return False
                End If
            Loop

            '等于转换完成

            Do While InStr(k, "不包含[") >= 1

                ' 不包含 runs before 包含 for the same reason, and both test the whole word; on
                ' "人机速记a", "不包含[拼]" becomes " True ".
                Dim jmj As Integer
                Dim jmi As Integer
                Dim jmS2 As String
                jmi = InStr(k, "不包含[")
                jmj = InStr(jmi, k, "]")
                jmS2 = Mid(k, jmi + 4, jmj - jmi - 4)
                If InStr(待比较字符串, jmS2) >= 1 Then
                    k = Replace(k, "不包含[" + jmS2 + "]", " False ")
                Else
                    k = Replace(k, "不包含[" + jmS2 + "]", " True ")
                End If
            Loop

            Do While InStr(k, "包含[") >= 1

                Dim jmj As Integer
                Dim jmi As Integer
                Dim jmS2 As String
                jmi = InStr(k, "包含[")
                jmj = InStr(jmi, k, "]")
                jmS2 = Mid(k, jmi + 3, jmj - jmi - 3)
                If InStr(待比较字符串, jmS2) >= 1 Then
                    k = Replace(k, "包含[" + jmS2 + "]", " True ")
                Else
                    k = Replace(k, "包含[" + jmS2 + "]", " False ")
                End If
            Loop


            ' After these steps "(  True  or    True    )" reads "(True or True)".
            Do While InStr(k, "  ") >= 1
                k = Replace(k, "  ", " ")
            Loop

            Do While InStr(k, "( ") >= 1
                k = Replace(k, "( ", "(")
            Loop

            Do While InStr(k, " )") >= 1
                k = Replace(k, " )", ")")
            Loop

            '-----------逻辑运算前项处理完毕，下面开始运算
            '----------------------------------------------------------
            Do While 检测括号(k) And 取括号中的内容(k) <> ""
                Dim 括号中的内容 As String
                括号中的内容 = 删除非数字等字符(取括号中的内容(k))
                If 括号中的内容 <> "" Then
                    If operate(括号中的内容) Then
                        k = Replace(k, "(" & 取括号中的内容(k) & ")", "True")
                    Else
                        k = Replace(k, "(" & 取括号中的内容(k) & ")", "False")
                    End If
                Else
                    k = Replace(k, "(" & 取括号中的内容(k) & ")", 纯逻辑运算(取括号中的内容(k)))
                End If
            Loop
            k = 纯逻辑运算(k)
            ' k must fold to exactly "TRUE"; leftover parentheses or words give False.
            If k = "TRUE" Then
                Return True
            Else
                Return False
            End If

        Catch MyError As Exception

            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shows the condition result for a fixed sample word and then the query stringtosql builds for
    ''' each "+"-separated part of a sample rule.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim sourstring As Object = "人机速记a"                  'txt内容
        Dim guize As Object = "-3.人机速记.拼音编码"                    '操作值规则
        Dim ziqianOK As String = "   (    长度   =    4 or (长度 <4)  )    and   (  (  长度 <4  ) and   包含[人]) and (  不包含[拼] or   包含[机]   )"
        Dim ziqian As Object = "1.人机速记.基码+1.人机速记.拼音编码+1.人机速记.字角编码+2.人机速记.拼音编码+3.人机速记.字角编码+1.人机速记.基码+1.人机速记.拼音编码+1.人机速记.字角编码+2.人机速记.拼音编码+3.人机速记.字角编码"                     '字前条件规则
        MsgBox(字符串格式条件运算(sourstring, ziqianOK))
        Dim strgzhaoauge() As String = 规则拆分数组(ziqian)
        Dim i As Object = 0
        For i = 0 To UBound(strgzhaoauge)
            MsgBox(stringtosql(sourstring, strgzhaoauge(i)))

        Next
    End Sub


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox4.Text = "人机速记编码翻译软件准备就绪......"
        NotifyIcon1.Text = "人机速记编码翻译软件"
    End Sub
    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub
    '主要处理模块
    Private Sub 文章重复数据全取处理()
        ' The translation run. It checks the two data files and the input, writes a copy without
        ' empty lines, then loads the condition and rule lists. Each line is split into words, and
        ' each lowercased word walks the rules in order; a rule whose condition holds has its
        ' parts looked up and appended to the line's output, which goes to "(翻译后结果).txt" beside
        ' the input.
        Dim txReader1 As System.IO.StreamReader = Nothing
        Dim txWrite1 As System.IO.StreamWriter = Nothing
        Try
            ' rjsjzd.dat is the dictionary queried by readaccess重复; rjsjtj.dat holds the rule
            ' table.
            If Not My.Computer.FileSystem.FileExists(Application.StartupPath & "\rjsjzd.dat") Then
                MsgBox("rjsjzd.dat文件不存在！！！")
                Return
            End If
            If Not My.Computer.FileSystem.FileExists(Application.StartupPath & "\rjsjtj.dat") Then
                MsgBox("rjsjtj.dat文件不存在！！！")
                Return
            End If
            If TextBox3.Text = "" Then
                MsgBox("请选择待处理文本文件")
                Return
            End If
            If Not My.Computer.FileSystem.FileExists(TextBox3.Text) Then
                MsgBox(TextBox3.Text & "文件不存在！！！")
                Return
            End If

            ' Every derived file name is rebuilt from TextBox3, so Button3 stays off while the run
            ' uses it.
            Button3.Enabled = False

            Dim 文件总行数 As Long = 0
            Dim 当前行 As Long = 0
            TextBox4.Text = "请稍等，正在进行预处理......"
            ' DoEvents lets the window repaint and handle clicks, such as the pause button, while
            ' the loop runs on the UI thread.
            System.Windows.Forms.Application.DoEvents()
            '预处理，删除多余空行——————————————————————————————————————
            Dim txRead As System.IO.StreamReader
            Dim txLine As String
            Dim txWrite As System.IO.StreamWriter
            txRead = My.Computer.FileSystem.OpenTextFileReader(TextBox3.Text, Encoding.Default)
            txWrite = My.Computer.FileSystem.OpenTextFileWriter(My.Computer.FileSystem.GetParentPath(TextBox3.Text) & "\" & Replace(My.Computer.FileSystem.GetName(TextBox3.Text), ".txt", "") & "(删除空行).txt", False, Encoding.Default)
            Do While Not txRead.EndOfStream
                txLine = txRead.ReadLine
                ' Dropping empty lines here lets the main loop treat an empty ReadLine as end of
                ' file.
                If txLine <> "" Then
                    txWrite.WriteLine(txLine)
                    文件总行数 = 文件总行数 + 1
                End If
            Loop
            txRead.Close()
            txWrite.Close()
            ' Only non-empty lines are counted, matching the lines the main loop reads.
            ProgressBar1.Maximum = CInt(文件总行数)
            Label5.Text = "0/" & 文件总行数
            ProgressBar1.Minimum = 0
            System.Windows.Forms.Application.DoEvents()
            ProgressBar1.Value = CInt(当前行)

            Dim 条件规则 As String = "SELECT 条件规则.[条件] FROM 条件规则"
            Dim 这种规则 As String = "SELECT 条件规则.[规则] FROM 条件规则"

            Dim strJZ() As String = 读条件规则数据库(条件规则, Application.StartupPath & "\rjsjtj.dat")
            Dim strRJ() As String = 读条件规则数据库(这种规则, Application.StartupPath & "\rjsjtj.dat")

            txReader1 = My.Computer.FileSystem.OpenTextFileReader(My.Computer.FileSystem.GetParentPath(TextBox3.Text) & "\" & Replace(My.Computer.FileSystem.GetName(TextBox3.Text), ".txt", "") & "(删除空行).txt", Encoding.Default)
            Dim 段落 As String
            Dim strSL As String = ""
            Dim strslong As Integer = 0
            Dim icoun As Integer = 0
            txWrite1 = My.Computer.FileSystem.OpenTextFileWriter(My.Computer.FileSystem.GetParentPath(TextBox3.Text) & "\" & Replace(My.Computer.FileSystem.GetName(TextBox3.Text), ".txt", "") & "(翻译后结果).txt", False, Encoding.Default)
            Do
                System.Windows.Forms.Application.DoEvents()
                ProgressBar1.Value = CInt(当前行)
                Label5.Text = 当前行 & "/" & 文件总行数
                NotifyIcon1.Text = 当前行 & "/" & 文件总行数
                Dim 防重复字符串 As String = ""
                Dim strWycz As Integer = 0
                段落 = txReader1.ReadLine()
                System.Windows.Forms.Application.DoEvents()
                ' ReadLine returns Nothing at end of file, and Nothing equals "" here.
                If 段落 = "" Then Exit Do
                System.Windows.Forms.Application.DoEvents()
                icoun = 0
                ' Repeated spaces give empty words, and 字符串格式条件运算 returns False for those under
                ' every rule.
                Dim strzgz() As String = Split(段落, " ")
                Dim i As Long = 0
                For i = 0 To UBound(strzgz)
                    strzgz(i) = LCase(strzgz(i))
                    strzgz(i) = Replace(strzgz(i), " ", "")

                    strWycz = 0
                    System.Windows.Forms.Application.DoEvents()
                    ' strWycz restarts at 0 for each word and indexes both lists together.
                    Do Until strJZ(strWycz) = "" Or strRJ(strWycz) = ""
                        System.Windows.Forms.Application.DoEvents()
                        Dim strgzCdiao As String
                        ' The "+go" suffix is stripped before testing; left in place it would stay
                        ' in the condition text and keep it from folding to TRUE.
                        If Strings.Right(strJZ(strWycz), 3) = "+go" Or Strings.Right(strJZ(strWycz), 3) = "+GO" Then
                            strJZ(strWycz) = Mid(strJZ(strWycz), 1, Len(strJZ(strWycz)) - 3)

                            规则继续执行标志 = True
                        Else
                            规则继续执行标志 = False
                        End If
                        If 字符串格式条件运算(strzgz(i), strJZ(strWycz)) Then
                            icoun = icoun + 1
                            '---------------------别字处理开始
                            Dim strbzz() As String = 规则拆分数组(strRJ(strWycz))
                            Dim strgzLx As String
                            strgzCdiao = ""
                            System.Windows.Forms.Application.DoEvents()
                            Dim strgzZD As Object = 0
                            Dim encge As Integer
                            strslong = 0
                            For strgzZD = 0 To UBound(strbzz)
                                strgzLx = 取括号中的内容(strbzz(strgzZD))
                                encge = 0
                                System.Windows.Forms.Application.DoEvents()
                                If strgzLx <> "" Then
                                    encge = Val(strgzLx)
                                    strgzCdiao = Replace(strbzz(strgzZD), "(" & 取括号中的内容(strbzz(strgzZD)) & ")", "")
                                Else
                                    strgzCdiao = strbzz(strgzZD)
                                End If
                                System.Windows.Forms.Application.DoEvents()
                                '在此处加入处理
                                strSL = readaccess重复(stringtosql(strzgz(i), strgzCdiao), Application.StartupPath & "\rjsjzd.dat")
                                If strSL = "" Then
                                    strslong = strslong + 1
                                    ' A miss puts the word itself, padded with spaces, into the
                                    ' output; the fallback loop below looks for this padded form.
                                    strSL = " " & strzgz(i) & " "
                                Else
                                    ' For a result "甲(乙)" and n = 1 the part gives "甲"; a negative
                                    ' n counts from the end.
                                    If encge <> 0 Then
                                        strSL = 取指定位置的字符(strSL, encge)
                                    End If
                                End If
                                System.Windows.Forms.Application.DoEvents()
                                '在此结束加入处理
                                防重复字符串 = 防重复字符串 + strSL
                                System.Windows.Forms.Application.DoEvents()
                            Next
                            Dim bzzDTjs As Integer = 0
                            Dim bzi As Long = 0
                            '备字再查处理
                            Do While strSL = " " & strzgz(i) & " "
                                bzi = bzi + 1
                                Dim SQLbz2 As String = "SELECT 条件规则.[备用规则" & bzi & "] FROM 条件规则"
                                Dim strbzz2() As String = 读条件规则数据库(SQLbz2, Application.StartupPath & "\rjsjtj.dat")
                                If strbzz2(strWycz) = "" Then Exit Do
                                If strbzz2(strWycz) = ChrW(23) & "v-" Then Exit Do
                                Dim strSL222 As String = ""
                                Dim strgzZD222() As String = 规则拆分数组(strbzz2(strWycz))
                                Dim strgzLx222 As String
                                Dim strgzCdiao222 As String = ""
                                System.Windows.Forms.Application.DoEvents()
                                strSL222 = ""
                                Dim encge222 As Integer
                                For strgzZD = 0 To UBound(strgzZD222)
                                    strgzLx222 = 取括号中的内容(strgzZD222(strgzZD))
                                    encge222 = 0
                                    System.Windows.Forms.Application.DoEvents()
                                    If strgzLx222 <> "" Then
                                        encge222 = Val(strgzLx222)
                                        strgzCdiao222 = Replace(strgzZD222(strgzZD), "(" & 取括号中的内容(strgzZD222(strgzZD)) & ")", "")
                                    Else
                                        strgzCdiao222 = strgzZD222(strgzZD)
                                    End If
                                    System.Windows.Forms.Application.DoEvents()
                                    '在此处加入处理
                                    strSL222 = readaccess重复(stringtosql(strzgz(i), strgzCdiao222), Application.StartupPath & "\rjsjzd.dat")
                                    If strSL222 = "" Then
                                        strSL222 = " " & strzgz(i) & " "
                                    Else

                                        bzzDTjs = 1
                                        If encge222 <> 0 Then
                                            strSL222 = 取指定位置的字符(strSL222, encge222)
                                        End If
                                    End If
                                    System.Windows.Forms.Application.DoEvents()
                                    If Strings.Right(防重复字符串, strSL.Length) = strSL Then
                                        防重复字符串 = Strings.Left(防重复字符串, 防重复字符串.Length - strSL.Length)
                                    End If
                                    防重复字符串 = 防重复字符串 + strSL222
                                    System.Windows.Forms.Application.DoEvents()
                                    '在此结束加入处理
                                Next
                                strSL = strSL222
                            Loop

                            ' Once any fallback part hit, every padded copy of the word is removed
                            ' from the line output.
                            If bzzDTjs = 1 Then
                                防重复字符串 = Replace(防重复字符串, " " & strzgz(i) & " ", "")
                            End If
                            '备字在查处理结束
                            '--------------------别字处理完毕
                            If Not 规则继续执行标志 Then
                                Exit Do
                            Else

                                ' The stripped suffix is put back, here after a match and below
                                ' after a failed test, so the next word still treats this rule as
                                ' continuing.
                                strJZ(strWycz) = strJZ(strWycz) & "+go"
                            End If
                        ElseIf 规则继续执行标志 Then
                            strJZ(strWycz) = strJZ(strWycz) & "+go"
                        End If
                        strWycz = strWycz + 1
                    Loop
                    System.Windows.Forms.Application.DoEvents()

                    ' Button1 toggles whether these labels are visible.
                    Label1.Text = 段落
                    Label2.Text = 防重复字符串
                Next
                '---------------写入时的判断---------------------------------------------------
                System.Windows.Forms.Application.DoEvents()
                '开始判断有重复
                If 重复行数总标志 > 0 Then

                    ' A line is written when any lookup on it appended alternatives, when the last
                    ' matched rule had a miss, or when its output is non-empty; if no rule matched
                    ' any word, a note is written instead. A line whose rules matched but produced
                    ' no text is not written, so line counts can differ.
                    txWrite1.WriteLine(防重复字符串)
                Else
                    '没有处理过
                    If strslong > 0 Then
                        '没找见字的
                        txWrite1.WriteLine(防重复字符串)
                    Else
                        If 防重复字符串 <> "" Then
                            txWrite1.WriteLine(防重复字符串)
                        Else
                            If icoun = 0 Then
                                防重复字符串 = 防重复字符串 + "没有设定处理规则"
                                txWrite1.WriteLine(防重复字符串)
                            End If
                        End If
                    End If
                End If

                System.Windows.Forms.Application.DoEvents()
                ' The check comes after the line is written, so a pause takes effect between lines
                ' and ends when the box is closed.
                If 暂停标志 = 1 Then
                    MessageBox.Show("继续", "人机速记编码翻译软件", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
                    暂停标志 = 0
                End If
                当前行 = 当前行 + 1
                重复行数总标志 = 0
            Loop
            txWrite1.Close()
            txReader1.Close()
            ' The temporary "(删除空行)" copy is removed here, or below when the run fails.
            My.Computer.FileSystem.DeleteFile(My.Computer.FileSystem.GetParentPath(TextBox3.Text) & "\" & Replace(My.Computer.FileSystem.GetName(TextBox3.Text), ".txt", "") & "(删除空行).txt")
            TextBox4.Text = "处理完毕，请到被处理文本文件所在目录下看结果！"
            Button3.Enabled = True
        Catch MyError As Exception
            ' A failed run closes the files it left open, keeping the lines already translated,
            ' removes the temporary copy and says what went wrong.
            If txWrite1 IsNot Nothing Then txWrite1.Close()
            If txReader1 IsNot Nothing Then
                txReader1.Close()
                My.Computer.FileSystem.DeleteFile(My.Computer.FileSystem.GetParentPath(TextBox3.Text) & "\" & Replace(My.Computer.FileSystem.GetName(TextBox3.Text), ".txt", "") & "(删除空行).txt")
            End If
            TextBox4.Text = MyError.Message
            MsgBox(MyError.Message)
        End Try
    End Sub
    ''' <summary>
    ''' DoEvents inside the run would let a second click re-enter it, so the start, file and close
    ''' buttons stay off until it returns; the run catches its own exceptions, so they come back on
    ''' either way.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        Button3.Enabled = False
        Button5.Enabled = False
        Button4.Enabled = False
        文章重复数据全取处理()
        NotifyIcon1.Text = "人机速记编码翻译完成！"
        Button3.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Not Label1.Visible Then
            Label1.Visible = True
        Else
            Label1.Visible = False
        End If
        If Not Label2.Visible Then
            Label2.Visible = True
        Else
            Label2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the tray icon shows the window again.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Visible = False
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        If Me.Visible Then
            Me.Visible = False
        Else
            Me.Visible = True
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Clicks while a request is pending have no further effect.
        If 暂停标志 = 0 Then
            暂停标志 = 1
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Replaces the text in TextBox3 with its readaccess11 form, the transform that readaccess22
    ''' reverses when rule values are read.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        TextBox3.Enabled = True
        TextBox3.Visible = True
        TextBox3.Text = readaccess11(TextBox3.Text)
    End Sub

    ''' <summary>
    ''' First step: from 0 the counter moves to 1; pressed at any other step it resets and hides
    ''' Button7.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        If 生日密码 = 0 Then
            生日密码 = 生日密码 + 1
        Else
            生日密码 = 0
            Button7.Enabled = False
            Button7.Visible = False
        End If
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If 生日密码 = 1 Then
            生日密码 = 生日密码 + 1
        Else
            生日密码 = 0
            Button7.Enabled = False
            Button7.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Third step: only from 2 does it show Button7; otherwise it resets.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        If 生日密码 = 2 Then
            生日密码 = 生日密码 + 1
            Button7.Enabled = True
            Button7.Visible = True
        Else
            生日密码 = 0
            Button7.Enabled = False
            Button7.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' This and each handler below reset the sequence and hide Button7.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button41.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button47.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button46.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        生日密码 = 0
        Button7.Enabled = False
        Button7.Visible = False
    End Sub

#Region " accesscore函数库 "

    ''' <summary>
    ''' Transforms one character. A code from Asc with nothing in the high byte is transformed
    ''' whole; otherwise only the high byte is, and the low byte is kept. Bit 7 is kept in every
    ''' mode, nMode And 3 picks one of four rearrangements of bits 0 to 6, and mode 3 also inverts
    ''' bit 0. Chr turns the result back into a character.
    ''' </summary>
    Public Shared Function readaccess1(ByVal cSrc As String, Optional ByVal nMode As Integer = 0) As String '将字符进行转换
        Dim iChr1, iChr As Long, fNeedProc As Boolean
        Dim cReturn As Long = 0
        fNeedProc = False
        If Len(cSrc) > 0 Then
            iChr1 = Asc(cSrc) '将第一个字符转为字符码
            If (iChr1 And &HFF00&) = 0 Then '判断是否为单字节字符
                iChr = iChr1
            Else
                iChr = (iChr1 And &HFF00&) / &H100 : fNeedProc = True
            End If
            ' In mode 1 bits 0 and 1 move to 5 and 6 and bits 2 to 6 move down to 0 to 4, so byte
            ' 0x41 becomes 0x30.
            Select Case nMode And 3
            Case 1 : cReturn = (iChr And &H80&) Or ((iChr And 3) * &H20&) Or ((iChr And &H7C&) / 4)
            Case 2 : cReturn = (iChr And &H80&) Or ((iChr And 7) * &H10&) Or ((iChr And &H78&) / 8)
            Case 3 : cReturn = (iChr And &H80&) Or ((iChr And &HE&) * 8) Or ((iChr And &H70&) / 8) Or (Not (iChr And 1) And 1)
            Case 0 : cReturn = (iChr And &H80&) Or ((iChr And &H30&) * 2) Or ((iChr And &H3&) * 8) Or ((iChr And &HC&) / 2) Or ((iChr And &H40&) / &H40&)
            End Select
        End If
        If fNeedProc = False Then '如果不需要处理,则直接返回cReturn的值,无汉字生成
            readaccess1 = Chr(cReturn)
        Else '如果需要处理,则将转换的结果作为高八位,加上原字符的低八位,转换为汉字返回.
            readaccess1 = Chr(cReturn * &H100 Or iChr1 And &HFF&)
        End If
    End Function
    ''' <summary>
    ''' Each mode moves the bits back to where readaccess1 took them from, so readaccess2 of
    ''' readaccess1's byte with the same mode restores it; mode 1 turns 0x30 back into 0x41, and
    ''' mode 3 is its own inverse.
    ''' </summary>
    Public Shared Function readaccess2(ByVal cSrc As String, Optional ByVal nMode As Integer = 0) As String '将字符进行反转换
        Dim iChr1, iChr As Long, fNeedProc As Boolean
        Dim cReturn As Long = 0
        fNeedProc = False
        If Len(cSrc) > 0 Then
            iChr1 = Asc(cSrc)
            If (iChr1 And &HFF00&) = 0 Then
                iChr = iChr1
            Else
                iChr = (iChr1 And &HFF00&) / &H100 : fNeedProc = True
            End If
            Select Case nMode And 3
            Case 1 : cReturn = ((iChr And &H80&) Or ((iChr And &H60&) / &H20&) Or ((iChr And &H1F&) * 4))
            Case 2 : cReturn = ((iChr And &H80&) Or ((iChr And &H70&) / &H10&) Or ((iChr And &HF&) * 8))
            Case 3 : cReturn = ((iChr And &H80&) Or ((iChr And &H70&) / 8) Or ((iChr And &HE&) * 8) Or (Not (iChr And 1) And 1))
            Case 0 : cReturn = ((iChr And &H80&) Or ((iChr And &H60&) / 2) Or ((iChr And &H18&) / 8) Or ((iChr And &H6&) * 2) Or ((iChr And &H1&) * &H40&))
            End Select
        End If
        If fNeedProc = False Then
            readaccess2 = Chr(cReturn)
        Else
            readaccess2 = Chr(cReturn * &H100 Or iChr1 And &HFF&)
        End If
    End Function
    ''' <summary>
    ''' Each character's 1-based position is its mode, so modes cycle 1, 2, 3, 0, 1 along the
    ''' string; an empty string gives "".
    ''' </summary>
    Public Shared Function readaccess11(ByVal sSrc As String) As String '转换字符串
        Dim i, n As Integer, sReturn As String = ""
        '读取串长,并循环调用,直到串尾
        n = Len(sSrc)
        For i = 1 To n : sReturn = sReturn & readaccess1(Mid(sSrc, i, 1), i) : Next
        '将返回的转换后的结果赋值给函数结果
        readaccess11 = sReturn
    End Function
    ''' <summary>
    ''' Uses the same position-based modes, so each byte gets the inverse of the rearrangement
    ''' readaccess11 gave it at that position.
    ''' </summary>
    Public Shared Function readaccess22(ByVal sSrc As String) As String '反转换字符串
        Dim i, n As Integer, sReturn As String = ""
        '读取串长,并循环调用,直到串尾
        n = Len(sSrc)
        For i = 1 To n : sReturn = sReturn & readaccess2(Mid(sSrc, i, 1), i) : Next
        '将返回的反转换后的结果赋值给函数结果
        readaccess22 = sReturn
    End Function
#End Region
End Class
