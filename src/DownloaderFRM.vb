' Copies master data from a MySQL server (myCon) into a local OLE DB database (g_RPSCon), and
' starts uploads of sales, vouchers and customers, for the company in g_Cmp_ID. A full item
' download runs in a fixed order: categories, then item groups, then items. Download_Category
' renumbers rps_category2.cat_pk, and each item row copies that value. Download_Items runs three
' phases. It writes the items first, then the store prices, which look up rps_item.item_pk written
' in the first phase, then the auxiliary items. The shared field myRecs feeds the PBar1 progress
' bar, and Application.DoEvents keeps the form responsive while the rows are copied.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Imports System.Net
Imports System.Data.SqlTypes


Public Class DownloaderFRM
    Private Sub Options_LBL_Click(sender As Object, e As EventArgs) Handles Options_LBL.Click

        ' The label's own text is the toggle state. Any text other than exactly "More Options"
        ' counts as expanded, so the click collapses Panel2 to 55.
        If (Options_LBL.Text = "More Options") Then
            Panel2.Height = 435
            Options_LBL.Text = "Less Options"
        Else
            Panel2.Height = 55
            Options_LBL.Text = "More Options"

        End If
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The prompt is in English when My.Settings.Lang is "eng" and in Arabic for any other
        ' value. Only a Yes answer starts the download.
        If MsgBox(IIf(My.Settings.Lang = "eng", "Are you sure you want to download ALL items ?", "هل أنت متأكد من أنك تريد تنزيل كل العناصر؟"), vbYesNo) = vbYes Then

            TC1.Enabled = False
            ' The timer's current state is saved so it can be restored afterwards. While the
            ' download runs, the timer is off, so a Tick can't start Upload_Sale or Upload_Vch
            ' while the download loops call Application.DoEvents.
            Dim myTimer As Boolean = Upload_Timer.Enabled
            ' Any exception from the three steps is swallowed, so the lines after End Try always
            ' run, and both the timer state and TC1 are restored.
            Try
                Upload_Timer.Enabled = False
                ' Categories must be loaded before items, because Download_Items reads cat_pk from
                ' rps_category2 for each item.
                Download_Category()

                Download_ItemGroup()

                Call Download_Items(WithImage_CHK.Checked, "")
            Catch ex As Exception

            End Try
            Upload_Timer.Enabled = myTimer
            TC1.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Holds a row count, which is reused as PBar1.Maximum by each download step. If a count query
    ''' in Download_Items fails, the count from the previous step stays in place.
    ''' </summary>
    Dim myRecs As Long = 0
    Sub Download_ItemGroup()

        Try

            WriteLog("---------------------------------------------------------")
            WriteLog("Entering Download_ItemGroup")


            ' Download_ItemGroup is the only download here that calls ConnectToMySql itself.
            ' Download_Category and Download_Items rely on myCon already being set up.
            If (ConnectToMySql() = True) Then


                If myCon.State <> ConnectionState.Open Then
                    myCon.Open()

                End If
                Dim MySelectStr As String = " SELECT itemgroup_id, itemgroup_name  FROM " &
                                                  " i_itemgroup " &
                                                  " WHERE i_itemgroup.cmp_id = " & g_Cmp_ID.ToString


                Dim CountStr As String = " select count(*) as recs from i_itemgroup where cmp_id = " & g_Cmp_ID.ToString
                Using CountCmd As New MySqlCommand(CountStr, myCon)
                    ' ExecuteScalar returns the COUNT(*) value as an Object, which is converted
                    ' implicitly into the Long field.
                    myRecs = CountCmd.ExecuteScalar()
                End Using

                Panel1.Visible = True
                PBar1.Maximum = myRecs
                PBar1.Minimum = 0
                PBar1.Value = 0

                ' Each server group is upserted into rps_itemgroup, not reloaded. Rows that exist
                ' locally but no longer exist on the server are left in place.
                Using SrcCmd As New MySqlCommand(MySelectStr, myCon)
                    Dim SrcDr As MySqlDataReader = SrcCmd.ExecuteReader()

                    If Not SrcDr.HasRows Then
                        WriteLog(" Download_Itemgroup.   No data")
                    Else

                        Dim MyInsStr As String = ""

                        While SrcDr.Read() = True


                            PBar1.Value = PBar1.Value + 1
                            ' Each row has its own Try, so a failing row is logged and the loop
                            ' moves on to the next group.
                            Try
                                Application.DoEvents()

                                ' An existence check by ig_id decides whether to update or insert.
                                ' A group that already exists keeps its local ig_printer and
                                ' ig_copies values, because only its name is rewritten.
                                Using RPSCmd2 As New OleDb.OleDbCommand("select ig_id from rps_itemgroup where ig_id=" & SrcDr("itemgroup_id"), g_RPSCon)
                                    Using RPSDr2 As OleDbDataReader = RPSCmd2.ExecuteReader
                                        If RPSDr2.HasRows Then
                                            MyInsStr = "update rps_itemgroup set ig_id = {0}, ig_name=N'{1}' where ig_id = {2}"

                                            MyInsStr = String.Format(MyInsStr, SrcDr("itemgroup_id"), SqlText(SrcDr("itemgroup_name")), SrcDr("itemgroup_id"))

                                        Else
                                            ' New groups start with ig_printer '.' and ig_copies
                                            ' 0.
                                            MyInsStr = "INSERT INTO rps_itemgroup(ig_id, ig_name, ig_printer, ig_copies)  " &
                                        "VALUES({0}, N'{1}',   '.',0)"
                                            MyInsStr = String.Format(MyInsStr, SrcDr("itemgroup_id"), SqlText(SrcDr("itemgroup_name")))
                                        End If


                                        ' The Unicode N prefix is stripped after formatting, so
                                        ' the statement that runs uses plain literals. For
                                        ' example, ig_name=N'Drinks' becomes ig_name= 'Drinks'.
                                        MyInsStr = Replace(MyInsStr, "N'", " '")

                                        Using Rpscmd As OleDbCommand = New OleDbCommand(MyInsStr, g_RPSCon)
                                            Rpscmd.ExecuteNonQuery()

                                        End Using
                                    End Using

                                End Using

                            Catch ex As Exception

                                WriteLog("! Download_ItemGroup.  1 " & ex.Message)

                            End Try

                        End While

                        Panel1.Visible = False

                    End If
                    SrcDr.Close()
                End Using
            End If
            WriteLog("Exiting Download_ItemGroup gracefully  ")




        Catch ex As Exception
            ' Unlike the other download methods, this one also shows the error in a message box.
            MsgBox(ex.Message)
            WriteLog("! Exiting Download_ItemGroup.   " & ex.Message)
        End Try

    End Sub

    Sub Download_Category()

        Try

            WriteLog("---------------------------------------------------------")
            WriteLog("Entering Download_Category")
            Dim MySelectStr As String = ""


            ' The inner join keeps only the categories used by at least one of the company's
            ' items, and DISTINCT removes the repeats. "order by 2" sorts by itemcategory_name,
            ' which sets the order in which the categories are inserted.
            MySelectStr = " SELECT DISTINCT i_itemcategory.itemcategory_id, itemcategory_name, itemcategory_color " &
                                                 " FROM(i_itemcategory) " &
                                                  "INNER JOIN i_item ON i_item.itemcategory_id = i_itemcategory.itemcategory_id " &
                                                  " WHERE   i_item.cmp_id = " & g_Cmp_ID.ToString & " order by 2 "

            ' Closing and reopening gives an open connection whatever state myCon was in before.
            ' It assumes myCon has already been created and configured.
            myCon.Close()
            myCon.Open()

            Using SrcCmd As New MySqlCommand(MySelectStr, myCon)
                Dim SrcDr As MySqlDataReader = SrcCmd.ExecuteReader()

                ' When the server returns no rows, the delete below never runs, so the local
                ' categories from the last download stay in place.
                If Not SrcDr.HasRows Then
                    WriteLog(" Download_Items.   No data")
                Else

                    Dim MyInsStr As String = ""
                    Using RpsCmd As New OleDbCommand
                        RpsCmd.Connection = g_RPSCon
                        ' rps_category2 is rebuilt from scratch. The ALTER that follows reseeds
                        ' the cat_pk AutoNumber at 1, step 1, so three categories inserted by name
                        ' get cat_pk 1, 2 and 3. Items must be downloaded again afterwards,
                        ' because their stored cat_pk values refer to this numbering.
                        RpsCmd.CommandText = "delete from rps_category2"
                        RpsCmd.ExecuteNonQuery()

                        RpsCmd.CommandText = "alter Table rps_category2 Alter Column  cat_pk  Counter(1,1);"
                        RpsCmd.ExecuteNonQuery()

                    End Using
                    MyInsStr = "INSERT INTO rps_category2 (cat_ID, cat_Name, cat_color) " &
                                        " VALUES({0},  '{1}',  '{2}')"

                    Do While SrcDr.Read()

                        Try

                            Application.DoEvents()

                            Using Rpscmd As OleDbCommand = New OleDbCommand


                                Rpscmd.Connection = g_RPSCon
                                ' The category id is written unquoted, as a number. The name and
                                ' the color are quoted text with their quotes doubled by SqlText.
                                Rpscmd.CommandText = String.Format(MyInsStr, SrcDr("itemcategory_id"), SqlText(SrcDr("itemcategory_name")), SqlText(SrcDr("itemcategory_color")))
                                Dim RCount As Integer = Rpscmd.ExecuteNonQuery()

                            End Using

                        Catch ex As Exception
                            WriteLog("! Download_Cateogry.  1 " & ex.Message)
                        End Try
                    Loop

                End If
                SrcDr.Close()
            End Using
            WriteLog("Exiting Download_category gracefully  ")
        Catch ex As Exception

            WriteLog("! Exiting Download_category.   " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' With an empty p_ItemID, every non-raw-material item of the company is replaced. Otherwise
    ''' only the item whose item_idn equals p_ItemID is replaced. p_WithPics decides whether a
    ''' picture is fetched from the server for each item or whether the local __NoImage.jpg is
    ''' stored instead.
    ''' </summary>
    Public Sub Download_Items(p_WithPics As Boolean, p_ItemID As String)
        Try

            WriteLog("---------------------------------------------------------")
            WriteLog("Entering Download_Items ")

            Dim MySelectStr As String
            ' Len returns 0 for Nothing, so passing Nothing also selects the all-items branch.
            If Len(p_ItemID) > 0 Then
                ' item_idn is read as item_id and the server's item_id is read as item_code. The
                ' local tables use these aliases throughout. A NULL itemgroup_id becomes 0 in this
                ' query.
                MySelectStr = " Select item_discountable, item_idn as item_id, Item_id as item_code, item_Name, item_name_ar, item_unit, " &
                                    "  barcode_1, barcode_2, barcode_3, barcode_4, barcode_5, barcode_6, barcode_7, barcode_8, " &
                                    " barcode_9, barcode_10, barcode_11, barcode_12, barcode_13, barcode_14, " &
                                    "  barcode as item_barcode, itemcategory_id, ifnull(item_costprice, 0) as item_costprice, " &
                                    "ifnull(itemgroup_id, 0) as itemgroup_id, item_couponitem, item_pctcode, " &
                                    " item_tax, item_tax as item_tax2, item_status " &
                                    " from i_item  where i_rawmaterial= 0 and cmp_id = " & g_Cmp_ID.ToString &
                                    " and item_idn =  @p_ItemID order by item_idn "


            Else
                ' Ordering by barcode fixes the order of the inserts, so after the counter reset
                ' item_pk is numbered 1, 2, 3… in barcode order. itemgroup_id has no ifnull here,
                ' and a NULL is turned into 0 later by Val.
                MySelectStr = " Select item_discountable, item_idn as item_id, Item_id as item_code, item_Name, item_name_ar, item_unit, " &
                                   "  barcode_1, barcode_2, barcode_3, barcode_4, barcode_5, barcode_6, barcode_7, barcode_8, " &
                                   " barcode_9, barcode_10, barcode_11, barcode_12, barcode_13, barcode_14, " &
                                   "  barcode as item_barcode, itemcategory_id, ifnull(item_costprice, 0) as item_costprice, " &
                " itemgroup_id  as itemgroup_id, item_couponitem, item_pctcode, " &
                                    " item_tax, item_tax as item_tax2, item_status " &
                                    " from i_item  where  i_rawmaterial = 0 and cmp_id = " & g_Cmp_ID.ToString &
                                    " order by item_barcode"

            End If


            If myCon.State <> ConnectionState.Open Then
                myCon.Open()

            End If

            WriteLog("download_items       server connected")


            Try
                ' The count includes raw-material items, which the select leaves out, so the bar's
                ' maximum can be larger than the number of rows read. A failed count leaves myRecs
                ' unchanged.
                Using Cmd As New MySqlCommand("select count(*) as x from i_item where    cmp_id = " & g_Cmp_ID.ToString, myCon)
                    Using Dr As MySqlDataReader = Cmd.ExecuteReader()
                        While Dr.Read
                            myRecs = Dr("x")

                        End While
                    End Using
                End Using

            Catch ex As Exception

            End Try


            Panel1.Visible = True
            PBar1.Maximum = myRecs
            PBar1.Minimum = 0
            PBar1.Value = 0


            Using SrcCmd As New MySqlCommand(MySelectStr, myCon)
                SrcCmd.Parameters.AddWithValue("@p_ItemID", p_ItemID)
                Dim SrcDr As MySqlDataReader = SrcCmd.ExecuteReader()

                ' With no matching server rows, nothing is deleted, so the local items stay as
                ' they were.
                If Not SrcDr.HasRows Then
                    WriteLog(" Download_Items.   No data")
                Else

                    WriteLog("deleting  items")
                    Using RpsCmd As New OleDbCommand
                        RpsCmd.Connection = g_RPSCon
                        ' OLE DB binds parameters by position, so the one entry named @p_ItemID
                        ' fills the single ? in each of the two deletes. The store rows are
                        ' deleted before the item rows they refer to.
                        If Len(p_ItemID) > 0 Then
                            RpsCmd.Parameters.AddWithValue("@p_ItemID", p_ItemID)
                            RpsCmd.CommandText = "delete from rps_itemStore where item_id = ? "
                            RpsCmd.ExecuteNonQuery()

                            RpsCmd.CommandText = " delete from rps_item where item_id = ? "
                            RpsCmd.ExecuteNonQuery()

                        Else
                            RpsCmd.CommandText = "delete from rps_itemStore"
                            RpsCmd.ExecuteNonQuery()
                            RpsCmd.CommandText = "delete from rps_item"
                            RpsCmd.ExecuteNonQuery()

                            ' The item_pk counter is reseeded only on a full reload. A single
                            ' reloaded item gets the next AutoNumber value, so its item_pk
                            ' changes, and its store rows, inserted later, look up that new value.
                            RpsCmd.CommandText = "alter Table rps_item Alter Column  item_pk  Counter(1,1)"
                            RpsCmd.ExecuteNonQuery()

                        End If
                    End Using

                    WriteLog("starting download   ")

                    ' The template has 30 numbered slots plus @img. Slots {0}, {4}–{8}, {23},
                    ' {25}, {26} and {29} are unquoted numbers, and the rest are quoted text. @img
                    ' is the statement's only parameter, so it binds by position to the picture
                    ' added before execution.
                    Dim MyInsStr As String = " INSERT INTO rps_item (item_ID, Item_Code, Item_Name, Item_barcode, item_pic, cat_id, " &
                                        " cat_pk, item_costprice, itemgroup_id, item_onsale, " &
                                        "   item_barcode1, item_barcode2, item_barcode3, item_barcode4, item_barcode5, " &
                                        " item_barcode6, item_barcode7, item_barcode8, item_barcode9, item_barcode10, " &
                                        " item_barcode11, item_barcode12, item_barcode13, item_barcode14, item_couponitem, item_pctcode, " &
                                        "   item_tax, item_tax2, item_unit, item_name2, item_disabled, auxiliaryitem) " &
                                        " VALUES({0}, '{1}', N'{2}', '{3}', @img, {4}, {5}, {6}, {7}, {8}, " &
                                        " '{9}', '{10}', '{11}', '{12}', '{13}', '{14}', '{15}', '{16}', " &
                                        " '{17}', '{18}', '{19}', '{20}', '{21}', '{22}', " &
                                        " {23}, '{24}', {25}, {26}, '{27}', N'{28}', {29}, 0 )"
                    ' The N prefixes are removed once from the template before any values are
                    ' formatted in, so item text can't be altered by this Replace.
                    MyInsStr = MyInsStr.Replace(" N'", " '")

                    While SrcDr.Read()
                        PBar1.Value = PBar1.Value + 1
                        WriteLog("downloading  " & SrcDr("item_code"))

                        Try
                            Application.DoEvents()

                            Using RPSCmd As New OleDb.OleDbCommand
                                Dim ImgFileName As String, Picture() As Byte


                                ' A failure in the picture, category lookup or insert step is
                                ' logged as I-10a, and that item is missing from rps_item. The
                                ' store-price phase then stores 0 as its item_pk.
                                Try
                                    If p_WithPics = True Then

                                        Try
                                            Dim objClient As New WebClient()

                                            ' For example, item_id 42 maps to
                                            ' StartupPath\TmpImage\__42.jpg. The picture comes from
                                            ' the server's image folder, items\<item code>.jpg.
                                            ImgFileName = Application.StartupPath & "\TmpImage\__" & SrcDr("item_id") & ".jpg"
                                            objClient.DownloadFile(IIf(myServerImagePath.StartsWith("http"), "", "http://") & myServerImagePath & "../items/" & SrcDr("item_code") & ".jpg", ImgFileName)
                                        Catch ex As Exception
                                            WriteLog("I-5   " & ex.Message)
                                        End Try

                                        ' A file saved by an earlier run under the same name also
                                        ' passes this check, so when a download fails, the older
                                        ' picture can be stored. Without any file, the local
                                        ' __NoImage.jpg is used.
                                        If System.IO.File.Exists(ImgFileName) Then
                                            Picture = ImageToStream(ImgFileName)
                                        Else
                                            Picture = ImageToStream(Application.StartupPath & "\__NoImage.jpg")
                                        End If
                                    Else
                                        Try
                                            Picture = ImageToStream(Application.StartupPath & "\__NoImage.jpg")
                                        Catch ex As Exception
                                            WriteLog("I-5B   " & ex.Message)
                                        End Try

                                    End If

                                    ' Set to 0 for each row, as a Dim with no initializer inside
                                    ' a loop keeps the previous row's value. If the lookup below
                                    ' fails (I-10), the item gets cat_pk 0.
                                    Dim category_PK As Long = 0
                                    Try
                                        Dim category_sql As String = "select cat_id, cat_pk, cat_name from rps_category2 where cat_id = " & SrcDr.Item("itemcategory_id").ToString
                                        Using SQLawCmd As New OleDb.OleDbCommand(category_sql, g_RPSCon)
                                            ' When the category is missing, Read returns False and
                                            ' reading cat_pk throws, so category_PK keeps the 0
                                            ' set above.
                                            Dim DrCmd As OleDbDataReader = SQLawCmd.ExecuteReader
                                            DrCmd.Read()
                                            category_PK = DrCmd("cat_pk")
                                        End Using
                                    Catch ex As Exception
                                        WriteLog("I-10   " & ex.Message)

                                    End Try


                                    RPSCmd.Connection = g_RPSCon
                                    ' Server columns are renamed on the way in: item_discountable
                                    ' goes to item_onsale, item_status to item_disabled, and
                                    ' item_name_ar to item_name2. item_tax is stored twice. Text
                                    ' goes through SqlText, so a code like AB'C is written as
                                    ' 'AB''C'. Val turns a NULL itemgroup_id (ToString gives "")
                                    ' into 0.
                                    Dim A As String = String.Format(MyInsStr, SrcDr.Item("item_id"),
                                                                      SqlText(SrcDr.Item("item_code")), SqlText(SrcDr.Item("item_name")), SqlText(SrcDr.Item("item_barcode")),
                                                                      SrcDr("itemcategory_id"), category_PK, SrcDr.Item("item_costprice"),
                                                                      Val(SrcDr.Item("itemgroup_id").ToString), SrcDr.Item("item_discountable"), SqlText(SrcDr.Item("barcode_1")),
                                                                      SqlText(SrcDr.Item("barcode_2")), SqlText(SrcDr.Item("barcode_3")), SqlText(SrcDr.Item("barcode_4")), SqlText(SrcDr.Item("barcode_5")),
                                                                      SqlText(SrcDr.Item("barcode_6")), SqlText(SrcDr.Item("barcode_7")), SqlText(SrcDr.Item("barcode_8")), SqlText(SrcDr.Item("barcode_9")),
                                                                        SqlText(SrcDr.Item("barcode_10")), SqlText(SrcDr.Item("barcode_11")), SqlText(SrcDr.Item("barcode_12")), SqlText(SrcDr.Item("barcode_13")),
                                                                         SqlText(SrcDr.Item("barcode_14")), SrcDr.Item("item_couponitem"), SqlText(SrcDr.Item("item_pctcode")),
                                                                          SrcDr.Item("item_tax"), SrcDr.Item("item_tax2"), SqlText(SrcDr.Item("item_unit")), SqlText(SrcDr.Item("item_name_ar")), SrcDr.Item("item_status"))

                                    RPSCmd.CommandText = A

                                    RPSCmd.Parameters.AddWithValue("@img", Picture)
                                    Dim RCount As Integer = RPSCmd.ExecuteNonQuery()

                                Catch ex As Exception
                                    WriteLog("I-10a   " & ex.Message)
                                End Try
                            End Using


                        Catch ex As Exception
                            WriteLog("! Download_Items.  1 " & ex.Message)
                        End Try
                        ' This is logged for every row, whether or not the insert succeeded.
                        WriteLog("I-12    " & SrcDr("item_code"))
                    End While
                End If
                SrcDr.Close()

            End Using

            WriteLog("starting itemstore")
            Try

                ' The prices come from i_itemd for the store in g_Store_ID only. The join on both
                ' item_id and cmp_id keeps each price row with the company's matching item.
                If Len(p_ItemID) > 0 Then
                    MySelectStr = "Select i.item_idn as item_id, id2.wh_id, id2.item_saleprice, " &
                "ifnull(id2.Item_discount, 0) as item_discount " &
                " from i_item as i inner join i_itemd as id2 on ( i.item_id = id2.item_id AND i.cmp_id = id2.cmp_id )  " &
                " where  i.i_rawmaterial = 0 and id2.wh_id = " & g_Store_ID & " and i.cmp_id = " & g_Cmp_ID &
                " and i.item_idn =  @p_ItemID "

                Else

                    MySelectStr = "Select i.item_idn as item_id, id2.wh_id, id2.item_saleprice, " &
                          "ifnull(id2.Item_discount, 0) as item_discount " &
                          " from i_item as i inner join i_itemd as id2 on ( i.item_id = id2.item_id AND i.cmp_id = id2.cmp_id )  " &
                          " where  i.i_rawmaterial = 0 and id2.wh_id = " & g_Store_ID & " and i.cmp_id = " & g_Cmp_ID

                End If


                Try
                    ' The count wraps the same select as a subquery, so the bar's maximum equals
                    ' the number of rows read. The @p_ItemID parameter is supplied because the
                    ' single-item query contains it.
                    Using Cmd As New MySqlCommand("select count(*) as x from (" & MySelectStr & ") as x  ", myCon)
                        Cmd.Parameters.AddWithValue("@p_ItemID", p_ItemID)
                        Using Dr As MySqlDataReader = Cmd.ExecuteReader()
                            While Dr.Read
                                myRecs = Dr("x")

                            End While
                        End Using
                    End Using

                Catch ex As Exception

                End Try


                Panel1.Visible = True
                PBar1.Maximum = myRecs
                PBar1.Minimum = 0
                PBar1.Value = 0


                Using SrcCmd As New MySqlCommand(MySelectStr, myCon)
                    SrcCmd.Parameters.AddWithValue("@p_ItemID", p_ItemID)
                    Dim SrcDr As MySqlDataReader = SrcCmd.ExecuteReader()

                    If Not SrcDr.HasRows Then
                        WriteLog(" Download_Items  2.   No data")
                    Else
                        Dim MyInsStr As String
                        ' item_discount is stored as items_maxdiscount and wh_id as store_id.
                        ' item_pk links each store row to the rps_item row written in the first
                        ' phase.
                        MyInsStr = "INSERT INTO rps_itemstore (item_ID, " &
                                        " store_id, items_maxdiscount, items_saleprice, item_pk ) " &
                                        " VALUES({0},  {1} ,  {2} ,  {3}, {4}  )"

                        While SrcDr.Read()
                            PBar1.Value = PBar1.Value + 1

                            ' Like category_PK, this is 0 when the lookup fails.
                            Dim myItemPK As Long = 0
                            Try
                                Dim itemCommand As String = "select item_id, item_pk from rps_item where item_id = {0}"
                                ' The lookup matches on item_id, which holds the server's
                                ' item_idn, and that value is unique per item in rps_item after
                                ' the inserts above.
                                itemCommand = String.Format(itemCommand, SrcDr("item_id"))
                                Using myRpsCmd As New OleDb.OleDbCommand(itemCommand, g_RPSCon)
                                    Dim itemRpsDR As OleDbDataReader = myRpsCmd.ExecuteReader
                                    itemRpsDR.Read()
                                    myItemPK = itemRpsDR("Item_pk")

                                End Using

                            Catch ex As Exception
                                WriteLog(ex.Message)
                            End Try

                            Try
                                Using Rpscmd As OleDbCommand = New OleDbCommand

                                    Rpscmd.Connection = g_RPSCon
                                    Rpscmd.CommandText = String.Format(MyInsStr, SrcDr("item_id"),
                                                                       SrcDr("wh_id"), SrcDr("item_discount"),
                                                                       SrcDr("item_saleprice"), myItemPK)

                                    Dim RCount As Integer = Rpscmd.ExecuteNonQuery()


                                End Using

                            Catch ex As Exception
                                WriteLog("! Download_Items.  2b " & ex.Message)

                            End Try

                        End While
                    End If
                    SrcDr.Close()
                End Using


            Catch ex As Exception
                WriteLog("! Download_Items.  2c " & ex.Message)

            End Try


            Try
                ' Auxiliary items are always reloaded for the whole company, even when p_ItemID
                ' names a single item. The local table is cleared only when the server has rows
                ' for the company.
                Using ItemAuxCmd As New MySqlCommand("select * from i_itemauxiliary where cmp_id = " & g_Cmp_ID.ToString, myCon)
                    Using ItemAuxDR As MySqlDataReader = ItemAuxCmd.ExecuteReader()
                        If ItemAuxDR.HasRows Then
                            Using RpsAuxReset As New OleDbCommand("delete from rps_itemaux", g_RPSCon)
                                RpsAuxReset.ExecuteNonQuery()
                            End Using

                            ' There is no Try for each row, so one failing insert ends the loop.
                            ' The rows inserted so far stay, and the error is logged as ItemAux.
                            While ItemAuxDR.Read
                                ' MySelectStr is reused here to hold an insert. The server's
                                ' item_id is stored as item_code, and auxiliaryitem as
                                ' aux_item_code.
                                MySelectStr = String.Format("Insert  into rps_Itemaux (Aux_ID, item_code, aux_item_code, aux_freeqty, cmp_id) " &
                                                        "values ({0}, '{1}', '{2}', {3}, {4}) ",
                                                        ItemAuxDR("itemauxiliary_id"), SqlText(ItemAuxDR("item_id")), SqlText(ItemAuxDR("auxiliaryitem")), ItemAuxDR("auxiliaryitemqty"),
                                                       ItemAuxDR("cmp_id"))
                                Using RpsAux As New OleDbCommand(MySelectStr, g_RPSCon)
                                    RpsAux.ExecuteNonQuery()
                                End Using


                            End While

                        End If
                    End Using
                End Using

            Catch ex As Exception
                WriteLog("ItemAux: " & ex.Message)
            End Try


            WriteLog("Exiting Download_Items gracefully  ")
            ' This message appears even if rows or phases were logged as errors, because the inner
            ' Catch blocks only log.
            MsgBox("Completed")

        Catch ex As Exception
            ' Only errors outside the inner Try blocks reach this point, such as opening myCon or
            ' reading the first result set. Those errors skip every later phase.
            WriteLog("! Exiting Download_Items.   " & ex.Message)
        End Try


    End Sub

    Private Sub Exit_BTN_Click(sender As Object, e As EventArgs) Handles Exit_BTN.Click
        Me.Close()
    End Sub


    Private Sub DownloadCoupon_BTN_Click(sender As Object, e As EventArgs) Handles DownloadCoupon_BTN.Click
        ' Each handler here disables TC1 during a transfer, so that a click on its controls,
        ' processed by Application.DoEvents, can't start another transfer halfway through.
        TC1.Enabled = False
        ' This is the only handler that connects first. The coupon download runs only when
        ' ConnectToMySql returns True.
        If ConnectToMySql() = True Then

            Download_Coupon()
        End If
        TC1.Enabled = True

    End Sub

    Private Sub DownloadStore_BTN_Click(sender As Object, e As EventArgs) Handles DownloadStore_BTN.Click
        TC1.Enabled = False
        Download_Store()
        TC1.Enabled = True
    End Sub

    Private Sub DMDownload_BTN_Click(sender As Object, e As EventArgs) Handles DMDownload_BTN.Click
        TC1.Enabled = False
        Download_DeliveryMan(True)
        TC1.Enabled = True
    End Sub

    Private Sub InsDownload_BTN_Click(sender As Object, e As EventArgs) Handles InsDownload_BTN.Click
        TC1.Enabled = False
        Download_Instructions()
        TC1.Enabled = True

    End Sub

    Private Sub COADownload_BTN_Click(sender As Object, e As EventArgs) Handles COADownload_BTN.Click
        TC1.Enabled = False
        Download_COA()
        TC1.Enabled = True
    End Sub

    Private Sub DownloadCustomer_BTN_Click(sender As Object, e As EventArgs) Handles DownloadCustomer_BTN.Click
        TC1.Enabled = False
        Download_Cust(1)
        TC1.Enabled = True
    End Sub

    ' The server keeps no change dates for items, so the "today" and "last N days" buttons
    ' download every item, after their categories and groups.
    Private Sub DownloadItem_BTN_Click(sender As Object, e As EventArgs) Handles DownloadItem_BTN.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click
        TC1.Enabled = False
        ' Unlike Button1_Click, this handler asks for no confirmation and leaves Upload_Timer
        ' running, so a Tick can upload while the download loops call Application.DoEvents.
        Download_Category()
        Download_ItemGroup()
        Download_Items(WithImage_CHK.Checked, "")
        TC1.Enabled = True
    End Sub

    Private Sub UploadSale_BTN_Click(sender As Object, e As EventArgs) Handles UploadSale_BTN.Click
        TC1.Enabled = False
        Upload_Sale()
        TC1.Enabled = True
    End Sub

    Private Sub UploadVoucher_BTN_Click(sender As Object, e As EventArgs) Handles UploadVoucher_BTN.Click
        TC1.Enabled = False
        Upload_Vch()
        TC1.Enabled = True
    End Sub

    Private Sub UploadCUsomer_BTN_Click(sender As Object, e As EventArgs) Handles UploadCUsomer_BTN.Click
        TC1.Enabled = False
        Upload_Cust()
        TC1.Enabled = True
    End Sub

    Private Sub Upload_Timer_Tick(sender As Object, e As EventArgs) Handles Upload_Timer.Tick
        ' Each tick uploads sales and then vouchers. The customer upload is left to its button.
        Upload_Sale()
        Upload_Vch()
    End Sub

    ' Doubles single quotes so a text value can sit inside a quoted SQL literal.
    Private Function SqlText(p_Value As Object) As String
        ' Database NULLs arrive as DBNull, whose ToString is "", so NULL text is written as ''.
        ' For example, "AB'C" becomes "AB''C". A Nothing argument would throw a
        ' NullReferenceException.
        Return Replace(p_Value.ToString, "'", "''")
    End Function

End Class
