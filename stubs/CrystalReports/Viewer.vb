' Stand-in for the report viewer control (CrystalDecisions.Windows.Forms.CrystalReportViewer),
' which no package registry here serves. It does not draw the report's layout: it shows the
' report's name and parameters (ReportText.Render, shared with PrintToPrinter) and one grid per
' table of the report's data source and of its subreports' data sources.
Imports CrystalDecisions.CrystalReports.Engine

Namespace Global.CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits UserControl

        Private mSource As Object
        Private ReadOnly mBody As New FlowLayoutPanel()

        ''' <summary>
        ''' Only a scrolling panel of labels and grids is built here, with no toolbar or group tree,
        ''' both of which the library's viewer shows by default.
        ''' </summary>
        Public Sub New()
            mBody.Dock = DockStyle.Fill
            mBody.FlowDirection = FlowDirection.TopDown
            mBody.WrapContents = False
            mBody.AutoScroll = True
            mBody.BackColor = Color.White
            Controls.Add(mBody)
            AddHandler mBody.SizeChanged, Sub(sender As Object, e As EventArgs) FitWidths()
        End Sub

        ''' <summary>A ReportDocument, an ICachedReport, or the path of a report file.</summary>
        Public Property ReportSource As Object
            Get
                Return mSource
            End Get
            Set(value As Object)
                mSource = value
                RefreshReport()
            End Set
        End Property

        ''' <summary>The report now shown, or Nothing.</summary>
        Public ReadOnly Property Report As ReportDocument
            Get
                If TypeOf mSource Is ReportDocument Then Return DirectCast(mSource, ReportDocument)
                Return Nothing
            End Get
        End Property

        ''' <summary>Shows the report source again as it is now.</summary>
        Public Sub RefreshReport()
            If TypeOf mSource Is CrystalDecisions.ReportSource.ICachedReport Then
                mSource = DirectCast(mSource, CrystalDecisions.ReportSource.ICachedReport).CreateReport()
            ElseIf TypeOf mSource Is String Then
                Dim doc As New ReportDocument()
                doc.Load(DirectCast(mSource, String))
                mSource = doc
            End If
            mBody.SuspendLayout()
            For Each c As Control In mBody.Controls.Cast(Of Control)().ToList()
                c.Dispose()
            Next
            mBody.Controls.Clear()
            Dim rep As ReportDocument = Report
            If rep IsNot Nothing Then
                rep.ReadData()
                Dim head As New Label()
                head.Name = "ReportText"
                head.AutoSize = True
                head.Font = New Font(FontFamily.GenericMonospace, 9.0!)
                head.Text = ReportText.Render(rep, False).TrimEnd()
                mBody.Controls.Add(head)
                AddGrids(rep)
            End If
            mBody.ResumeLayout()
            FitWidths()
            For Each g As DataGridView In mBody.Controls.OfType(Of DataGridView)()
                g.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            Next
        End Sub

        Private Sub AddGrids(rep As ReportDocument)
            For Each t As Table In rep.Database.Tables
                Dim cap As New Label()
                cap.AutoSize = True
                cap.Font = New Font(Font, FontStyle.Bold)
                cap.Text = rep.Name & " / " & t.Name & " (" & t.Data.Rows.Count.ToString() & " rows)"
                mBody.Controls.Add(cap)
                Dim grid As New DataGridView()
                grid.Name = "Grid_" & t.Name
                grid.ReadOnly = True
                grid.AllowUserToAddRows = False
                grid.AllowUserToDeleteRows = False
                grid.RowHeadersVisible = False
                grid.BackgroundColor = Color.White
                grid.DataSource = t.Data
                grid.Height = Math.Min(400, grid.ColumnHeadersHeight + (t.Data.Rows.Count + 1) * grid.RowTemplate.Height + 4)
                mBody.Controls.Add(grid)
            Next
            For Each s As ReportDocument In rep.Subreports
                AddGrids(s)
            Next
        End Sub

        Private Sub FitWidths()
            Dim w As Integer = Math.Max(100, mBody.ClientSize.Width - SystemInformation.VerticalScrollBarWidth - 8)
            For Each c As Control In mBody.Controls
                If Not TypeOf c Is Label Then c.Width = w
            Next
        End Sub
    End Class

End Namespace
