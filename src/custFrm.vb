''' <summary>
''' Customer pick list. After ShowDialog ActionTXT holds "1" when a customer was picked; the caller
''' reads CustDGV's selected row: 0 ch_pk, 1 ch_code, 2 ch_desc, 3 ch_desc_ar, 4 ch_mobile.
''' </summary>
Public Class custFrm

    Private Sub custFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ActionTXT.Text = ""
        Dim dt As New DataTable
        Using da As New OleDb.OleDbDataAdapter("select ch_pk, ch_code, ch_desc, ch_desc_ar, ch_mobile from rps_chartofaccount where ch_type2 = 'cust' order by ch_desc", g_RPSCon)
            da.Fill(dt)
        End Using
        CustDGV.DataSource = dt
        CustDGV.Columns(0).Visible = False
    End Sub

    Private Sub OK_BTN_Click(sender As Object, e As EventArgs) Handles OK_BTN.Click, CustDGV.CellDoubleClick
        If CustDGV.SelectedRows.Count = 0 Then Exit Sub
        ActionTXT.Text = "1"
        Me.Close()
    End Sub

    Private Sub Cancel_BTN_Click(sender As Object, e As EventArgs) Handles Cancel_BTN.Click
        Me.Close()
    End Sub
End Class
