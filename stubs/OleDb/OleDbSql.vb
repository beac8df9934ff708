' Part of the System.Data.OleDb stand-in (see OleDb.vb), in place of the Access engine's SQL dialect:
' rewrites the Access / SQL Server SQL the program sends into SQLite SQL, provides the Access functions
' it uses as SQLite functions, binds parameter values and types the values read back.
' Dates are kept as text 'yyyy-MM-dd HH:mm:ss'; Booleans are written as 1 / 0.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Module OleDbSql
        Friend Const DateFmt As String = "yyyy-MM-dd HH:mm:ss"
        Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
        Private Const IC As RegexOptions = RegexOptions.IgnoreCase
        Private ReadOnly CastRe As New Regex("\bcast\s*\(", IC)
        Private ReadOnly TopRe As New Regex("\bselect\s+(distinct\s+)?top\s+(\d+)(\s+percent)?\s+", IC)

        Friend Class Statement
            Public Sql As String
            Public ReadOnly Markers As New List(Of Integer)   ' indexes into Translation.Names
        End Class
        Friend Class Translation
            Public ReadOnly Statements As New List(Of Statement)
            Public ReadOnly Names As New List(Of String)      ' every parameter marker in order: "?" or "@name"
        End Class

        ''' <summary>Splits the text into statements and rewrites each for SQLite. Parameter markers become @p0, @p1...</summary>
        Friend Function Translate(sql As String) As Translation
            Dim t As New Translation
            ' Hide the string literals ('..', and Access ".."), so that only SQL text is rewritten.
            Dim lits As New List(Of String), masked As New StringBuilder, i = 0
            While i < sql.Length
                Dim q = sql(i)
                If q = "'"c OrElse q = """"c Then
                    Dim body As New StringBuilder, j = i + 1
                    While j < sql.Length
                        If sql(j) = q Then
                            If j + 1 < sql.Length AndAlso sql(j + 1) = q Then body.Append(q) : j += 2 : Continue While
                            Exit While
                        End If
                        body.Append(sql(j)) : j += 1
                    End While
                    lits.Add("'" & body.ToString().Replace("'", "''") & "'")
                    masked.Append(ChrW(1) & (lits.Count - 1).ToString(Inv) & ChrW(1))
                    i = j + 1
                Else
                    masked.Append(q) : i += 1
                End If
            End While
            For Each part In masked.ToString().Split(";"c)
                If part.Trim() = "" Then Continue For
                Dim st As New Statement
                Dim s = Regex.Replace(Rewrite(part), "\?|@\w+",
                    Function(m)
                        st.Markers.Add(t.Names.Count) : t.Names.Add(m.Value)
                        Return "@p" & (t.Names.Count - 1).ToString(Inv)
                    End Function)
                st.Sql = Regex.Replace(s, "\x01(\d+)\x01", Function(m) lits(CInt(m.Groups(1).Value)))
                t.Statements.Add(st)
            Next
            Return t
        End Function

        Private Function Rewrite(s As String) As String
            s = Regex.Replace(s, "(?<![\w@])N(?=\x01)", "")                                  ' N'unicode'
            s = Regex.Replace(s, "#([^#]+)#", Function(m)                                    ' #mm/dd/yyyy#
                                                  Dim d = ToDate(m.Groups(1).Value, True)
                                                  Return If(d.HasValue, "'" & d.Value.ToString(DateFmt, Inv) & "'", m.Value)
                                              End Function)
            s = Regex.Replace(s, "@@identity", "last_insert_rowid()", IC)
            ' Access stores and returns a True Yes/No value as -1, but this stub writes TRUE as 1,
            ' binds True as 1 and reads any nonzero as True, so SQL that compares a Yes/No column
            ' with -1 finds no rows here.
            s = Regex.Replace(s, "\btrue\b", "1", IC)
            s = Regex.Replace(s, "\bfalse\b", "0", IC)
            ' In Access, & treats Null as an empty string, but SQLite's || gives NULL when either
            ' side is NULL, so 'a' & NULL yields NULL here rather than 'a'.
            s = s.Replace("&", "||")
            s = Regex.Replace(s, "(\x01\d+\x01)\s*\+|\+(?=\s*\x01)",                        ' 'text' + x
                              Function(m) If(m.Value.StartsWith("+"), "||", m.Groups(1).Value & " ||"))
            ' SQL Server's TRUNCATE TABLE also resets the identity seed, but DELETE FROM leaves
            ' sqlite_sequence as it is, so AUTOINCREMENT ids carry on after the old highest value.
            s = Regex.Replace(s, "^\s*truncate\s+table\s+", "DELETE FROM ", IC)
            ' Access's ALTER COLUMN ... COUNTER(seed, increment) sets a new seed, but here the
            ' rest of the statement is dropped and only the table's sqlite_sequence row is
            ' deleted. The next AUTOINCREMENT id is then one more than the largest rowid left in
            ' the table, whatever seed was asked for.
            s = Regex.Replace(s, "^\s*alter\s+table\s+\[?(\w+)\]?\s+alter\s+column\s+\S+\s+counter\b.*$",
                              "DELETE FROM sqlite_sequence WHERE name = '$1' COLLATE NOCASE", IC Or RegexOptions.Singleline)
            s = Regex.Replace(s, "\bisnull\s*\(", "ms_isnull(", IC)                          ' ISNULL is an SQLite keyword
            s = Regex.Replace(s, "\bconvert\s*\(\s*(\w+)\s*(\(\s*\d+\s*\))?\s*,", "ms_convert('$1',", IC)
            ' CAST(x AS datetime): SQLite would make a number of it.
            Dim cm = CastRe.Match(s)
            While cm.Success
                Dim open = cm.Index + cm.Length - 1, close = EndOfLevel(s, open + 1)
                Dim inner = s.Substring(open + 1, Math.Max(0, close - open - 1))
                Dim am = Regex.Match(inner, "\s+as\s+(small)?date(time2?)?\s*$", IC)
                If close < s.Length AndAlso am.Success Then
                    s = s.Substring(0, cm.Index) & "ms_todate(" & inner.Substring(0, am.Index) & ")" & s.Substring(close + 1)
                End If
                cm = CastRe.Match(s, cm.Index + 1)
            End While
            ' SELECT TOP n ... -> SELECT ... LIMIT n, at the end of that SELECT's level.
            Dim tm = TopRe.Match(s)
            While tm.Success
                Dim start = tm.Index + tm.Length, e = EndOfLevel(s, start)
                s = s.Substring(0, tm.Index) & "SELECT " & tm.Groups(1).Value & s.Substring(start, e - start) &
                    " LIMIT " & tm.Groups(2).Value & " " & s.Substring(e)
                tm = TopRe.Match(s)
            End While
            Return s
        End Function

        ''' <summary>Index of the first ")" at or after start that closes the enclosing level, or s.Length.</summary>
        Private Function EndOfLevel(s As String, start As Integer) As Integer
            Dim depth = 0
            For k = start To s.Length - 1
                If s(k) = "("c Then
                    depth += 1
                ElseIf s(k) = ")"c Then
                    If depth = 0 Then Return k
                    depth -= 1
                End If
            Next
            Return s.Length
        End Function

        ''' <summary>The value for each marker. OleDb binds by position; if there are fewer values than markers,
        ''' a name used again takes the value of its first use.</summary>
        Friend Function BindValues(ps As OleDbParameterCollection, names As List(Of String)) As Object()
            Dim slot As New List(Of Integer), seen As New List(Of String)
            For Each n In names
                Dim k = If(ps.Count >= names.Count OrElse n = "?", -1, seen.FindIndex(Function(x) String.Equals(x, n, StringComparison.OrdinalIgnoreCase)))
                If k < 0 Then seen.Add(n) : k = seen.Count - 1
                slot.Add(k)
            Next
            Dim v(names.Count - 1) As Object
            For i = 0 To names.Count - 1
                If slot(i) >= ps.Count Then Throw New OleDbException("No value given for one or more required parameters.")
                v(i) = ToDb(ps(slot(i)))
            Next
            Return v
        End Function

        Private Function ToDb(p As OleDbParameter) As Object
            Dim v = p.Value
            If IsNull(v) Then Return DBNull.Value
            If TypeOf v Is String AndAlso (p.OleDbType = OleDbType.Date OrElse p.OleDbType = OleDbType.DBDate OrElse p.OleDbType = OleDbType.DBTimeStamp) Then
                Dim d = ToDate(v, False)
                If d.HasValue Then v = d.Value
            End If
            Select Case Type.GetTypeCode(v.GetType())
                Case TypeCode.DateTime
                    Return If(p.OleDbType = OleDbType.DBDate, CDate(v).Date, CDate(v)).ToString(DateFmt, Inv)
                Case TypeCode.Boolean
                    Return If(CBool(v), 1L, 0L)
                Case TypeCode.Decimal, TypeCode.Single, TypeCode.Double
                    Return Convert.ToDouble(v, Inv)
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32, TypeCode.Int64
                    Return Convert.ToInt64(v, Inv)
            End Select
            If TypeOf v Is Byte() Then Return v
            Return Convert.ToString(v, Inv)
        End Function

        ''' <summary>Reads the whole result and types each column by its declared type. Columns without one
        ''' (expressions) get one type for all rows: Integer (Long if a value is too big) or Double, else as stored.</summary>
        Friend Function Materialize(r As SqliteDataReader, sql As String) As OleDbDataReader
            Dim n = r.FieldCount
            Dim names(n - 1) As String, types(n - 1) As Type, rows As New List(Of Object())
            For i = 0 To n - 1
                ' SQLite names a plain column as the table declares it; Access as the query writes it.
                Dim m = Regex.Match(sql, "(?<!\w)" & Regex.Escape(r.GetName(i)) & "(?!\w)", IC)
                names(i) = If(m.Success, m.Value, r.GetName(i)) : types(i) = TypeOfDecl(r.GetDataTypeName(i))
            Next
            While r.Read()
                Dim row(n - 1) As Object
                For i = 0 To n - 1
                    Dim v As Object
                    Try
                        v = r.GetValue(i)
                    Catch ex As FormatException             ' date text in another layout
                        v = r.GetString(i)
                    End Try
                    row(i) = ConvertTo(v, types(i))
                Next
                rows.Add(row)
            End While
            For i = 0 To n - 1
                If types(i) IsNot Nothing Then Continue For
                Dim col = i, vals = rows.Select(Function(rw) rw(col)).Where(Function(v) Not IsNull(v)).ToList()
                Dim kinds = vals.Select(Function(v) v.GetType()).Distinct().ToList()
                If kinds.Count = 0 Then
                    types(i) = GetType(Object)
                ElseIf kinds.All(Function(k) k Is GetType(Long) OrElse k Is GetType(Double)) Then
                    types(i) = If(kinds.Contains(GetType(Double)), GetType(Double),
                                  If(vals.All(Function(v) Math.Abs(CLng(v)) <= Integer.MaxValue), GetType(Integer), GetType(Long)))
                    For Each rw In rows
                        If Not IsNull(rw(i)) Then rw(i) = Convert.ChangeType(rw(i), types(i), Inv)
                    Next
                Else
                    types(i) = If(kinds.Count = 1, kinds(0), GetType(Object))
                End If
            Next
            Return New OleDbDataReader(names, types, rows)
        End Function

        ''' <summary>The .NET type for a declared SQL type, or Nothing for none.</summary>
        Friend Function TypeOfDecl(decl As String) As Type
            Dim d = If(decl, "").ToUpperInvariant()
            If d.Contains("(") Then d = d.Substring(0, d.IndexOf("("c))
            d = d.Trim()
            If d = "" Then Return Nothing
            If d = "BIT" OrElse d = "YESNO" OrElse d.StartsWith("BOOL") OrElse d = "LOGICAL" Then Return GetType(Boolean)
            If d.Contains("CHAR") OrElse d.Contains("TEXT") OrElse d.Contains("CLOB") OrElse d = "MEMO" OrElse d = "STRING" OrElse d = "NOTE" Then Return GetType(String)
            If d = "BIGINT" Then Return GetType(Long)
            If d.Contains("INT") OrElse d = "LONG" OrElse d = "COUNTER" OrElse d = "AUTOINCREMENT" OrElse d = "BYTE" Then Return GetType(Integer)
            If d.Contains("DATE") OrElse d.Contains("TIME") Then Return GetType(Date)
            If d = "CURRENCY" OrElse d = "MONEY" OrElse d = "DECIMAL" OrElse d = "NUMERIC" Then Return GetType(Decimal)
            If d = "DOUBLE" OrElse d = "FLOAT" OrElse d = "REAL" OrElse d = "SINGLE" Then Return GetType(Double)
            If d.Contains("BLOB") OrElse d.Contains("BINARY") OrElse d = "IMAGE" OrElse d = "OLEOBJECT" OrElse d = "GENERAL" Then Return GetType(Byte())
            Return Nothing
        End Function

        Private Function ConvertTo(v As Object, t As Type) As Object
            If IsNull(v) Then Return DBNull.Value
            If t Is Nothing OrElse t Is v.GetType() Then Return v
            Try
                If t Is GetType(Integer) Then
                    Dim l = Convert.ToInt64(If(TypeOf v Is String, Double.Parse(CStr(v), Inv), v), Inv)
                    Return If(l >= Integer.MinValue AndAlso l <= Integer.MaxValue, CInt(l), CObj(l))
                ElseIf t Is GetType(Date) Then
                    Dim d = ToDate(v, False)
                    Return If(d.HasValue, d.Value, v)
                ElseIf t Is GetType(Boolean) Then
                    Return If(TypeOf v Is String, CStr(v).Trim().ToLowerInvariant() = "true" OrElse Val(v) <> 0, Convert.ToDouble(v, Inv) <> 0)
                ElseIf t Is GetType(Byte()) Then
                    Return If(TypeOf v Is String, Encoding.UTF8.GetBytes(CStr(v)), v)
                End If
                Return Convert.ChangeType(v, t, Inv)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                Return v
            End Try
        End Function

        Private Function IsNull(v As Object) As Boolean
            Return v Is Nothing OrElse TypeOf v Is DBNull
        End Function

        ''' <summary>Reads a date: the stored layout, other ISO layouts, then the culture's (US first for #literals#).</summary>
        Friend Function ToDate(v As Object, us As Boolean) As Date?
            If TypeOf v Is Date Then Return CDate(v)
            If TypeOf v Is Double OrElse TypeOf v Is Long Then Return Date.FromOADate(Convert.ToDouble(v))
            Dim s = Convert.ToString(v, Inv).Trim(), d As Date
            If Date.TryParseExact(s, {DateFmt, "yyyy-MM-dd", "yyyy-MM-dd HH:mm", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-dd HH:mm:ss.FFFFFFF"},
                                  Inv, DateTimeStyles.None, d) Then Return d
            If us AndAlso Date.TryParse(s, CultureInfo.GetCultureInfo("en-US"), DateTimeStyles.None, d) Then Return d
            If Date.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.None, d) OrElse Date.TryParse(s, Inv, DateTimeStyles.None, d) Then Return d
            Return Nothing
        End Function

        Friend Sub RegisterFunctions()
            For Each t In {GetType(FnDate), GetType(FnNow), GetType(FnGetDate), GetType(FnIsNull), GetType(FnNz), GetType(FnDateValue),
                           GetType(FnToDate), GetType(FnDateAdd), GetType(FnFormat), GetType(FnConvert)}
                SqliteFunction.RegisterFunction(t)
            Next
        End Sub

        ''' <summary>The Access / SQL Server functions, called by the SQLite functions below.</summary>
        Friend Function CallFunction(name As String, a As Object()) As Object
            Select Case name
                Case "date" : Return Date.Today.ToString(DateFmt, Inv)
                Case "now", "getdate" : Return Date.Now.ToString(DateFmt, Inv)
                ' With one argument this returns 1 or 0, where Access's IsNull returns True as -1.
                Case "ms_isnull" : Return If(a.Length = 1, If(IsNull(a(0)), 1L, 0L), If(IsNull(a(0)), a(1), a(0)))
                Case "nz" : Return If(Not IsNull(a(0)), a(0), If(a.Length > 1, a(1), 0L))
            End Select
            If IsNull(a(a.Length - 1)) OrElse (name = "format" AndAlso IsNull(a(0))) Then Return DBNull.Value
            Select Case name
                Case "datevalue", "ms_todate", "dateadd"
                    Dim d = ToDate(a(a.Length - 1), False)
                    If Not d.HasValue Then Return DBNull.Value
                    If name = "datevalue" Then Return d.Value.Date.ToString(DateFmt, Inv)
                    If name = "ms_todate" Then Return d.Value.ToString(DateFmt, Inv)
                    Return DateAdd(CStr(a(0)), Convert.ToDouble(a(1), Inv), d.Value).ToString(DateFmt, Inv)
                Case "format" : Return Format(a(0), CStr(a(1)))
                Case Else : Return MsConvert(CStr(a(0)).ToLowerInvariant(), a(1), If(a.Length > 2, Convert.ToInt32(a(2), Inv), 0))
            End Select
        End Function

        ''' <summary>
        ''' Access rounds a fractional number to a whole one for every interval. Here only years,
        ''' quarters and months go through CInt, so 'd' with 1.5 adds a day and a half.
        ''' </summary>
        Private Function DateAdd(interval As String, n As Double, d As Date) As Date
            Select Case interval.ToLowerInvariant()
                Case "yyyy" : Return d.AddYears(CInt(n))
                Case "q" : Return d.AddMonths(CInt(n) * 3)
                Case "m" : Return d.AddMonths(CInt(n))
                Case "ww" : Return d.AddDays(n * 7)
                Case "h" : Return d.AddHours(n)
                Case "n" : Return d.AddMinutes(n)
                Case "s" : Return d.AddSeconds(n)
                Case Else : Return d.AddDays(n)                  ' "d", "y", "w"
            End Select
        End Function

        ''' <summary>Access Format(value, format) for numbers and dates.</summary>
        Private Function Format(v As Object, f As String) As String
            Dim num As Double, isNum = TypeOf v Is Long OrElse TypeOf v Is Double OrElse
                                       (TypeOf v Is String AndAlso Double.TryParse(CStr(v), NumberStyles.Float, Inv, num))
            If isNum Then
                num = Convert.ToDouble(v, Inv)
                Select Case f.ToLowerInvariant()
                    Case "general number" : Return num.ToString(Inv)
                    Case "fixed" : Return num.ToString("0.00", Inv)
                    Case "standard" : Return num.ToString("#,##0.00", Inv)
                    Case "percent" : Return num.ToString("0.00%", Inv)
                    ' Only currency follows the current culture here; the other named numeric
                    ' formats use the invariant culture, while Access formats all of them with the
                    ' regional settings.
                    Case "currency" : Return num.ToString("C")
                    Case Else : Return num.ToString(f, Inv)
                End Select
            End If
            Dim d = ToDate(v, False)
            If Not d.HasValue Then Return Convert.ToString(v, Inv)
            Select Case f.ToLowerInvariant()
                Case "short date" : Return d.Value.ToShortDateString()
                Case "long date" : Return d.Value.ToLongDateString()
                Case "short time" : Return d.Value.ToString("HH:mm", Inv)
                Case "long time" : Return d.Value.ToLongTimeString()
                ' Access's General Date leaves out a midnight time, but ToString here always
                ' prints both the date and the time.
                Case "general date" : Return d.Value.ToString()
            End Select
            ' Access codes -> .NET: m is minutes right after an hour or before seconds, n is minutes, hh is 24-hour without AM/PM.
            Dim ampm = Regex.IsMatch(f, "am/pm|a/p", IC)
            Dim toks = Regex.Matches(f, "am/pm|a/p|""[^""]*""|y+|m+|d+|h+|n+|s+|.", IC).Cast(Of Match)().Select(Function(m) m.Value).ToList()
            Dim out As New StringBuilder, last = " "c
            For k = 0 To toks.Count - 1
                Dim tk = toks(k), c = Char.ToLowerInvariant(tk(0)), n = Math.Min(tk.Length, 2)
                If Regex.IsMatch(tk, "^(am/pm|a/p)$", IC) Then
                    out.Append("tt") : Continue For
                End If
                Select Case c
                    Case "y"c : out.Append(If(tk.Length <= 2, "yy", "yyyy"))
                    Case "m"c
                        Dim nextTok = toks.Skip(k + 1).FirstOrDefault(Function(x) "ymdhns".Contains(Char.ToLowerInvariant(x(0))))
                        If tk.Length <= 2 AndAlso (last = "h"c OrElse (nextTok IsNot Nothing AndAlso Char.ToLowerInvariant(nextTok(0)) = "s"c)) Then
                            out.Append(New String("m"c, n))
                        Else
                            out.Append(New String("M"c, Math.Min(tk.Length, 4)))
                        End If
                    Case "d"c : out.Append(New String("d"c, Math.Min(tk.Length, 4)))
                    Case "h"c : out.Append(New String(If(ampm, "h"c, "H"c), n))
                    Case "n"c : out.Append(New String("m"c, n))
                    Case "s"c : out.Append(New String("s"c, n))
                    Case """"c : out.Append("'" & tk.Trim(""""c) & "'")
                    Case Else : out.Append(If(Char.IsLetter(c) OrElse c = "\"c OrElse c = "%"c, "\" & tk, tk))
                End Select
                If "ymdhns".Contains(c) Then last = c
            Next
            Dim fmt = out.ToString()
            Return d.Value.ToString(If(fmt.Length = 1, "%" & fmt, fmt), Inv)
        End Function

        ''' <summary>SQL Server CONVERT(type, value[, style]).</summary>
        Private Function MsConvert(type As String, v As Object, style As Integer) As Object
            Dim d = If(type.Contains("char") OrElse type.Contains("text"), Nothing, ToDate(v, False))
            Select Case type
                Case "time" : If d.HasValue Then Return d.Value.ToString("HH:mm:ss", Inv)
                Case "date" : If d.HasValue Then Return d.Value.Date.ToString(DateFmt, Inv)
                Case "datetime", "smalldatetime", "datetime2" : If d.HasValue Then Return d.Value.ToString(DateFmt, Inv)
                Case "int", "bigint", "smallint", "tinyint" : Return Convert.ToInt64(Convert.ToDouble(v, Inv))
                Case "float", "real", "decimal", "numeric", "money" : Return Convert.ToDouble(v, Inv)
            End Select
            Dim styles As New Dictionary(Of Integer, String) From {{101, "MM/dd/yyyy"}, {102, "yyyy.MM.dd"}, {103, "dd/MM/yyyy"},
                {104, "dd.MM.yyyy"}, {105, "dd-MM-yyyy"}, {108, "HH:mm:ss"}, {111, "yyyy/MM/dd"}, {112, "yyyyMMdd"}, {120, DateFmt}, {23, "yyyy-MM-dd"}}
            If styles.ContainsKey(style) Then
                d = ToDate(v, False)
                If d.HasValue Then Return d.Value.ToString(styles(style), Inv)
            End If
            Return Convert.ToString(v, Inv)
        End Function
    End Module

    ''' <summary>Base of the SQLite functions; each subclass names one function in its attribute.</summary>
    Friend MustInherit Class AccessFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(args As Object()) As Object
            Dim a = DirectCast(Attribute.GetCustomAttribute(Me.GetType(), GetType(SqliteFunctionAttribute)), SqliteFunctionAttribute)
            Return OleDbSql.CallFunction(a.Name, args)
        End Function
    End Class
    <SqliteFunction(Name:="date", Arguments:=0, FuncType:=FunctionType.Scalar)> Friend Class FnDate : Inherits AccessFunction : End Class
    <SqliteFunction(Name:="now", Arguments:=0, FuncType:=FunctionType.Scalar)> Friend Class FnNow : Inherits AccessFunction : End Class
    <SqliteFunction(Name:="getdate", Arguments:=0, FuncType:=FunctionType.Scalar)> Friend Class FnGetDate : Inherits AccessFunction : End Class
    <SqliteFunction(Name:="ms_isnull", Arguments:=-1, FuncType:=FunctionType.Scalar)> Friend Class FnIsNull : Inherits AccessFunction : End Class
    <SqliteFunction(Name:="nz", Arguments:=-1, FuncType:=FunctionType.Scalar)> Friend Class FnNz : Inherits AccessFunction : End Class
    <SqliteFunction(Name:="datevalue", Arguments:=1, FuncType:=FunctionType.Scalar)> Friend Class FnDateValue : Inherits AccessFunction : End Class
    <SqliteFunction(Name:="ms_todate", Arguments:=1, FuncType:=FunctionType.Scalar)> Friend Class FnToDate : Inherits AccessFunction : End Class
    <SqliteFunction(Name:="dateadd", Arguments:=3, FuncType:=FunctionType.Scalar)> Friend Class FnDateAdd : Inherits AccessFunction : End Class
    <SqliteFunction(Name:="format", Arguments:=2, FuncType:=FunctionType.Scalar)> Friend Class FnFormat : Inherits AccessFunction : End Class
    <SqliteFunction(Name:="ms_convert", Arguments:=-1, FuncType:=FunctionType.Scalar)> Friend Class FnConvert : Inherits AccessFunction : End Class

End Namespace
