' Looks up a barcode's stock on a MySQL server and shows the quantity held in each warehouse and
' rack. On load the form sets its captions in English or Arabic from g_Lang, opens the shared
' connection MyCon through ConnectToMySql and shows the outcome in Barcode_LBL. Pressing Enter in
' the barcode box moves focus to Button1, and the LostFocus this causes runs GetLiveStock and puts
' its text in Result_LBL. Clicking Button1 sends focus back to the box for the next scan.
Imports MySql.Data.MySqlClient

Public Class frmShowStock
    Private Sub frmShowStock_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Set_Lang(g_Lang)
        Barcode_LBL.Text = IIf(g_Lang = "eng", "Connecting to Server...", "الاتصال بالخادم...")

        Dim ok As Boolean = ConnectToMySql() ' initilaize connection to the MySQL DB
        If ok Then
            Barcode_LBL.Text = IIf(g_Lang = "eng", "Connected to Server", "متصل بالخادم")
        Else
            Barcode_LBL.Text = IIf(g_Lang = "eng", "Could not connect to Server !", "لا يمكن الاتصال بالخادم")
        End If
    End Sub

    ''' <summary>
    ''' Any value other than "eng" selects the Arabic captions.
    ''' </summary>
    Private Sub Set_Lang(p_Lang As String)
        If p_Lang = "eng" Then
            Me.Text = "Show Stock from Server"
            Title_LBL.Text = "Barcode"
            Close_BTN.Text = "Close"
        Else
            Me.Text = "عرض المخزون من الخادم"
            Title_LBL.Text = "الباركود"
            Close_BTN.Text = "أغلق"
        End If
    End Sub

    ''' <summary>
    ''' Returns one line per warehouse and rack group, such as "Main = 5   (A1) " followed by a line
    ''' break. It returns an empty string when no rows match or an exception occurs, and then leaves
    ''' a message in Result_LBL instead.
    ''' </summary>
    Private Function GetLiveStock(ByVal p_ItemID As String) As String
        Dim retStock As String = ""
        Result_LBL.Text = IIf(g_Lang = "eng", "Please Wait...", "أرجو الإنتظار...ر")
        Try

            ' The reconnect result is not checked, so a failed reconnect shows up as an exception
            ' from the command below.
            If MyCon.State <> ConnectionState.Open Then
                Dim ok As Boolean = ConnectToMySql() ' initilaize connection to the MySQL DB
            End If

            ' Adds the item's opening quantity from i_itemd to each quantity2 row from i_trn_vu,
            ' both limited to this company and barcode, and sums them per warehouse name and rack
            ' name. For example, quantities 10, -3 and 2 in one warehouse give 9. The left join
            ' keeps warehouses that have no rack, and rack_name is then null.
            Dim TempSQL As String = "select w.wh_name, r.rack_name,  " &
                  "sum(ifnull(x.qty, 0)) as qty  " &
                  "From (SELECT  itd.wh_id, itd.item_id, item_opqty as qty " &
                  "       FROM i_itemd as itd inner join i_item as i on i.item_id = itd.item_id " &
                  "       where  i.cmp_id = @cmp_id and itd.cmp_id = @cmp_id and i.barcode = @barcode " &
                  "       union all  " &
                  "       SELECT v.wh_id, i.item_id, v.qty2  as qty " &
                  "       FROM `i_trn_vu` as v inner join  i_item as i on (v.item_id, v.cmp_id) = (i.item_id, i.cmp_id) " &
                  "      where  v.cmp_id = @cmp_id and i.cmp_id = @cmp_id and barcode = @barcode " &
                  "       ) as x inner join i_whouse as w on x.wh_id = w.wh_id " &
                  "       inner join i_itemd as itd on x.item_id = itd.item_id and x.wh_id = itd.wh_id and itd.cmp_id = @cmp_id " &
                  "       left outer join i_rack as r on itd.rack_id = r.rack_id and itd.cmp_id = r.cmp_id " &
                  " Group by w.wh_name, r.rack_name ORDER BY w.wh_name "

            WriteLog("onlinestock:" & TempSQL)

            Using Com As New MySqlCommand(TempSQL, MyCon)
                ' The single @cmp_id value fills every place the query uses it.
                Com.Parameters.AddWithValue("@cmp_id", g_Cmp_ID)
                Com.Parameters.AddWithValue("@barcode", p_ItemID)
                Using MyData As MySqlDataReader = Com.ExecuteReader
                    If MyData.HasRows = False Then
                        Result_LBL.Text = IIf(g_Lang = "eng", "Item not found", "العنصر غير موجود")
                        WriteLog(" OnlineStock:  No data")
                    Else
                        If g_Lang = "eng" Then
                            Do While MyData.Read()
                                ' Column 0 is the warehouse name and column 2 is the summed
                                ' quantity; a null rack shows as empty parentheses.
                                retStock = retStock & MyData(0) & " = " & (MyData(2)).ToString & "   (" & IIf(IsDBNull(MyData("rack_name")), "", MyData("rack_name")) & ") " & vbCrLf
                            Loop

                        Else
                            Do While MyData.Read()
                                retStock = retStock & MyData(0) & " = " & (MyData(2)).ToString & "   (" & IIf(IsDBNull(MyData("rack_name")), "", MyData("rack_name")) & ") " & vbCrLf
                            Loop
                        End If
                    End If

                End Using
            End Using
            Return retStock
        Catch ex As Exception
            Result_LBL.Text = IIf(g_Lang = "eng", "Could not get Stock from the server", "تعذر الحصول على المخزون من الخادم")
            WriteLog(ex.Message)
            Return retStock
        End Try
    End Function

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles Barcode_TXT.KeyDown
        ' Moving focus away triggers the LostFocus lookup below.
        If e.KeyCode = Keys.Enter Then
            Button1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Runs on any loss of focus, not only after Enter.
    ''' </summary>
    Private Sub TextBox1_LostFocus(sender As Object, e As EventArgs) Handles Barcode_TXT.LostFocus
        Try
            Barcode_LBL.Text = Barcode_TXT.Text
            Dim Temp_stock As String = GetLiveStock(Barcode_TXT.Text)
            ' An empty result keeps the "Item not found" or error text GetLiveStock showed.
            If Temp_stock <> "" Then Result_LBL.Text = Temp_stock
            ' Clearing the box readies it for the next scan.
            Barcode_TXT.Text = ""
        Catch ex As Exception
            WriteLog(ex.Message)
        End Try
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles Barcode_TXT.TextChanged

    End Sub

    Private Sub Close_BTN_Click(sender As Object, e As EventArgs) Handles Close_BTN.Click
        Me.Close()
        ' Disposes the form after closing it.
        Me.Dispose()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Returns focus to the barcode box, so its next loss of focus runs another lookup.
        Barcode_TXT.Focus()
    End Sub
End Class
