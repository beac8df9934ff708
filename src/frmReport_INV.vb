' Lets the user pick an active report for the current language, fill in only the filters that
' report needs, and then preview it or send it straight to a printer. Each report's row in rps_rep
' holds a file name and a token string such as "+D+S+". GetRepInfo reads both values.
' lbReports_SelectedIndexChanged uses the tokens to show the matching filter group boxes, and
' LoadReportD reads the same tokens to decide which Crystal parameters to fill from those
' controls. The load handler fills the printer and report lists and then selects the first report,
' which triggers the filter layout.
Imports System.Data.OleDb
Imports System.Drawing.Printing

Public Class frmReport_INV

    ''' <summary>
    ''' Any failure, such as a missing file or a parameter the report does not define, is caught,
    ''' the cursor is restored and the message is shown; nothing is rethrown.
    ''' </summary>
    Public Sub LoadReportD(ByVal ReportDocName As String, ByVal p_Options As String)
        Try
            Dim rptDoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            Me.Cursor = Cursors.WaitCursor
            Dim frmReport As New frmReport_INVViewer

            ' set connection: the reports read the local database, as the day closing report does
            Dim ConnInfo As New CrystalDecisions.Shared.ConnectionInfo
            ConnInfo.ServerName = Application.StartupPath & "\" & "RPOSDLL"
            ConnInfo.UserID = "Admin"
            ConnInfo.Password = ""
            ConnInfo.IntegratedSecurity = False
            ConnInfo.Type = CrystalDecisions.Shared.ConnectionInfoType.CRQE
            Dim tableLogOnInfo As New CrystalDecisions.Shared.TableLogOnInfo

            ' Logon info can only be applied after Load, because the table collection exists only
            ' once the file is loaded; every table gets the same local connection.
            rptDoc.Load(ReportDocName)
            Dim tables As CrystalDecisions.CrystalReports.Engine.Tables = rptDoc.Database.Tables
            For Each tTable As CrystalDecisions.CrystalReports.Engine.Table In tables
                tableLogOnInfo = tTable.LogOnInfo
                tableLogOnInfo.ConnectionInfo = ConnInfo
                tTable.ApplyLogOnInfo(tableLogOnInfo)
            Next

            'refresh report
            frmReport.crvMain.RefreshReport()

            ' set report parameters
            If InStr(p_Options, "+D+", CompareMethod.Text) > 0 Then
                rptDoc.SetParameterValue("p_FromDate", dtpFromDate.Value)
                rptDoc.SetParameterValue("p_ToDate", dtpToDate.Value)

            End If
            ' Tokens are matched with their plus signs included and without regard to case, so
            ' "+SN+" does not satisfy the "+S+" test and "+d+" matches "+D+".
            If InStr(p_Options, "+S+", CompareMethod.Text) > 0 Then rptDoc.SetParameterValue("p_StoreID", cmbStoreID.SelectedValue.ToString)
            If InStr(p_Options, "+I+", CompareMethod.Text) > 0 Then
                ' An empty item box sends the range 0 to 999999999.
                rptDoc.SetParameterValue("p_FromItem", If(txtFromItem.Text = "", 0, txtFromItem.Text))
                rptDoc.SetParameterValue("p_ToItem", If(txtFromItem.Text = "", 999999999, txtFromItem.Text))
            End If
            If InStr(p_Options, "+C+", CompareMethod.Text) > 0 Then
                rptDoc.SetParameterValue("FromCustomer", If(txtFromCustomer.Text = "", 0, txtFromCustomer.Text))
                ' An empty customer box sends the range 0 to 9999999999999.
                rptDoc.SetParameterValue("ToCustomer", If(txtFromCustomer.Text = "", 9999999999999, txtFromCustomer.Text))
            End If
            If InStr(p_Options, "+SN+", CompareMethod.Text) > 0 Then
                ' Sale numbers are passed as text, so the defaults for empty boxes are string
                ' bounds rather than numbers.
                rptDoc.SetParameterValue("FromSale", If(txtFromSale.Text = "", "000000000000000", txtFromSale.Text))
                rptDoc.SetParameterValue("ToSale", If(txtToSale.Text = "", "ZZZZZZZZZZZZ", txtToSale.Text))
            End If
            ' An empty quantity sends the string "2"; any other text is converted with CInt, and
            ' non-numeric text throws into the Catch.
            If InStr(p_Options, "+Q+", CompareMethod.Text) > 0 Then rptDoc.SetParameterValue("p_Qty", If(Qty_NUD.Text = "", "2", CInt(Qty_NUD.Text)))
            ' The job id comes from the global g_JobID rather than a control, and
            ' lbReports_SelectedIndexChanged shows no group box for "+JN+".
            If InStr(p_Options, "+JN+", CompareMethod.Text) > 0 Then rptDoc.SetParameterValue("p_JobID", g_JobID)
            If InStr(p_Options, "+JS+", CompareMethod.Text) > 0 Then rptDoc.SetParameterValue("p_JobStatus", JobStatus_CMB.Text)

            ' set page margin
            If gbMargin.Visible Then
                ' Each millimetre is multiplied by 56.69 twips (1440 per inch divided by 25.4);
                ' for example, 10 mm gives 566.9, which is stored as 567 in the Long.
                Dim Top As Long = Convert.ToDouble(TopM_NUD.Value) * 56.69
                Dim Left As Long = Convert.ToDouble(LeftM_NUD.Value) * 56.69
                Dim Right As Long = Convert.ToDouble(RightM_NUD.Value) * 56.69
                Dim Bottom As Long = Convert.ToDouble(BottomM_NUD.Value) * 56.69
                rptDoc.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins(Left, Top, Right, Bottom))
            End If

            ' Direct printing sends one uncollated copy, starting at page 1, to the printer named
            ' in Printers_CMB, and no viewer opens.
            If PrintDirectly_CHK.Checked = True Then
                rptDoc.PrintOptions.PrinterName = Printers_CMB.Text
                rptDoc.PrintToPrinter(1, False, 1, -1)
            Else
                ' The viewer is modal, so the wait cursor is reset only after the user closes it.
                frmReport.crvMain.ReportSource = rptDoc
                frmReport.ShowDialog()
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnRunReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRunReport.Click
        Dim SysFolder As String = g_SystemFiles
        ' The same report id is looked up twice: once for the file under g_SystemFiles and once
        ' for its token string.
        Dim rptDocFile As String = SysFolder + "\" + GetRepInfo(lbReports.SelectedValue, "f")
        LoadReportD(rptDocFile, GetRepInfo(lbReports.SelectedValue, "p"))
    End Sub

    Private Sub lbReports_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbReports.SelectedIndexChanged
        Try
            ' Every group is hidden before the tokens decide visibility. Because gbMargin is
            ' hidden here as well, margins are not applied after a report switch until Margin_CHK
            ' changes state again.
            gbAccountsDates.Visible = False
            gbDate.Visible = False
            gbStore.Visible = False
            gbQty.Visible = False
            gbStatus.Visible = False
            gbMargin.Visible = False
            gbSaleNum.Visible = False

            Dim p_ReportParm As String = GetRepInfo(lbReports.SelectedValue, "p")

            gbDate.Visible = InStr(p_ReportParm, "+D+") > 0
            gbItem.Visible = InStr(p_ReportParm, "+I+") > 0
            gbQty.Visible = InStr(p_ReportParm, "+Q+") > 0
            gbStore.Visible = InStr(p_ReportParm, "+S+") > 0
            gbAccountsDates.Visible = InStr(p_ReportParm, "+C+") > 0
            gbSaleNum.Visible = InStr(p_ReportParm, "+SN+") > 0
            gbStatus.Visible = InStr(p_ReportParm, "+JS+") > 0


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the report file for "f", the parameter token string for "p", and "" for anything
    ''' else. If rep_id has no row, it returns "".
    ''' </summary>
    Public Function GetRepInfo(ByVal p_RepID As Long, ByVal p_What As String) As String
        ' The id is a Long, so the concatenated text is always a numeric literal; the Using blocks
        ' close the reader and dispose the command on every return path.
        Using RepCmd As New OleDbCommand("select rep_param, rep_file from rps_rep where rep_id = " + p_RepID.ToString, g_RPSCon)
            Using RepDataReader As OleDbDataReader = RepCmd.ExecuteReader()
            ' An unknown id yields "", which shows no filter groups.
            If Not RepDataReader.Read() Then Return ""
            If p_What = "f" Then
                Return RepDataReader.Item("rep_file")
            ElseIf p_What = "p" Then
                Return RepDataReader.Item("rep_param")
            Else
                Return ""
            End If
            End Using
        End Using
    End Function

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnItem_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnItem.Click
        ' Whatever the list dialog leaves in its item id and name, including after a cancel,
        ' overwrites the item box and label.
        Dim ItemL As New frmLOVItem With {.WhereClause_LOV = ""}
        ItemL.ShowDialog()
        txtFromItem.Text = ItemL.ItemID_LOV
        lblItemName.Text = ItemL.ItemName_LOV
        ItemL.Dispose()
    End Sub

    Private Sub btnCustomer_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnCustomer.Click

    End Sub

    Private Sub frmReport_INV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' load printers list
        Try
            ' With no printers installed, setting SelectedIndex to 0 throws, and the empty Catch
            ' leaves the combo empty.
            For Each iPrinters As String In PrinterSettings.InstalledPrinters
                Printers_CMB.Items.Add(iPrinters)
            Next
            Printers_CMB.SelectedIndex = 0
        Catch ex As Exception

        End Try


        Try
            ' load reports list box
            Dim RepDataAdapter As Object = New OleDb.OleDbDataAdapter("select rep_id, rep_name from rps_rep where rep_active = 1 and rep_lang = ? order by rep_showorder", g_RPSCon)
            ' OleDb binds "?" by position, so "@rep_lang" is only a label; a Nothing g_Lang is
            ' sent as "".
            RepDataAdapter.SelectCommand.Parameters.AddWithValue("@rep_lang", If(g_Lang, ""))
            Dim RepDataTable As New DataSet
            RepDataAdapter.Fill(RepDataTable, "detail")
            lbReports.DataSource = RepDataTable.Tables("detail")
            lbReports.DisplayMember = "rep_Name"
            ' rep_id becomes SelectedValue, which is the value passed to GetRepInfo.
            lbReports.ValueMember = "rep_id"
            ' the store filter lists the local stores
            Dim StoreDS As New DataSet
            ' Stores are ordered by store_id and loaded into RpsStoreBindingSource.
            Dim StoreDA As New OleDb.OleDbDataAdapter("select store_id, store_name from rps_store order by store_id", g_RPSCon)
            StoreDA.Fill(StoreDS, "rps_Store")
            RpsStoreBindingSource.DataSource = StoreDS
        Catch ex As Exception

        End Try

        ' set text language
        Try
            ' Any language other than "eng" gets the Arabic captions; the English branch keeps the
            ' designer text for PrintDirectly_CHK and Margin_CHK.
            If g_Lang = "eng" Then
                Me.Text = "Reports"
                gbMargin.Text = "Print Margins (MM)"
                Left_LBL.Text = "Left"
                Top_LBL.Text = "Top"
                Right_LBL.Text = "Right"
                Bottom_LBL.Text = "Bottom"
                lblFromDate.Text = "From Date:"
                lblToDate.Text = "To Date:"
                btnRunReport.Text = "Run Report"
                btnExit.Text = "Exit"
            Else
                PrintDirectly_CHK.Text = "طباعة مباشرة"
                Margin_CHK.Text = "هوامش الطباعة"
                gbMargin.Text = "هوامش الطباعة (MM)"
                Left_LBL.Text = "اليسار"
                Top_LBL.Text = "أعلى"
                Right_LBL.Text = "مستقيم"
                Bottom_LBL.Text = "أسفل"
                lblFromDate.Text = "من التاريخ"
                lblToDate.Text = "حتى الآن"
                Me.Text = "تقارير"
                btnRunReport.Text = "إظهار"
                btnExit.Text = "أغلق"
            End If
        Catch ex As Exception

        End Try

        Try
            ' Selecting the first report raises SelectedIndexChanged, which lays out the filters;
            ' an empty report list makes this throw, and the error is ignored.
            lbReports.SelectedIndex = 0
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PrintDirectly_CHK_CheckedChanged(sender As Object, e As EventArgs) Handles PrintDirectly_CHK.CheckedChanged
        ' The printer list can only be changed when direct printing is checked.
        Printers_CMB.Enabled = PrintDirectly_CHK.Checked
    End Sub

    Private Sub Margin_CHK_CheckedChanged(sender As Object, e As EventArgs) Handles Margin_CHK.CheckedChanged
        ' This visibility also decides whether LoadReportD applies the margin values.
        gbMargin.Visible = Margin_CHK.Checked
    End Sub
End Class
