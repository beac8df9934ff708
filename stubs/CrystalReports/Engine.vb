' Stand-in for the report engine (CrystalDecisions.CrystalReports.Engine), which no package
' registry here serves. It does not lay out pages: a report keeps its name, its data sources,
' its parameter values and its print settings, and shows them as text. A Crystal .rpt layout is
' not read: the program's own reports are the text layouts in Reports/ (a table a line, "name:
' query", parameters as {?name}), whose queries run on the database their tables are logged on
' to. The viewer (Viewer.vb) and PrintToPrinter share ReportText.Render.
Imports System.IO
Imports System.Text
Imports CrystalDecisions.[Shared]

Namespace Global.CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Private ReadOnly mParams As New List(Of KeyValuePair(Of String, Object))
        Private mDatabase As New Database()
        Private mSubreports As New Subreports()
        Private mPrintOptions As New PrintOptions()

        ''' <summary>The path given to Load (or the resource name of a built-in report).</summary>
        Public Property FileName As String = ""

        ''' <summary>The report's name: its file name without folder and extension.</summary>
        Public Property Name As String = ""

        ''' <summary>Keeps the file's name and makes a table for each "name: query" line of a text
        ''' layout. A missing file is no error.</summary>
        Public Sub Load(filename As String)
            Me.FileName = filename
            Name = ReportNameFromPath(filename)
            mParams.Clear()
            mDatabase = New Database()
            mSubreports = New Subreports()
            mPrintOptions = New PrintOptions()
            If Not File.Exists(filename) Then Return
            Dim list As New List(Of Table)
            For Each line As String In File.ReadAllLines(filename)
                Dim colon As Integer = line.IndexOf(":"c)
                If line.StartsWith("'") OrElse colon < 1 Then Continue For
                list.Add(New Table(New DataTable(line.Substring(0, colon).Trim()), line.Substring(colon + 1).Trim()))
            Next
            mDatabase.Tables.SetTables(list)
        End Sub

        ''' <summary>Runs each layout query on the database its table is logged on to (the OleDb
        ''' connection string's Data Source), with {?name} bound to that parameter's value.</summary>
        Friend Sub ReadData()
            For Each t As Table In mDatabase.Tables
                If t.Query = "" OrElse t.LogOnInfo.ConnectionInfo.ServerName = "" Then Continue For
                Using con As New OleDb.OleDbConnection("Data Source=" & t.LogOnInfo.ConnectionInfo.ServerName)
                    Dim cmd As OleDb.OleDbCommand = con.CreateCommand()
                    cmd.CommandText = Text.RegularExpressions.Regex.Replace(t.Query, "\{\?([^}]+)\}",
                        Function(m)
                            Dim value As Object = DBNull.Value
                            For Each kv As KeyValuePair(Of String, Object) In mParams
                                If String.Equals(kv.Key, m.Groups(1).Value, StringComparison.OrdinalIgnoreCase) Then value = kv.Value
                            Next
                            ' A date parameter of these layouts is a date, without its time.
                            Dim p As New OleDb.OleDbParameter With {.Value = value}
                            If TypeOf value Is Date Then p.OleDbType = OleDb.OleDbType.DBDate
                            cmd.Parameters.Add(p)
                            Return "?"
                        End Function)
                    con.Open()
                    t.Data.Clear()
                    t.Data.Columns.Clear()
                    Using da As New OleDb.OleDbDataAdapter(cmd)
                        da.Fill(t.Data)
                    End Using
                End Using
            Next
            For Each s As ReportDocument In mSubreports
                s.ReadData()
            Next
        End Sub

        ''' <summary>Gives the report its rows: a DataTable, every table of a DataSet, or a DataView's rows.</summary>
        Public Sub SetDataSource(dataSource As Object)
            Dim list As New List(Of DataTable)
            If TypeOf dataSource Is DataTable Then
                list.Add(DirectCast(dataSource, DataTable))
            ElseIf TypeOf dataSource Is DataSet Then
                For Each t As DataTable In DirectCast(dataSource, DataSet).Tables
                    list.Add(t)
                Next
            ElseIf TypeOf dataSource Is DataView Then
                list.Add(DirectCast(dataSource, DataView).ToTable())
            Else
                Throw New ArgumentException("Unsupported data source: " & If(dataSource Is Nothing, "Nothing", dataSource.GetType().FullName))
            End If
            mDatabase.Tables.SetData(list)
        End Sub

        Public Sub SetParameterValue(name As String, val As Object)
            For i As Integer = 0 To mParams.Count - 1
                If String.Equals(mParams(i).Key, name, StringComparison.OrdinalIgnoreCase) Then
                    mParams(i) = New KeyValuePair(Of String, Object)(mParams(i).Key, val)
                    Return
                End If
            Next
            mParams.Add(New KeyValuePair(Of String, Object)(name, val))
        End Sub

        ''' <summary>By position: the layout's parameter names are unknown, so position n is named "#n".</summary>
        Public Sub SetParameterValue(index As Integer, val As Object)
            SetParameterValue("#" & index.ToString(), val)
        End Sub

        ''' <summary>Parameter names and values in the order they were first set.</summary>
        Public ReadOnly Property ParameterValues As IList(Of KeyValuePair(Of String, Object))
            Get
                Return mParams.AsReadOnly()
            End Get
        End Property

        ''' <summary>The data is the in-memory source the program gave, so there is nothing to re-read.</summary>
        Public Sub Refresh()
        End Sub

        Public ReadOnly Property Database As Database
            Get
                Return mDatabase
            End Get
        End Property

        Public ReadOnly Property Subreports As Subreports
            Get
                Return mSubreports
            End Get
        End Property

        Public ReadOnly Property PrintOptions As PrintOptions
            Get
                Return mPrintOptions
            End Get
        End Property

        ''' <summary>
        ''' Writes the report as text, once per copy, to
        ''' StartupPath/Printer/(PrinterName or "default")/yyyyMMdd-HHmmss-fff-(report name).txt,
        ''' the stand-in for the printer. Page numbers are not used: the text has no pages. A report
        ''' that was never loaded fails, as the real engine's does.
        ''' </summary>
        Public Sub PrintToPrinter(nCopies As Integer, collated As Boolean, startPageN As Integer, endPageN As Integer)
            If FileName = "" Then Throw New InvalidOperationException("Load report failed.")
            Dim printer As String = If(String.IsNullOrEmpty(mPrintOptions.PrinterName), "default", mPrintOptions.PrinterName)
            Dim folder As String = Path.Combine(Application.StartupPath, "Printer", SafeName(printer))
            Directory.CreateDirectory(folder)
            Dim baseName As String = Now.ToString("yyyyMMdd-HHmmss-fff", Globalization.CultureInfo.InvariantCulture) & "-" & SafeName(If(Name = "", "report", Name))
            Dim target As String = Path.Combine(folder, baseName & ".txt")
            Dim n As Integer = 2
            While File.Exists(target)
                target = Path.Combine(folder, baseName & "-" & n.ToString() & ".txt")
                n += 1
            End While
            Dim copies As Integer = Math.Max(1, nCopies)
            ReadData()
            Dim body As String = ReportText.Render(Me, True)
            Dim sb As New StringBuilder()
            For c As Integer = 1 To copies
                sb.AppendLine("=== Copy " & c.ToString() & " of " & copies.ToString() & " on printer " & printer & " ===")
                sb.Append(body)
            Next
            File.WriteAllText(target, sb.ToString(), New UTF8Encoding(False))
        End Sub

        ''' <summary>Releases the data the report holds.</summary>
        Public Sub Close()
            mDatabase.Tables.SetData(New List(Of DataTable))
            For Each s As ReportDocument In mSubreports
                s.Close()
            Next
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Friend Shared Function ReportNameFromPath(path As String) As String
            If path Is Nothing Then Return ""
            Dim s As String = path.Replace("\"c, "/"c)
            s = s.Substring(s.LastIndexOf("/"c) + 1)
            If s.EndsWith(".rpt", StringComparison.OrdinalIgnoreCase) Then s = s.Substring(0, s.Length - 4)
            Return s
        End Function

        Private Shared Function SafeName(s As String) As String
            Dim chars() As Char = s.ToCharArray()
            Dim bad() As Char = Path.GetInvalidFileNameChars()
            For i As Integer = 0 To chars.Length - 1
                If Array.IndexOf(bad, chars(i)) >= 0 OrElse chars(i) = "\"c OrElse chars(i) = "/"c OrElse chars(i) = ":"c Then chars(i) = "_"c
            Next
            Return New String(chars)
        End Function
    End Class

    ''' <summary>Base of the report classes compiled into the program; ResourceName names the layout.</summary>
    Public Class ReportClass
        Inherits ReportDocument

        Private mResourceName As String = ""

        Public Overridable Property ResourceName As String
            Get
                Return mResourceName
            End Get
            Set(value As String)
                mResourceName = value
                FileName = value
                Name = ReportNameFromPath(value)
            End Set
        End Property
    End Class

    ''' <summary>The subreports of a report. The layout is not read, so a subreport the program
    ''' addresses by position or name is created when first addressed.</summary>
    Public Class Subreports
        Implements IEnumerable(Of ReportDocument)

        Private ReadOnly mItems As New List(Of ReportDocument)

        Public ReadOnly Property Count As Integer
            Get
                Return mItems.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As ReportDocument
            Get
                If index < 0 Then Throw New ArgumentOutOfRangeException(NameOf(index))
                While mItems.Count <= index
                    mItems.Add(New ReportDocument() With {.Name = "Subreport" & (mItems.Count + 1).ToString()})
                End While
                Return mItems(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As ReportDocument
            Get
                For Each r As ReportDocument In mItems
                    If String.Equals(r.Name, name, StringComparison.OrdinalIgnoreCase) Then Return r
                Next
                Dim s As New ReportDocument() With {.Name = name}
                mItems.Add(s)
                Return s
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of ReportDocument) Implements IEnumerable(Of ReportDocument).GetEnumerator
            Return mItems.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mItems.GetEnumerator()
        End Function
    End Class

    Public Class Database
        Public ReadOnly Property Tables As New Tables()
    End Class

    ''' <summary>The report's tables: one per table of the data source given to SetDataSource.</summary>
    Public Class Tables
        Implements IEnumerable(Of Table)

        Private ReadOnly mItems As New List(Of Table)

        Friend Sub SetData(list As List(Of DataTable))
            mItems.Clear()
            For Each t As DataTable In list
                mItems.Add(New Table(t, ""))
            Next
        End Sub

        Friend Sub SetTables(list As List(Of Table))
            mItems.Clear()
            mItems.AddRange(list)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mItems.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Table
            Get
                Return mItems(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As Table
            Get
                For Each t As Table In mItems
                    If String.Equals(t.Name, name, StringComparison.OrdinalIgnoreCase) Then Return t
                Next
                Throw New ArgumentException("No table named " & name)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of Table) Implements IEnumerable(Of Table).GetEnumerator
            Return mItems.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mItems.GetEnumerator()
        End Function
    End Class

    Public Class Table
        Private mLogOnInfo As New TableLogOnInfo()

        Friend Sub New(data As DataTable, query As String)
            Me.Data = data
            Me.Query = query
            mLogOnInfo.TableName = data.TableName
        End Sub

        ''' <summary>The rows the program gave this table, or its layout query read.</summary>
        Public ReadOnly Property Data As DataTable

        ''' <summary>The layout's query, or "" for a table given by SetDataSource.</summary>
        Friend ReadOnly Property Query As String

        Public ReadOnly Property Name As String
            Get
                Return Data.TableName
            End Get
        End Property

        Public Property LogOnInfo As TableLogOnInfo
            Get
                Return mLogOnInfo
            End Get
            Set(value As TableLogOnInfo)
                mLogOnInfo = value
            End Set
        End Property

        Public Sub ApplyLogOnInfo(logOnInfo As TableLogOnInfo)
            mLogOnInfo = logOnInfo
        End Sub

        ''' <summary>The table's rows are in memory, so it is always reachable.</summary>
        Public Function TestConnectivity() As Boolean
            Return Data IsNot Nothing
        End Function
    End Class

    Public Class PrintOptions
        Private mMargins As PageMargins
        Private mMarginsApplied As Boolean

        Public Property PrinterName As String = ""

        Public ReadOnly Property PageMargins As PageMargins
            Get
                Return mMargins
            End Get
        End Property

        Friend ReadOnly Property MarginsApplied As Boolean
            Get
                Return mMarginsApplied
            End Get
        End Property

        Public Sub ApplyPageMargins(margins As PageMargins)
            mMargins = margins
            mMarginsApplied = True
        End Sub
    End Class

    ''' <summary>Turns a report into text; shared by the viewer and PrintToPrinter.</summary>
    Friend NotInheritable Class ReportText
        Private Sub New()
        End Sub

        ''' <summary>Name, file, parameters, margins and every table of the report and of its
        ''' subreports; with withRows the rows too, as aligned columns.</summary>
        Public Shared Function Render(doc As ReportDocument, withRows As Boolean) As String
            Dim sb As New StringBuilder()
            RenderInto(sb, doc, withRows, "")
            Return sb.ToString()
        End Function

        Private Shared Sub RenderInto(sb As StringBuilder, doc As ReportDocument, withRows As Boolean, indent As String)
            sb.AppendLine(indent & "Report: " & doc.Name)
            If doc.FileName <> "" Then sb.AppendLine(indent & "File: " & doc.FileName)
            If doc.ParameterValues.Count = 0 Then
                sb.AppendLine(indent & "Parameters: (none)")
            Else
                sb.AppendLine(indent & "Parameters:")
                For Each p As KeyValuePair(Of String, Object) In doc.ParameterValues
                    sb.AppendLine(indent & "  " & p.Key & " = " & CellText(p.Value))
                Next
            End If
            If doc.PrintOptions.MarginsApplied Then
                Dim m As PageMargins = doc.PrintOptions.PageMargins
                sb.AppendLine(indent & String.Format("Margins (twips): left {0}, top {1}, right {2}, bottom {3}", m.leftMargin, m.topMargin, m.rightMargin, m.bottomMargin))
            End If
            If doc.Database.Tables.Count = 0 Then sb.AppendLine(indent & "Data: (none)")
            For Each t As Table In doc.Database.Tables
                sb.AppendLine(indent & "Table " & t.Name & " (" & t.Data.Rows.Count.ToString() & " rows)")
                If withRows Then AppendRows(sb, t.Data, indent & "  ")
            Next
            For Each s As ReportDocument In doc.Subreports
                sb.AppendLine(indent & "Subreport:")
                RenderInto(sb, s, withRows, indent & "  ")
            Next
        End Sub

        Private Shared Sub AppendRows(sb As StringBuilder, dt As DataTable, indent As String)
            Const MaxWidth As Integer = 40
            Dim n As Integer = dt.Columns.Count
            Dim cells As New List(Of String())
            Dim head(n - 1) As String
            For c As Integer = 0 To n - 1
                head(c) = dt.Columns(c).ColumnName
            Next
            cells.Add(head)
            For Each r As DataRow In dt.Rows
                If r.RowState = DataRowState.Deleted Then Continue For
                Dim line(n - 1) As String
                For c As Integer = 0 To n - 1
                    line(c) = CellText(r(c))
                Next
                cells.Add(line)
            Next
            Dim widths(n - 1) As Integer
            For Each line As String() In cells
                For c As Integer = 0 To n - 1
                    widths(c) = Math.Min(MaxWidth, Math.Max(widths(c), line(c).Length))
                Next
            Next
            For i As Integer = 0 To cells.Count - 1
                Dim parts(n - 1) As String
                For c As Integer = 0 To n - 1
                    Dim s As String = cells(i)(c)
                    If s.Length > widths(c) Then s = s.Substring(0, widths(c) - 1) & "~"
                    parts(c) = s.PadRight(widths(c))
                Next
                sb.AppendLine((indent & String.Join(" | ", parts)).TrimEnd())
                If i = 0 Then
                    Dim rule(n - 1) As String
                    For c As Integer = 0 To n - 1
                        rule(c) = New String("-"c, widths(c))
                    Next
                    sb.AppendLine(indent & String.Join("-+-", rule))
                End If
            Next
        End Sub

        Friend Shared Function CellText(v As Object) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            If TypeOf v Is Byte() Then Return "<" & DirectCast(v, Byte()).Length.ToString() & " bytes>"
            Return Convert.ToString(v).Replace(vbCrLf, " ").Replace(vbLf, " ").Replace(vbCr, " ")
        End Function
    End Class

End Namespace
