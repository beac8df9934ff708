' Shows a utility form that loads the current company's items from MySQL into an editable grid,
' saves grid edits back, and starts download and upload routines defined elsewhere. Populate_Item
' fills the shared DataSet table "ItemTBL" through the shared adapter, derives its write commands,
' and binds the grid and navigator through one BindingSource. Save_BTN then sends the table's
' changes through that same adapter, so it relies on Populate_Item having run first. Long-running
' handlers hide the button panel while they work and show it again afterwards. Caption language is
' applied once, on load.
Imports MySql.Data.MySqlClient

Public Class frmImportX
    ''' <summary>
    ''' One BindingSource feeds both the grid and the navigator, and Save_BTN commits pending edits
    ''' through it.
    ''' </summary>
    Private bsDesign As New BindingSource
    Private myCMD As New MySqlCommand
    Private myAdapter As New MySqlDataAdapter
    ''' <summary>
    ''' Holds the "ItemTBL" table, which is kept and refilled on each reload.
    ''' </summary>
    Private myDS As New DataSet

    Private Sub Save_BTN_Click(sender As Object, e As EventArgs) Handles Save_BTN.Click
        Try
            ' Commits the cell or row still being edited into its DataRow. Without this, that row
            ' would not be marked changed and Update would skip it.
            bsDesign.EndEdit()
            ' Runs the generated insert, update or delete command for each row whose state has
            ' changed since the last fill or save.
            myAdapter.Update(myDS, "ItemTBL")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Populate_Item()
        Try
            ' Opens the connection only when it is not already open.
            If myCon.State <> ConnectionState.Open Then ConnectToMySql()

            Dim SQL1$ = "Select i_item.item_idn  , i_item.Item_id  , i_item.item_Name, item_unit,  i_item.barcode   " & _
                "from i_item inner join i_itemd on i_item.item_id = i_itemd.item_id where i_itemd.wh_id = " & g_Store_ID.ToString & " order by item_barcode"

            ' The query that is actually run: all items of the company, ordered by the third
            ' column, item_Name.
            SQL1 = "Select i_item.item_idn  , i_item.Item_id  , i_item.item_Name, item_unit,  i_item.barcode   " & _
                "from i_item  where i_item.cmp_id = @cmp_id order by 3"

            myCMD = New MySqlCommand(SQL1, myCon)
            myCMD.Parameters.AddWithValue("@cmp_id", g_Cmp_ID)

            myAdapter.SelectCommand = myCMD

            ' Clearing before Fill stops a second Show Items click from leaving the earlier rows
            ' next to the refreshed ones.
            If myDS.Tables.Contains("ItemTBL") Then myDS.Tables("ItemTBL").Clear()
            myAdapter.Fill(myDS, "ItemTBL")

            ' The builder writes the update, insert and delete SQL from the select. This needs the
            ' selected columns to include a primary or unique key of i_item.
            Dim MyBuilder As New MySqlCommandBuilder(myAdapter)
            myAdapter.UpdateCommand = MyBuilder.GetUpdateCommand
            myAdapter.InsertCommand = MyBuilder.GetInsertCommand
            myAdapter.DeleteCommand = MyBuilder.GetDeleteCommand

            bsDesign.DataSource = myDS
            bsDesign.DataMember = "ItemTBL"

            ' Bound again, the grid lists the refilled rows under Mono too.
            Item_DGV.DataSource = Nothing
            Item_DGV.DataSource = bsDesign
            ' The navigator receives the same BindingSource, reached through the grid, so paging
            ' and editing stay in step.
            Item_BN.BindingSource = Item_DGV.DataSource

            ' Index 2 is item_Name in the select's column order (item_idn 0, Item_id 1, item_Name
            ' 2), so the name column takes the spare width.
            Item_DGV.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Catch ex As Exception
            MsgBox("Problem with  Item! " + ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles ShowItems_BTN.Click
        Try
            ' Hiding the panel keeps other buttons from being clicked while the load runs. The
            ' Catch shows it again.
            Buttons_FP.Visible = False
            Populate_Item()
            Buttons_FP.Visible = True

        Catch ex As Exception
            MsgBox(ex.Message)
            Buttons_FP.Visible = True

        End Try
    End Sub

    Private Sub DownloadItem_BTN_Click(sender As Object, e As EventArgs) Handles DownloadItem_BTN.Click
        Try
            ConnectToMySql()
            Buttons_FP.Visible = False
            ' The downloader form is used only for its download methods and is disposed once the
            ' Using block ends.
            Using mDownloader As New DownloaderFRM
                mDownloader.Download_Category()
                mDownloader.Download_ItemGroup()
                WriteLog("Categories downloaded")
                ' Same sequence as Button1's handler, except that the first argument to
                ' Download_Items is True here.
                mDownloader.Download_Items(True, "")
            End Using
            Buttons_FP.Visible = True
            WriteLog("Items downloaded")
        Catch ex As Exception
            MsgBox(ex.Message)
            Buttons_FP.Visible = True
        End Try
    End Sub

    Private Sub DownloadStore_BTN_Click(sender As Object, e As EventArgs) Handles DownloadStore_BTN.Click
        Try
            Buttons_FP.Visible = False
            Call Download_Store()
            Buttons_FP.Visible = True

        Catch ex As Exception
            MsgBox(ex.Message)
            Buttons_FP.Visible = True
        End Try
    End Sub

    Private Sub UploadSale_BTN_Click(sender As Object, e As EventArgs) Handles UploadSale_BTN.Click
        Try
            Buttons_FP.Visible = False
            Upload_Sale()
            Buttons_FP.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
            Buttons_FP.Visible = True

        End Try
    End Sub

    Private Sub frmImport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetLang(g_Lang)
    End Sub
    Private Sub SetLang(p_Lang As String)
        ' Any value other than "eng" gets the Arabic captions and a right-to-left grid.
        If p_Lang = "eng" Then
            Me.Text = "Utility"
            Connect_BTN.Text = "Connect"
            ShowItems_BTN.Text = "Show Items"
            DownloadItem_BTN.Text = "Download Items"
            Button1.Text = "Download items"
            DownloadStore_BTN.Text = "Download Store Information"
            Save_BTN.Text = "Save"
            UploadSale_BTN.Text = "Upload Sales"
            InsDownload_BTN.Text = "Download Instructions"
            Item_DGV.RightToLeft = Windows.Forms.RightToLeft.No
            downloadselected_BTN.Text = "Download selected Item"

        Else
            Me.Text = "فائدة"
            Connect_BTN.Text = "ربط"
            ShowItems_BTN.Text = "إظهار العناصر"
            DownloadItem_BTN.Text = "تحميل العناصر مع الصور"
            Button1.Text = "تحميل العناصر"
            DownloadStore_BTN.Text = "تحميل مخزن المعلومات"
            Save_BTN.Text = "حفظ"
            UploadSale_BTN.Text = "مبيعات تحميل"
            InsDownload_BTN.Text = "تعليمات تحميل"
            Item_DGV.RightToLeft = Windows.Forms.RightToLeft.Yes
            downloadselected_BTN.Text = "تحميل العنصر المحدد"

        End If
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Exit_BTN.Click
        MyBase.Dispose()
        Me.Close()
    End Sub

    Private Sub Button1_Click_2(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' Downloads run only when ConnectToMySql reports success. Otherwise only a log line is
            ' written.
            If ConnectToMySql() Then

                Buttons_FP.Visible = False
                Using mDownloader As New DownloaderFRM
                    mDownloader.Download_Category()
                    mDownloader.Download_ItemGroup()
                    WriteLog("Categories downloaded")
                    mDownloader.Download_Items(False, "")
                End Using
                Buttons_FP.Visible = True
                WriteLog("Items downloaded")
            Else
                WriteLog("could not connect o mysql")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Buttons_FP.Visible = True
        End Try
    End Sub

    Private Sub Connect_BTN_Click(sender As Object, e As EventArgs) Handles Connect_BTN.Click

    End Sub

    Private Sub COADownload_BTN_Click(sender As Object, e As EventArgs) Handles COADownload_BTN.Click
        Download_COA()
    End Sub

    Private Sub DMDownload_BTN_Click(sender As Object, e As EventArgs) Handles DMDownload_BTN.Click
        Download_DeliveryMan(True)
    End Sub

    Private Sub InsDownload_BTN_Click(sender As Object, e As EventArgs) Handles InsDownload_BTN.Click
        Buttons_FP.Visible = False
        Download_Instructions()
        Buttons_FP.Visible = True
    End Sub

    Private Sub UploadVoucher_BTN_Click(sender As Object, e As EventArgs) Handles UploadVoucher_BTN.Click
        Buttons_FP.Visible = False
        Upload_Vch()
        Buttons_FP.Visible = True
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles downloadselected_BTN.Click
        Try
            Buttons_FP.Visible = False
            Using mDownloader As New DownloaderFRM
                mDownloader.Download_Category()
                WriteLog("Categories downloaded")
                ' Passes the current row's first cell (item_idn in Populate_Item's select) as the
                ' second argument, where the other download handlers pass an empty string. If the
                ' grid has no current row, the exception goes to the Catch, which shows the panel
                ' again.
                mDownloader.Download_Items(False, Item_DGV.CurrentRow.Cells(0).Value.ToString)
            End Using
            Buttons_FP.Visible = True
            WriteLog("Items downloaded")
        Catch ex As Exception
            MsgBox(ex.Message)
            Buttons_FP.Visible = True
        End Try
    End Sub
End Class
